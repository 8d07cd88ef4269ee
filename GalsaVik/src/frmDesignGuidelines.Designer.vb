<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDesignGuidelines
    Inherits GalsaVik.frmBaseForms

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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblDesignGuidelines = New GalsaVik.lsLabel(Me.components)
        Me.btnDesignGuidelinesCancel = New GalsaVik.lsButton(Me.components)
        Me.dgvDesignGuidelines = New System.Windows.Forms.DataGridView()
        Me.colParticular = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colUnit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colLevel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBWS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBWNS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBSC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colBSMFUF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSWC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSSC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colSSMFUF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMTWC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMTWMFUF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colRP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblUnitType = New GalsaVik.lsLabel(Me.components)
        Me.btnDesignGuidelinesPrint = New GalsaVik.lsButton(Me.components)
        CType(Me.dgvDesignGuidelines, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblDesignGuidelines
        '
        Me.lblDesignGuidelines.AutoSize = True
        Me.lblDesignGuidelines.BackColor = System.Drawing.Color.Transparent
        Me.lblDesignGuidelines.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignGuidelines.ForeColor = System.Drawing.Color.White
        Me.lblDesignGuidelines.Location = New System.Drawing.Point(16, 9)
        Me.lblDesignGuidelines.Name = "lblDesignGuidelines"
        Me.lblDesignGuidelines.Size = New System.Drawing.Size(125, 14)
        Me.lblDesignGuidelines.TabIndex = 38
        Me.lblDesignGuidelines.Text = "Design Guidelines"
        Me.lblDesignGuidelines.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDesignGuidelinesCancel
        '
        Me.btnDesignGuidelinesCancel.BackgroundImage = Global.GalsaVik.My.Resources.Resources.cancel_orange
        Me.btnDesignGuidelinesCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDesignGuidelinesCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDesignGuidelinesCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesignGuidelinesCancel.ForeColor = System.Drawing.Color.White
        Me.btnDesignGuidelinesCancel.Location = New System.Drawing.Point(879, 440)
        Me.btnDesignGuidelinesCancel.Name = "btnDesignGuidelinesCancel"
        Me.btnDesignGuidelinesCancel.Size = New System.Drawing.Size(84, 22)
        Me.btnDesignGuidelinesCancel.TabIndex = 40
        Me.btnDesignGuidelinesCancel.Text = "  Close"
        Me.btnDesignGuidelinesCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDesignGuidelinesCancel.UseVisualStyleBackColor = True
        '
        'dgvDesignGuidelines
        '
        Me.dgvDesignGuidelines.AllowUserToAddRows = False
        Me.dgvDesignGuidelines.AllowUserToDeleteRows = False
        Me.dgvDesignGuidelines.AllowUserToResizeRows = False
        Me.dgvDesignGuidelines.BackgroundColor = System.Drawing.Color.White
        Me.dgvDesignGuidelines.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDesignGuidelines.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDesignGuidelines.ColumnHeadersHeight = 60
        Me.dgvDesignGuidelines.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colParticular, Me.colUnit, Me.colLevel, Me.colBWS, Me.colBWNS, Me.colBSC, Me.colBSMFUF, Me.colSWC, Me.colSSC, Me.colSSMFUF, Me.colMTWC, Me.colMTWMFUF, Me.colRP})
        Me.dgvDesignGuidelines.Location = New System.Drawing.Point(16, 55)
        Me.dgvDesignGuidelines.MultiSelect = False
        Me.dgvDesignGuidelines.Name = "dgvDesignGuidelines"
        Me.dgvDesignGuidelines.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DodgerBlue
        Me.dgvDesignGuidelines.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDesignGuidelines.RowTemplate.Height = 18
        Me.dgvDesignGuidelines.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvDesignGuidelines.Size = New System.Drawing.Size(947, 373)
        Me.dgvDesignGuidelines.TabIndex = 41
        '
        'colParticular
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colParticular.DefaultCellStyle = DataGridViewCellStyle4
        Me.colParticular.HeaderText = "Parameter"
        Me.colParticular.Name = "colParticular"
        Me.colParticular.ReadOnly = True
        Me.colParticular.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colParticular.Width = 140
        '
        'colUnit
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colUnit.DefaultCellStyle = DataGridViewCellStyle5
        Me.colUnit.HeaderText = "Unit"
        Me.colUnit.Name = "colUnit"
        Me.colUnit.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colUnit.Width = 60
        '
        'colLevel
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colLevel.DefaultCellStyle = DataGridViewCellStyle6
        Me.colLevel.HeaderText = "Level"
        Me.colLevel.Name = "colLevel"
        Me.colLevel.ReadOnly = True
        Me.colLevel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colLevel.Width = 70
        '
        'colBWS
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colBWS.DefaultCellStyle = DataGridViewCellStyle7
        Me.colBWS.HeaderText = "Brackish Well Non-Fouling"
        Me.colBWS.Name = "colBWS"
        Me.colBWS.ReadOnly = True
        Me.colBWS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colBWS.Width = 65
        '
        'colBWNS
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colBWNS.DefaultCellStyle = DataGridViewCellStyle8
        Me.colBWNS.HeaderText = "Brackish Well High Fouling"
        Me.colBWNS.Name = "colBWNS"
        Me.colBWNS.ReadOnly = True
        Me.colBWNS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colBWNS.Width = 65
        '
        'colBSC
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colBSC.DefaultCellStyle = DataGridViewCellStyle9
        Me.colBSC.HeaderText = "Brackish Surface Conv."
        Me.colBSC.Name = "colBSC"
        Me.colBSC.ReadOnly = True
        Me.colBSC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colBSC.Width = 65
        '
        'colBSMFUF
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colBSMFUF.DefaultCellStyle = DataGridViewCellStyle10
        Me.colBSMFUF.HeaderText = "Brackish Surface MF/UF"
        Me.colBSMFUF.Name = "colBSMFUF"
        Me.colBSMFUF.ReadOnly = True
        Me.colBSMFUF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colBSMFUF.Width = 65
        '
        'colSWC
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colSWC.DefaultCellStyle = DataGridViewCellStyle11
        Me.colSWC.HeaderText = "Sea Well Conv."
        Me.colSWC.Name = "colSWC"
        Me.colSWC.ReadOnly = True
        Me.colSWC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSWC.Width = 65
        '
        'colSSC
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colSSC.DefaultCellStyle = DataGridViewCellStyle12
        Me.colSSC.HeaderText = "Sea Surface Conv."
        Me.colSSC.Name = "colSSC"
        Me.colSSC.ReadOnly = True
        Me.colSSC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSSC.Width = 65
        '
        'colSSMFUF
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colSSMFUF.DefaultCellStyle = DataGridViewCellStyle13
        Me.colSSMFUF.HeaderText = "Sea Surface MF/UF"
        Me.colSSMFUF.Name = "colSSMFUF"
        Me.colSSMFUF.ReadOnly = True
        Me.colSSMFUF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colSSMFUF.Width = 65
        '
        'colMTWC
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colMTWC.DefaultCellStyle = DataGridViewCellStyle14
        Me.colMTWC.HeaderText = "Muni Teritary Waste Conv."
        Me.colMTWC.Name = "colMTWC"
        Me.colMTWC.ReadOnly = True
        Me.colMTWC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colMTWC.Width = 65
        '
        'colMTWMFUF
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colMTWMFUF.DefaultCellStyle = DataGridViewCellStyle15
        Me.colMTWMFUF.HeaderText = "Muni Teritary Waste MF/UF"
        Me.colMTWMFUF.Name = "colMTWMFUF"
        Me.colMTWMFUF.ReadOnly = True
        Me.colMTWMFUF.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colMTWMFUF.Width = 65
        '
        'colRP
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colRP.DefaultCellStyle = DataGridViewCellStyle16
        Me.colRP.HeaderText = "RO Permeate"
        Me.colRP.Name = "colRP"
        Me.colRP.ReadOnly = True
        Me.colRP.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colRP.Width = 65
        '
        'lblUnitType
        '
        Me.lblUnitType.AutoSize = True
        Me.lblUnitType.BackColor = System.Drawing.Color.Transparent
        Me.lblUnitType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblUnitType.Font = New System.Drawing.Font("Verdana", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.lblUnitType.Location = New System.Drawing.Point(16, 32)
        Me.lblUnitType.Name = "lblUnitType"
        Me.lblUnitType.Size = New System.Drawing.Size(77, 16)
        Me.lblUnitType.TabIndex = 42
        Me.lblUnitType.Text = "American"
        Me.lblUnitType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDesignGuidelinesPrint
        '
        Me.btnDesignGuidelinesPrint.BackgroundImage = Global.GalsaVik.My.Resources.Resources.PrintButton
        Me.btnDesignGuidelinesPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDesignGuidelinesPrint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDesignGuidelinesPrint.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDesignGuidelinesPrint.ForeColor = System.Drawing.Color.White
        Me.btnDesignGuidelinesPrint.Location = New System.Drawing.Point(797, 440)
        Me.btnDesignGuidelinesPrint.Name = "btnDesignGuidelinesPrint"
        Me.btnDesignGuidelinesPrint.Size = New System.Drawing.Size(72, 22)
        Me.btnDesignGuidelinesPrint.TabIndex = 43
        Me.btnDesignGuidelinesPrint.Text = " Print"
        Me.btnDesignGuidelinesPrint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDesignGuidelinesPrint.UseVisualStyleBackColor = True
        '
        'frmDesignGuidelines
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(196, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.BackgroundImage = Global.GalsaVik.My.Resources.Resources.element_selection_hybridBG
        Me.ClientSize = New System.Drawing.Size(980, 478)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDesignGuidelinesPrint)
        Me.Controls.Add(Me.lblUnitType)
        Me.Controls.Add(Me.dgvDesignGuidelines)
        Me.Controls.Add(Me.btnDesignGuidelinesCancel)
        Me.Controls.Add(Me.lblDesignGuidelines)
        Me.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDesignGuidelines"
        Me.ShowInTaskbar = False
        Me.Text = "Design Guidelines"
        CType(Me.dgvDesignGuidelines, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDesignGuidelines As GalsaVik.lsLabel
    Friend WithEvents btnDesignGuidelinesCancel As GalsaVik.lsButton
    Friend WithEvents dgvDesignGuidelines As System.Windows.Forms.DataGridView
    Friend WithEvents lblUnitType As GalsaVik.lsLabel
    Friend WithEvents btnDesignGuidelinesPrint As GalsaVik.lsButton
    Friend WithEvents colParticular As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colLevel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBWS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBWNS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBSC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colBSMFUF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSWC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSSC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colSSMFUF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMTWC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMTWMFUF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colRP As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
