<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegister
    Inherits frmBaseForms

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
        Me.lblCompany = New GalsaVik.lsLabel(Me.components)
        Me.tbCompany = New System.Windows.Forms.TextBox()
        Me.lblFirstName = New GalsaVik.lsLabel(Me.components)
        Me.tbFirstName = New System.Windows.Forms.TextBox()
        Me.lblLastName = New GalsaVik.lsLabel(Me.components)
        Me.tbLastName = New System.Windows.Forms.TextBox()
        Me.lblEmail = New GalsaVik.lsLabel(Me.components)
        Me.tbEmail = New System.Windows.Forms.TextBox()
        Me.lblPassword = New GalsaVik.lsLabel(Me.components)
        Me.tbPassword = New System.Windows.Forms.TextBox()
        Me.lblAddress = New GalsaVik.lsLabel(Me.components)
        Me.tbAddress = New System.Windows.Forms.TextBox()
        Me.lblCity = New GalsaVik.lsLabel(Me.components)
        Me.tbCity = New System.Windows.Forms.TextBox()
        Me.lblState = New GalsaVik.lsLabel(Me.components)
        Me.tbState = New System.Windows.Forms.TextBox()
        Me.lblZip = New GalsaVik.lsLabel(Me.components)
        Me.tbZip = New System.Windows.Forms.TextBox()
        Me.btnRegister = New GalsaVik.lsButton(Me.components)
        Me.btnProxy = New GalsaVik.lsButton(Me.components)
        Me.btnCancel = New GalsaVik.lsButton(Me.components)
        Me.SuspendLayout()
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Location = New System.Drawing.Point(12, 18)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.TabIndex = 0
        Me.lblCompany.Text = "Company *"
        '
        'tbCompany
        '
        Me.tbCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCompany.Location = New System.Drawing.Point(120, 15)
        Me.tbCompany.Name = "tbCompany"
        Me.tbCompany.Size = New System.Drawing.Size(230, 21)
        Me.tbCompany.TabIndex = 1
        '
        'lblFirstName
        '
        Me.lblFirstName.AutoSize = True
        Me.lblFirstName.Location = New System.Drawing.Point(12, 46)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.TabIndex = 2
        Me.lblFirstName.Text = "First name *"
        '
        'tbFirstName
        '
        Me.tbFirstName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFirstName.Location = New System.Drawing.Point(120, 43)
        Me.tbFirstName.Name = "tbFirstName"
        Me.tbFirstName.Size = New System.Drawing.Size(230, 21)
        Me.tbFirstName.TabIndex = 3
        '
        'lblLastName
        '
        Me.lblLastName.AutoSize = True
        Me.lblLastName.Location = New System.Drawing.Point(12, 74)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.TabIndex = 4
        Me.lblLastName.Text = "Last name *"
        '
        'tbLastName
        '
        Me.tbLastName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbLastName.Location = New System.Drawing.Point(120, 71)
        Me.tbLastName.Name = "tbLastName"
        Me.tbLastName.Size = New System.Drawing.Size(230, 21)
        Me.tbLastName.TabIndex = 5
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Location = New System.Drawing.Point(12, 102)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.TabIndex = 6
        Me.lblEmail.Text = "E-mail *"
        '
        'tbEmail
        '
        Me.tbEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEmail.Location = New System.Drawing.Point(120, 99)
        Me.tbEmail.Name = "tbEmail"
        Me.tbEmail.Size = New System.Drawing.Size(230, 21)
        Me.tbEmail.TabIndex = 7
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(12, 130)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.TabIndex = 8
        Me.lblPassword.Text = "Password *"
        '
        'tbPassword
        '
        Me.tbPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPassword.Location = New System.Drawing.Point(120, 127)
        Me.tbPassword.Name = "tbPassword"
        Me.tbPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPassword.Size = New System.Drawing.Size(230, 21)
        Me.tbPassword.TabIndex = 9
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(12, 158)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.TabIndex = 10
        Me.lblAddress.Text = "Address"
        '
        'tbAddress
        '
        Me.tbAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAddress.Location = New System.Drawing.Point(120, 155)
        Me.tbAddress.Name = "tbAddress"
        Me.tbAddress.Size = New System.Drawing.Size(230, 21)
        Me.tbAddress.TabIndex = 11
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Location = New System.Drawing.Point(12, 186)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.TabIndex = 12
        Me.lblCity.Text = "City"
        '
        'tbCity
        '
        Me.tbCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCity.Location = New System.Drawing.Point(120, 183)
        Me.tbCity.Name = "tbCity"
        Me.tbCity.Size = New System.Drawing.Size(230, 21)
        Me.tbCity.TabIndex = 13
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Location = New System.Drawing.Point(12, 214)
        Me.lblState.Name = "lblState"
        Me.lblState.TabIndex = 14
        Me.lblState.Text = "State"
        '
        'tbState
        '
        Me.tbState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbState.Location = New System.Drawing.Point(120, 211)
        Me.tbState.Name = "tbState"
        Me.tbState.Size = New System.Drawing.Size(230, 21)
        Me.tbState.TabIndex = 15
        '
        'lblZip
        '
        Me.lblZip.AutoSize = True
        Me.lblZip.Location = New System.Drawing.Point(12, 242)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.TabIndex = 16
        Me.lblZip.Text = "Zip code"
        '
        'tbZip
        '
        Me.tbZip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbZip.Location = New System.Drawing.Point(120, 239)
        Me.tbZip.Name = "tbZip"
        Me.tbZip.Size = New System.Drawing.Size(230, 21)
        Me.tbZip.TabIndex = 17
        '
        'btnRegister
        '
        Me.btnRegister.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRegister.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.Location = New System.Drawing.Point(96, 275)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(82, 22)
        Me.btnRegister.TabIndex = 18
        Me.btnRegister.Text = "Register"
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'btnProxy
        '
        Me.btnProxy.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnProxy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProxy.Location = New System.Drawing.Point(182, 275)
        Me.btnProxy.Name = "btnProxy"
        Me.btnProxy.Size = New System.Drawing.Size(82, 22)
        Me.btnProxy.TabIndex = 19
        Me.btnProxy.Text = "Proxy"
        Me.btnProxy.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(268, 275)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(82, 22)
        Me.btnCancel.TabIndex = 20
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmRegister
        '
        Me.AcceptButton = Me.btnRegister
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(362, 309)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnProxy)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.tbZip)
        Me.Controls.Add(Me.lblZip)
        Me.Controls.Add(Me.tbState)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.tbCity)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.tbAddress)
        Me.Controls.Add(Me.lblAddress)
        Me.Controls.Add(Me.tbPassword)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.tbEmail)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.tbLastName)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.tbFirstName)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.tbCompany)
        Me.Controls.Add(Me.lblCompany)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRegister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Registration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCompany As GalsaVik.lsLabel
    Friend WithEvents tbCompany As System.Windows.Forms.TextBox
    Friend WithEvents lblFirstName As GalsaVik.lsLabel
    Friend WithEvents tbFirstName As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As GalsaVik.lsLabel
    Friend WithEvents tbLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As GalsaVik.lsLabel
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblPassword As GalsaVik.lsLabel
    Friend WithEvents tbPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As GalsaVik.lsLabel
    Friend WithEvents tbAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As GalsaVik.lsLabel
    Friend WithEvents tbCity As System.Windows.Forms.TextBox
    Friend WithEvents lblState As GalsaVik.lsLabel
    Friend WithEvents tbState As System.Windows.Forms.TextBox
    Friend WithEvents lblZip As GalsaVik.lsLabel
    Friend WithEvents tbZip As System.Windows.Forms.TextBox
    Friend WithEvents btnRegister As GalsaVik.lsButton
    Friend WithEvents btnProxy As GalsaVik.lsButton
    Friend WithEvents btnCancel As GalsaVik.lsButton
End Class
