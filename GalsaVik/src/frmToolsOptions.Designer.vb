<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmToolsOptions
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
        Me.btnToolsOK = New GalsaVik.lsButton(Me.components)
        Me.chkInputRawWaterFlow = New GalsaVik.lsCheckBox(Me.components)
        Me.chkPermeateToService = New GalsaVik.lsCheckBox(Me.components)
        Me.chkStage2bypass = New GalsaVik.lsCheckBox(Me.components)
        Me.chkCenterPort = New GalsaVik.lsCheckBox(Me.components)
        Me.chkInterPassPump = New GalsaVik.lsCheckBox(Me.components)
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 400
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(166, Byte), Integer))
        '
        'btnToolsOK
        '
        Me.btnToolsOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnToolsOK.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnToolsOK.Location = New System.Drawing.Point(126, 114)
        Me.btnToolsOK.Name = "btnToolsOK"
        Me.btnToolsOK.Size = New System.Drawing.Size(87, 27)
        Me.btnToolsOK.TabIndex = 31
        Me.btnToolsOK.Text = "OK"
        Me.btnToolsOK.UseVisualStyleBackColor = True
        '
        'chkInputRawWaterFlow
        '
        Me.chkInputRawWaterFlow.AutoSize = True
        Me.chkInputRawWaterFlow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkInputRawWaterFlow.Location = New System.Drawing.Point(175, 19)
        Me.chkInputRawWaterFlow.Name = "chkInputRawWaterFlow"
        Me.chkInputRawWaterFlow.Size = New System.Drawing.Size(141, 17)
        Me.chkInputRawWaterFlow.TabIndex = 29
        Me.chkInputRawWaterFlow.Text = "Input raw water flow"
        Me.chkInputRawWaterFlow.UseVisualStyleBackColor = True
        '
        'chkPermeateToService
        '
        Me.chkPermeateToService.AutoSize = True
        Me.chkPermeateToService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkPermeateToService.Location = New System.Drawing.Point(23, 18)
        Me.chkPermeateToService.Name = "chkPermeateToService"
        Me.chkPermeateToService.Size = New System.Drawing.Size(140, 17)
        Me.chkPermeateToService.TabIndex = 28
        Me.chkPermeateToService.Text = "Permeate to Service"
        Me.chkPermeateToService.UseVisualStyleBackColor = True
        '
        'chkStage2bypass
        '
        Me.chkStage2bypass.AutoSize = True
        Me.chkStage2bypass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkStage2bypass.Location = New System.Drawing.Point(23, 51)
        Me.chkStage2bypass.Name = "chkStage2bypass"
        Me.chkStage2bypass.Size = New System.Drawing.Size(111, 17)
        Me.chkStage2bypass.TabIndex = 30
        Me.chkStage2bypass.Text = "Stage 2 bypass"
        Me.chkStage2bypass.UseVisualStyleBackColor = True
        '
        'chkCenterPort
        '
        Me.chkCenterPort.AutoSize = True
        Me.chkCenterPort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkCenterPort.Location = New System.Drawing.Point(175, 51)
        Me.chkCenterPort.Name = "chkCenterPort"
        Me.chkCenterPort.Size = New System.Drawing.Size(89, 17)
        Me.chkCenterPort.TabIndex = 32
        Me.chkCenterPort.Text = "Center Port"
        Me.chkCenterPort.UseVisualStyleBackColor = True
        '
        'chkInterPassPump
        '
        Me.chkInterPassPump.AutoSize = True
        Me.chkInterPassPump.Checked = True
        Me.chkInterPassPump.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkInterPassPump.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkInterPassPump.Location = New System.Drawing.Point(110, 83)
        Me.chkInterPassPump.Name = "chkInterPassPump"
        Me.chkInterPassPump.Size = New System.Drawing.Size(118, 17)
        Me.chkInterPassPump.TabIndex = 33
        Me.chkInterPassPump.Text = "Inter-Pass Pump"
        Me.chkInterPassPump.UseVisualStyleBackColor = True
        '
        'frmToolsOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(338, 150)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkInterPassPump)
        Me.Controls.Add(Me.chkCenterPort)
        Me.Controls.Add(Me.btnToolsOK)
        Me.Controls.Add(Me.chkInputRawWaterFlow)
        Me.Controls.Add(Me.chkPermeateToService)
        Me.Controls.Add(Me.chkStage2bypass)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmToolsOptions"
        Me.ShowInTaskbar = False
        Me.Text = "Tools"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnToolsOK As GalsaVik.lsButton
    Friend WithEvents chkInputRawWaterFlow As GalsaVik.lsCheckBox
    Friend WithEvents chkPermeateToService As GalsaVik.lsCheckBox
    Friend WithEvents chkStage2bypass As GalsaVik.lsCheckBox
    Friend WithEvents chkCenterPort As GalsaVik.lsCheckBox
    Friend WithEvents chkInterPassPump As GalsaVik.lsCheckBox
End Class
