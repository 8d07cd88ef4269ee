<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelpDownloadOption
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
        Me.components = New System.ComponentModel.Container
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbAnalysisSaveClose = New System.Windows.Forms.PictureBox
        Me.LsLabel1 = New lsLabel(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnHelpDownload = New lsButton(Me.components)
        Me.btnHelpOnline = New lsButton(Me.components)
        Me.ProgBar = New System.Windows.Forms.ProgressBar
        Me.lblProgress = New lsLabel(Me.components)
        Me.btnDownloadCancel = New lsButton(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.pbAnalysisSaveClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Panel1.Controls.Add(Me.pbAnalysisSaveClose)
        Me.Panel1.Controls.Add(Me.LsLabel1)
        Me.Panel1.Location = New System.Drawing.Point(8, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(317, 21)
        Me.Panel1.TabIndex = 0
        '
        'pbAnalysisSaveClose
        '
        Me.pbAnalysisSaveClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAnalysisSaveClose.Image = My.Resources.Resources.ASClose
        Me.pbAnalysisSaveClose.Location = New System.Drawing.Point(298, 2)
        Me.pbAnalysisSaveClose.Name = "pbAnalysisSaveClose"
        Me.pbAnalysisSaveClose.Size = New System.Drawing.Size(16, 16)
        Me.pbAnalysisSaveClose.TabIndex = 1064
        Me.pbAnalysisSaveClose.TabStop = False
        '
        'LsLabel1
        '
        Me.LsLabel1.AutoSize = True
        Me.LsLabel1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel1.ForeColor = System.Drawing.Color.White
        Me.LsLabel1.Location = New System.Drawing.Point(10, 3)
        Me.LsLabel1.Name = "LsLabel1"
        Me.LsLabel1.Size = New System.Drawing.Size(92, 14)
        Me.LsLabel1.TabIndex = 5
        Me.LsLabel1.Text = "Help Options"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(8, 157)
        Me.Panel2.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(322, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(8, 157)
        Me.Panel3.TabIndex = 2
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(8, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(314, 8)
        Me.Panel4.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(8, 149)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(314, 8)
        Me.Panel5.TabIndex = 4
        '
        'btnHelpDownload
        '
        Me.btnHelpDownload.BackgroundImage = My.Resources.Resources.Proxy_Button
        Me.btnHelpDownload.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnHelpDownload.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnHelpDownload.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpDownload.ForeColor = System.Drawing.Color.White
        Me.btnHelpDownload.Location = New System.Drawing.Point(18, 121)
        Me.btnHelpDownload.Name = "btnHelpDownload"
        Me.btnHelpDownload.Size = New System.Drawing.Size(106, 22)
        Me.btnHelpDownload.TabIndex = 5
        Me.btnHelpDownload.Text = "Download"
        Me.btnHelpDownload.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpDownload.UseVisualStyleBackColor = True
        '
        'btnHelpOnline
        '
        Me.btnHelpOnline.BackgroundImage = My.Resources.Resources.Proxy_Button
        Me.btnHelpOnline.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnHelpOnline.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnHelpOnline.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelpOnline.ForeColor = System.Drawing.Color.White
        Me.btnHelpOnline.Location = New System.Drawing.Point(130, 121)
        Me.btnHelpOnline.Name = "btnHelpOnline"
        Me.btnHelpOnline.Size = New System.Drawing.Size(81, 22)
        Me.btnHelpOnline.TabIndex = 6
        Me.btnHelpOnline.Text = "Online"
        Me.btnHelpOnline.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHelpOnline.UseVisualStyleBackColor = True
        '
        'ProgBar
        '
        Me.ProgBar.BackColor = System.Drawing.Color.White
        Me.ProgBar.ForeColor = System.Drawing.Color.LimeGreen
        Me.ProgBar.Location = New System.Drawing.Point(18, 56)
        Me.ProgBar.Name = "ProgBar"
        Me.ProgBar.Size = New System.Drawing.Size(295, 18)
        Me.ProgBar.TabIndex = 7
        '
        'lblProgress
        '
        Me.lblProgress.AutoSize = True
        Me.lblProgress.Location = New System.Drawing.Point(15, 77)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(56, 13)
        Me.lblProgress.TabIndex = 8
        Me.lblProgress.Text = "LsLabel2"
        '
        'btnDownloadCancel
        '
        Me.btnDownloadCancel.BackgroundImage = My.Resources.Resources.cancel_orange
        Me.btnDownloadCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnDownloadCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDownloadCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDownloadCancel.ForeColor = System.Drawing.Color.White
        Me.btnDownloadCancel.Location = New System.Drawing.Point(229, 121)
        Me.btnDownloadCancel.Name = "btnDownloadCancel"
        Me.btnDownloadCancel.Size = New System.Drawing.Size(84, 22)
        Me.btnDownloadCancel.TabIndex = 9
        Me.btnDownloadCancel.Text = " Cancel"
        Me.btnDownloadCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDownloadCancel.UseVisualStyleBackColor = True
        Me.btnDownloadCancel.Visible = False
        '
        'frmHelpDownloadOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(232, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(330, 157)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDownloadCancel)
        Me.Controls.Add(Me.lblProgress)
        Me.Controls.Add(Me.ProgBar)
        Me.Controls.Add(Me.btnHelpOnline)
        Me.Controls.Add(Me.btnHelpDownload)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmHelpDownloadOption"
        Me.ShowInTaskbar = False
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pbAnalysisSaveClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents LsLabel1 As lsLabel
    Friend WithEvents btnHelpDownload As lsButton
    Friend WithEvents btnHelpOnline As lsButton
    Friend WithEvents ProgBar As System.Windows.Forms.ProgressBar
    Friend WithEvents lblProgress As lsLabel
    Friend WithEvents pbAnalysisSaveClose As System.Windows.Forms.PictureBox
    Friend WithEvents btnDownloadCancel As lsButton
End Class
