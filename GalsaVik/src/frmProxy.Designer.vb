<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProxy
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
        Me.lblProxyHeader = New GalsaVik.lsLabel(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btnProxyCancel = New GalsaVik.lsButton(Me.components)
        Me.btnProxySave = New GalsaVik.lsButton(Me.components)
        Me.chkWebProxy = New GalsaVik.lsCheckBox(Me.components)
        Me.chkAuthentication = New GalsaVik.lsCheckBox(Me.components)
        Me.chkUseExtraSetting = New GalsaVik.lsCheckBox(Me.components)
        Me.pnlWebProxy = New System.Windows.Forms.Panel()
        Me.tbPortNo = New System.Windows.Forms.TextBox()
        Me.tbProxyServer = New System.Windows.Forms.TextBox()
        Me.lblPortNo = New GalsaVik.lsLabel(Me.components)
        Me.lblEILocation = New GalsaVik.lsLabel(Me.components)
        Me.pnlAuthentication = New System.Windows.Forms.Panel()
        Me.tbPassword = New System.Windows.Forms.TextBox()
        Me.tbUserName = New System.Windows.Forms.TextBox()
        Me.lblPassword = New GalsaVik.lsLabel(Me.components)
        Me.lblUserName = New GalsaVik.lsLabel(Me.components)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWebProxy.SuspendLayout()
        Me.pnlAuthentication.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblProxyHeader
        '
        Me.lblProxyHeader.AutoSize = True
        Me.lblProxyHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblProxyHeader.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProxyHeader.ForeColor = System.Drawing.Color.White
        Me.lblProxyHeader.Location = New System.Drawing.Point(16, 9)
        Me.lblProxyHeader.Name = "lblProxyHeader"
        Me.lblProxyHeader.Size = New System.Drawing.Size(46, 14)
        Me.lblProxyHeader.TabIndex = 24
        Me.lblProxyHeader.Text = "Proxy"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.Divider
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(16, 257)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(330, 3)
        Me.PictureBox2.TabIndex = 32
        Me.PictureBox2.TabStop = False
        '
        'btnProxyCancel
        '
        Me.btnProxyCancel.BackgroundImage = My.Resources.Resources.cancel_orange
        Me.btnProxyCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnProxyCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnProxyCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProxyCancel.ForeColor = System.Drawing.Color.White
        Me.btnProxyCancel.Location = New System.Drawing.Point(262, 266)
        Me.btnProxyCancel.Name = "btnProxyCancel"
        Me.btnProxyCancel.Size = New System.Drawing.Size(84, 22)
        Me.btnProxyCancel.TabIndex = 33
        Me.btnProxyCancel.Text = " Cancel"
        Me.btnProxyCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProxyCancel.UseVisualStyleBackColor = True
        '
        'btnProxySave
        '
        Me.btnProxySave.BackgroundImage = My.Resources.Resources.save
        Me.btnProxySave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnProxySave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnProxySave.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProxySave.ForeColor = System.Drawing.Color.White
        Me.btnProxySave.Location = New System.Drawing.Point(181, 266)
        Me.btnProxySave.Name = "btnProxySave"
        Me.btnProxySave.Size = New System.Drawing.Size(75, 22)
        Me.btnProxySave.TabIndex = 34
        Me.btnProxySave.Text = "  Save"
        Me.btnProxySave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProxySave.UseVisualStyleBackColor = True
        '
        'chkWebProxy
        '
        Me.chkWebProxy.AutoSize = True
        Me.chkWebProxy.BackColor = System.Drawing.Color.Transparent
        Me.chkWebProxy.Location = New System.Drawing.Point(16, 39)
        Me.chkWebProxy.Name = "chkWebProxy"
        Me.chkWebProxy.Size = New System.Drawing.Size(88, 17)
        Me.chkWebProxy.TabIndex = 35
        Me.chkWebProxy.Text = "Web Proxy"
        Me.chkWebProxy.UseVisualStyleBackColor = False
        '
        'chkAuthentication
        '
        Me.chkAuthentication.AutoSize = True
        Me.chkAuthentication.BackColor = System.Drawing.Color.Transparent
        Me.chkAuthentication.Enabled = False
        Me.chkAuthentication.Location = New System.Drawing.Point(16, 144)
        Me.chkAuthentication.Name = "chkAuthentication"
        Me.chkAuthentication.Size = New System.Drawing.Size(107, 17)
        Me.chkAuthentication.TabIndex = 36
        Me.chkAuthentication.Text = "Authentication"
        Me.chkAuthentication.UseVisualStyleBackColor = False
        '
        'chkUseExtraSetting
        '
        Me.chkUseExtraSetting.AutoSize = True
        Me.chkUseExtraSetting.BackColor = System.Drawing.Color.Transparent
        Me.chkUseExtraSetting.Enabled = False
        Me.chkUseExtraSetting.Location = New System.Drawing.Point(16, 270)
        Me.chkUseExtraSetting.Name = "chkUseExtraSetting"
        Me.chkUseExtraSetting.Size = New System.Drawing.Size(125, 17)
        Me.chkUseExtraSetting.TabIndex = 37
        Me.chkUseExtraSetting.Text = "Use Extra Setting"
        Me.chkUseExtraSetting.UseVisualStyleBackColor = False
        '
        'pnlWebProxy
        '
        Me.pnlWebProxy.BackColor = System.Drawing.Color.Transparent
        Me.pnlWebProxy.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlWebProxy.Controls.Add(Me.tbPortNo)
        Me.pnlWebProxy.Controls.Add(Me.tbProxyServer)
        Me.pnlWebProxy.Controls.Add(Me.lblPortNo)
        Me.pnlWebProxy.Controls.Add(Me.lblEILocation)
        Me.pnlWebProxy.Enabled = False
        Me.pnlWebProxy.Location = New System.Drawing.Point(16, 63)
        Me.pnlWebProxy.Name = "pnlWebProxy"
        Me.pnlWebProxy.Size = New System.Drawing.Size(330, 63)
        Me.pnlWebProxy.TabIndex = 38
        '
        'tbPortNo
        '
        Me.tbPortNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPortNo.Location = New System.Drawing.Point(228, 31)
        Me.tbPortNo.Name = "tbPortNo"
        Me.tbPortNo.Size = New System.Drawing.Size(94, 21)
        Me.tbPortNo.TabIndex = 41
        '
        'tbProxyServer
        '
        Me.tbProxyServer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbProxyServer.Location = New System.Drawing.Point(6, 31)
        Me.tbProxyServer.Name = "tbProxyServer"
        Me.tbProxyServer.Size = New System.Drawing.Size(185, 21)
        Me.tbProxyServer.TabIndex = 40
        '
        'lblPortNo
        '
        Me.lblPortNo.AutoSize = True
        Me.lblPortNo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortNo.Location = New System.Drawing.Point(225, 9)
        Me.lblPortNo.Name = "lblPortNo"
        Me.lblPortNo.Size = New System.Drawing.Size(53, 13)
        Me.lblPortNo.TabIndex = 39
        Me.lblPortNo.Text = "Port No."
        Me.lblPortNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEILocation
        '
        Me.lblEILocation.AutoSize = True
        Me.lblEILocation.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEILocation.Location = New System.Drawing.Point(3, 9)
        Me.lblEILocation.Name = "lblEILocation"
        Me.lblEILocation.Size = New System.Drawing.Size(83, 13)
        Me.lblEILocation.TabIndex = 37
        Me.lblEILocation.Text = "Proxy Server"
        Me.lblEILocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAuthentication
        '
        Me.pnlAuthentication.BackColor = System.Drawing.Color.Transparent
        Me.pnlAuthentication.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlAuthentication.Controls.Add(Me.tbPassword)
        Me.pnlAuthentication.Controls.Add(Me.tbUserName)
        Me.pnlAuthentication.Controls.Add(Me.lblPassword)
        Me.pnlAuthentication.Controls.Add(Me.lblUserName)
        Me.pnlAuthentication.Enabled = False
        Me.pnlAuthentication.Location = New System.Drawing.Point(16, 169)
        Me.pnlAuthentication.Name = "pnlAuthentication"
        Me.pnlAuthentication.Size = New System.Drawing.Size(330, 79)
        Me.pnlAuthentication.TabIndex = 39
        '
        'tbPassword
        '
        Me.tbPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPassword.Location = New System.Drawing.Point(90, 44)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(185, 21)
        Me.tbPassword.TabIndex = 44
        '
        'tbUserName
        '
        Me.tbUserName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUserName.Location = New System.Drawing.Point(90, 11)
        Me.tbUserName.Name = "tbUserName"
        Me.tbUserName.Size = New System.Drawing.Size(185, 21)
        Me.tbUserName.TabIndex = 41
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(5, 47)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(70, 13)
        Me.lblPassword.TabIndex = 43
        Me.lblPassword.Text = "Password :"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.Location = New System.Drawing.Point(5, 14)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(79, 13)
        Me.lblUserName.TabIndex = 41
        Me.lblUserName.Text = "User Name :"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmProxy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Flow_Diagram_Options_v3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(362, 304)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlAuthentication)
        Me.Controls.Add(Me.pnlWebProxy)
        Me.Controls.Add(Me.chkUseExtraSetting)
        Me.Controls.Add(Me.chkAuthentication)
        Me.Controls.Add(Me.chkWebProxy)
        Me.Controls.Add(Me.btnProxySave)
        Me.Controls.Add(Me.btnProxyCancel)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblProxyHeader)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProxy"
        Me.ShowInTaskbar = False
        Me.Text = "Proxy"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWebProxy.ResumeLayout(False)
        Me.pnlWebProxy.PerformLayout()
        Me.pnlAuthentication.ResumeLayout(False)
        Me.pnlAuthentication.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProxyHeader As GalsaVik.lsLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btnProxyCancel As GalsaVik.lsButton
    Friend WithEvents btnProxySave As GalsaVik.lsButton
    Friend WithEvents chkWebProxy As GalsaVik.lsCheckBox
    Friend WithEvents chkAuthentication As GalsaVik.lsCheckBox
    Friend WithEvents chkUseExtraSetting As GalsaVik.lsCheckBox
    Friend WithEvents pnlWebProxy As System.Windows.Forms.Panel
    Friend WithEvents pnlAuthentication As System.Windows.Forms.Panel
    Friend WithEvents lblPortNo As GalsaVik.lsLabel
    Friend WithEvents lblEILocation As GalsaVik.lsLabel
    Friend WithEvents lblPassword As GalsaVik.lsLabel
    Friend WithEvents lblUserName As GalsaVik.lsLabel
    Friend WithEvents tbPortNo As System.Windows.Forms.TextBox
    Friend WithEvents tbProxyServer As System.Windows.Forms.TextBox
    Friend WithEvents tbPassword As System.Windows.Forms.TextBox
    Friend WithEvents tbUserName As System.Windows.Forms.TextBox
End Class
