Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart16()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.lblStageDisplay5.Text = "Stage 5"
        Me.tbVesselsPass1Stg5.AllowAboveMaximum = False
        Me.tbVesselsPass1Stg5.AllowBelowMinimum = False
        Me.tbVesselsPass1Stg5.AllowBlank = False
        Me.tbVesselsPass1Stg5.AllowDecimal = False
        Me.tbVesselsPass1Stg5.AllowNegative = False
        Me.tbVesselsPass1Stg5.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass1Stg5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass1Stg5.CommaAsDecimal = False
        Me.tbVesselsPass1Stg5.DecimalPlaces = 0
        Me.tbVesselsPass1Stg5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass1Stg5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass1Stg5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass1Stg5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass1Stg5.FixedDecimal = True
        Me.tbVesselsPass1Stg5.Flashing = False
        Me.tbVesselsPass1Stg5.FlashSecs = 5
        Me.tbVesselsPass1Stg5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass1Stg5.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg5.frmLeft = Nothing
        Me.tbVesselsPass1Stg5.frmRight = Nothing
        Me.tbVesselsPass1Stg5.gbCalcResult = Nothing
        Me.tbVesselsPass1Stg5.IsCalculated = False
        Me.tbVesselsPass1Stg5.IsNumeric = True
        Me.tbVesselsPass1Stg5.IsPermDisabled = False
        Me.tbVesselsPass1Stg5.IsPrimary = False
        Me.tbVesselsPass1Stg5.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass1Stg5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass1Stg5.Max = 9999.0R
        Me.tbVesselsPass1Stg5.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg5.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg5.MaxLength = 4
        Me.tbVesselsPass1Stg5.mcMonthCalender = Nothing
        Me.tbVesselsPass1Stg5.Min = 0.0R
        Me.tbVesselsPass1Stg5.Name = "tbVesselsPass1Stg5"
        Me.tbVesselsPass1Stg5.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg5.PreClickValidationPassed = False
        Me.tbVesselsPass1Stg5.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass1Stg5.ResetValueAfterMessage = True
        Me.tbVesselsPass1Stg5.ReverseMax = False
        Me.tbVesselsPass1Stg5.ShowMaxError = True
        Me.tbVesselsPass1Stg5.ShowMinError = True
        Me.tbVesselsPass1Stg5.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass1Stg5.TabIndex = 1061
        Me.tbVesselsPass1Stg5.Text = "0"
        Me.tbVesselsPass1Stg5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass1Stg5.Value = 0.0R
        '
        'tbEleTypeStg5Pass1
        '
        Me.tbEleTypeStg5Pass1.BackColor = System.Drawing.Color.Yellow
        Me.tbEleTypeStg5Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEleTypeStg5Pass1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbEleTypeStg5Pass1.ElementsList = CType(resources.GetObject("tbEleTypeStg5Pass1.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbEleTypeStg5Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEleTypeStg5Pass1.frmLeft = Nothing
        Me.tbEleTypeStg5Pass1.frmRight = Nothing
        Me.tbEleTypeStg5Pass1.ImsdData = Nothing
        Me.tbEleTypeStg5Pass1.IsHybrid = False
        Me.tbEleTypeStg5Pass1.Location = New System.Drawing.Point(4, 25)
        Me.tbEleTypeStg5Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbEleTypeStg5Pass1.MaxDiffElements = 3
        Me.tbEleTypeStg5Pass1.Name = "tbEleTypeStg5Pass1"
        Me.tbEleTypeStg5Pass1.NoElements = 0
        Me.tbEleTypeStg5Pass1.PassNo = 1
        Me.tbEleTypeStg5Pass1.PermeateFlowGPM = CType(0, Single)
        Me.tbEleTypeStg5Pass1.PreClickValidationPassed = False
        Me.tbEleTypeStg5Pass1.ReadOnly = True
        Me.tbEleTypeStg5Pass1.Size = New System.Drawing.Size(118, 21)
        Me.tbEleTypeStg5Pass1.StageNo = 1
        Me.tbEleTypeStg5Pass1.TabIndex = 1059
        Me.tbEleTypeStg5Pass1.Tds = CType(0, Single)
        Me.tbEleTypeStg5Pass1.WaterType = 0
        '
        'tbElementpVesselsPass1Stg5
        '
        Me.tbElementpVesselsPass1Stg5.AllowAboveMaximum = False
        Me.tbElementpVesselsPass1Stg5.AllowBelowMinimum = False
        Me.tbElementpVesselsPass1Stg5.AllowBlank = False
        Me.tbElementpVesselsPass1Stg5.AllowDecimal = False
        Me.tbElementpVesselsPass1Stg5.AllowNegative = False
        Me.tbElementpVesselsPass1Stg5.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass1Stg5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass1Stg5.CommaAsDecimal = False
        Me.tbElementpVesselsPass1Stg5.DecimalPlaces = 0
        Me.tbElementpVesselsPass1Stg5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass1Stg5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass1Stg5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass1Stg5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass1Stg5.FixedDecimal = True
        Me.tbElementpVesselsPass1Stg5.Flashing = False
        Me.tbElementpVesselsPass1Stg5.FlashSecs = 5
        Me.tbElementpVesselsPass1Stg5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass1Stg5.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg5.frmLeft = Nothing
        Me.tbElementpVesselsPass1Stg5.frmRight = Nothing
        Me.tbElementpVesselsPass1Stg5.gbCalcResult = Nothing
        Me.tbElementpVesselsPass1Stg5.IsCalculated = False
        Me.tbElementpVesselsPass1Stg5.IsNumeric = True
        Me.tbElementpVesselsPass1Stg5.IsPermDisabled = False
        Me.tbElementpVesselsPass1Stg5.IsPrimary = False
        Me.tbElementpVesselsPass1Stg5.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass1Stg5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass1Stg5.Max = 8.0R
        Me.tbElementpVesselsPass1Stg5.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbElementpVesselsPass1Stg5.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbElementpVesselsPass1Stg5.MaxLength = 1
        Me.tbElementpVesselsPass1Stg5.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass1Stg5.Min = 0.0R
        Me.tbElementpVesselsPass1Stg5.Name = "tbElementpVesselsPass1Stg5"
        Me.tbElementpVesselsPass1Stg5.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg5.PreClickValidationPassed = False
        Me.tbElementpVesselsPass1Stg5.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass1Stg5.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass1Stg5.ReverseMax = False
        Me.tbElementpVesselsPass1Stg5.ShowMaxError = True
        Me.tbElementpVesselsPass1Stg5.ShowMinError = True
        Me.tbElementpVesselsPass1Stg5.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass1Stg5.TabIndex = 1060
        Me.tbElementpVesselsPass1Stg5.Text = "0"
        Me.tbElementpVesselsPass1Stg5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass1Stg5.Value = 0.0R
        '
        'tbPermeatePressPass1Stg5
        '
        Me.tbPermeatePressPass1Stg5.AllowAboveMaximum = False
        Me.tbPermeatePressPass1Stg5.AllowBelowMinimum = False
        Me.tbPermeatePressPass1Stg5.AllowBlank = False
        Me.tbPermeatePressPass1Stg5.AllowDecimal = False
        Me.tbPermeatePressPass1Stg5.AllowNegative = False
        Me.tbPermeatePressPass1Stg5.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass1Stg5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass1Stg5.CommaAsDecimal = False
        Me.tbPermeatePressPass1Stg5.DecimalPlaces = 1
        Me.tbPermeatePressPass1Stg5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass1Stg5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass1Stg5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass1Stg5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass1Stg5.FixedDecimal = True
        Me.tbPermeatePressPass1Stg5.Flashing = False
        Me.tbPermeatePressPass1Stg5.FlashSecs = 5
        Me.tbPermeatePressPass1Stg5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass1Stg5.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg5.frmLeft = Nothing
        Me.tbPermeatePressPass1Stg5.frmRight = Nothing
        Me.tbPermeatePressPass1Stg5.gbCalcResult = Nothing
        Me.tbPermeatePressPass1Stg5.IsCalculated = False
        Me.tbPermeatePressPass1Stg5.IsNumeric = True
        Me.tbPermeatePressPass1Stg5.IsPermDisabled = False
        Me.tbPermeatePressPass1Stg5.IsPrimary = False
        Me.tbPermeatePressPass1Stg5.Location = New System.Drawing.Point(598, 103)
        Me.tbPermeatePressPass1Stg5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass1Stg5.Max = 200.0R
        Me.tbPermeatePressPass1Stg5.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbPermeatePressPass1Stg5.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbPermeatePressPass1Stg5.MaxLength = 6
        Me.tbPermeatePressPass1Stg5.mcMonthCalender = Nothing
        Me.tbPermeatePressPass1Stg5.Min = 0.0R
        Me.tbPermeatePressPass1Stg5.Name = "tbPermeatePressPass1Stg5"
        Me.tbPermeatePressPass1Stg5.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg5.PreClickValidationPassed = False
        Me.tbPermeatePressPass1Stg5.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass1Stg5.ResetValueAfterMessage = True
        Me.tbPermeatePressPass1Stg5.ReverseMax = False
        Me.tbPermeatePressPass1Stg5.ShowMaxError = True
        Me.tbPermeatePressPass1Stg5.ShowMinError = True
        Me.tbPermeatePressPass1Stg5.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass1Stg5.TabIndex = 17051
        Me.tbPermeatePressPass1Stg5.Text = "0.0"
        Me.tbPermeatePressPass1Stg5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass1Stg5.Value = 0.0R
        '
        'pnlPass1Stage1
        '
        Me.pnlPass1Stage1.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass1Stage1.Controls.Add(Me.tbElementpVesselsPass1Stg1)
        Me.pnlPass1Stage1.Controls.Add(Me.tbVesselsPass1Stg1)
        Me.pnlPass1Stage1.Controls.Add(Me.tbEleTypeStg1Pass1)
        Me.pnlPass1Stage1.Controls.Add(Me.lblStageDisplay1)
        Me.pnlPass1Stage1.Location = New System.Drawing.Point(3, 4)
        Me.pnlPass1Stage1.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass1Stage1.Name = "pnlPass1Stage1"
        Me.pnlPass1Stage1.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass1Stage1.TabIndex = 15018
        Me.pnlPass1Stage1.TabStop = True
        '
        'tbElementpVesselsPass1Stg1
        '
        Me.tbElementpVesselsPass1Stg1.AllowAboveMaximum = False
        Me.tbElementpVesselsPass1Stg1.AllowBelowMinimum = False
        Me.tbElementpVesselsPass1Stg1.AllowBlank = False
        Me.tbElementpVesselsPass1Stg1.AllowDecimal = False
        Me.tbElementpVesselsPass1Stg1.AllowNegative = False
        Me.tbElementpVesselsPass1Stg1.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass1Stg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass1Stg1.CommaAsDecimal = False
        Me.tbElementpVesselsPass1Stg1.DecimalPlaces = 0
        Me.tbElementpVesselsPass1Stg1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass1Stg1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass1Stg1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass1Stg1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass1Stg1.FixedDecimal = True
        Me.tbElementpVesselsPass1Stg1.Flashing = False
        Me.tbElementpVesselsPass1Stg1.FlashSecs = 5
        Me.tbElementpVesselsPass1Stg1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass1Stg1.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg1.frmLeft = Nothing
        Me.tbElementpVesselsPass1Stg1.frmRight = Nothing
        Me.tbElementpVesselsPass1Stg1.gbCalcResult = Nothing
        Me.tbElementpVesselsPass1Stg1.IsCalculated = False
        Me.tbElementpVesselsPass1Stg1.IsNumeric = True
        Me.tbElementpVesselsPass1Stg1.IsPermDisabled = False
        Me.tbElementpVesselsPass1Stg1.IsPrimary = False
        Me.tbElementpVesselsPass1Stg1.Location = New System.Drawing.Point(4, 48)
        Me.tbElementpVesselsPass1Stg1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass1Stg1.Max = 8.0R
        Me.tbElementpVesselsPass1Stg1.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbElementpVesselsPass1Stg1.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbElementpVesselsPass1Stg1.MaxLength = 1
        Me.tbElementpVesselsPass1Stg1.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass1Stg1.Min = 0.0R
        Me.tbElementpVesselsPass1Stg1.Name = "tbElementpVesselsPass1Stg1"
        Me.tbElementpVesselsPass1Stg1.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg1.PreClickValidationPassed = False
        Me.tbElementpVesselsPass1Stg1.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass1Stg1.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass1Stg1.ReverseMax = False
        Me.tbElementpVesselsPass1Stg1.ShowMaxError = True
        Me.tbElementpVesselsPass1Stg1.ShowMinError = True
        Me.tbElementpVesselsPass1Stg1.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass1Stg1.TabIndex = 1026
        Me.tbElementpVesselsPass1Stg1.Text = "0"
        Me.tbElementpVesselsPass1Stg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass1Stg1.Value = 0.0R
        '
        'tbVesselsPass1Stg1
        '
        Me.tbVesselsPass1Stg1.AllowAboveMaximum = False
        Me.tbVesselsPass1Stg1.AllowBelowMinimum = False
        Me.tbVesselsPass1Stg1.AllowBlank = False
        Me.tbVesselsPass1Stg1.AllowDecimal = False
        Me.tbVesselsPass1Stg1.AllowNegative = False
        Me.tbVesselsPass1Stg1.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass1Stg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass1Stg1.CommaAsDecimal = False
        Me.tbVesselsPass1Stg1.DecimalPlaces = 0
        Me.tbVesselsPass1Stg1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass1Stg1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass1Stg1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass1Stg1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass1Stg1.FixedDecimal = True
        Me.tbVesselsPass1Stg1.Flashing = False
        Me.tbVesselsPass1Stg1.FlashSecs = 5
        Me.tbVesselsPass1Stg1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass1Stg1.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg1.frmLeft = Nothing
        Me.tbVesselsPass1Stg1.frmRight = Nothing
        Me.tbVesselsPass1Stg1.gbCalcResult = Nothing
        Me.tbVesselsPass1Stg1.IsCalculated = False
        Me.tbVesselsPass1Stg1.IsNumeric = True
        Me.tbVesselsPass1Stg1.IsPermDisabled = False
        Me.tbVesselsPass1Stg1.IsPrimary = False
        Me.tbVesselsPass1Stg1.Location = New System.Drawing.Point(4, 73)
        Me.tbVesselsPass1Stg1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass1Stg1.Max = 9999.0R
        Me.tbVesselsPass1Stg1.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg1.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg1.MaxLength = 4
        Me.tbVesselsPass1Stg1.mcMonthCalender = Nothing
        Me.tbVesselsPass1Stg1.Min = 0.0R
        Me.tbVesselsPass1Stg1.Name = "tbVesselsPass1Stg1"
        Me.tbVesselsPass1Stg1.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg1.PreClickValidationPassed = False
        Me.tbVesselsPass1Stg1.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass1Stg1.ResetValueAfterMessage = True
        Me.tbVesselsPass1Stg1.ReverseMax = False
        Me.tbVesselsPass1Stg1.ShowMaxError = True
        Me.tbVesselsPass1Stg1.ShowMinError = True
        Me.tbVesselsPass1Stg1.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass1Stg1.TabIndex = 1027
        Me.tbVesselsPass1Stg1.Text = "0"
        Me.tbVesselsPass1Stg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass1Stg1.Value = 0.0R
        '
        'tbEleTypeStg1Pass1
        '
        Me.tbEleTypeStg1Pass1.BackColor = System.Drawing.Color.Yellow
        Me.tbEleTypeStg1Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEleTypeStg1Pass1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbEleTypeStg1Pass1.ElementsList = CType(resources.GetObject("tbEleTypeStg1Pass1.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbEleTypeStg1Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEleTypeStg1Pass1.frmLeft = Nothing
        Me.tbEleTypeStg1Pass1.frmRight = Nothing
        Me.tbEleTypeStg1Pass1.ImsdData = Nothing
        Me.tbEleTypeStg1Pass1.IsHybrid = False
        Me.tbEleTypeStg1Pass1.Location = New System.Drawing.Point(4, 24)
        Me.tbEleTypeStg1Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbEleTypeStg1Pass1.MaxDiffElements = 3
        Me.tbEleTypeStg1Pass1.Name = "tbEleTypeStg1Pass1"
        Me.tbEleTypeStg1Pass1.NoElements = 0
        Me.tbEleTypeStg1Pass1.PassNo = 1
        Me.tbEleTypeStg1Pass1.PermeateFlowGPM = CType(0, Single)
        Me.tbEleTypeStg1Pass1.PreClickValidationPassed = False
        Me.tbEleTypeStg1Pass1.ReadOnly = True
        Me.tbEleTypeStg1Pass1.Size = New System.Drawing.Size(118, 21)
        Me.tbEleTypeStg1Pass1.StageNo = 1
        Me.tbEleTypeStg1Pass1.TabIndex = 1025
        Me.tbEleTypeStg1Pass1.Tds = CType(0, Single)
        Me.tbEleTypeStg1Pass1.WaterType = 0
        '
        'lblStageDisplay1
        '
        Me.lblStageDisplay1.AutoSize = True
        Me.lblStageDisplay1.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplay1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplay1.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplay1.Location = New System.Drawing.Point(33, 4)
        Me.lblStageDisplay1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplay1.Name = "lblStageDisplay1"
        Me.lblStageDisplay1.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplay1.TabIndex = 17055
        Me.lblStageDisplay1.Text = "Stage 1"
        '
        'pbSeperatorSystemSpecs
        '
        Me.pbSeperatorSystemSpecs.Image = My.Resources.Resources.Separator_Line
        Me.pbSeperatorSystemSpecs.Location = New System.Drawing.Point(12, 186)
        Me.pbSeperatorSystemSpecs.Margin = New System.Windows.Forms.Padding(4)
        Me.pbSeperatorSystemSpecs.Name = "pbSeperatorSystemSpecs"
        Me.pbSeperatorSystemSpecs.Size = New System.Drawing.Size(849, 5)
        Me.pbSeperatorSystemSpecs.TabIndex = 17050
        Me.pbSeperatorSystemSpecs.TabStop = False
        '
        'tbBoosterPrePass1stage2
        '
        Me.tbBoosterPrePass1stage2.AllowAboveMaximum = False
        Me.tbBoosterPrePass1stage2.AllowBelowMinimum = False
        Me.tbBoosterPrePass1stage2.AllowBlank = False
        Me.tbBoosterPrePass1stage2.AllowDecimal = False
        Me.tbBoosterPrePass1stage2.AllowNegative = False
        Me.tbBoosterPrePass1stage2.BackColor = System.Drawing.Color.White
        Me.tbBoosterPrePass1stage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBoosterPrePass1stage2.CommaAsDecimal = False
        Me.tbBoosterPrePass1stage2.DecimalPlaces = 2
        Me.tbBoosterPrePass1stage2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBoosterPrePass1stage2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBoosterPrePass1stage2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbBoosterPrePass1stage2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbBoosterPrePass1stage2.FixedDecimal = True
        Me.tbBoosterPrePass1stage2.Flashing = False
        Me.tbBoosterPrePass1stage2.FlashSecs = 5
        Me.tbBoosterPrePass1stage2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBoosterPrePass1stage2.ForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage2.frmLeft = Nothing
        Me.tbBoosterPrePass1stage2.frmRight = Nothing
        Me.tbBoosterPrePass1stage2.gbCalcResult = Nothing
        Me.tbBoosterPrePass1stage2.IsCalculated = False
        Me.tbBoosterPrePass1stage2.IsNumeric = True
        Me.tbBoosterPrePass1stage2.IsPermDisabled = False
        Me.tbBoosterPrePass1stage2.IsPrimary = False
        Me.tbBoosterPrePass1stage2.Location = New System.Drawing.Point(150, 128)
        Me.tbBoosterPrePass1stage2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBoosterPrePass1stage2.Max = 999.0R
        Me.tbBoosterPrePass1stage2.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbBoosterPrePass1stage2.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbBoosterPrePass1stage2.MaxLength = 6
        Me.tbBoosterPrePass1stage2.mcMonthCalender = Nothing
        Me.tbBoosterPrePass1stage2.Min = 0.0R
        Me.tbBoosterPrePass1stage2.Name = "tbBoosterPrePass1stage2"
        Me.tbBoosterPrePass1stage2.NormalForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage2.PreClickValidationPassed = False
        Me.tbBoosterPrePass1stage2.ReferenceTextBoxes = Nothing
        Me.tbBoosterPrePass1stage2.ResetValueAfterMessage = True
        Me.tbBoosterPrePass1stage2.ReverseMax = False
        Me.tbBoosterPrePass1stage2.ShowMaxError = True
        Me.tbBoosterPrePass1stage2.ShowMinError = True
        Me.tbBoosterPrePass1stage2.Size = New System.Drawing.Size(83, 21)
        Me.tbBoosterPrePass1stage2.TabIndex = 1033
        Me.tbBoosterPrePass1stage2.Text = "0.00"
        Me.tbBoosterPrePass1stage2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBoosterPrePass1stage2.Value = 0.0R
        '
        'pnlPass1Stage4
        '
        Me.pnlPass1Stage4.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass1Stage4.Controls.Add(Me.lblStageDisplay4)
        Me.pnlPass1Stage4.Controls.Add(Me.tbVesselsPass1Stg4)
        Me.pnlPass1Stage4.Controls.Add(Me.tbEleTypeStg4Pass1)
        Me.pnlPass1Stage4.Controls.Add(Me.tbElementpVesselsPass1Stg4)
        Me.pnlPass1Stage4.Location = New System.Drawing.Point(444, 4)
        Me.pnlPass1Stage4.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass1Stage4.Name = "pnlPass1Stage4"
        Me.pnlPass1Stage4.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass1Stage4.TabIndex = 15021
        Me.pnlPass1Stage4.TabStop = True
        '
        'lblStageDisplay4
        '
        Me.lblStageDisplay4.AutoSize = True
        Me.lblStageDisplay4.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplay4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplay4.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplay4.Location = New System.Drawing.Point(36, 4)
        Me.lblStageDisplay4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplay4.Name = "lblStageDisplay4"
        Me.lblStageDisplay4.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplay4.TabIndex = 17064
        Me.lblStageDisplay4.Text = "Stage 4"
        '
        'tbVesselsPass1Stg4
        '
        Me.tbVesselsPass1Stg4.AllowAboveMaximum = False
        Me.tbVesselsPass1Stg4.AllowBelowMinimum = False
        Me.tbVesselsPass1Stg4.AllowBlank = False
        Me.tbVesselsPass1Stg4.AllowDecimal = False
        Me.tbVesselsPass1Stg4.AllowNegative = False
        Me.tbVesselsPass1Stg4.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass1Stg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass1Stg4.CommaAsDecimal = False
        Me.tbVesselsPass1Stg4.DecimalPlaces = 0
        Me.tbVesselsPass1Stg4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass1Stg4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass1Stg4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass1Stg4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass1Stg4.FixedDecimal = True
        Me.tbVesselsPass1Stg4.Flashing = False
        Me.tbVesselsPass1Stg4.FlashSecs = 5
        Me.tbVesselsPass1Stg4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass1Stg4.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg4.frmLeft = Nothing
        Me.tbVesselsPass1Stg4.frmRight = Nothing
        Me.tbVesselsPass1Stg4.gbCalcResult = Nothing
        Me.tbVesselsPass1Stg4.IsCalculated = False
        Me.tbVesselsPass1Stg4.IsNumeric = True
        Me.tbVesselsPass1Stg4.IsPermDisabled = False
        Me.tbVesselsPass1Stg4.IsPrimary = False
        Me.tbVesselsPass1Stg4.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass1Stg4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass1Stg4.Max = 9999.0R
        Me.tbVesselsPass1Stg4.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg4.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg4.MaxLength = 4
        Me.tbVesselsPass1Stg4.mcMonthCalender = Nothing
        Me.tbVesselsPass1Stg4.Min = 0.0R
        Me.tbVesselsPass1Stg4.Name = "tbVesselsPass1Stg4"
        Me.tbVesselsPass1Stg4.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg4.PreClickValidationPassed = False
        Me.tbVesselsPass1Stg4.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass1Stg4.ResetValueAfterMessage = True
        Me.tbVesselsPass1Stg4.ReverseMax = False
        Me.tbVesselsPass1Stg4.ShowMaxError = True
        Me.tbVesselsPass1Stg4.ShowMinError = True
        Me.tbVesselsPass1Stg4.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass1Stg4.TabIndex = 1042
        Me.tbVesselsPass1Stg4.Text = "0"
        Me.tbVesselsPass1Stg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass1Stg4.Value = 0.0R
        '
        'tbEleTypeStg4Pass1
        '
        Me.tbEleTypeStg4Pass1.BackColor = System.Drawing.Color.Yellow
        Me.tbEleTypeStg4Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEleTypeStg4Pass1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbEleTypeStg4Pass1.ElementsList = CType(resources.GetObject("tbEleTypeStg4Pass1.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbEleTypeStg4Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEleTypeStg4Pass1.frmLeft = Nothing
        Me.tbEleTypeStg4Pass1.frmRight = Nothing
        Me.tbEleTypeStg4Pass1.ImsdData = Nothing
        Me.tbEleTypeStg4Pass1.IsHybrid = False
        Me.tbEleTypeStg4Pass1.Location = New System.Drawing.Point(4, 25)
        Me.tbEleTypeStg4Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbEleTypeStg4Pass1.MaxDiffElements = 3
        Me.tbEleTypeStg4Pass1.Name = "tbEleTypeStg4Pass1"
        Me.tbEleTypeStg4Pass1.NoElements = 0
        Me.tbEleTypeStg4Pass1.PassNo = 1
        Me.tbEleTypeStg4Pass1.PermeateFlowGPM = CType(0, Single)
        Me.tbEleTypeStg4Pass1.PreClickValidationPassed = False
        Me.tbEleTypeStg4Pass1.ReadOnly = True
        Me.tbEleTypeStg4Pass1.Size = New System.Drawing.Size(118, 21)
        Me.tbEleTypeStg4Pass1.StageNo = 1
        Me.tbEleTypeStg4Pass1.TabIndex = 1040
        Me.tbEleTypeStg4Pass1.Tds = CType(0, Single)
        Me.tbEleTypeStg4Pass1.WaterType = 0
        '
        'tbElementpVesselsPass1Stg4
        '
        Me.tbElementpVesselsPass1Stg4.AllowAboveMaximum = False
        Me.tbElementpVesselsPass1Stg4.AllowBelowMinimum = False
        Me.tbElementpVesselsPass1Stg4.AllowBlank = False
        Me.tbElementpVesselsPass1Stg4.AllowDecimal = False
        Me.tbElementpVesselsPass1Stg4.AllowNegative = False
        Me.tbElementpVesselsPass1Stg4.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass1Stg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass1Stg4.CommaAsDecimal = False
        Me.tbElementpVesselsPass1Stg4.DecimalPlaces = 0
        Me.tbElementpVesselsPass1Stg4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass1Stg4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass1Stg4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass1Stg4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass1Stg4.FixedDecimal = True
        Me.tbElementpVesselsPass1Stg4.Flashing = False
        Me.tbElementpVesselsPass1Stg4.FlashSecs = 5
        Me.tbElementpVesselsPass1Stg4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass1Stg4.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg4.frmLeft = Nothing
        Me.tbElementpVesselsPass1Stg4.frmRight = Nothing
        Me.tbElementpVesselsPass1Stg4.gbCalcResult = Nothing
        Me.tbElementpVesselsPass1Stg4.IsCalculated = False
        Me.tbElementpVesselsPass1Stg4.IsNumeric = True
        Me.tbElementpVesselsPass1Stg4.IsPermDisabled = False
        Me.tbElementpVesselsPass1Stg4.IsPrimary = False
        Me.tbElementpVesselsPass1Stg4.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass1Stg4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass1Stg4.Max = 8.0R
        Me.tbElementpVesselsPass1Stg4.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbElementpVesselsPass1Stg4.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbElementpVesselsPass1Stg4.MaxLength = 1
        Me.tbElementpVesselsPass1Stg4.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass1Stg4.Min = 0.0R
        Me.tbElementpVesselsPass1Stg4.Name = "tbElementpVesselsPass1Stg4"
        Me.tbElementpVesselsPass1Stg4.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg4.PreClickValidationPassed = False
        Me.tbElementpVesselsPass1Stg4.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass1Stg4.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass1Stg4.ReverseMax = False
        Me.tbElementpVesselsPass1Stg4.ShowMaxError = True
        Me.tbElementpVesselsPass1Stg4.ShowMinError = True
        Me.tbElementpVesselsPass1Stg4.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass1Stg4.TabIndex = 1041
        Me.tbElementpVesselsPass1Stg4.Text = "0"
        Me.tbElementpVesselsPass1Stg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass1Stg4.Value = 0.0R
        '
        'pnlPass1Stage6
        '
        Me.pnlPass1Stage6.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass1Stage6.Controls.Add(Me.lblStageDisplay6)
        Me.pnlPass1Stage6.Controls.Add(Me.tbVesselsPass1Stg6)
        Me.pnlPass1Stage6.Controls.Add(Me.tbEleTypeStg6Pass1)
        Me.pnlPass1Stage6.Controls.Add(Me.tbElementpVesselsPass1Stg6)
        Me.pnlPass1Stage6.Location = New System.Drawing.Point(743, 4)
        Me.pnlPass1Stage6.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass1Stage6.Name = "pnlPass1Stage6"
        Me.pnlPass1Stage6.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass1Stage6.TabIndex = 17052
        Me.pnlPass1Stage6.TabStop = True
        '
        'lblStageDisplay6
        '
        Me.lblStageDisplay6.AutoSize = True
        Me.lblStageDisplay6.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplay6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplay6.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplay6.Location = New System.Drawing.Point(36, 4)
        Me.lblStageDisplay6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplay6.Name = "lblStageDisplay6"
        Me.lblStageDisplay6.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplay6.TabIndex = 17066
        Me.lblStageDisplay6.Text = "Stage 6"
        '
        'tbVesselsPass1Stg6
        '
        Me.tbVesselsPass1Stg6.AllowAboveMaximum = False
        Me.tbVesselsPass1Stg6.AllowBelowMinimum = False
        Me.tbVesselsPass1Stg6.AllowBlank = False
        Me.tbVesselsPass1Stg6.AllowDecimal = False
        Me.tbVesselsPass1Stg6.AllowNegative = False
        Me.tbVesselsPass1Stg6.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass1Stg6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass1Stg6.CommaAsDecimal = False
        Me.tbVesselsPass1Stg6.DecimalPlaces = 0
        Me.tbVesselsPass1Stg6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass1Stg6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass1Stg6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass1Stg6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass1Stg6.FixedDecimal = True
        Me.tbVesselsPass1Stg6.Flashing = False
        Me.tbVesselsPass1Stg6.FlashSecs = 5
        Me.tbVesselsPass1Stg6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass1Stg6.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg6.frmLeft = Nothing
        Me.tbVesselsPass1Stg6.frmRight = Nothing
        Me.tbVesselsPass1Stg6.gbCalcResult = Nothing
        Me.tbVesselsPass1Stg6.IsCalculated = False
        Me.tbVesselsPass1Stg6.IsNumeric = True
        Me.tbVesselsPass1Stg6.IsPermDisabled = False
        Me.tbVesselsPass1Stg6.IsPrimary = False
        Me.tbVesselsPass1Stg6.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass1Stg6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass1Stg6.Max = 9999.0R
        Me.tbVesselsPass1Stg6.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg6.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg6.MaxLength = 4
        Me.tbVesselsPass1Stg6.mcMonthCalender = Nothing
        Me.tbVesselsPass1Stg6.Min = 0.0R
        Me.tbVesselsPass1Stg6.Name = "tbVesselsPass1Stg6"
        Me.tbVesselsPass1Stg6.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg6.PreClickValidationPassed = False
        Me.tbVesselsPass1Stg6.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass1Stg6.ResetValueAfterMessage = True
        Me.tbVesselsPass1Stg6.ReverseMax = False
        Me.tbVesselsPass1Stg6.ShowMaxError = True
        Me.tbVesselsPass1Stg6.ShowMinError = True
        Me.tbVesselsPass1Stg6.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass1Stg6.TabIndex = 1061
        Me.tbVesselsPass1Stg6.Text = "0"
        Me.tbVesselsPass1Stg6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass1Stg6.Value = 0.0R
        '
        'tbEleTypeStg6Pass1
        '
        Me.tbEleTypeStg6Pass1.BackColor = System.Drawing.Color.Yellow
        Me.tbEleTypeStg6Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEleTypeStg6Pass1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbEleTypeStg6Pass1.ElementsList = CType(resources.GetObject("tbEleTypeStg6Pass1.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbEleTypeStg6Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEleTypeStg6Pass1.frmLeft = Nothing
        Me.tbEleTypeStg6Pass1.frmRight = Nothing
        Me.tbEleTypeStg6Pass1.ImsdData = Nothing
        Me.tbEleTypeStg6Pass1.IsHybrid = False
        Me.tbEleTypeStg6Pass1.Location = New System.Drawing.Point(4, 25)
        Me.tbEleTypeStg6Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbEleTypeStg6Pass1.MaxDiffElements = 3
        Me.tbEleTypeStg6Pass1.Name = "tbEleTypeStg6Pass1"
        Me.tbEleTypeStg6Pass1.NoElements = 0
        Me.tbEleTypeStg6Pass1.PassNo = 1
        Me.tbEleTypeStg6Pass1.PermeateFlowGPM = CType(0, Single)
        Me.tbEleTypeStg6Pass1.PreClickValidationPassed = False
        Me.tbEleTypeStg6Pass1.ReadOnly = True
        Me.tbEleTypeStg6Pass1.Size = New System.Drawing.Size(118, 21)
        Me.tbEleTypeStg6Pass1.StageNo = 1
        Me.tbEleTypeStg6Pass1.TabIndex = 1059
        Me.tbEleTypeStg6Pass1.Tds = CType(0, Single)
        Me.tbEleTypeStg6Pass1.WaterType = 0
        '
        'tbElementpVesselsPass1Stg6
        '
        Me.tbElementpVesselsPass1Stg6.AllowAboveMaximum = False
        Me.tbElementpVesselsPass1Stg6.AllowBelowMinimum = False
        Me.tbElementpVesselsPass1Stg6.AllowBlank = False
        Me.tbElementpVesselsPass1Stg6.AllowDecimal = False
        Me.tbElementpVesselsPass1Stg6.AllowNegative = False
        Me.tbElementpVesselsPass1Stg6.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass1Stg6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass1Stg6.CommaAsDecimal = False
        Me.tbElementpVesselsPass1Stg6.DecimalPlaces = 0
        Me.tbElementpVesselsPass1Stg6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass1Stg6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass1Stg6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass1Stg6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass1Stg6.FixedDecimal = True
        Me.tbElementpVesselsPass1Stg6.Flashing = False
        Me.tbElementpVesselsPass1Stg6.FlashSecs = 5
        Me.tbElementpVesselsPass1Stg6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass1Stg6.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg6.frmLeft = Nothing
        Me.tbElementpVesselsPass1Stg6.frmRight = Nothing
        Me.tbElementpVesselsPass1Stg6.gbCalcResult = Nothing
        Me.tbElementpVesselsPass1Stg6.IsCalculated = False
        Me.tbElementpVesselsPass1Stg6.IsNumeric = True
        Me.tbElementpVesselsPass1Stg6.IsPermDisabled = False
        Me.tbElementpVesselsPass1Stg6.IsPrimary = False
        Me.tbElementpVesselsPass1Stg6.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass1Stg6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass1Stg6.Max = 8.0R
        Me.tbElementpVesselsPass1Stg6.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbElementpVesselsPass1Stg6.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbElementpVesselsPass1Stg6.MaxLength = 1
        Me.tbElementpVesselsPass1Stg6.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass1Stg6.Min = 0.0R
        Me.tbElementpVesselsPass1Stg6.Name = "tbElementpVesselsPass1Stg6"
        Me.tbElementpVesselsPass1Stg6.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg6.PreClickValidationPassed = False
        Me.tbElementpVesselsPass1Stg6.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass1Stg6.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass1Stg6.ReverseMax = False
        Me.tbElementpVesselsPass1Stg6.ShowMaxError = True
        Me.tbElementpVesselsPass1Stg6.ShowMinError = True
        Me.tbElementpVesselsPass1Stg6.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass1Stg6.TabIndex = 1060
        Me.tbElementpVesselsPass1Stg6.Text = "0"
        Me.tbElementpVesselsPass1Stg6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass1Stg6.Value = 0.0R
        '
        'pnlPass1Stage3
        '
        Me.pnlPass1Stage3.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass1Stage3.Controls.Add(Me.lblStageDisplay3)
        Me.pnlPass1Stage3.Controls.Add(Me.tbVesselsPass1Stg3)
        Me.pnlPass1Stage3.Controls.Add(Me.tbEleTypeStg3Pass1)
        Me.pnlPass1Stage3.Controls.Add(Me.tbElementpVesselsPass1Stg3)
        Me.pnlPass1Stage3.Location = New System.Drawing.Point(294, 4)
        Me.pnlPass1Stage3.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass1Stage3.Name = "pnlPass1Stage3"
        Me.pnlPass1Stage3.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass1Stage3.TabIndex = 15020
        Me.pnlPass1Stage3.TabStop = True
        '
        'lblStageDisplay3
        '
        Me.lblStageDisplay3.AutoSize = True
        Me.lblStageDisplay3.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplay3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplay3.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplay3.Location = New System.Drawing.Point(33, 4)
        Me.lblStageDisplay3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplay3.Name = "lblStageDisplay3"
        Me.lblStageDisplay3.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplay3.TabIndex = 17063
        Me.lblStageDisplay3.Text = "Stage 3"
        '
        'tbVesselsPass1Stg3
        '
        Me.tbVesselsPass1Stg3.AllowAboveMaximum = False
        Me.tbVesselsPass1Stg3.AllowBelowMinimum = False
        Me.tbVesselsPass1Stg3.AllowBlank = False
        Me.tbVesselsPass1Stg3.AllowDecimal = False
        Me.tbVesselsPass1Stg3.AllowNegative = False
        Me.tbVesselsPass1Stg3.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass1Stg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass1Stg3.CommaAsDecimal = False
        Me.tbVesselsPass1Stg3.DecimalPlaces = 0
        Me.tbVesselsPass1Stg3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass1Stg3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass1Stg3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass1Stg3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass1Stg3.FixedDecimal = True
        Me.tbVesselsPass1Stg3.Flashing = False
        Me.tbVesselsPass1Stg3.FlashSecs = 5
        Me.tbVesselsPass1Stg3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass1Stg3.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg3.frmLeft = Nothing
        Me.tbVesselsPass1Stg3.frmRight = Nothing
        Me.tbVesselsPass1Stg3.gbCalcResult = Nothing
        Me.tbVesselsPass1Stg3.IsCalculated = False
        Me.tbVesselsPass1Stg3.IsNumeric = True
        Me.tbVesselsPass1Stg3.IsPermDisabled = False
        Me.tbVesselsPass1Stg3.IsPrimary = False
        Me.tbVesselsPass1Stg3.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass1Stg3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass1Stg3.Max = 9999.0R
        Me.tbVesselsPass1Stg3.Max2 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg3.Max3 = 179769313486231570814527423731704356798070567525844996598917476803157260780028538760589558632766878171540458953514382464234321326889464182768467546703537516986049910576551282076245490090389328944075868508455133942304583236903222948165808559332123348274797826204144723168738177180919299881250404026184124858368.0R
        Me.tbVesselsPass1Stg3.MaxLength = 4
        Me.tbVesselsPass1Stg3.mcMonthCalender = Nothing
        Me.tbVesselsPass1Stg3.Min = 0.0R
        Me.tbVesselsPass1Stg3.Name = "tbVesselsPass1Stg3"
        Me.tbVesselsPass1Stg3.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg3.PreClickValidationPassed = False
        Me.tbVesselsPass1Stg3.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass1Stg3.ResetValueAfterMessage = True
        Me.tbVesselsPass1Stg3.ReverseMax = False
        Me.tbVesselsPass1Stg3.ShowMaxError = True
        Me.tbVesselsPass1Stg3.ShowMinError = True
        Me.tbVesselsPass1Stg3.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass1Stg3.TabIndex = 1037
        Me.tbVesselsPass1Stg3.Text = "0"
        Me.tbVesselsPass1Stg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass1Stg3.Value = 0.0R
        '
        'tbEleTypeStg3Pass1
        '
        Me.tbEleTypeStg3Pass1.BackColor = System.Drawing.Color.Yellow
        Me.tbEleTypeStg3Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEleTypeStg3Pass1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbEleTypeStg3Pass1.ElementsList = CType(resources.GetObject("tbEleTypeStg3Pass1.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbEleTypeStg3Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEleTypeStg3Pass1.frmLeft = Nothing
        Me.tbEleTypeStg3Pass1.frmRight = Nothing
        Me.tbEleTypeStg3Pass1.ImsdData = Nothing
        Me.tbEleTypeStg3Pass1.IsHybrid = False
        Me.tbEleTypeStg3Pass1.Location = New System.Drawing.Point(4, 25)
        Me.tbEleTypeStg3Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbEleTypeStg3Pass1.MaxDiffElements = 3
        Me.tbEleTypeStg3Pass1.Name = "tbEleTypeStg3Pass1"
        Me.tbEleTypeStg3Pass1.NoElements = 0
        Me.tbEleTypeStg3Pass1.PassNo = 1
        Me.tbEleTypeStg3Pass1.PermeateFlowGPM = CType(0, Single)
        Me.tbEleTypeStg3Pass1.PreClickValidationPassed = False
        Me.tbEleTypeStg3Pass1.ReadOnly = True
        Me.tbEleTypeStg3Pass1.Size = New System.Drawing.Size(118, 21)
        Me.tbEleTypeStg3Pass1.StageNo = 1
        Me.tbEleTypeStg3Pass1.TabIndex = 1035
        Me.tbEleTypeStg3Pass1.Tds = CType(0, Single)
        Me.tbEleTypeStg3Pass1.WaterType = 0
        '
        'tbElementpVesselsPass1Stg3
        '
        Me.tbElementpVesselsPass1Stg3.AllowAboveMaximum = False
        Me.tbElementpVesselsPass1Stg3.AllowBelowMinimum = False
        Me.tbElementpVesselsPass1Stg3.AllowBlank = False
        Me.tbElementpVesselsPass1Stg3.AllowDecimal = False
        Me.tbElementpVesselsPass1Stg3.AllowNegative = False
        Me.tbElementpVesselsPass1Stg3.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass1Stg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass1Stg3.CommaAsDecimal = False
        Me.tbElementpVesselsPass1Stg3.DecimalPlaces = 0
        Me.tbElementpVesselsPass1Stg3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass1Stg3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass1Stg3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass1Stg3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass1Stg3.FixedDecimal = True
        Me.tbElementpVesselsPass1Stg3.Flashing = False
        Me.tbElementpVesselsPass1Stg3.FlashSecs = 5
        Me.tbElementpVesselsPass1Stg3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass1Stg3.ForeColor = System.Drawing.Color.Black
    End Sub
End Class
