Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart34()
        Me.tbPTCIon1Ppm.IsNumeric = True
        Me.tbPTCIon1Ppm.IsPermDisabled = False
        Me.tbPTCIon1Ppm.IsPrimary = False
        Me.tbPTCIon1Ppm.Location = New System.Drawing.Point(71, 202)
        Me.tbPTCIon1Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCIon1Ppm.Max = 50.0R
        Me.tbPTCIon1Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbPTCIon1Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbPTCIon1Ppm.MaxLength = 37627
        Me.tbPTCIon1Ppm.mcMonthCalender = Nothing
        Me.tbPTCIon1Ppm.Min = 0.0R
        Me.tbPTCIon1Ppm.Name = "tbPTCIon1Ppm"
        Me.tbPTCIon1Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCIon1Ppm.PreClickValidationPassed = False
        Me.tbPTCIon1Ppm.ReferenceTextBoxes = Nothing
        Me.tbPTCIon1Ppm.ResetValueAfterMessage = True
        Me.tbPTCIon1Ppm.ReverseMax = False
        Me.tbPTCIon1Ppm.ShowMaxError = True
        Me.tbPTCIon1Ppm.ShowMinError = True
        Me.tbPTCIon1Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCIon1Ppm.TabIndex = 24
        Me.tbPTCIon1Ppm.Tag = "-1"
        Me.tbPTCIon1Ppm.Text = "0.0"
        Me.tbPTCIon1Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCIon1Ppm.Value = 0.0R
        Me.tbPTCIon1Ppm.Visible = False
        '
        'tbPTCIon1PpmCaCO3
        '
        Me.tbPTCIon1PpmCaCO3.AllowAboveMaximum = False
        Me.tbPTCIon1PpmCaCO3.AllowBelowMinimum = False
        Me.tbPTCIon1PpmCaCO3.AllowBlank = False
        Me.tbPTCIon1PpmCaCO3.AllowDecimal = False
        Me.tbPTCIon1PpmCaCO3.AllowNegative = False
        Me.tbPTCIon1PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbPTCIon1PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCIon1PpmCaCO3.CommaAsDecimal = False
        Me.tbPTCIon1PpmCaCO3.DecimalPlaces = 2
        Me.tbPTCIon1PpmCaCO3.Enabled = False
        Me.tbPTCIon1PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCIon1PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCIon1PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCIon1PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCIon1PpmCaCO3.FixedDecimal = True
        Me.tbPTCIon1PpmCaCO3.Flashing = False
        Me.tbPTCIon1PpmCaCO3.FlashSecs = 5
        Me.tbPTCIon1PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCIon1PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTCIon1PpmCaCO3.frmLeft = Nothing
        Me.tbPTCIon1PpmCaCO3.frmRight = Nothing
        Me.tbPTCIon1PpmCaCO3.gbCalcResult = Nothing
        Me.tbPTCIon1PpmCaCO3.IsCalculated = False
        Me.tbPTCIon1PpmCaCO3.IsNumeric = True
        Me.tbPTCIon1PpmCaCO3.IsPermDisabled = False
        Me.tbPTCIon1PpmCaCO3.IsPrimary = False
        Me.tbPTCIon1PpmCaCO3.Location = New System.Drawing.Point(158, 202)
        Me.tbPTCIon1PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCIon1PpmCaCO3.Max = 999999.0R
        Me.tbPTCIon1PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTCIon1PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTCIon1PpmCaCO3.MaxLength = 37627
        Me.tbPTCIon1PpmCaCO3.mcMonthCalender = Nothing
        Me.tbPTCIon1PpmCaCO3.Min = 0.0R
        Me.tbPTCIon1PpmCaCO3.Name = "tbPTCIon1PpmCaCO3"
        Me.tbPTCIon1PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCIon1PpmCaCO3.PreClickValidationPassed = False
        Me.tbPTCIon1PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbPTCIon1PpmCaCO3.ResetValueAfterMessage = True
        Me.tbPTCIon1PpmCaCO3.ReverseMax = False
        Me.tbPTCIon1PpmCaCO3.ShowMaxError = True
        Me.tbPTCIon1PpmCaCO3.ShowMinError = True
        Me.tbPTCIon1PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCIon1PpmCaCO3.TabIndex = 25
        Me.tbPTCIon1PpmCaCO3.TabStop = False
        Me.tbPTCIon1PpmCaCO3.Text = "0.00"
        Me.tbPTCIon1PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCIon1PpmCaCO3.Value = 0.0R
        Me.tbPTCIon1PpmCaCO3.Visible = False
        '
        'tbPTCIon2Ppm
        '
        Me.tbPTCIon2Ppm.AllowAboveMaximum = False
        Me.tbPTCIon2Ppm.AllowBelowMinimum = False
        Me.tbPTCIon2Ppm.AllowBlank = False
        Me.tbPTCIon2Ppm.AllowDecimal = False
        Me.tbPTCIon2Ppm.AllowNegative = False
        Me.tbPTCIon2Ppm.BackColor = System.Drawing.Color.White
        Me.tbPTCIon2Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCIon2Ppm.CommaAsDecimal = False
        Me.tbPTCIon2Ppm.DecimalPlaces = 1
        Me.tbPTCIon2Ppm.Enabled = False
        Me.tbPTCIon2Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCIon2Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCIon2Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCIon2Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCIon2Ppm.FixedDecimal = True
        Me.tbPTCIon2Ppm.Flashing = False
        Me.tbPTCIon2Ppm.FlashSecs = 5
        Me.tbPTCIon2Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCIon2Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbPTCIon2Ppm.frmLeft = Nothing
        Me.tbPTCIon2Ppm.frmRight = Nothing
        Me.tbPTCIon2Ppm.gbCalcResult = Nothing
        Me.tbPTCIon2Ppm.IsCalculated = False
        Me.tbPTCIon2Ppm.IsNumeric = True
        Me.tbPTCIon2Ppm.IsPermDisabled = False
        Me.tbPTCIon2Ppm.IsPrimary = False
        Me.tbPTCIon2Ppm.Location = New System.Drawing.Point(71, 228)
        Me.tbPTCIon2Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCIon2Ppm.Max = 50.0R
        Me.tbPTCIon2Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbPTCIon2Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbPTCIon2Ppm.MaxLength = 37627
        Me.tbPTCIon2Ppm.mcMonthCalender = Nothing
        Me.tbPTCIon2Ppm.Min = 0.0R
        Me.tbPTCIon2Ppm.Name = "tbPTCIon2Ppm"
        Me.tbPTCIon2Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCIon2Ppm.PreClickValidationPassed = False
        Me.tbPTCIon2Ppm.ReferenceTextBoxes = Nothing
        Me.tbPTCIon2Ppm.ResetValueAfterMessage = True
        Me.tbPTCIon2Ppm.ReverseMax = False
        Me.tbPTCIon2Ppm.ShowMaxError = True
        Me.tbPTCIon2Ppm.ShowMinError = True
        Me.tbPTCIon2Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCIon2Ppm.TabIndex = 26
        Me.tbPTCIon2Ppm.Tag = "-1"
        Me.tbPTCIon2Ppm.Text = "0.0"
        Me.tbPTCIon2Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCIon2Ppm.Value = 0.0R
        Me.tbPTCIon2Ppm.Visible = False
        '
        'tbPTCIon2PpmCaCO3
        '
        Me.tbPTCIon2PpmCaCO3.AllowAboveMaximum = False
        Me.tbPTCIon2PpmCaCO3.AllowBelowMinimum = False
        Me.tbPTCIon2PpmCaCO3.AllowBlank = False
        Me.tbPTCIon2PpmCaCO3.AllowDecimal = False
        Me.tbPTCIon2PpmCaCO3.AllowNegative = False
        Me.tbPTCIon2PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbPTCIon2PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCIon2PpmCaCO3.CommaAsDecimal = False
        Me.tbPTCIon2PpmCaCO3.DecimalPlaces = 2
        Me.tbPTCIon2PpmCaCO3.Enabled = False
        Me.tbPTCIon2PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCIon2PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCIon2PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCIon2PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCIon2PpmCaCO3.FixedDecimal = True
        Me.tbPTCIon2PpmCaCO3.Flashing = False
        Me.tbPTCIon2PpmCaCO3.FlashSecs = 5
        Me.tbPTCIon2PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCIon2PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTCIon2PpmCaCO3.frmLeft = Nothing
        Me.tbPTCIon2PpmCaCO3.frmRight = Nothing
        Me.tbPTCIon2PpmCaCO3.gbCalcResult = Nothing
        Me.tbPTCIon2PpmCaCO3.IsCalculated = False
        Me.tbPTCIon2PpmCaCO3.IsNumeric = True
        Me.tbPTCIon2PpmCaCO3.IsPermDisabled = False
        Me.tbPTCIon2PpmCaCO3.IsPrimary = False
        Me.tbPTCIon2PpmCaCO3.Location = New System.Drawing.Point(158, 228)
        Me.tbPTCIon2PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCIon2PpmCaCO3.Max = 999999.0R
        Me.tbPTCIon2PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTCIon2PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTCIon2PpmCaCO3.MaxLength = 37627
        Me.tbPTCIon2PpmCaCO3.mcMonthCalender = Nothing
        Me.tbPTCIon2PpmCaCO3.Min = 0.0R
        Me.tbPTCIon2PpmCaCO3.Name = "tbPTCIon2PpmCaCO3"
        Me.tbPTCIon2PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCIon2PpmCaCO3.PreClickValidationPassed = False
        Me.tbPTCIon2PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbPTCIon2PpmCaCO3.ResetValueAfterMessage = True
        Me.tbPTCIon2PpmCaCO3.ReverseMax = False
        Me.tbPTCIon2PpmCaCO3.ShowMaxError = True
        Me.tbPTCIon2PpmCaCO3.ShowMinError = True
        Me.tbPTCIon2PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCIon2PpmCaCO3.TabIndex = 27
        Me.tbPTCIon2PpmCaCO3.TabStop = False
        Me.tbPTCIon2PpmCaCO3.Text = "0.00"
        Me.tbPTCIon2PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCIon2PpmCaCO3.Value = 0.0R
        Me.tbPTCIon2PpmCaCO3.Visible = False
        '
        'tbPTCIon3Ppm
        '
        Me.tbPTCIon3Ppm.AllowAboveMaximum = False
        Me.tbPTCIon3Ppm.AllowBelowMinimum = False
        Me.tbPTCIon3Ppm.AllowBlank = False
        Me.tbPTCIon3Ppm.AllowDecimal = False
        Me.tbPTCIon3Ppm.AllowNegative = False
        Me.tbPTCIon3Ppm.BackColor = System.Drawing.Color.White
        Me.tbPTCIon3Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCIon3Ppm.CommaAsDecimal = False
        Me.tbPTCIon3Ppm.DecimalPlaces = 1
        Me.tbPTCIon3Ppm.Enabled = False
        Me.tbPTCIon3Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCIon3Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCIon3Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCIon3Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCIon3Ppm.FixedDecimal = True
        Me.tbPTCIon3Ppm.Flashing = False
        Me.tbPTCIon3Ppm.FlashSecs = 5
        Me.tbPTCIon3Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCIon3Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbPTCIon3Ppm.frmLeft = Nothing
        Me.tbPTCIon3Ppm.frmRight = Nothing
        Me.tbPTCIon3Ppm.gbCalcResult = Nothing
        Me.tbPTCIon3Ppm.IsCalculated = False
        Me.tbPTCIon3Ppm.IsNumeric = True
        Me.tbPTCIon3Ppm.IsPermDisabled = False
        Me.tbPTCIon3Ppm.IsPrimary = False
        Me.tbPTCIon3Ppm.Location = New System.Drawing.Point(71, 257)
        Me.tbPTCIon3Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCIon3Ppm.Max = 50.0R
        Me.tbPTCIon3Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbPTCIon3Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbPTCIon3Ppm.MaxLength = 37627
        Me.tbPTCIon3Ppm.mcMonthCalender = Nothing
        Me.tbPTCIon3Ppm.Min = 0.0R
        Me.tbPTCIon3Ppm.Name = "tbPTCIon3Ppm"
        Me.tbPTCIon3Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCIon3Ppm.PreClickValidationPassed = False
        Me.tbPTCIon3Ppm.ReferenceTextBoxes = Nothing
        Me.tbPTCIon3Ppm.ResetValueAfterMessage = True
        Me.tbPTCIon3Ppm.ReverseMax = False
        Me.tbPTCIon3Ppm.ShowMaxError = True
        Me.tbPTCIon3Ppm.ShowMinError = True
        Me.tbPTCIon3Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCIon3Ppm.TabIndex = 28
        Me.tbPTCIon3Ppm.Tag = "-1"
        Me.tbPTCIon3Ppm.Text = "0.0"
        Me.tbPTCIon3Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCIon3Ppm.Value = 0.0R
        Me.tbPTCIon3Ppm.Visible = False
        '
        'tbPTCIon3PpmCaCO3
        '
        Me.tbPTCIon3PpmCaCO3.AllowAboveMaximum = False
        Me.tbPTCIon3PpmCaCO3.AllowBelowMinimum = False
        Me.tbPTCIon3PpmCaCO3.AllowBlank = False
        Me.tbPTCIon3PpmCaCO3.AllowDecimal = False
        Me.tbPTCIon3PpmCaCO3.AllowNegative = False
        Me.tbPTCIon3PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbPTCIon3PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCIon3PpmCaCO3.CommaAsDecimal = False
        Me.tbPTCIon3PpmCaCO3.DecimalPlaces = 2
        Me.tbPTCIon3PpmCaCO3.Enabled = False
        Me.tbPTCIon3PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCIon3PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCIon3PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCIon3PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCIon3PpmCaCO3.FixedDecimal = True
        Me.tbPTCIon3PpmCaCO3.Flashing = False
        Me.tbPTCIon3PpmCaCO3.FlashSecs = 5
        Me.tbPTCIon3PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCIon3PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTCIon3PpmCaCO3.frmLeft = Nothing
        Me.tbPTCIon3PpmCaCO3.frmRight = Nothing
        Me.tbPTCIon3PpmCaCO3.gbCalcResult = Nothing
        Me.tbPTCIon3PpmCaCO3.IsCalculated = False
        Me.tbPTCIon3PpmCaCO3.IsNumeric = True
        Me.tbPTCIon3PpmCaCO3.IsPermDisabled = False
        Me.tbPTCIon3PpmCaCO3.IsPrimary = False
        Me.tbPTCIon3PpmCaCO3.Location = New System.Drawing.Point(158, 257)
        Me.tbPTCIon3PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCIon3PpmCaCO3.Max = 999999.0R
        Me.tbPTCIon3PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTCIon3PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTCIon3PpmCaCO3.MaxLength = 37627
        Me.tbPTCIon3PpmCaCO3.mcMonthCalender = Nothing
        Me.tbPTCIon3PpmCaCO3.Min = 0.0R
        Me.tbPTCIon3PpmCaCO3.Name = "tbPTCIon3PpmCaCO3"
        Me.tbPTCIon3PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCIon3PpmCaCO3.PreClickValidationPassed = False
        Me.tbPTCIon3PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbPTCIon3PpmCaCO3.ResetValueAfterMessage = True
        Me.tbPTCIon3PpmCaCO3.ReverseMax = False
        Me.tbPTCIon3PpmCaCO3.ShowMaxError = True
        Me.tbPTCIon3PpmCaCO3.ShowMinError = True
        Me.tbPTCIon3PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCIon3PpmCaCO3.TabIndex = 29
        Me.tbPTCIon3PpmCaCO3.TabStop = False
        Me.tbPTCIon3PpmCaCO3.Text = "0.00"
        Me.tbPTCIon3PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCIon3PpmCaCO3.Value = 0.0R
        Me.tbPTCIon3PpmCaCO3.Visible = False
        '
        'lblPTCation2
        '
        Me.lblPTCation2.AutoSize = True
        Me.lblPTCation2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTCation2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTCation2.ForeColor = System.Drawing.Color.Black
        Me.lblPTCation2.Location = New System.Drawing.Point(4, 224)
        Me.lblPTCation2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTCation2.Name = "lblPTCation2"
        Me.lblPTCation2.Size = New System.Drawing.Size(56, 29)
        Me.lblPTCation2.TabIndex = 1047
        Me.lblPTCation2.Text = "Cation2"
        Me.lblPTCation2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPTCation2.Visible = False
        '
        'lblPTCation3
        '
        Me.lblPTCation3.AutoSize = True
        Me.lblPTCation3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTCation3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTCation3.ForeColor = System.Drawing.Color.Black
        Me.lblPTCation3.Location = New System.Drawing.Point(4, 253)
        Me.lblPTCation3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTCation3.Name = "lblPTCation3"
        Me.lblPTCation3.Size = New System.Drawing.Size(56, 34)
        Me.lblPTCation3.TabIndex = 1048
        Me.lblPTCation3.Text = "Cation3"
        Me.lblPTCation3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPTCation3.Visible = False
        '
        'LsLabel48
        '
        Me.LsLabel48.AutoSize = True
        Me.LsLabel48.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel48.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel48.Location = New System.Drawing.Point(13, 3)
        Me.LsLabel48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel48.Name = "LsLabel48"
        Me.LsLabel48.Size = New System.Drawing.Size(80, 20)
        Me.LsLabel48.TabIndex = 1063
        Me.LsLabel48.Text = "Cations"
        '
        'tbPTCO3ppmCaCO3
        '
        Me.tbPTCO3ppmCaCO3.AllowAboveMaximum = False
        Me.tbPTCO3ppmCaCO3.AllowBelowMinimum = False
        Me.tbPTCO3ppmCaCO3.AllowBlank = False
        Me.tbPTCO3ppmCaCO3.AllowDecimal = False
        Me.tbPTCO3ppmCaCO3.AllowNegative = False
        Me.tbPTCO3ppmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbPTCO3ppmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCO3ppmCaCO3.CommaAsDecimal = False
        Me.tbPTCO3ppmCaCO3.DecimalPlaces = 1
        Me.tbPTCO3ppmCaCO3.Enabled = False
        Me.tbPTCO3ppmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCO3ppmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCO3ppmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCO3ppmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCO3ppmCaCO3.FixedDecimal = False
        Me.tbPTCO3ppmCaCO3.Flashing = False
        Me.tbPTCO3ppmCaCO3.FlashSecs = 5
        Me.tbPTCO3ppmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCO3ppmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTCO3ppmCaCO3.frmLeft = Nothing
        Me.tbPTCO3ppmCaCO3.frmRight = Nothing
        Me.tbPTCO3ppmCaCO3.gbCalcResult = Nothing
        Me.tbPTCO3ppmCaCO3.IsCalculated = False
        Me.tbPTCO3ppmCaCO3.IsNumeric = True
        Me.tbPTCO3ppmCaCO3.IsPermDisabled = False
        Me.tbPTCO3ppmCaCO3.IsPrimary = False
        Me.tbPTCO3ppmCaCO3.Location = New System.Drawing.Point(463, 671)
        Me.tbPTCO3ppmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCO3ppmCaCO3.Max = 999999.0R
        Me.tbPTCO3ppmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTCO3ppmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTCO3ppmCaCO3.mcMonthCalender = Nothing
        Me.tbPTCO3ppmCaCO3.Min = 0.0R
        Me.tbPTCO3ppmCaCO3.Name = "tbPTCO3ppmCaCO3"
        Me.tbPTCO3ppmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCO3ppmCaCO3.PreClickValidationPassed = False
        Me.tbPTCO3ppmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbPTCO3ppmCaCO3.ResetValueAfterMessage = True
        Me.tbPTCO3ppmCaCO3.ReverseMax = False
        Me.tbPTCO3ppmCaCO3.ShowMaxError = True
        Me.tbPTCO3ppmCaCO3.ShowMinError = True
        Me.tbPTCO3ppmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCO3ppmCaCO3.TabIndex = 1061
        Me.tbPTCO3ppmCaCO3.TabStop = False
        Me.tbPTCO3ppmCaCO3.Text = "0.0"
        Me.tbPTCO3ppmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCO3ppmCaCO3.Value = 0.0R
        Me.tbPTCO3ppmCaCO3.Visible = False
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.ColumnCount = 3
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label83, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.TextBox5, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.ComboBox1, 2, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label84, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.TextBox6, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.ComboBox2, 2, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Label85, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.ImsTextBox3, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.Label86, 2, 2)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(576, 630)
        Me.TableLayoutPanel11.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 3
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(300, 78)
        Me.TableLayoutPanel11.TabIndex = 1062
        Me.TableLayoutPanel11.Visible = False
        '
        'ImsTextBox3
        '
        Me.ImsTextBox3.AllowAboveMaximum = False
        Me.ImsTextBox3.AllowBelowMinimum = False
        Me.ImsTextBox3.AllowBlank = False
        Me.ImsTextBox3.AllowDecimal = False
        Me.ImsTextBox3.AllowNegative = False
        Me.ImsTextBox3.BackColor = System.Drawing.Color.White
        Me.ImsTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox3.CommaAsDecimal = False
        Me.ImsTextBox3.DecimalPlaces = 2
        Me.ImsTextBox3.Enabled = False
        Me.ImsTextBox3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox3.FixedDecimal = False
        Me.ImsTextBox3.Flashing = False
        Me.ImsTextBox3.FlashSecs = 5
        Me.ImsTextBox3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox3.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox3.frmLeft = Nothing
        Me.ImsTextBox3.frmRight = Nothing
        Me.ImsTextBox3.gbCalcResult = Nothing
        Me.ImsTextBox3.IsCalculated = False
        Me.ImsTextBox3.IsNumeric = True
        Me.ImsTextBox3.IsPermDisabled = False
        Me.ImsTextBox3.IsPrimary = False
        Me.ImsTextBox3.Location = New System.Drawing.Point(114, 56)
        Me.ImsTextBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox3.Max = 999999.0R
        Me.ImsTextBox3.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox3.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox3.mcMonthCalender = Nothing
        Me.ImsTextBox3.Min = 0.0R
        Me.ImsTextBox3.Name = "ImsTextBox3"
        Me.ImsTextBox3.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox3.PreClickValidationPassed = False
        Me.ImsTextBox3.ReferenceTextBoxes = Nothing
        Me.ImsTextBox3.ResetValueAfterMessage = True
        Me.ImsTextBox3.ReverseMax = False
        Me.ImsTextBox3.ShowMaxError = True
        Me.ImsTextBox3.ShowMinError = True
        Me.ImsTextBox3.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox3.TabIndex = 7
        Me.ImsTextBox3.TabStop = False
        Me.ImsTextBox3.Text = "0.00"
        Me.ImsTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox3.Value = 0.0R
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(114, 4)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(87, 21)
        Me.TextBox5.TabIndex = 1
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label83.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(4, 0)
        Me.Label83.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(53, 26)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "Label83"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TextBox6
        '
        Me.TextBox6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(114, 30)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(87, 21)
        Me.TextBox6.TabIndex = 4
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label84.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(4, 26)
        Me.Label84.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(53, 26)
        Me.Label84.TabIndex = 3
        Me.Label84.Text = "Label84"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label85.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(4, 52)
        Me.Label85.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(53, 26)
        Me.Label85.TabIndex = 6
        Me.Label85.Text = "Label85"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"gpm", "gpd", "mgd", "migd", "m3/h", "m3/d", "mld"})
        Me.ComboBox1.Location = New System.Drawing.Point(209, 4)
        Me.ComboBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(87, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ComboBox2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"gpm", "gpd", "mgd", "migd", "m3/h", "m3/d", "mld"})
        Me.ComboBox2.Location = New System.Drawing.Point(209, 30)
        Me.ComboBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(87, 21)
        Me.ComboBox2.TabIndex = 5
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label86.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(209, 52)
        Me.Label86.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(34, 26)
        Me.Label86.TabIndex = 8
        Me.Label86.Text = "mg/l"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox16
        '
        Me.PictureBox16.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox16.BackgroundImage = My.Resources.Resources.WatermarkFinal2015
        Me.PictureBox16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox16.Location = New System.Drawing.Point(905, 624)
        Me.PictureBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(373, 65)
        Me.PictureBox16.TabIndex = 17053
        Me.PictureBox16.TabStop = False
    End Sub

End Class
