Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart23()
        '
        'tbPwrVFDEfficiencyPass2
        '
        Me.tbPwrVFDEfficiencyPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrVFDEfficiencyPass2.CommaAsDecimal = False
        Me.tbPwrVFDEfficiencyPass2.DecimalPlaces = 1
        Me.tbPwrVFDEfficiencyPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrVFDEfficiencyPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrVFDEfficiencyPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrVFDEfficiencyPass2.FixedDecimal = True
        Me.tbPwrVFDEfficiencyPass2.Flashing = False
        Me.tbPwrVFDEfficiencyPass2.FlashSecs = 5
        Me.tbPwrVFDEfficiencyPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrVFDEfficiencyPass2.ForeColor = System.Drawing.Color.White
        Me.tbPwrVFDEfficiencyPass2.frmLeft = Nothing
        Me.tbPwrVFDEfficiencyPass2.frmRight = Nothing
        Me.tbPwrVFDEfficiencyPass2.gbCalcResult = Nothing
        Me.tbPwrVFDEfficiencyPass2.IsCalculated = False
        Me.tbPwrVFDEfficiencyPass2.IsNumeric = True
        Me.tbPwrVFDEfficiencyPass2.IsPermDisabled = False
        Me.tbPwrVFDEfficiencyPass2.IsPrimary = False
        Me.tbPwrVFDEfficiencyPass2.Location = New System.Drawing.Point(4, 160)
        Me.tbPwrVFDEfficiencyPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrVFDEfficiencyPass2.Max = 100
        Me.tbPwrVFDEfficiencyPass2.Max2 = 1.7976931348623157E+308
        Me.tbPwrVFDEfficiencyPass2.Max3 = 1.7976931348623157E+308
        Me.tbPwrVFDEfficiencyPass2.mcMonthCalender = Nothing
        Me.tbPwrVFDEfficiencyPass2.Min = 90
        Me.tbPwrVFDEfficiencyPass2.Name = "tbPwrVFDEfficiencyPass2"
        Me.tbPwrVFDEfficiencyPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrVFDEfficiencyPass2.PreClickValidationPassed = False
        Me.tbPwrVFDEfficiencyPass2.ReferenceTextBoxes = Nothing
        Me.tbPwrVFDEfficiencyPass2.ResetValueAfterMessage = True
        Me.tbPwrVFDEfficiencyPass2.ReverseMax = False
        Me.tbPwrVFDEfficiencyPass2.ShowMaxError = True
        Me.tbPwrVFDEfficiencyPass2.ShowMinError = True
        Me.tbPwrVFDEfficiencyPass2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrVFDEfficiencyPass2.TabIndex = 131
        Me.tbPwrVFDEfficiencyPass2.Text = "0.0"
        Me.tbPwrVFDEfficiencyPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrVFDEfficiencyPass2.Value = 0
        '
        'tbPwrPowerStgPass2Kw
        '
        Me.tbPwrPowerStgPass2Kw.AllowAboveMaximum = False
        Me.tbPwrPowerStgPass2Kw.AllowBelowMinimum = False
        Me.tbPwrPowerStgPass2Kw.AllowBlank = False
        Me.tbPwrPowerStgPass2Kw.AllowDecimal = False
        Me.tbPwrPowerStgPass2Kw.AllowNegative = False
        Me.tbPwrPowerStgPass2Kw.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPass2Kw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPass2Kw.CommaAsDecimal = False
        Me.tbPwrPowerStgPass2Kw.DecimalPlaces = 1
        Me.tbPwrPowerStgPass2Kw.Enabled = False
        Me.tbPwrPowerStgPass2Kw.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPass2Kw.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPass2Kw.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPass2Kw.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPass2Kw.FixedDecimal = True
        Me.tbPwrPowerStgPass2Kw.Flashing = False
        Me.tbPwrPowerStgPass2Kw.FlashSecs = 5
        Me.tbPwrPowerStgPass2Kw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPass2Kw.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPass2Kw.frmLeft = Nothing
        Me.tbPwrPowerStgPass2Kw.frmRight = Nothing
        Me.tbPwrPowerStgPass2Kw.gbCalcResult = Nothing
        Me.tbPwrPowerStgPass2Kw.IsCalculated = False
        Me.tbPwrPowerStgPass2Kw.IsNumeric = True
        Me.tbPwrPowerStgPass2Kw.IsPermDisabled = False
        Me.tbPwrPowerStgPass2Kw.IsPrimary = False
        Me.tbPwrPowerStgPass2Kw.Location = New System.Drawing.Point(4, 186)
        Me.tbPwrPowerStgPass2Kw.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPass2Kw.Max = 999999.0R
        Me.tbPwrPowerStgPass2Kw.Max2 = 1.7976931348623157E+308
        Me.tbPwrPowerStgPass2Kw.Max3 = 1.7976931348623157E+308
        Me.tbPwrPowerStgPass2Kw.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPass2Kw.Min = 0
        Me.tbPwrPowerStgPass2Kw.Name = "tbPwrPowerStgPass2Kw"
        Me.tbPwrPowerStgPass2Kw.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPass2Kw.PreClickValidationPassed = False
        Me.tbPwrPowerStgPass2Kw.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPass2Kw.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPass2Kw.ReverseMax = False
        Me.tbPwrPowerStgPass2Kw.ShowMaxError = True
        Me.tbPwrPowerStgPass2Kw.ShowMinError = True
        Me.tbPwrPowerStgPass2Kw.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPass2Kw.TabIndex = 96
        Me.tbPwrPowerStgPass2Kw.Text = "0.0"
        Me.tbPwrPowerStgPass2Kw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPass2Kw.Value = 0
        '
        'tbPwrFeedPressurePass2
        '
        Me.tbPwrFeedPressurePass2.AllowAboveMaximum = False
        Me.tbPwrFeedPressurePass2.AllowBelowMinimum = False
        Me.tbPwrFeedPressurePass2.AllowBlank = False
        Me.tbPwrFeedPressurePass2.AllowDecimal = False
        Me.tbPwrFeedPressurePass2.AllowNegative = False
        Me.tbPwrFeedPressurePass2.BackColor = System.Drawing.Color.White
        Me.tbPwrFeedPressurePass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrFeedPressurePass2.CommaAsDecimal = False
        Me.tbPwrFeedPressurePass2.DecimalPlaces = 1
        Me.tbPwrFeedPressurePass2.Enabled = False
        Me.tbPwrFeedPressurePass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrFeedPressurePass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrFeedPressurePass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrFeedPressurePass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrFeedPressurePass2.FixedDecimal = True
        Me.tbPwrFeedPressurePass2.Flashing = False
        Me.tbPwrFeedPressurePass2.FlashSecs = 5
        Me.tbPwrFeedPressurePass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrFeedPressurePass2.ForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressurePass2.frmLeft = Nothing
        Me.tbPwrFeedPressurePass2.frmRight = Nothing
        Me.tbPwrFeedPressurePass2.gbCalcResult = Nothing
        Me.tbPwrFeedPressurePass2.IsCalculated = False
        Me.tbPwrFeedPressurePass2.IsNumeric = True
        Me.tbPwrFeedPressurePass2.IsPermDisabled = False
        Me.tbPwrFeedPressurePass2.IsPrimary = False
        Me.tbPwrFeedPressurePass2.Location = New System.Drawing.Point(4, 4)
        Me.tbPwrFeedPressurePass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrFeedPressurePass2.Max = 999999.0R
        Me.tbPwrFeedPressurePass2.Max2 = 1.7976931348623157E+308
        Me.tbPwrFeedPressurePass2.Max3 = 1.7976931348623157E+308
        Me.tbPwrFeedPressurePass2.mcMonthCalender = Nothing
        Me.tbPwrFeedPressurePass2.Min = 0
        Me.tbPwrFeedPressurePass2.Name = "tbPwrFeedPressurePass2"
        Me.tbPwrFeedPressurePass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressurePass2.PreClickValidationPassed = False
        Me.tbPwrFeedPressurePass2.ReferenceTextBoxes = Nothing
        Me.tbPwrFeedPressurePass2.ResetValueAfterMessage = True
        Me.tbPwrFeedPressurePass2.ReverseMax = False
        Me.tbPwrFeedPressurePass2.ShowMaxError = True
        Me.tbPwrFeedPressurePass2.ShowMinError = True
        Me.tbPwrFeedPressurePass2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrFeedPressurePass2.TabIndex = 90
        Me.tbPwrFeedPressurePass2.Text = "0.0"
        Me.tbPwrFeedPressurePass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrFeedPressurePass2.Value = 0
        '
        'tbPwrPermeateFlowPass2
        '
        Me.tbPwrPermeateFlowPass2.AllowAboveMaximum = False
        Me.tbPwrPermeateFlowPass2.AllowBelowMinimum = False
        Me.tbPwrPermeateFlowPass2.AllowBlank = False
        Me.tbPwrPermeateFlowPass2.AllowDecimal = False
        Me.tbPwrPermeateFlowPass2.AllowNegative = False
        Me.tbPwrPermeateFlowPass2.BackColor = System.Drawing.Color.White
        Me.tbPwrPermeateFlowPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPermeateFlowPass2.CommaAsDecimal = False
        Me.tbPwrPermeateFlowPass2.DecimalPlaces = 1
        Me.tbPwrPermeateFlowPass2.Enabled = False
        Me.tbPwrPermeateFlowPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPermeateFlowPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPermeateFlowPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPermeateFlowPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPermeateFlowPass2.FixedDecimal = True
        Me.tbPwrPermeateFlowPass2.Flashing = False
        Me.tbPwrPermeateFlowPass2.FlashSecs = 5
        Me.tbPwrPermeateFlowPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPermeateFlowPass2.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPermeateFlowPass2.frmLeft = Nothing
        Me.tbPwrPermeateFlowPass2.frmRight = Nothing
        Me.tbPwrPermeateFlowPass2.gbCalcResult = Nothing
        Me.tbPwrPermeateFlowPass2.IsCalculated = False
        Me.tbPwrPermeateFlowPass2.IsNumeric = True
        Me.tbPwrPermeateFlowPass2.IsPermDisabled = False
        Me.tbPwrPermeateFlowPass2.IsPrimary = False
        Me.tbPwrPermeateFlowPass2.Location = New System.Drawing.Point(4, 30)
        Me.tbPwrPermeateFlowPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPermeateFlowPass2.Max = 720000000.0R
        Me.tbPwrPermeateFlowPass2.Max2 = 1.7976931348623157E+308
        Me.tbPwrPermeateFlowPass2.Max3 = 1.7976931348623157E+308
        Me.tbPwrPermeateFlowPass2.mcMonthCalender = Nothing
        Me.tbPwrPermeateFlowPass2.Min = 0
        Me.tbPwrPermeateFlowPass2.Name = "tbPwrPermeateFlowPass2"
        Me.tbPwrPermeateFlowPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPermeateFlowPass2.PreClickValidationPassed = False
        Me.tbPwrPermeateFlowPass2.ReferenceTextBoxes = Nothing
        Me.tbPwrPermeateFlowPass2.ResetValueAfterMessage = True
        Me.tbPwrPermeateFlowPass2.ReverseMax = False
        Me.tbPwrPermeateFlowPass2.ShowMaxError = True
        Me.tbPwrPermeateFlowPass2.ShowMinError = True
        Me.tbPwrPermeateFlowPass2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPermeateFlowPass2.TabIndex = 93
        Me.tbPwrPermeateFlowPass2.Text = "0.0"
        Me.tbPwrPermeateFlowPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPermeateFlowPass2.Value = 0
        '
        'tbPwrPumpFeedFlowPass2
        '
        Me.tbPwrPumpFeedFlowPass2.AllowAboveMaximum = False
        Me.tbPwrPumpFeedFlowPass2.AllowBelowMinimum = False
        Me.tbPwrPumpFeedFlowPass2.AllowBlank = False
        Me.tbPwrPumpFeedFlowPass2.AllowDecimal = False
        Me.tbPwrPumpFeedFlowPass2.AllowNegative = False
        Me.tbPwrPumpFeedFlowPass2.BackColor = System.Drawing.Color.White
        Me.tbPwrPumpFeedFlowPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpFeedFlowPass2.CommaAsDecimal = False
        Me.tbPwrPumpFeedFlowPass2.DecimalPlaces = 1
        Me.tbPwrPumpFeedFlowPass2.Enabled = False
        Me.tbPwrPumpFeedFlowPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpFeedFlowPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpFeedFlowPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpFeedFlowPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpFeedFlowPass2.FixedDecimal = True
        Me.tbPwrPumpFeedFlowPass2.Flashing = False
        Me.tbPwrPumpFeedFlowPass2.FlashSecs = 5
        Me.tbPwrPumpFeedFlowPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpFeedFlowPass2.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowPass2.frmLeft = Nothing
        Me.tbPwrPumpFeedFlowPass2.frmRight = Nothing
        Me.tbPwrPumpFeedFlowPass2.gbCalcResult = Nothing
        Me.tbPwrPumpFeedFlowPass2.IsCalculated = False
        Me.tbPwrPumpFeedFlowPass2.IsNumeric = True
        Me.tbPwrPumpFeedFlowPass2.IsPermDisabled = False
        Me.tbPwrPumpFeedFlowPass2.IsPrimary = False
        Me.tbPwrPumpFeedFlowPass2.Location = New System.Drawing.Point(4, 56)
        Me.tbPwrPumpFeedFlowPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpFeedFlowPass2.Max = 720000000.0R
        Me.tbPwrPumpFeedFlowPass2.Max2 = 1.7976931348623157E+308
        Me.tbPwrPumpFeedFlowPass2.Max3 = 1.7976931348623157E+308
        Me.tbPwrPumpFeedFlowPass2.mcMonthCalender = Nothing
        Me.tbPwrPumpFeedFlowPass2.Min = 0
        Me.tbPwrPumpFeedFlowPass2.Name = "tbPwrPumpFeedFlowPass2"
        Me.tbPwrPumpFeedFlowPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowPass2.PreClickValidationPassed = False
        Me.tbPwrPumpFeedFlowPass2.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpFeedFlowPass2.ResetValueAfterMessage = True
        Me.tbPwrPumpFeedFlowPass2.ReverseMax = False
        Me.tbPwrPumpFeedFlowPass2.ShowMaxError = True
        Me.tbPwrPumpFeedFlowPass2.ShowMinError = True
        Me.tbPwrPumpFeedFlowPass2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpFeedFlowPass2.TabIndex = 94
        Me.tbPwrPumpFeedFlowPass2.Text = "0.0"
        Me.tbPwrPumpFeedFlowPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpFeedFlowPass2.Value = 0
        '
        'tbPwrMotorEfficiencyPass2
        '
        Me.tbPwrMotorEfficiencyPass2.AllowAboveMaximum = False
        Me.tbPwrMotorEfficiencyPass2.AllowBelowMinimum = False
        Me.tbPwrMotorEfficiencyPass2.AllowBlank = False
        Me.tbPwrMotorEfficiencyPass2.AllowDecimal = False
        Me.tbPwrMotorEfficiencyPass2.AllowNegative = False
        Me.tbPwrMotorEfficiencyPass2.BackColor = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrMotorEfficiencyPass2.CommaAsDecimal = False
        Me.tbPwrMotorEfficiencyPass2.DecimalPlaces = 1
        Me.tbPwrMotorEfficiencyPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrMotorEfficiencyPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrMotorEfficiencyPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrMotorEfficiencyPass2.FixedDecimal = True
        Me.tbPwrMotorEfficiencyPass2.Flashing = False
        Me.tbPwrMotorEfficiencyPass2.FlashSecs = 5
        Me.tbPwrMotorEfficiencyPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrMotorEfficiencyPass2.ForeColor = System.Drawing.Color.White
        Me.tbPwrMotorEfficiencyPass2.frmLeft = Nothing
        Me.tbPwrMotorEfficiencyPass2.frmRight = Nothing
        Me.tbPwrMotorEfficiencyPass2.gbCalcResult = Nothing
        Me.tbPwrMotorEfficiencyPass2.IsCalculated = False
        Me.tbPwrMotorEfficiencyPass2.IsNumeric = True
        Me.tbPwrMotorEfficiencyPass2.IsPermDisabled = False
        Me.tbPwrMotorEfficiencyPass2.IsPrimary = False
        Me.tbPwrMotorEfficiencyPass2.Location = New System.Drawing.Point(4, 134)
        Me.tbPwrMotorEfficiencyPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrMotorEfficiencyPass2.Max = 98
        Me.tbPwrMotorEfficiencyPass2.Max2 = 1.7976931348623157E+308
        Me.tbPwrMotorEfficiencyPass2.Max3 = 1.7976931348623157E+308
        Me.tbPwrMotorEfficiencyPass2.mcMonthCalender = Nothing
        Me.tbPwrMotorEfficiencyPass2.Min = 40
        Me.tbPwrMotorEfficiencyPass2.Name = "tbPwrMotorEfficiencyPass2"
        Me.tbPwrMotorEfficiencyPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrMotorEfficiencyPass2.PreClickValidationPassed = False
        Me.tbPwrMotorEfficiencyPass2.ReferenceTextBoxes = Nothing
        Me.tbPwrMotorEfficiencyPass2.ResetValueAfterMessage = True
        Me.tbPwrMotorEfficiencyPass2.ReverseMax = False
        Me.tbPwrMotorEfficiencyPass2.ShowMaxError = True
        Me.tbPwrMotorEfficiencyPass2.ShowMinError = True
        Me.tbPwrMotorEfficiencyPass2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrMotorEfficiencyPass2.TabIndex = 95
        Me.tbPwrMotorEfficiencyPass2.Text = "0.0"
        Me.tbPwrMotorEfficiencyPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrMotorEfficiencyPass2.Value = 0
        '
        'tbPwrRecoveryRatioPass2
        '
        Me.tbPwrRecoveryRatioPass2.AllowAboveMaximum = False
        Me.tbPwrRecoveryRatioPass2.AllowBelowMinimum = False
        Me.tbPwrRecoveryRatioPass2.AllowBlank = False
        Me.tbPwrRecoveryRatioPass2.AllowDecimal = False
        Me.tbPwrRecoveryRatioPass2.AllowNegative = False
        Me.tbPwrRecoveryRatioPass2.BackColor = System.Drawing.Color.White
        Me.tbPwrRecoveryRatioPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrRecoveryRatioPass2.CommaAsDecimal = False
        Me.tbPwrRecoveryRatioPass2.DecimalPlaces = 1
        Me.tbPwrRecoveryRatioPass2.Enabled = False
        Me.tbPwrRecoveryRatioPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrRecoveryRatioPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrRecoveryRatioPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrRecoveryRatioPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrRecoveryRatioPass2.FixedDecimal = True
        Me.tbPwrRecoveryRatioPass2.Flashing = False
        Me.tbPwrRecoveryRatioPass2.FlashSecs = 5
        Me.tbPwrRecoveryRatioPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrRecoveryRatioPass2.ForeColor = System.Drawing.Color.Black
        Me.tbPwrRecoveryRatioPass2.frmLeft = Nothing
        Me.tbPwrRecoveryRatioPass2.frmRight = Nothing
        Me.tbPwrRecoveryRatioPass2.gbCalcResult = Nothing
        Me.tbPwrRecoveryRatioPass2.IsCalculated = False
        Me.tbPwrRecoveryRatioPass2.IsNumeric = True
        Me.tbPwrRecoveryRatioPass2.IsPermDisabled = False
        Me.tbPwrRecoveryRatioPass2.IsPrimary = False
        Me.tbPwrRecoveryRatioPass2.Location = New System.Drawing.Point(4, 82)
        Me.tbPwrRecoveryRatioPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrRecoveryRatioPass2.Max = 999999.0R
        Me.tbPwrRecoveryRatioPass2.Max2 = 1.7976931348623157E+308
        Me.tbPwrRecoveryRatioPass2.Max3 = 1.7976931348623157E+308
        Me.tbPwrRecoveryRatioPass2.mcMonthCalender = Nothing
        Me.tbPwrRecoveryRatioPass2.Min = 0
        Me.tbPwrRecoveryRatioPass2.Name = "tbPwrRecoveryRatioPass2"
        Me.tbPwrRecoveryRatioPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrRecoveryRatioPass2.PreClickValidationPassed = False
        Me.tbPwrRecoveryRatioPass2.ReferenceTextBoxes = Nothing
        Me.tbPwrRecoveryRatioPass2.ResetValueAfterMessage = True
        Me.tbPwrRecoveryRatioPass2.ReverseMax = False
        Me.tbPwrRecoveryRatioPass2.ShowMaxError = True
        Me.tbPwrRecoveryRatioPass2.ShowMinError = True
        Me.tbPwrRecoveryRatioPass2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrRecoveryRatioPass2.TabIndex = 84
        Me.tbPwrRecoveryRatioPass2.Text = "0.0"
        Me.tbPwrRecoveryRatioPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrRecoveryRatioPass2.Value = 0
        Me.tbPwrRecoveryRatioPass2.Visible = False
        '
        'tbPwrPumpEfficiencyPass2
        '
        Me.tbPwrPumpEfficiencyPass2.AllowAboveMaximum = False
        Me.tbPwrPumpEfficiencyPass2.AllowBelowMinimum = False
        Me.tbPwrPumpEfficiencyPass2.AllowBlank = False
        Me.tbPwrPumpEfficiencyPass2.AllowDecimal = False
        Me.tbPwrPumpEfficiencyPass2.AllowNegative = False
        Me.tbPwrPumpEfficiencyPass2.BackColor = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpEfficiencyPass2.CommaAsDecimal = False
        Me.tbPwrPumpEfficiencyPass2.DecimalPlaces = 1
        Me.tbPwrPumpEfficiencyPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpEfficiencyPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpEfficiencyPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpEfficiencyPass2.FixedDecimal = True
        Me.tbPwrPumpEfficiencyPass2.Flashing = False
        Me.tbPwrPumpEfficiencyPass2.FlashSecs = 5
        Me.tbPwrPumpEfficiencyPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpEfficiencyPass2.ForeColor = System.Drawing.Color.White
        Me.tbPwrPumpEfficiencyPass2.frmLeft = Nothing
        Me.tbPwrPumpEfficiencyPass2.frmRight = Nothing
        Me.tbPwrPumpEfficiencyPass2.gbCalcResult = Nothing
        Me.tbPwrPumpEfficiencyPass2.IsCalculated = False
        Me.tbPwrPumpEfficiencyPass2.IsNumeric = True
        Me.tbPwrPumpEfficiencyPass2.IsPermDisabled = False
        Me.tbPwrPumpEfficiencyPass2.IsPrimary = False
        Me.tbPwrPumpEfficiencyPass2.Location = New System.Drawing.Point(4, 108)
        Me.tbPwrPumpEfficiencyPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpEfficiencyPass2.Max = 98
        Me.tbPwrPumpEfficiencyPass2.Max2 = 1.7976931348623157E+308
        Me.tbPwrPumpEfficiencyPass2.Max3 = 1.7976931348623157E+308
        Me.tbPwrPumpEfficiencyPass2.mcMonthCalender = Nothing
        Me.tbPwrPumpEfficiencyPass2.Min = 40
        Me.tbPwrPumpEfficiencyPass2.Name = "tbPwrPumpEfficiencyPass2"
        Me.tbPwrPumpEfficiencyPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpEfficiencyPass2.PreClickValidationPassed = False
        Me.tbPwrPumpEfficiencyPass2.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpEfficiencyPass2.ResetValueAfterMessage = True
        Me.tbPwrPumpEfficiencyPass2.ReverseMax = False
        Me.tbPwrPumpEfficiencyPass2.ShowMaxError = True
        Me.tbPwrPumpEfficiencyPass2.ShowMinError = True
        Me.tbPwrPumpEfficiencyPass2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpEfficiencyPass2.TabIndex = 92
        Me.tbPwrPumpEfficiencyPass2.Text = "0.0"
        Me.tbPwrPumpEfficiencyPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpEfficiencyPass2.Value = 0
        '
        'lblPASS2
        '
        Me.lblPASS2.AutoSize = True
        Me.lblPASS2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPASS2.Location = New System.Drawing.Point(24, 18)
        Me.lblPASS2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPASS2.Name = "lblPASS2"
        Me.lblPASS2.Size = New System.Drawing.Size(51, 14)
        Me.lblPASS2.TabIndex = 7
        Me.lblPASS2.Text = "Pass 2"
        '
        'lblMain
        '
        Me.lblMain.AutoSize = True
        Me.lblMain.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMain.Location = New System.Drawing.Point(305, 51)
        Me.lblMain.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMain.Name = "lblMain"
        Me.lblMain.Size = New System.Drawing.Size(51, 14)
        Me.lblMain.TabIndex = 5
        Me.lblMain.Text = "Pass 1"
        '
        'tlpPwrReq1
        '
        Me.tlpPwrReq1.BackColor = System.Drawing.Color.Transparent
        Me.tlpPwrReq1.ColumnCount = 3
        Me.tlpPwrReq1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 179.0!))
        Me.tlpPwrReq1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.tlpPwrReq1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.tlpPwrReq1.Controls.Add(Me.tbPwrPowerStgPassMainBHP, 2, 8)
        Me.tlpPwrReq1.Controls.Add(Me.lblPowerStagePassUnitBHP, 1, 8)
        Me.tlpPwrReq1.Controls.Add(Me.lblPwrPerFlowUnit, 1, 1)
        Me.tlpPwrReq1.Controls.Add(Me.lblVFDEfficiencyUnit, 1, 6)
        Me.tlpPwrReq1.Controls.Add(Me.lblVFDEfficiency, 0, 6)
        Me.tlpPwrReq1.Controls.Add(Me.lblPwrFeedPressureUnit, 1, 0)
        Me.tlpPwrReq1.Controls.Add(Me.Label27, 1, 4)
        Me.tlpPwrReq1.Controls.Add(Me.tbPwrPumpEfficiencyMain, 2, 4)
        Me.tlpPwrReq1.Controls.Add(Me.tbPwrRecoveryRatioMain, 2, 3)
        Me.tlpPwrReq1.Controls.Add(Me.lblRecoveryRatio, 0, 3)
        Me.tlpPwrReq1.Controls.Add(Me.lblFeedPress, 0, 0)
        Me.tlpPwrReq1.Controls.Add(Me.lblPumpFeedFlow, 0, 2)
        Me.tlpPwrReq1.Controls.Add(Me.lblPwrReqPermeateFlow, 0, 1)
        Me.tlpPwrReq1.Controls.Add(Me.tbPwrFeedPressureMain, 2, 0)
        Me.tlpPwrReq1.Controls.Add(Me.tbPwrPermeateFlowMain, 2, 1)
        Me.tlpPwrReq1.Controls.Add(Me.tbPwrPumpFeedFlowMain, 2, 2)
        Me.tlpPwrReq1.Controls.Add(Me.tbPwrMotorEfficiencyMain, 2, 5)
        Me.tlpPwrReq1.Controls.Add(Me.lblMotorEfficiency, 0, 4)
        Me.tlpPwrReq1.Controls.Add(Me.lblPumpEfficiency, 0, 5)
        Me.tlpPwrReq1.Controls.Add(Me.lblPwrPumpFeedFlow, 1, 2)
        Me.tlpPwrReq1.Controls.Add(Me.Label9, 1, 3)
        Me.tlpPwrReq1.Controls.Add(Me.Label158, 1, 5)
        Me.tlpPwrReq1.Controls.Add(Me.lblPwrStgPass, 0, 7)
        Me.tlpPwrReq1.Controls.Add(Me.lblPowerStagePassUnitkw, 1, 7)
        Me.tlpPwrReq1.Controls.Add(Me.tbPwrVFDEfficiencyMain, 2, 6)
        Me.tlpPwrReq1.Controls.Add(Me.tbPwrPowerStgPassMainKw, 2, 7)
        Me.tlpPwrReq1.Location = New System.Drawing.Point(13, 76)
        Me.tlpPwrReq1.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPwrReq1.Name = "tlpPwrReq1"
        Me.tlpPwrReq1.RowCount = 9
        Me.tlpPwrReq1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPwrReq1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPwrReq1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPwrReq1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPwrReq1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPwrReq1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPwrReq1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPwrReq1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPwrReq1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPwrReq1.Size = New System.Drawing.Size(363, 237)
        Me.tlpPwrReq1.TabIndex = 0
        '
        'tbPwrPowerStgPassMainBHP
        '
        Me.tbPwrPowerStgPassMainBHP.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassMainBHP.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassMainBHP.AllowBlank = False
        Me.tbPwrPowerStgPassMainBHP.AllowDecimal = False
        Me.tbPwrPowerStgPassMainBHP.AllowNegative = False
        Me.tbPwrPowerStgPassMainBHP.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassMainBHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassMainBHP.CommaAsDecimal = False
        Me.tbPwrPowerStgPassMainBHP.DecimalPlaces = 1
        Me.tbPwrPowerStgPassMainBHP.Enabled = False
        Me.tbPwrPowerStgPassMainBHP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassMainBHP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassMainBHP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassMainBHP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassMainBHP.FixedDecimal = True
        Me.tbPwrPowerStgPassMainBHP.Flashing = False
        Me.tbPwrPowerStgPassMainBHP.FlashSecs = 5
        Me.tbPwrPowerStgPassMainBHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassMainBHP.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassMainBHP.frmLeft = Nothing
        Me.tbPwrPowerStgPassMainBHP.frmRight = Nothing
        Me.tbPwrPowerStgPassMainBHP.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassMainBHP.IsCalculated = False
        Me.tbPwrPowerStgPassMainBHP.IsNumeric = True
        Me.tbPwrPowerStgPassMainBHP.IsPermDisabled = False
        Me.tbPwrPowerStgPassMainBHP.IsPrimary = False
        Me.tbPwrPowerStgPassMainBHP.Location = New System.Drawing.Point(269, 212)
        Me.tbPwrPowerStgPassMainBHP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassMainBHP.Max = 999999.0R
        Me.tbPwrPowerStgPassMainBHP.Max2 = 1.7976931348623157E+308
        Me.tbPwrPowerStgPassMainBHP.Max3 = 1.7976931348623157E+308
        Me.tbPwrPowerStgPassMainBHP.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassMainBHP.Min = 0
        Me.tbPwrPowerStgPassMainBHP.Name = "tbPwrPowerStgPassMainBHP"
        Me.tbPwrPowerStgPassMainBHP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassMainBHP.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassMainBHP.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassMainBHP.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassMainBHP.ReverseMax = False
        Me.tbPwrPowerStgPassMainBHP.ShowMaxError = True
        Me.tbPwrPowerStgPassMainBHP.ShowMinError = True
        Me.tbPwrPowerStgPassMainBHP.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassMainBHP.TabIndex = 126
        Me.tbPwrPowerStgPassMainBHP.Text = "0.0"
        Me.tbPwrPowerStgPassMainBHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassMainBHP.Value = 0
        '
        'lblPowerStagePassUnitBHP
        '
        Me.lblPowerStagePassUnitBHP.AutoSize = True
        Me.lblPowerStagePassUnitBHP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPowerStagePassUnitBHP.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPowerStagePassUnitBHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerStagePassUnitBHP.Location = New System.Drawing.Point(183, 208)
        Me.lblPowerStagePassUnitBHP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPowerStagePassUnitBHP.Name = "lblPowerStagePassUnitBHP"
        Me.lblPowerStagePassUnitBHP.Size = New System.Drawing.Size(32, 29)
        Me.lblPowerStagePassUnitBHP.TabIndex = 129
        Me.lblPowerStagePassUnitBHP.Text = "BHP"
        Me.lblPowerStagePassUnitBHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPwrPerFlowUnit
        '
        Me.lblPwrPerFlowUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lblPwrPerFlowUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPwrPerFlowUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwrPerFlowUnit.FormattingEnabled = True
        Me.lblPwrPerFlowUnit.Items.AddRange(New Object() {"gpm", "gpd", "mgd", "migd", "m3/h", "m3/d", "mld"})
        Me.lblPwrPerFlowUnit.Location = New System.Drawing.Point(183, 30)
        Me.lblPwrPerFlowUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.lblPwrPerFlowUnit.Name = "lblPwrPerFlowUnit"
        Me.lblPwrPerFlowUnit.Size = New System.Drawing.Size(76, 21)
        Me.lblPwrPerFlowUnit.TabIndex = 17052
        '
        'lblVFDEfficiencyUnit
        '
        Me.lblVFDEfficiencyUnit.AutoSize = True
        Me.lblVFDEfficiencyUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVFDEfficiencyUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVFDEfficiencyUnit.Location = New System.Drawing.Point(183, 156)
        Me.lblVFDEfficiencyUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVFDEfficiencyUnit.Name = "lblVFDEfficiencyUnit"
        Me.lblVFDEfficiencyUnit.Size = New System.Drawing.Size(20, 26)
        Me.lblVFDEfficiencyUnit.TabIndex = 129
        Me.lblVFDEfficiencyUnit.Text = "%"
        Me.lblVFDEfficiencyUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVFDEfficiency
        '
        Me.lblVFDEfficiency.AutoSize = True
        Me.lblVFDEfficiency.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblVFDEfficiency.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVFDEfficiency.Location = New System.Drawing.Point(4, 156)
        Me.lblVFDEfficiency.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVFDEfficiency.Name = "lblVFDEfficiency"
        Me.lblVFDEfficiency.Size = New System.Drawing.Size(92, 26)
        Me.lblVFDEfficiency.TabIndex = 131
        Me.lblVFDEfficiency.Text = "VFD Efficiency"
        Me.lblVFDEfficiency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPwrFeedPressureUnit
        '
        Me.lblPwrFeedPressureUnit.AutoSize = True
        Me.lblPwrFeedPressureUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPwrFeedPressureUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPwrFeedPressureUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwrFeedPressureUnit.Location = New System.Drawing.Point(183, 0)
        Me.lblPwrFeedPressureUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPwrFeedPressureUnit.Name = "lblPwrFeedPressureUnit"
        Me.lblPwrFeedPressureUnit.Size = New System.Drawing.Size(25, 26)
        Me.lblPwrFeedPressureUnit.TabIndex = 82
        Me.lblPwrFeedPressureUnit.Text = "psi"
        Me.lblPwrFeedPressureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label27.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(183, 104)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(20, 26)
        Me.Label27.TabIndex = 126
        Me.Label27.Text = "%"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPwrPumpEfficiencyMain
        '
        Me.tbPwrPumpEfficiencyMain.AllowAboveMaximum = False
        Me.tbPwrPumpEfficiencyMain.AllowBelowMinimum = False
        Me.tbPwrPumpEfficiencyMain.AllowBlank = False
        Me.tbPwrPumpEfficiencyMain.AllowDecimal = False
        Me.tbPwrPumpEfficiencyMain.AllowNegative = False
        Me.tbPwrPumpEfficiencyMain.BackColor = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpEfficiencyMain.CommaAsDecimal = False
        Me.tbPwrPumpEfficiencyMain.DecimalPlaces = 1
        Me.tbPwrPumpEfficiencyMain.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpEfficiencyMain.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyMain.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpEfficiencyMain.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpEfficiencyMain.FixedDecimal = True
        Me.tbPwrPumpEfficiencyMain.Flashing = False
        Me.tbPwrPumpEfficiencyMain.FlashSecs = 5
        Me.tbPwrPumpEfficiencyMain.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpEfficiencyMain.ForeColor = System.Drawing.Color.White
        Me.tbPwrPumpEfficiencyMain.frmLeft = Nothing
        Me.tbPwrPumpEfficiencyMain.frmRight = Nothing
        Me.tbPwrPumpEfficiencyMain.gbCalcResult = Nothing
        Me.tbPwrPumpEfficiencyMain.IsCalculated = False
        Me.tbPwrPumpEfficiencyMain.IsNumeric = True
        Me.tbPwrPumpEfficiencyMain.IsPermDisabled = False
        Me.tbPwrPumpEfficiencyMain.IsPrimary = False
        Me.tbPwrPumpEfficiencyMain.Location = New System.Drawing.Point(269, 108)
        Me.tbPwrPumpEfficiencyMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpEfficiencyMain.Max = 98
        Me.tbPwrPumpEfficiencyMain.Max2 = 1.7976931348623157E+308
        Me.tbPwrPumpEfficiencyMain.Max3 = 1.7976931348623157E+308
        Me.tbPwrPumpEfficiencyMain.mcMonthCalender = Nothing
        Me.tbPwrPumpEfficiencyMain.Min = 40
        Me.tbPwrPumpEfficiencyMain.Name = "tbPwrPumpEfficiencyMain"
        Me.tbPwrPumpEfficiencyMain.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpEfficiencyMain.PreClickValidationPassed = False
        Me.tbPwrPumpEfficiencyMain.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpEfficiencyMain.ResetValueAfterMessage = True
        Me.tbPwrPumpEfficiencyMain.ReverseMax = False
        Me.tbPwrPumpEfficiencyMain.ShowMaxError = True
        Me.tbPwrPumpEfficiencyMain.ShowMinError = True
        Me.tbPwrPumpEfficiencyMain.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpEfficiencyMain.TabIndex = 65
        Me.tbPwrPumpEfficiencyMain.Text = "0.0"
        Me.tbPwrPumpEfficiencyMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpEfficiencyMain.Value = 0
        '
        'tbPwrRecoveryRatioMain
        '
        Me.tbPwrRecoveryRatioMain.AllowAboveMaximum = False
        Me.tbPwrRecoveryRatioMain.AllowBelowMinimum = False
        Me.tbPwrRecoveryRatioMain.AllowBlank = False
        Me.tbPwrRecoveryRatioMain.AllowDecimal = False
        Me.tbPwrRecoveryRatioMain.AllowNegative = False
        Me.tbPwrRecoveryRatioMain.BackColor = System.Drawing.Color.White
        Me.tbPwrRecoveryRatioMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrRecoveryRatioMain.CommaAsDecimal = False
        Me.tbPwrRecoveryRatioMain.DecimalPlaces = 1
        Me.tbPwrRecoveryRatioMain.Enabled = False
        Me.tbPwrRecoveryRatioMain.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrRecoveryRatioMain.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrRecoveryRatioMain.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrRecoveryRatioMain.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrRecoveryRatioMain.FixedDecimal = True
        Me.tbPwrRecoveryRatioMain.Flashing = False
        Me.tbPwrRecoveryRatioMain.FlashSecs = 5
        Me.tbPwrRecoveryRatioMain.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrRecoveryRatioMain.ForeColor = System.Drawing.Color.Black
        Me.tbPwrRecoveryRatioMain.frmLeft = Nothing
        Me.tbPwrRecoveryRatioMain.frmRight = Nothing
        Me.tbPwrRecoveryRatioMain.gbCalcResult = Nothing
        Me.tbPwrRecoveryRatioMain.IsCalculated = False
        Me.tbPwrRecoveryRatioMain.IsNumeric = True
        Me.tbPwrRecoveryRatioMain.IsPermDisabled = False
        Me.tbPwrRecoveryRatioMain.IsPrimary = False
        Me.tbPwrRecoveryRatioMain.Location = New System.Drawing.Point(269, 82)
        Me.tbPwrRecoveryRatioMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrRecoveryRatioMain.Max = 999999.0R
        Me.tbPwrRecoveryRatioMain.Max2 = 1.7976931348623157E+308
        Me.tbPwrRecoveryRatioMain.Max3 = 1.7976931348623157E+308
        Me.tbPwrRecoveryRatioMain.mcMonthCalender = Nothing
        Me.tbPwrRecoveryRatioMain.Min = 0
        Me.tbPwrRecoveryRatioMain.Name = "tbPwrRecoveryRatioMain"
        Me.tbPwrRecoveryRatioMain.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrRecoveryRatioMain.PreClickValidationPassed = False
        Me.tbPwrRecoveryRatioMain.ReferenceTextBoxes = Nothing
        Me.tbPwrRecoveryRatioMain.ResetValueAfterMessage = True
        Me.tbPwrRecoveryRatioMain.ReverseMax = False
        Me.tbPwrRecoveryRatioMain.ShowMaxError = True
        Me.tbPwrRecoveryRatioMain.ShowMinError = True
        Me.tbPwrRecoveryRatioMain.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrRecoveryRatioMain.TabIndex = 64
        Me.tbPwrRecoveryRatioMain.Text = "0.0"
        Me.tbPwrRecoveryRatioMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrRecoveryRatioMain.Value = 0
        Me.tbPwrRecoveryRatioMain.Visible = False
        '
        'lblRecoveryRatio
        '
        Me.lblRecoveryRatio.AutoSize = True
        Me.lblRecoveryRatio.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRecoveryRatio.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecoveryRatio.Location = New System.Drawing.Point(4, 78)
        Me.lblRecoveryRatio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRecoveryRatio.Name = "lblRecoveryRatio"
        Me.lblRecoveryRatio.Size = New System.Drawing.Size(97, 26)
        Me.lblRecoveryRatio.TabIndex = 0
        Me.lblRecoveryRatio.Text = "Recovery ratio"
        Me.lblRecoveryRatio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRecoveryRatio.Visible = False
        '
        'lblFeedPress
        '
        Me.lblFeedPress.AutoSize = True
        Me.lblFeedPress.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFeedPress.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeedPress.Location = New System.Drawing.Point(4, 0)
        Me.lblFeedPress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFeedPress.Name = "lblFeedPress"
        Me.lblFeedPress.Size = New System.Drawing.Size(151, 26)
        Me.lblFeedPress.TabIndex = 0
        Me.lblFeedPress.Text = "Pump / Boost pressure"
        Me.lblFeedPress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPumpFeedFlow
        '
        Me.lblPumpFeedFlow.AutoSize = True
        Me.lblPumpFeedFlow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPumpFeedFlow.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPumpFeedFlow.Location = New System.Drawing.Point(4, 52)
        Me.lblPumpFeedFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPumpFeedFlow.Name = "lblPumpFeedFlow"
        Me.lblPumpFeedFlow.Size = New System.Drawing.Size(72, 26)
        Me.lblPumpFeedFlow.TabIndex = 3
        Me.lblPumpFeedFlow.Text = "Pump flow"
        Me.lblPumpFeedFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPwrReqPermeateFlow
        '
        Me.lblPwrReqPermeateFlow.AutoSize = True
        Me.lblPwrReqPermeateFlow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPwrReqPermeateFlow.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwrReqPermeateFlow.Location = New System.Drawing.Point(4, 26)
        Me.lblPwrReqPermeateFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPwrReqPermeateFlow.Name = "lblPwrReqPermeateFlow"
        Me.lblPwrReqPermeateFlow.Size = New System.Drawing.Size(85, 26)
        Me.lblPwrReqPermeateFlow.TabIndex = 2
        Me.lblPwrReqPermeateFlow.Text = "Product flow"
        Me.lblPwrReqPermeateFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPwrFeedPressureMain
        '
        Me.tbPwrFeedPressureMain.AllowAboveMaximum = False
        Me.tbPwrFeedPressureMain.AllowBelowMinimum = False
        Me.tbPwrFeedPressureMain.AllowBlank = False
        Me.tbPwrFeedPressureMain.AllowDecimal = False
        Me.tbPwrFeedPressureMain.AllowNegative = False
        Me.tbPwrFeedPressureMain.BackColor = System.Drawing.Color.White
        Me.tbPwrFeedPressureMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrFeedPressureMain.CommaAsDecimal = False
        Me.tbPwrFeedPressureMain.DecimalPlaces = 1
        Me.tbPwrFeedPressureMain.Enabled = False
        Me.tbPwrFeedPressureMain.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrFeedPressureMain.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrFeedPressureMain.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrFeedPressureMain.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrFeedPressureMain.FixedDecimal = True
        Me.tbPwrFeedPressureMain.Flashing = False
        Me.tbPwrFeedPressureMain.FlashSecs = 5
        Me.tbPwrFeedPressureMain.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrFeedPressureMain.ForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureMain.frmLeft = Nothing
        Me.tbPwrFeedPressureMain.frmRight = Nothing
        Me.tbPwrFeedPressureMain.gbCalcResult = Nothing
        Me.tbPwrFeedPressureMain.IsCalculated = False
        Me.tbPwrFeedPressureMain.IsNumeric = True
        Me.tbPwrFeedPressureMain.IsPermDisabled = False
        Me.tbPwrFeedPressureMain.IsPrimary = False
        Me.tbPwrFeedPressureMain.Location = New System.Drawing.Point(269, 4)
        Me.tbPwrFeedPressureMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrFeedPressureMain.Max = 999999.0R
        Me.tbPwrFeedPressureMain.Max2 = 1.7976931348623157E+308
        Me.tbPwrFeedPressureMain.Max3 = 1.7976931348623157E+308
        Me.tbPwrFeedPressureMain.mcMonthCalender = Nothing
        Me.tbPwrFeedPressureMain.Min = 0
        Me.tbPwrFeedPressureMain.Name = "tbPwrFeedPressureMain"
        Me.tbPwrFeedPressureMain.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureMain.PreClickValidationPassed = False
        Me.tbPwrFeedPressureMain.ReferenceTextBoxes = Nothing
        Me.tbPwrFeedPressureMain.ResetValueAfterMessage = True
        Me.tbPwrFeedPressureMain.ReverseMax = False
        Me.tbPwrFeedPressureMain.ShowMaxError = True
        Me.tbPwrFeedPressureMain.ShowMinError = True
        Me.tbPwrFeedPressureMain.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrFeedPressureMain.TabIndex = 64
        Me.tbPwrFeedPressureMain.Text = "0.0"
        Me.tbPwrFeedPressureMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrFeedPressureMain.Value = 0
        '
        'tbPwrPermeateFlowMain
        '
        Me.tbPwrPermeateFlowMain.AllowAboveMaximum = False
        Me.tbPwrPermeateFlowMain.AllowBelowMinimum = False
        Me.tbPwrPermeateFlowMain.AllowBlank = False
        Me.tbPwrPermeateFlowMain.AllowDecimal = False
        Me.tbPwrPermeateFlowMain.AllowNegative = False
        Me.tbPwrPermeateFlowMain.BackColor = System.Drawing.Color.White
        Me.tbPwrPermeateFlowMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPermeateFlowMain.CommaAsDecimal = False
        Me.tbPwrPermeateFlowMain.DecimalPlaces = 1
        Me.tbPwrPermeateFlowMain.Enabled = False
        Me.tbPwrPermeateFlowMain.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPermeateFlowMain.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPermeateFlowMain.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPermeateFlowMain.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPermeateFlowMain.FixedDecimal = True
        Me.tbPwrPermeateFlowMain.Flashing = False
        Me.tbPwrPermeateFlowMain.FlashSecs = 5
    End Sub

End Class
