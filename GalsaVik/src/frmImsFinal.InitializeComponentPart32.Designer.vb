Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart32()
        Me.ImsTextBox24.AllowAboveMaximum = False
        Me.ImsTextBox24.AllowBelowMinimum = False
        Me.ImsTextBox24.AllowBlank = False
        Me.ImsTextBox24.AllowDecimal = False
        Me.ImsTextBox24.AllowNegative = False
        Me.ImsTextBox24.BackColor = System.Drawing.Color.White
        Me.ImsTextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox24.CommaAsDecimal = False
        Me.ImsTextBox24.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "HCO3AsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox24.DecimalPlaces = 2
        Me.ImsTextBox24.Enabled = False
        Me.ImsTextBox24.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox24.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox24.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox24.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox24.FixedDecimal = True
        Me.ImsTextBox24.Flashing = False
        Me.ImsTextBox24.FlashSecs = 5
        Me.ImsTextBox24.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox24.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox24.frmLeft = Nothing
        Me.ImsTextBox24.frmRight = Nothing
        Me.ImsTextBox24.gbCalcResult = Nothing
        Me.ImsTextBox24.IsCalculated = False
        Me.ImsTextBox24.IsNumeric = True
        Me.ImsTextBox24.IsPermDisabled = False
        Me.ImsTextBox24.IsPrimary = False
        Me.ImsTextBox24.Location = New System.Drawing.Point(153, 21)
        Me.ImsTextBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox24.Max = 999999.0R
        Me.ImsTextBox24.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox24.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox24.MaxLength = 37627
        Me.ImsTextBox24.mcMonthCalender = Nothing
        Me.ImsTextBox24.Min = 0.0R
        Me.ImsTextBox24.Name = "ImsTextBox24"
        Me.ImsTextBox24.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox24.PreClickValidationPassed = False
        Me.ImsTextBox24.ReferenceTextBoxes = Nothing
        Me.ImsTextBox24.ResetValueAfterMessage = True
        Me.ImsTextBox24.ReverseMax = False
        Me.ImsTextBox24.ShowMaxError = True
        Me.ImsTextBox24.ShowMinError = True
        Me.ImsTextBox24.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox24.TabIndex = 34
        Me.ImsTextBox24.TabStop = False
        Me.ImsTextBox24.Text = "0.00"
        Me.ImsTextBox24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox24.Value = 0.0R
        '
        'ImsTextBox25
        '
        Me.ImsTextBox25.AllowAboveMaximum = False
        Me.ImsTextBox25.AllowBelowMinimum = False
        Me.ImsTextBox25.AllowBlank = False
        Me.ImsTextBox25.AllowDecimal = False
        Me.ImsTextBox25.AllowNegative = False
        Me.ImsTextBox25.BackColor = System.Drawing.Color.White
        Me.ImsTextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox25.CommaAsDecimal = False
        Me.ImsTextBox25.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "SO4Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox25.DecimalPlaces = 1
        Me.ImsTextBox25.Enabled = False
        Me.ImsTextBox25.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox25.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox25.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox25.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox25.FixedDecimal = True
        Me.ImsTextBox25.Flashing = False
        Me.ImsTextBox25.FlashSecs = 5
        Me.ImsTextBox25.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox25.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox25.frmLeft = Nothing
        Me.ImsTextBox25.frmRight = Nothing
        Me.ImsTextBox25.gbCalcResult = Nothing
        Me.ImsTextBox25.IsCalculated = False
        Me.ImsTextBox25.IsNumeric = True
        Me.ImsTextBox25.IsPermDisabled = False
        Me.ImsTextBox25.IsPrimary = False
        Me.ImsTextBox25.Location = New System.Drawing.Point(72, 47)
        Me.ImsTextBox25.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox25.Max = 75000.0R
        Me.ImsTextBox25.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox25.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox25.MaxLength = 7
        Me.ImsTextBox25.mcMonthCalender = Nothing
        Me.ImsTextBox25.Min = 0.0R
        Me.ImsTextBox25.Name = "ImsTextBox25"
        Me.ImsTextBox25.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox25.PreClickValidationPassed = False
        Me.ImsTextBox25.ReferenceTextBoxes = Nothing
        Me.ImsTextBox25.ResetValueAfterMessage = True
        Me.ImsTextBox25.ReverseMax = False
        Me.ImsTextBox25.ShowMaxError = True
        Me.ImsTextBox25.ShowMinError = True
        Me.ImsTextBox25.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox25.TabIndex = 35
        Me.ImsTextBox25.Tag = "9"
        Me.ImsTextBox25.Text = "0.0"
        Me.ImsTextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox25.Value = 0.0R
        '
        'ImsTextBox26
        '
        Me.ImsTextBox26.AllowAboveMaximum = False
        Me.ImsTextBox26.AllowBelowMinimum = False
        Me.ImsTextBox26.AllowBlank = False
        Me.ImsTextBox26.AllowDecimal = False
        Me.ImsTextBox26.AllowNegative = False
        Me.ImsTextBox26.BackColor = System.Drawing.Color.White
        Me.ImsTextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox26.CommaAsDecimal = False
        Me.ImsTextBox26.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "SO4AsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox26.DecimalPlaces = 2
        Me.ImsTextBox26.Enabled = False
        Me.ImsTextBox26.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox26.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox26.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox26.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox26.FixedDecimal = True
        Me.ImsTextBox26.Flashing = False
        Me.ImsTextBox26.FlashSecs = 5
        Me.ImsTextBox26.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox26.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox26.frmLeft = Nothing
        Me.ImsTextBox26.frmRight = Nothing
        Me.ImsTextBox26.gbCalcResult = Nothing
        Me.ImsTextBox26.IsCalculated = False
        Me.ImsTextBox26.IsNumeric = True
        Me.ImsTextBox26.IsPermDisabled = False
        Me.ImsTextBox26.IsPrimary = False
        Me.ImsTextBox26.Location = New System.Drawing.Point(153, 47)
        Me.ImsTextBox26.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox26.Max = 999999.0R
        Me.ImsTextBox26.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox26.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox26.MaxLength = 37627
        Me.ImsTextBox26.mcMonthCalender = Nothing
        Me.ImsTextBox26.Min = 0.0R
        Me.ImsTextBox26.Name = "ImsTextBox26"
        Me.ImsTextBox26.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox26.PreClickValidationPassed = False
        Me.ImsTextBox26.ReferenceTextBoxes = Nothing
        Me.ImsTextBox26.ResetValueAfterMessage = True
        Me.ImsTextBox26.ReverseMax = False
        Me.ImsTextBox26.ShowMaxError = True
        Me.ImsTextBox26.ShowMinError = True
        Me.ImsTextBox26.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox26.TabIndex = 36
        Me.ImsTextBox26.TabStop = False
        Me.ImsTextBox26.Text = "0.00"
        Me.ImsTextBox26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox26.Value = 0.0R
        '
        'ImsTextBox27
        '
        Me.ImsTextBox27.AllowAboveMaximum = False
        Me.ImsTextBox27.AllowBelowMinimum = False
        Me.ImsTextBox27.AllowBlank = False
        Me.ImsTextBox27.AllowDecimal = False
        Me.ImsTextBox27.AllowNegative = False
        Me.ImsTextBox27.BackColor = System.Drawing.Color.White
        Me.ImsTextBox27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox27.CommaAsDecimal = False
        Me.ImsTextBox27.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "ClAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox27.DecimalPlaces = 2
        Me.ImsTextBox27.Enabled = False
        Me.ImsTextBox27.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox27.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox27.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox27.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox27.FixedDecimal = True
        Me.ImsTextBox27.Flashing = False
        Me.ImsTextBox27.FlashSecs = 5
        Me.ImsTextBox27.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox27.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox27.frmLeft = Nothing
        Me.ImsTextBox27.frmRight = Nothing
        Me.ImsTextBox27.gbCalcResult = Nothing
        Me.ImsTextBox27.IsCalculated = False
        Me.ImsTextBox27.IsNumeric = True
        Me.ImsTextBox27.IsPermDisabled = False
        Me.ImsTextBox27.IsPrimary = False
        Me.ImsTextBox27.Location = New System.Drawing.Point(153, 73)
        Me.ImsTextBox27.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox27.Max = 999999.0R
        Me.ImsTextBox27.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox27.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox27.MaxLength = 37627
        Me.ImsTextBox27.mcMonthCalender = Nothing
        Me.ImsTextBox27.Min = 0.0R
        Me.ImsTextBox27.Name = "ImsTextBox27"
        Me.ImsTextBox27.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox27.PreClickValidationPassed = False
        Me.ImsTextBox27.ReferenceTextBoxes = Nothing
        Me.ImsTextBox27.ResetValueAfterMessage = True
        Me.ImsTextBox27.ReverseMax = False
        Me.ImsTextBox27.ShowMaxError = True
        Me.ImsTextBox27.ShowMinError = True
        Me.ImsTextBox27.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox27.TabIndex = 38
        Me.ImsTextBox27.TabStop = False
        Me.ImsTextBox27.Text = "0.00"
        Me.ImsTextBox27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox27.Value = 0.0R
        '
        'ImsTextBox28
        '
        Me.ImsTextBox28.AllowAboveMaximum = False
        Me.ImsTextBox28.AllowBelowMinimum = False
        Me.ImsTextBox28.AllowBlank = False
        Me.ImsTextBox28.AllowDecimal = False
        Me.ImsTextBox28.AllowNegative = False
        Me.ImsTextBox28.BackColor = System.Drawing.Color.White
        Me.ImsTextBox28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox28.CommaAsDecimal = False
        Me.ImsTextBox28.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "FAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox28.DecimalPlaces = 2
        Me.ImsTextBox28.Enabled = False
        Me.ImsTextBox28.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox28.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox28.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox28.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox28.FixedDecimal = True
        Me.ImsTextBox28.Flashing = False
        Me.ImsTextBox28.FlashSecs = 5
        Me.ImsTextBox28.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox28.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox28.frmLeft = Nothing
        Me.ImsTextBox28.frmRight = Nothing
        Me.ImsTextBox28.gbCalcResult = Nothing
        Me.ImsTextBox28.IsCalculated = False
        Me.ImsTextBox28.IsNumeric = True
        Me.ImsTextBox28.IsPermDisabled = False
        Me.ImsTextBox28.IsPrimary = False
        Me.ImsTextBox28.Location = New System.Drawing.Point(153, 99)
        Me.ImsTextBox28.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox28.Max = 999999.0R
        Me.ImsTextBox28.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox28.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox28.MaxLength = 37627
        Me.ImsTextBox28.mcMonthCalender = Nothing
        Me.ImsTextBox28.Min = 0.0R
        Me.ImsTextBox28.Name = "ImsTextBox28"
        Me.ImsTextBox28.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox28.PreClickValidationPassed = False
        Me.ImsTextBox28.ReferenceTextBoxes = Nothing
        Me.ImsTextBox28.ResetValueAfterMessage = True
        Me.ImsTextBox28.ReverseMax = False
        Me.ImsTextBox28.ShowMaxError = True
        Me.ImsTextBox28.ShowMinError = True
        Me.ImsTextBox28.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox28.TabIndex = 40
        Me.ImsTextBox28.TabStop = False
        Me.ImsTextBox28.Text = "0.00"
        Me.ImsTextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox28.Value = 0.0R
        '
        'ImsTextBox29
        '
        Me.ImsTextBox29.AllowAboveMaximum = False
        Me.ImsTextBox29.AllowBelowMinimum = False
        Me.ImsTextBox29.AllowBlank = False
        Me.ImsTextBox29.AllowDecimal = False
        Me.ImsTextBox29.AllowNegative = False
        Me.ImsTextBox29.BackColor = System.Drawing.Color.White
        Me.ImsTextBox29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox29.CommaAsDecimal = False
        Me.ImsTextBox29.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "NO3AsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox29.DecimalPlaces = 2
        Me.ImsTextBox29.Enabled = False
        Me.ImsTextBox29.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox29.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox29.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox29.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox29.FixedDecimal = True
        Me.ImsTextBox29.Flashing = False
        Me.ImsTextBox29.FlashSecs = 5
        Me.ImsTextBox29.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox29.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox29.frmLeft = Nothing
        Me.ImsTextBox29.frmRight = Nothing
        Me.ImsTextBox29.gbCalcResult = Nothing
        Me.ImsTextBox29.IsCalculated = False
        Me.ImsTextBox29.IsNumeric = True
        Me.ImsTextBox29.IsPermDisabled = False
        Me.ImsTextBox29.IsPrimary = False
        Me.ImsTextBox29.Location = New System.Drawing.Point(153, 125)
        Me.ImsTextBox29.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox29.Max = 999999.0R
        Me.ImsTextBox29.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox29.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox29.MaxLength = 37627
        Me.ImsTextBox29.mcMonthCalender = Nothing
        Me.ImsTextBox29.Min = 0.0R
        Me.ImsTextBox29.Name = "ImsTextBox29"
        Me.ImsTextBox29.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox29.PreClickValidationPassed = False
        Me.ImsTextBox29.ReferenceTextBoxes = Nothing
        Me.ImsTextBox29.ResetValueAfterMessage = True
        Me.ImsTextBox29.ReverseMax = False
        Me.ImsTextBox29.ShowMaxError = True
        Me.ImsTextBox29.ShowMinError = True
        Me.ImsTextBox29.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox29.TabIndex = 42
        Me.ImsTextBox29.TabStop = False
        Me.ImsTextBox29.Text = "0.00"
        Me.ImsTextBox29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox29.Value = 0.0R
        '
        'tbPTAnCIon1Ppm
        '
        Me.tbPTAnCIon1Ppm.AllowAboveMaximum = False
        Me.tbPTAnCIon1Ppm.AllowBelowMinimum = False
        Me.tbPTAnCIon1Ppm.AllowBlank = False
        Me.tbPTAnCIon1Ppm.AllowDecimal = False
        Me.tbPTAnCIon1Ppm.AllowNegative = False
        Me.tbPTAnCIon1Ppm.BackColor = System.Drawing.Color.White
        Me.tbPTAnCIon1Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTAnCIon1Ppm.CommaAsDecimal = False
        Me.tbPTAnCIon1Ppm.DecimalPlaces = 1
        Me.tbPTAnCIon1Ppm.Enabled = False
        Me.tbPTAnCIon1Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTAnCIon1Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTAnCIon1Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTAnCIon1Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTAnCIon1Ppm.FixedDecimal = True
        Me.tbPTAnCIon1Ppm.Flashing = False
        Me.tbPTAnCIon1Ppm.FlashSecs = 5
        Me.tbPTAnCIon1Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTAnCIon1Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbPTAnCIon1Ppm.frmLeft = Nothing
        Me.tbPTAnCIon1Ppm.frmRight = Nothing
        Me.tbPTAnCIon1Ppm.gbCalcResult = Nothing
        Me.tbPTAnCIon1Ppm.IsCalculated = False
        Me.tbPTAnCIon1Ppm.IsNumeric = True
        Me.tbPTAnCIon1Ppm.IsPermDisabled = False
        Me.tbPTAnCIon1Ppm.IsPrimary = False
        Me.tbPTAnCIon1Ppm.Location = New System.Drawing.Point(72, 229)
        Me.tbPTAnCIon1Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTAnCIon1Ppm.Max = 50.0R
        Me.tbPTAnCIon1Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbPTAnCIon1Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbPTAnCIon1Ppm.MaxLength = 37627
        Me.tbPTAnCIon1Ppm.mcMonthCalender = Nothing
        Me.tbPTAnCIon1Ppm.Min = 0.0R
        Me.tbPTAnCIon1Ppm.Name = "tbPTAnCIon1Ppm"
        Me.tbPTAnCIon1Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTAnCIon1Ppm.PreClickValidationPassed = False
        Me.tbPTAnCIon1Ppm.ReferenceTextBoxes = Nothing
        Me.tbPTAnCIon1Ppm.ResetValueAfterMessage = True
        Me.tbPTAnCIon1Ppm.ReverseMax = False
        Me.tbPTAnCIon1Ppm.ShowMaxError = True
        Me.tbPTAnCIon1Ppm.ShowMinError = True
        Me.tbPTAnCIon1Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbPTAnCIon1Ppm.TabIndex = 48
        Me.tbPTAnCIon1Ppm.Tag = "-1"
        Me.tbPTAnCIon1Ppm.Text = "0.0"
        Me.tbPTAnCIon1Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTAnCIon1Ppm.Value = 0.0R
        Me.tbPTAnCIon1Ppm.Visible = False
        '
        'tbPTAnCIon1PpmCaCO3
        '
        Me.tbPTAnCIon1PpmCaCO3.AllowAboveMaximum = False
        Me.tbPTAnCIon1PpmCaCO3.AllowBelowMinimum = False
        Me.tbPTAnCIon1PpmCaCO3.AllowBlank = False
        Me.tbPTAnCIon1PpmCaCO3.AllowDecimal = False
        Me.tbPTAnCIon1PpmCaCO3.AllowNegative = False
        Me.tbPTAnCIon1PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbPTAnCIon1PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTAnCIon1PpmCaCO3.CommaAsDecimal = False
        Me.tbPTAnCIon1PpmCaCO3.DecimalPlaces = 2
        Me.tbPTAnCIon1PpmCaCO3.Enabled = False
        Me.tbPTAnCIon1PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTAnCIon1PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTAnCIon1PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTAnCIon1PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTAnCIon1PpmCaCO3.FixedDecimal = True
        Me.tbPTAnCIon1PpmCaCO3.Flashing = False
        Me.tbPTAnCIon1PpmCaCO3.FlashSecs = 5
        Me.tbPTAnCIon1PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTAnCIon1PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTAnCIon1PpmCaCO3.frmLeft = Nothing
        Me.tbPTAnCIon1PpmCaCO3.frmRight = Nothing
        Me.tbPTAnCIon1PpmCaCO3.gbCalcResult = Nothing
        Me.tbPTAnCIon1PpmCaCO3.IsCalculated = False
        Me.tbPTAnCIon1PpmCaCO3.IsNumeric = True
        Me.tbPTAnCIon1PpmCaCO3.IsPermDisabled = False
        Me.tbPTAnCIon1PpmCaCO3.IsPrimary = False
        Me.tbPTAnCIon1PpmCaCO3.Location = New System.Drawing.Point(153, 229)
        Me.tbPTAnCIon1PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTAnCIon1PpmCaCO3.Max = 999999.0R
        Me.tbPTAnCIon1PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTAnCIon1PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTAnCIon1PpmCaCO3.MaxLength = 37627
        Me.tbPTAnCIon1PpmCaCO3.mcMonthCalender = Nothing
        Me.tbPTAnCIon1PpmCaCO3.Min = 0.0R
        Me.tbPTAnCIon1PpmCaCO3.Name = "tbPTAnCIon1PpmCaCO3"
        Me.tbPTAnCIon1PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTAnCIon1PpmCaCO3.PreClickValidationPassed = False
        Me.tbPTAnCIon1PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbPTAnCIon1PpmCaCO3.ResetValueAfterMessage = True
        Me.tbPTAnCIon1PpmCaCO3.ReverseMax = False
        Me.tbPTAnCIon1PpmCaCO3.ShowMaxError = True
        Me.tbPTAnCIon1PpmCaCO3.ShowMinError = True
        Me.tbPTAnCIon1PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbPTAnCIon1PpmCaCO3.TabIndex = 49
        Me.tbPTAnCIon1PpmCaCO3.TabStop = False
        Me.tbPTAnCIon1PpmCaCO3.Text = "0.00"
        Me.tbPTAnCIon1PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTAnCIon1PpmCaCO3.Value = 0.0R
        Me.tbPTAnCIon1PpmCaCO3.Visible = False
        '
        'tbPTAnionTotal
        '
        Me.tbPTAnionTotal.AllowAboveMaximum = False
        Me.tbPTAnionTotal.AllowBelowMinimum = False
        Me.tbPTAnionTotal.AllowBlank = False
        Me.tbPTAnionTotal.AllowDecimal = False
        Me.tbPTAnionTotal.AllowNegative = False
        Me.tbPTAnionTotal.BackColor = System.Drawing.Color.White
        Me.tbPTAnionTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTAnionTotal.CommaAsDecimal = False
        Me.tbPTAnionTotal.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "Totals", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.tbPTAnionTotal.DecimalPlaces = 2
        Me.tbPTAnionTotal.Enabled = False
        Me.tbPTAnionTotal.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTAnionTotal.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTAnionTotal.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTAnionTotal.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTAnionTotal.FixedDecimal = True
        Me.tbPTAnionTotal.Flashing = False
        Me.tbPTAnionTotal.FlashSecs = 5
        Me.tbPTAnionTotal.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTAnionTotal.ForeColor = System.Drawing.Color.Black
        Me.tbPTAnionTotal.frmLeft = Nothing
        Me.tbPTAnionTotal.frmRight = Nothing
        Me.tbPTAnionTotal.gbCalcResult = Nothing
        Me.tbPTAnionTotal.IsCalculated = False
        Me.tbPTAnionTotal.IsNumeric = True
        Me.tbPTAnionTotal.IsPermDisabled = False
        Me.tbPTAnionTotal.IsPrimary = False
        Me.tbPTAnionTotal.Location = New System.Drawing.Point(153, 289)
        Me.tbPTAnionTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTAnionTotal.Max = 999999.0R
        Me.tbPTAnionTotal.Max2 = 1.7976931348623157E+308R
        Me.tbPTAnionTotal.Max3 = 1.7976931348623157E+308R
        Me.tbPTAnionTotal.MaxLength = 37627
        Me.tbPTAnionTotal.mcMonthCalender = Nothing
        Me.tbPTAnionTotal.Min = 0.0R
        Me.tbPTAnionTotal.Name = "tbPTAnionTotal"
        Me.tbPTAnionTotal.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTAnionTotal.PreClickValidationPassed = False
        Me.tbPTAnionTotal.ReferenceTextBoxes = Nothing
        Me.tbPTAnionTotal.ResetValueAfterMessage = True
        Me.tbPTAnionTotal.ReverseMax = False
        Me.tbPTAnionTotal.ShowMaxError = True
        Me.tbPTAnionTotal.ShowMinError = True
        Me.tbPTAnionTotal.Size = New System.Drawing.Size(73, 21)
        Me.tbPTAnionTotal.TabIndex = 102
        Me.tbPTAnionTotal.TabStop = False
        Me.tbPTAnionTotal.Text = "0.00"
        Me.tbPTAnionTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTAnionTotal.Value = 0.0R
        '
        'tbPTAnCIon2Ppm
        '
        Me.tbPTAnCIon2Ppm.AllowAboveMaximum = False
        Me.tbPTAnCIon2Ppm.AllowBelowMinimum = False
        Me.tbPTAnCIon2Ppm.AllowBlank = False
        Me.tbPTAnCIon2Ppm.AllowDecimal = False
        Me.tbPTAnCIon2Ppm.AllowNegative = False
        Me.tbPTAnCIon2Ppm.BackColor = System.Drawing.Color.White
        Me.tbPTAnCIon2Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTAnCIon2Ppm.CommaAsDecimal = False
        Me.tbPTAnCIon2Ppm.DecimalPlaces = 1
        Me.tbPTAnCIon2Ppm.Enabled = False
        Me.tbPTAnCIon2Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTAnCIon2Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTAnCIon2Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTAnCIon2Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTAnCIon2Ppm.FixedDecimal = True
        Me.tbPTAnCIon2Ppm.Flashing = False
        Me.tbPTAnCIon2Ppm.FlashSecs = 5
        Me.tbPTAnCIon2Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTAnCIon2Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbPTAnCIon2Ppm.frmLeft = Nothing
        Me.tbPTAnCIon2Ppm.frmRight = Nothing
        Me.tbPTAnCIon2Ppm.gbCalcResult = Nothing
        Me.tbPTAnCIon2Ppm.IsCalculated = False
        Me.tbPTAnCIon2Ppm.IsNumeric = True
        Me.tbPTAnCIon2Ppm.IsPermDisabled = False
        Me.tbPTAnCIon2Ppm.IsPrimary = False
        Me.tbPTAnCIon2Ppm.Location = New System.Drawing.Point(72, 256)
        Me.tbPTAnCIon2Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTAnCIon2Ppm.Max = 50.0R
        Me.tbPTAnCIon2Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbPTAnCIon2Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbPTAnCIon2Ppm.MaxLength = 37627
        Me.tbPTAnCIon2Ppm.mcMonthCalender = Nothing
        Me.tbPTAnCIon2Ppm.Min = 0.0R
        Me.tbPTAnCIon2Ppm.Name = "tbPTAnCIon2Ppm"
        Me.tbPTAnCIon2Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTAnCIon2Ppm.PreClickValidationPassed = False
        Me.tbPTAnCIon2Ppm.ReferenceTextBoxes = Nothing
        Me.tbPTAnCIon2Ppm.ResetValueAfterMessage = True
        Me.tbPTAnCIon2Ppm.ReverseMax = False
        Me.tbPTAnCIon2Ppm.ShowMaxError = True
        Me.tbPTAnCIon2Ppm.ShowMinError = True
        Me.tbPTAnCIon2Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbPTAnCIon2Ppm.TabIndex = 51
        Me.tbPTAnCIon2Ppm.Tag = "-1"
        Me.tbPTAnCIon2Ppm.Text = "0.0"
        Me.tbPTAnCIon2Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTAnCIon2Ppm.Value = 0.0R
        Me.tbPTAnCIon2Ppm.Visible = False
        '
        'tbPTAnCIon2PpmCaCO3
        '
        Me.tbPTAnCIon2PpmCaCO3.AllowAboveMaximum = False
        Me.tbPTAnCIon2PpmCaCO3.AllowBelowMinimum = False
        Me.tbPTAnCIon2PpmCaCO3.AllowBlank = False
        Me.tbPTAnCIon2PpmCaCO3.AllowDecimal = False
        Me.tbPTAnCIon2PpmCaCO3.AllowNegative = False
        Me.tbPTAnCIon2PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbPTAnCIon2PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTAnCIon2PpmCaCO3.CommaAsDecimal = False
        Me.tbPTAnCIon2PpmCaCO3.DecimalPlaces = 2
        Me.tbPTAnCIon2PpmCaCO3.Enabled = False
        Me.tbPTAnCIon2PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTAnCIon2PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTAnCIon2PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTAnCIon2PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTAnCIon2PpmCaCO3.FixedDecimal = True
        Me.tbPTAnCIon2PpmCaCO3.Flashing = False
        Me.tbPTAnCIon2PpmCaCO3.FlashSecs = 5
        Me.tbPTAnCIon2PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTAnCIon2PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTAnCIon2PpmCaCO3.frmLeft = Nothing
        Me.tbPTAnCIon2PpmCaCO3.frmRight = Nothing
        Me.tbPTAnCIon2PpmCaCO3.gbCalcResult = Nothing
        Me.tbPTAnCIon2PpmCaCO3.IsCalculated = False
        Me.tbPTAnCIon2PpmCaCO3.IsNumeric = True
        Me.tbPTAnCIon2PpmCaCO3.IsPermDisabled = False
        Me.tbPTAnCIon2PpmCaCO3.IsPrimary = False
        Me.tbPTAnCIon2PpmCaCO3.Location = New System.Drawing.Point(153, 256)
        Me.tbPTAnCIon2PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTAnCIon2PpmCaCO3.Max = 999999.0R
        Me.tbPTAnCIon2PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTAnCIon2PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTAnCIon2PpmCaCO3.MaxLength = 37627
        Me.tbPTAnCIon2PpmCaCO3.mcMonthCalender = Nothing
        Me.tbPTAnCIon2PpmCaCO3.Min = 0.0R
        Me.tbPTAnCIon2PpmCaCO3.Name = "tbPTAnCIon2PpmCaCO3"
        Me.tbPTAnCIon2PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTAnCIon2PpmCaCO3.PreClickValidationPassed = False
        Me.tbPTAnCIon2PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbPTAnCIon2PpmCaCO3.ResetValueAfterMessage = True
        Me.tbPTAnCIon2PpmCaCO3.ReverseMax = False
        Me.tbPTAnCIon2PpmCaCO3.ShowMaxError = True
        Me.tbPTAnCIon2PpmCaCO3.ShowMinError = True
        Me.tbPTAnCIon2PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbPTAnCIon2PpmCaCO3.TabIndex = 52
        Me.tbPTAnCIon2PpmCaCO3.TabStop = False
        Me.tbPTAnCIon2PpmCaCO3.Text = "0.00"
        Me.tbPTAnCIon2PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTAnCIon2PpmCaCO3.Value = 0.0R
        Me.tbPTAnCIon2PpmCaCO3.Visible = False
        '
        'lblPTAnion2
        '
        Me.lblPTAnion2.AutoSize = True
        Me.lblPTAnion2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTAnion2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTAnion2.ForeColor = System.Drawing.Color.Black
        Me.lblPTAnion2.Location = New System.Drawing.Point(4, 252)
        Me.lblPTAnion2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTAnion2.Name = "lblPTAnion2"
        Me.lblPTAnion2.Size = New System.Drawing.Size(50, 33)
        Me.lblPTAnion2.TabIndex = 1050
        Me.lblPTAnion2.Text = "Anion2"
        Me.lblPTAnion2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPTAnion2.Visible = False
        '
        'LsLabel25
        '
        Me.LsLabel25.AutoSize = True
        Me.LsLabel25.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel25.Location = New System.Drawing.Point(13, 3)
        Me.LsLabel25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel25.Name = "LsLabel25"
        Me.LsLabel25.Size = New System.Drawing.Size(74, 20)
        Me.LsLabel25.TabIndex = 1064
        Me.LsLabel25.Text = "Anions"
        '
        'gbPTCations
        '
        Me.gbPTCations.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbPTCations.BackgroundImage = My.Resources.Resources.Cations
        Me.gbPTCations.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbPTCations.Controls.Add(Me.tbPTCationTotalPpmCaCO3)
        Me.gbPTCations.Controls.Add(Me.TableLayoutPanel15)
        Me.gbPTCations.Controls.Add(Me.LsLabel48)
        Me.gbPTCations.ForeColor = System.Drawing.Color.White
        Me.gbPTCations.Location = New System.Drawing.Point(10, 63)
        Me.gbPTCations.Margin = New System.Windows.Forms.Padding(4)
        Me.gbPTCations.Name = "gbPTCations"
        Me.gbPTCations.Size = New System.Drawing.Size(266, 370)
        Me.gbPTCations.TabIndex = 1054
        '
        'tbPTCationTotalPpmCaCO3
        '
        Me.tbPTCationTotalPpmCaCO3.AllowAboveMaximum = False
        Me.tbPTCationTotalPpmCaCO3.AllowBelowMinimum = False
        Me.tbPTCationTotalPpmCaCO3.AllowBlank = False
        Me.tbPTCationTotalPpmCaCO3.AllowDecimal = False
        Me.tbPTCationTotalPpmCaCO3.AllowNegative = False
        Me.tbPTCationTotalPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbPTCationTotalPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCationTotalPpmCaCO3.CommaAsDecimal = False
        Me.tbPTCationTotalPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "TotalsInPpmCaCO3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.tbPTCationTotalPpmCaCO3.DecimalPlaces = 2
        Me.tbPTCationTotalPpmCaCO3.Enabled = False
        Me.tbPTCationTotalPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCationTotalPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCationTotalPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCationTotalPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCationTotalPpmCaCO3.FixedDecimal = True
        Me.tbPTCationTotalPpmCaCO3.Flashing = False
        Me.tbPTCationTotalPpmCaCO3.FlashSecs = 5
        Me.tbPTCationTotalPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCationTotalPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTCationTotalPpmCaCO3.frmLeft = Nothing
        Me.tbPTCationTotalPpmCaCO3.frmRight = Nothing
        Me.tbPTCationTotalPpmCaCO3.gbCalcResult = Nothing
        Me.tbPTCationTotalPpmCaCO3.IsCalculated = False
        Me.tbPTCationTotalPpmCaCO3.IsNumeric = True
        Me.tbPTCationTotalPpmCaCO3.IsPermDisabled = False
        Me.tbPTCationTotalPpmCaCO3.IsPrimary = False
        Me.tbPTCationTotalPpmCaCO3.Location = New System.Drawing.Point(171, 323)
        Me.tbPTCationTotalPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCationTotalPpmCaCO3.Max = 999999.0R
        Me.tbPTCationTotalPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTCationTotalPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTCationTotalPpmCaCO3.MaxLength = 37627
        Me.tbPTCationTotalPpmCaCO3.mcMonthCalender = Nothing
        Me.tbPTCationTotalPpmCaCO3.Min = 0.0R
        Me.tbPTCationTotalPpmCaCO3.Name = "tbPTCationTotalPpmCaCO3"
        Me.tbPTCationTotalPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCationTotalPpmCaCO3.PreClickValidationPassed = False
        Me.tbPTCationTotalPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbPTCationTotalPpmCaCO3.ResetValueAfterMessage = True
        Me.tbPTCationTotalPpmCaCO3.ReverseMax = False
        Me.tbPTCationTotalPpmCaCO3.ShowMaxError = True
        Me.tbPTCationTotalPpmCaCO3.ShowMinError = True
        Me.tbPTCationTotalPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCationTotalPpmCaCO3.TabIndex = 1050
        Me.tbPTCationTotalPpmCaCO3.TabStop = False
        Me.tbPTCationTotalPpmCaCO3.Text = "0.00"
        Me.tbPTCationTotalPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCationTotalPpmCaCO3.Value = 0.0R
        '
        'clsPostTreatmentCations
        '
        Me.clsPostTreatmentCations.DataSource = GetType(clsBaseCations)
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel15.ColumnCount = 3
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 67.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 113.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.LsLabel27, 0, 12)
        Me.TableLayoutPanel15.Controls.Add(Me.lblPTCation1, 0, 8)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox35, 2, 7)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox37, 2, 6)
        Me.TableLayoutPanel15.Controls.Add(Me.Label122, 0, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.Label123, 0, 3)
        Me.TableLayoutPanel15.Controls.Add(Me.Label124, 0, 4)
        Me.TableLayoutPanel15.Controls.Add(Me.Label125, 0, 5)
        Me.TableLayoutPanel15.Controls.Add(Me.Label126, 0, 6)
        Me.TableLayoutPanel15.Controls.Add(Me.Label127, 0, 7)
        Me.TableLayoutPanel15.Controls.Add(Me.Label128, 1, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Label129, 2, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox38, 2, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.lblPTCationTotalUnit, 1, 12)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox39, 1, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox40, 2, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox41, 1, 3)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox42, 1, 4)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox43, 2, 3)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox44, 2, 4)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox45, 1, 5)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox46, 2, 5)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox47, 1, 6)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox48, 1, 7)
        Me.TableLayoutPanel15.Controls.Add(Me.Label130, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.ImsTextBox49, 1, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.tbPTCationTotal, 2, 12)
        Me.TableLayoutPanel15.Controls.Add(Me.tbPTCIon1Ppm, 1, 8)
        Me.TableLayoutPanel15.Controls.Add(Me.tbPTCIon1PpmCaCO3, 2, 8)
        Me.TableLayoutPanel15.Controls.Add(Me.tbPTCIon2Ppm, 1, 10)
        Me.TableLayoutPanel15.Controls.Add(Me.tbPTCIon2PpmCaCO3, 2, 10)
        Me.TableLayoutPanel15.Controls.Add(Me.tbPTCIon3Ppm, 1, 11)
        Me.TableLayoutPanel15.Controls.Add(Me.tbPTCIon3PpmCaCO3, 2, 11)
        Me.TableLayoutPanel15.Controls.Add(Me.lblPTCation2, 0, 10)
        Me.TableLayoutPanel15.Controls.Add(Me.lblPTCation3, 0, 11)
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(13, 34)
        Me.TableLayoutPanel15.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 13
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(237, 315)
        Me.TableLayoutPanel15.TabIndex = 30
        '
        'LsLabel27
        '
        Me.LsLabel27.AutoSize = True
        Me.LsLabel27.Dock = System.Windows.Forms.DockStyle.Right
        Me.LsLabel27.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel27.ForeColor = System.Drawing.Color.Black
        Me.LsLabel27.Location = New System.Drawing.Point(22, 287)
        Me.LsLabel27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel27.Name = "LsLabel27"
        Me.LsLabel27.Size = New System.Drawing.Size(41, 28)
        Me.LsLabel27.TabIndex = 1049
        Me.LsLabel27.Text = "Total,"
        Me.LsLabel27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPTCation1
        '
        Me.lblPTCation1.AutoSize = True
        Me.lblPTCation1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTCation1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTCation1.ForeColor = System.Drawing.Color.Black
        Me.lblPTCation1.Location = New System.Drawing.Point(4, 198)
        Me.lblPTCation1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTCation1.Name = "lblPTCation1"
        Me.lblPTCation1.Size = New System.Drawing.Size(56, 25)
        Me.lblPTCation1.TabIndex = 1046
        Me.lblPTCation1.Text = "Cation1"
        Me.lblPTCation1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPTCation1.Visible = False
        '
        'ImsTextBox35
        '
        Me.ImsTextBox35.AllowAboveMaximum = False
        Me.ImsTextBox35.AllowBelowMinimum = False
        Me.ImsTextBox35.AllowBlank = False
        Me.ImsTextBox35.AllowDecimal = False
        Me.ImsTextBox35.AllowNegative = False
        Me.ImsTextBox35.BackColor = System.Drawing.Color.White
        Me.ImsTextBox35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox35.CommaAsDecimal = False
        Me.ImsTextBox35.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "SrAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox35.DecimalPlaces = 2
        Me.ImsTextBox35.Enabled = False
        Me.ImsTextBox35.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox35.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox35.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox35.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox35.FixedDecimal = True
        Me.ImsTextBox35.Flashing = False
        Me.ImsTextBox35.FlashSecs = 5
        Me.ImsTextBox35.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox35.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox35.frmLeft = Nothing
        Me.ImsTextBox35.frmRight = Nothing
        Me.ImsTextBox35.gbCalcResult = Nothing
        Me.ImsTextBox35.IsCalculated = False
        Me.ImsTextBox35.IsNumeric = True
        Me.ImsTextBox35.IsPermDisabled = False
        Me.ImsTextBox35.IsPrimary = False
        Me.ImsTextBox35.Location = New System.Drawing.Point(158, 176)
        Me.ImsTextBox35.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox35.Max = 999999.0R
        Me.ImsTextBox35.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox35.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox35.MaxLength = 37627
        Me.ImsTextBox35.mcMonthCalender = Nothing
        Me.ImsTextBox35.Min = 0.0R
        Me.ImsTextBox35.Name = "ImsTextBox35"
        Me.ImsTextBox35.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox35.PreClickValidationPassed = False
        Me.ImsTextBox35.ReferenceTextBoxes = Nothing
        Me.ImsTextBox35.ResetValueAfterMessage = True
        Me.ImsTextBox35.ReverseMax = False
        Me.ImsTextBox35.ShowMaxError = True
        Me.ImsTextBox35.ShowMinError = True
        Me.ImsTextBox35.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox35.TabIndex = 23
        Me.ImsTextBox35.TabStop = False
        Me.ImsTextBox35.Text = "0.00"
        Me.ImsTextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox35.Value = 0.0R
        '
        'ImsTextBox37
        '
        Me.ImsTextBox37.AllowAboveMaximum = False
        Me.ImsTextBox37.AllowBelowMinimum = False
        Me.ImsTextBox37.AllowBlank = False
        Me.ImsTextBox37.AllowDecimal = False
        Me.ImsTextBox37.AllowNegative = False
        Me.ImsTextBox37.BackColor = System.Drawing.Color.White
        Me.ImsTextBox37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox37.CommaAsDecimal = False
        Me.ImsTextBox37.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "BaAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox37.DecimalPlaces = 2
        Me.ImsTextBox37.Enabled = False
        Me.ImsTextBox37.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox37.ErrorForeColorMin = System.Drawing.Color.Blue
    End Sub

End Class
