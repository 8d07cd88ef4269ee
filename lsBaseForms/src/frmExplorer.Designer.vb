<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExplorer
    Inherits lsBaseForms.frmBaseForms

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExplorer))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.tv = New System.Windows.Forms.TreeView()
        Me.tsGroup = New System.Windows.Forms.ToolStrip()
        Me.NewTV = New System.Windows.Forms.ToolStripButton()
        Me.EditTV = New System.Windows.Forms.ToolStripButton()
        Me.DeleteTV = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblGroupHead = New System.Windows.Forms.Label()
        Me.ts = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImportToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ExportToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbOptions = New System.Windows.Forms.ToolStripButton()
        Me.ExitToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStripLV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblEntries = New System.Windows.Forms.Label()
        Me.ContextMenuStripTV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewTVCx = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditTVcx = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteTVcx = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportTVcx = New System.Windows.Forms.ToolStripMenuItem()
        Me.lv = New System.Windows.Forms.ListView()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.tsGroup.SuspendLayout()
        Me.ts.SuspendLayout()
        Me.ContextMenuStripLV.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStripTV.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tv)
        Me.SplitContainer1.Panel1.Controls.Add(Me.tsGroup)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lv)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblGroupHead)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ts)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(519, 318)
        Me.SplitContainer1.SplitterDistance = 167
        Me.SplitContainer1.TabIndex = 1
        '
        'tv
        '
        Me.tv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tv.Location = New System.Drawing.Point(0, 25)
        Me.tv.Name = "tv"
        Me.tv.Size = New System.Drawing.Size(167, 293)
        Me.tv.TabIndex = 6
        '
        'tsGroup
        '
        Me.tsGroup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTV, Me.EditTV, Me.DeleteTV, Me.ToolStripSeparator2})
        Me.tsGroup.Location = New System.Drawing.Point(0, 0)
        Me.tsGroup.Name = "tsGroup"
        Me.tsGroup.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsGroup.Size = New System.Drawing.Size(167, 25)
        Me.tsGroup.TabIndex = 5
        Me.tsGroup.Text = "ToolStrip1"
        '
        'NewTV
        '
        Me.NewTV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewTV.Image = CType(resources.GetObject("NewTV.Image"), System.Drawing.Image)
        Me.NewTV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewTV.Name = "NewTV"
        Me.NewTV.Size = New System.Drawing.Size(23, 22)
        Me.NewTV.Text = "&New"
        '
        'EditTV
        '
        Me.EditTV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EditTV.Image = CType(resources.GetObject("EditTV.Image"), System.Drawing.Image)
        Me.EditTV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditTV.Name = "EditTV"
        Me.EditTV.Size = New System.Drawing.Size(23, 22)
        Me.EditTV.Text = "&Open"
        '
        'DeleteTV
        '
        Me.DeleteTV.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DeleteTV.Image = CType(resources.GetObject("DeleteTV.Image"), System.Drawing.Image)
        Me.DeleteTV.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DeleteTV.Name = "DeleteTV"
        Me.DeleteTV.Size = New System.Drawing.Size(23, 22)
        Me.DeleteTV.Text = "Delete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lblGroupHead
        '
        Me.lblGroupHead.BackColor = System.Drawing.Color.LightSlateGray
        Me.lblGroupHead.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblGroupHead.ForeColor = System.Drawing.Color.White
        Me.lblGroupHead.Location = New System.Drawing.Point(0, 25)
        Me.lblGroupHead.Name = "lblGroupHead"
        Me.lblGroupHead.Size = New System.Drawing.Size(348, 21)
        Me.lblGroupHead.TabIndex = 7
        Me.lblGroupHead.Text = "Label1"
        Me.lblGroupHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ts
        '
        Me.ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.tsbDelete, Me.ToolStripSeparator1, Me.ImportToolStripButton, Me.ExportToolStripButton, Me.toolStripSeparator, Me.tsbOptions, Me.ExitToolStripButton})
        Me.ts.Location = New System.Drawing.Point(0, 0)
        Me.ts.Name = "ts"
        Me.ts.Size = New System.Drawing.Size(348, 25)
        Me.ts.TabIndex = 4
        Me.ts.Text = "ToolStrip1"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "&New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "&Open"
        '
        'tsbDelete
        '
        Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDelete.Image = CType(resources.GetObject("tsbDelete.Image"), System.Drawing.Image)
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(23, 22)
        Me.tsbDelete.Text = "Delete"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ImportToolStripButton
        '
        Me.ImportToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ImportToolStripButton.Image = CType(resources.GetObject("ImportToolStripButton.Image"), System.Drawing.Image)
        Me.ImportToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ImportToolStripButton.Name = "ImportToolStripButton"
        Me.ImportToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ImportToolStripButton.Text = "&Import"
        Me.ImportToolStripButton.ToolTipText = "Import From XLS"
        Me.ImportToolStripButton.Visible = False
        '
        'ExportToolStripButton
        '
        Me.ExportToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExportToolStripButton.Image = CType(resources.GetObject("ExportToolStripButton.Image"), System.Drawing.Image)
        Me.ExportToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExportToolStripButton.Name = "ExportToolStripButton"
        Me.ExportToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ExportToolStripButton.Text = "E&xport"
        Me.ExportToolStripButton.ToolTipText = "Export to XLS"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'tsbOptions
        '
        Me.tsbOptions.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbOptions.Image = CType(resources.GetObject("tsbOptions.Image"), System.Drawing.Image)
        Me.tsbOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbOptions.Name = "tsbOptions"
        Me.tsbOptions.Size = New System.Drawing.Size(23, 22)
        Me.tsbOptions.Text = "He&lp"
        '
        'ExitToolStripButton
        '
        Me.ExitToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ExitToolStripButton.Image = CType(resources.GetObject("ExitToolStripButton.Image"), System.Drawing.Image)
        Me.ExitToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ExitToolStripButton.Name = "ExitToolStripButton"
        Me.ExitToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.ExitToolStripButton.Text = "Exit"
        '
        'ContextMenuStripLV
        '
        Me.ContextMenuStripLV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.EditToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.ExportToolStripMenuItem, Me.ExportToolStripMenuItem1, Me.OptionsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStripLV.Name = "ContextMenuStrip1"
        Me.ContextMenuStripLV.Size = New System.Drawing.Size(117, 158)
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExportToolStripMenuItem.Text = "Import"
        '
        'ExportToolStripMenuItem1
        '
        Me.ExportToolStripMenuItem1.Name = "ExportToolStripMenuItem1"
        Me.ExportToolStripMenuItem1.Size = New System.Drawing.Size(116, 22)
        Me.ExportToolStripMenuItem1.Text = "Export"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(116, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightBlue
        Me.Panel1.Controls.Add(Me.lblEntries)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 285)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(348, 33)
        Me.Panel1.TabIndex = 5
        '
        'lblEntries
        '
        Me.lblEntries.AutoSize = True
        Me.lblEntries.Location = New System.Drawing.Point(12, 11)
        Me.lblEntries.Name = "lblEntries"
        Me.lblEntries.Size = New System.Drawing.Size(59, 13)
        Me.lblEntries.TabIndex = 0
        Me.lblEntries.Text = "Entries : "
        '
        'ContextMenuStripTV
        '
        Me.ContextMenuStripTV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTVCx, Me.EditTVcx, Me.DeleteTVcx, Me.ExportTVcx})
        Me.ContextMenuStripTV.Name = "ContextMenuStrip1"
        Me.ContextMenuStripTV.Size = New System.Drawing.Size(108, 92)
        '
        'NewTVCx
        '
        Me.NewTVCx.Name = "NewTVCx"
        Me.NewTVCx.Size = New System.Drawing.Size(107, 22)
        Me.NewTVCx.Text = "New"
        '
        'EditTVcx
        '
        Me.EditTVcx.Name = "EditTVcx"
        Me.EditTVcx.Size = New System.Drawing.Size(107, 22)
        Me.EditTVcx.Text = "Edit"
        '
        'DeleteTVcx
        '
        Me.DeleteTVcx.Name = "DeleteTVcx"
        Me.DeleteTVcx.Size = New System.Drawing.Size(107, 22)
        Me.DeleteTVcx.Text = "Delete"
        '
        'ExportTVcx
        '
        Me.ExportTVcx.Name = "ExportTVcx"
        Me.ExportTVcx.Size = New System.Drawing.Size(107, 22)
        Me.ExportTVcx.Text = "Export"
        '
        'lv
        '
        Me.lv.ContextMenuStrip = Me.ContextMenuStripLV
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.FullRowSelect = True
        Me.lv.Location = New System.Drawing.Point(0, 46)
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(348, 239)
        Me.lv.TabIndex = 8
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'frmExplorer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(519, 318)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmExplorer"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.tsGroup.ResumeLayout(False)
        Me.tsGroup.PerformLayout()
        Me.ts.ResumeLayout(False)
        Me.ts.PerformLayout()
        Me.ContextMenuStripLV.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ContextMenuStripTV.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents NewTV As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditTV As System.Windows.Forms.ToolStripButton
    Friend WithEvents DeleteTV As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ImportToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExportToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbOptions As System.Windows.Forms.ToolStripButton
    Friend WithEvents ExitToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblEntries As System.Windows.Forms.Label
    Friend WithEvents ContextMenuStripLV As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuStripTV As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewTVCx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditTVcx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteTVcx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportTVcx As System.Windows.Forms.ToolStripMenuItem
    Protected Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Protected Friend WithEvents lblGroupHead As System.Windows.Forms.Label
    Protected Friend WithEvents tv As System.Windows.Forms.TreeView
    Protected Friend WithEvents tsGroup As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents ts As System.Windows.Forms.ToolStrip
    Protected Friend WithEvents lv As System.Windows.Forms.ListView
End Class
