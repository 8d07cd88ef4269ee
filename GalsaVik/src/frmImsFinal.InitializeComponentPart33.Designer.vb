Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart33()
        Me.ImsTextBox37.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox37.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox37.FixedDecimal = True
        Me.ImsTextBox37.Flashing = False
        Me.ImsTextBox37.FlashSecs = 5
        Me.ImsTextBox37.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox37.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox37.frmLeft = Nothing
        Me.ImsTextBox37.frmRight = Nothing
        Me.ImsTextBox37.gbCalcResult = Nothing
        Me.ImsTextBox37.IsCalculated = False
        Me.ImsTextBox37.IsNumeric = True
        Me.ImsTextBox37.IsPermDisabled = False
        Me.ImsTextBox37.IsPrimary = False
        Me.ImsTextBox37.Location = New System.Drawing.Point(158, 150)
        Me.ImsTextBox37.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox37.Max = 999999.0R
        Me.ImsTextBox37.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox37.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox37.MaxLength = 37627
        Me.ImsTextBox37.mcMonthCalender = Nothing
        Me.ImsTextBox37.Min = 0.0R
        Me.ImsTextBox37.Name = "ImsTextBox37"
        Me.ImsTextBox37.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox37.PreClickValidationPassed = False
        Me.ImsTextBox37.ReferenceTextBoxes = Nothing
        Me.ImsTextBox37.ResetValueAfterMessage = True
        Me.ImsTextBox37.ReverseMax = False
        Me.ImsTextBox37.ShowMaxError = True
        Me.ImsTextBox37.ShowMinError = True
        Me.ImsTextBox37.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox37.TabIndex = 21
        Me.ImsTextBox37.TabStop = False
        Me.ImsTextBox37.Text = "0.00"
        Me.ImsTextBox37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox37.Value = 0.0R
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label122.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(4, 42)
        Me.Label122.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(25, 26)
        Me.Label122.TabIndex = 1008
        Me.Label122.Text = "Mg"
        Me.Label122.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label123.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(4, 68)
        Me.Label123.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(24, 26)
        Me.Label123.TabIndex = 1009
        Me.Label123.Text = "Na"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label124.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(4, 94)
        Me.Label124.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(15, 26)
        Me.Label124.TabIndex = 1010
        Me.Label124.Text = "K"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label125.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(4, 120)
        Me.Label125.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(33, 26)
        Me.Label125.TabIndex = 1011
        Me.Label125.Text = "NH4"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label126.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(4, 146)
        Me.Label126.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(23, 26)
        Me.Label126.TabIndex = 1012
        Me.Label126.Text = "Ba"
        Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label127.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(4, 172)
        Me.Label127.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(20, 26)
        Me.Label127.TabIndex = 53
        Me.Label127.Text = "Sr"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label128.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(71, 0)
        Me.Label128.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(79, 16)
        Me.Label128.TabIndex = 1025
        Me.Label128.Text = "mg/l"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label129.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(158, 0)
        Me.Label129.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(82, 16)
        Me.Label129.TabIndex = 1024
        Me.Label129.Text = "mg/l CaCO3"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsTextBox38
        '
        Me.ImsTextBox38.AllowAboveMaximum = False
        Me.ImsTextBox38.AllowBelowMinimum = False
        Me.ImsTextBox38.AllowBlank = False
        Me.ImsTextBox38.AllowDecimal = False
        Me.ImsTextBox38.AllowNegative = False
        Me.ImsTextBox38.BackColor = System.Drawing.Color.White
        Me.ImsTextBox38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox38.CommaAsDecimal = False
        Me.ImsTextBox38.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "CaAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox38.DecimalPlaces = 2
        Me.ImsTextBox38.Enabled = False
        Me.ImsTextBox38.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox38.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox38.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox38.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox38.FixedDecimal = True
        Me.ImsTextBox38.Flashing = False
        Me.ImsTextBox38.FlashSecs = 5
        Me.ImsTextBox38.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox38.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox38.frmLeft = Nothing
        Me.ImsTextBox38.frmRight = Nothing
        Me.ImsTextBox38.gbCalcResult = Nothing
        Me.ImsTextBox38.IsCalculated = False
        Me.ImsTextBox38.IsNumeric = True
        Me.ImsTextBox38.IsPermDisabled = False
        Me.ImsTextBox38.IsPrimary = False
        Me.ImsTextBox38.Location = New System.Drawing.Point(158, 20)
        Me.ImsTextBox38.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox38.Max = 999999.0R
        Me.ImsTextBox38.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox38.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox38.MaxLength = 37627
        Me.ImsTextBox38.mcMonthCalender = Nothing
        Me.ImsTextBox38.Min = 0.0R
        Me.ImsTextBox38.Name = "ImsTextBox38"
        Me.ImsTextBox38.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox38.PreClickValidationPassed = False
        Me.ImsTextBox38.ReferenceTextBoxes = Nothing
        Me.ImsTextBox38.ResetValueAfterMessage = True
        Me.ImsTextBox38.ReverseMax = False
        Me.ImsTextBox38.ShowMaxError = True
        Me.ImsTextBox38.ShowMinError = True
        Me.ImsTextBox38.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox38.TabIndex = 11
        Me.ImsTextBox38.TabStop = False
        Me.ImsTextBox38.Text = "0.00"
        Me.ImsTextBox38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox38.Value = 0.0R
        '
        'lblPTCationTotalUnit
        '
        Me.lblPTCationTotalUnit.AutoSize = True
        Me.lblPTCationTotalUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTCationTotalUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTCationTotalUnit.ForeColor = System.Drawing.Color.Black
        Me.lblPTCationTotalUnit.Location = New System.Drawing.Point(71, 287)
        Me.lblPTCationTotalUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTCationTotalUnit.Name = "lblPTCationTotalUnit"
        Me.lblPTCationTotalUnit.Size = New System.Drawing.Size(42, 28)
        Me.lblPTCationTotalUnit.TabIndex = 1020
        Me.lblPTCationTotalUnit.Text = "meq/l"
        Me.lblPTCationTotalUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImsTextBox39
        '
        Me.ImsTextBox39.AllowAboveMaximum = False
        Me.ImsTextBox39.AllowBelowMinimum = False
        Me.ImsTextBox39.AllowBlank = False
        Me.ImsTextBox39.AllowDecimal = False
        Me.ImsTextBox39.AllowNegative = False
        Me.ImsTextBox39.BackColor = System.Drawing.Color.White
        Me.ImsTextBox39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox39.CommaAsDecimal = False
        Me.ImsTextBox39.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "MgPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox39.DecimalPlaces = 1
        Me.ImsTextBox39.Enabled = False
        Me.ImsTextBox39.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox39.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox39.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox39.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox39.FixedDecimal = True
        Me.ImsTextBox39.Flashing = False
        Me.ImsTextBox39.FlashSecs = 5
        Me.ImsTextBox39.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox39.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox39.frmLeft = Nothing
        Me.ImsTextBox39.frmRight = Nothing
        Me.ImsTextBox39.gbCalcResult = Nothing
        Me.ImsTextBox39.IsCalculated = False
        Me.ImsTextBox39.IsNumeric = True
        Me.ImsTextBox39.IsPermDisabled = False
        Me.ImsTextBox39.IsPrimary = False
        Me.ImsTextBox39.Location = New System.Drawing.Point(71, 46)
        Me.ImsTextBox39.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox39.Max = 75000.0R
        Me.ImsTextBox39.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox39.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox39.MaxLength = 7
        Me.ImsTextBox39.mcMonthCalender = Nothing
        Me.ImsTextBox39.Min = 0.0R
        Me.ImsTextBox39.Name = "ImsTextBox39"
        Me.ImsTextBox39.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox39.PreClickValidationPassed = False
        Me.ImsTextBox39.ReferenceTextBoxes = Nothing
        Me.ImsTextBox39.ResetValueAfterMessage = True
        Me.ImsTextBox39.ReverseMax = False
        Me.ImsTextBox39.ShowMaxError = True
        Me.ImsTextBox39.ShowMinError = True
        Me.ImsTextBox39.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox39.TabIndex = 12
        Me.ImsTextBox39.Tag = "1"
        Me.ImsTextBox39.Text = "0.0"
        Me.ImsTextBox39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox39.Value = 0.0R
        '
        'ImsTextBox40
        '
        Me.ImsTextBox40.AllowAboveMaximum = False
        Me.ImsTextBox40.AllowBelowMinimum = False
        Me.ImsTextBox40.AllowBlank = False
        Me.ImsTextBox40.AllowDecimal = False
        Me.ImsTextBox40.AllowNegative = False
        Me.ImsTextBox40.BackColor = System.Drawing.Color.White
        Me.ImsTextBox40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox40.CommaAsDecimal = False
        Me.ImsTextBox40.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "MgAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox40.DecimalPlaces = 2
        Me.ImsTextBox40.Enabled = False
        Me.ImsTextBox40.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox40.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox40.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox40.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox40.FixedDecimal = True
        Me.ImsTextBox40.Flashing = False
        Me.ImsTextBox40.FlashSecs = 5
        Me.ImsTextBox40.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox40.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox40.frmLeft = Nothing
        Me.ImsTextBox40.frmRight = Nothing
        Me.ImsTextBox40.gbCalcResult = Nothing
        Me.ImsTextBox40.IsCalculated = False
        Me.ImsTextBox40.IsNumeric = True
        Me.ImsTextBox40.IsPermDisabled = False
        Me.ImsTextBox40.IsPrimary = False
        Me.ImsTextBox40.Location = New System.Drawing.Point(158, 46)
        Me.ImsTextBox40.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox40.Max = 999999.0R
        Me.ImsTextBox40.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox40.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox40.MaxLength = 37627
        Me.ImsTextBox40.mcMonthCalender = Nothing
        Me.ImsTextBox40.Min = 0.0R
        Me.ImsTextBox40.Name = "ImsTextBox40"
        Me.ImsTextBox40.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox40.PreClickValidationPassed = False
        Me.ImsTextBox40.ReferenceTextBoxes = Nothing
        Me.ImsTextBox40.ResetValueAfterMessage = True
        Me.ImsTextBox40.ReverseMax = False
        Me.ImsTextBox40.ShowMaxError = True
        Me.ImsTextBox40.ShowMinError = True
        Me.ImsTextBox40.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox40.TabIndex = 13
        Me.ImsTextBox40.TabStop = False
        Me.ImsTextBox40.Text = "0.00"
        Me.ImsTextBox40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox40.Value = 0.0R
        '
        'ImsTextBox41
        '
        Me.ImsTextBox41.AllowAboveMaximum = False
        Me.ImsTextBox41.AllowBelowMinimum = False
        Me.ImsTextBox41.AllowBlank = False
        Me.ImsTextBox41.AllowDecimal = False
        Me.ImsTextBox41.AllowNegative = False
        Me.ImsTextBox41.BackColor = System.Drawing.Color.White
        Me.ImsTextBox41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox41.CommaAsDecimal = False
        Me.ImsTextBox41.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "NaPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox41.DecimalPlaces = 1
        Me.ImsTextBox41.Enabled = False
        Me.ImsTextBox41.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox41.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox41.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox41.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox41.FixedDecimal = True
        Me.ImsTextBox41.Flashing = False
        Me.ImsTextBox41.FlashSecs = 5
        Me.ImsTextBox41.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox41.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox41.frmLeft = Nothing
        Me.ImsTextBox41.frmRight = Nothing
        Me.ImsTextBox41.gbCalcResult = Nothing
        Me.ImsTextBox41.IsCalculated = False
        Me.ImsTextBox41.IsNumeric = True
        Me.ImsTextBox41.IsPermDisabled = False
        Me.ImsTextBox41.IsPrimary = False
        Me.ImsTextBox41.Location = New System.Drawing.Point(71, 72)
        Me.ImsTextBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox41.Max = 75000.0R
        Me.ImsTextBox41.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox41.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox41.MaxLength = 7
        Me.ImsTextBox41.mcMonthCalender = Nothing
        Me.ImsTextBox41.Min = 0.0R
        Me.ImsTextBox41.Name = "ImsTextBox41"
        Me.ImsTextBox41.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox41.PreClickValidationPassed = False
        Me.ImsTextBox41.ReferenceTextBoxes = Nothing
        Me.ImsTextBox41.ResetValueAfterMessage = True
        Me.ImsTextBox41.ReverseMax = False
        Me.ImsTextBox41.ShowMaxError = True
        Me.ImsTextBox41.ShowMinError = True
        Me.ImsTextBox41.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox41.TabIndex = 14
        Me.ImsTextBox41.Tag = "2"
        Me.ImsTextBox41.Text = "0.0"
        Me.ImsTextBox41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox41.Value = 0.0R
        '
        'ImsTextBox42
        '
        Me.ImsTextBox42.AllowAboveMaximum = False
        Me.ImsTextBox42.AllowBelowMinimum = False
        Me.ImsTextBox42.AllowBlank = False
        Me.ImsTextBox42.AllowDecimal = False
        Me.ImsTextBox42.AllowNegative = False
        Me.ImsTextBox42.BackColor = System.Drawing.Color.White
        Me.ImsTextBox42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox42.CommaAsDecimal = False
        Me.ImsTextBox42.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "KPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox42.DecimalPlaces = 1
        Me.ImsTextBox42.Enabled = False
        Me.ImsTextBox42.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox42.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox42.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox42.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox42.FixedDecimal = True
        Me.ImsTextBox42.Flashing = False
        Me.ImsTextBox42.FlashSecs = 5
        Me.ImsTextBox42.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox42.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox42.frmLeft = Nothing
        Me.ImsTextBox42.frmRight = Nothing
        Me.ImsTextBox42.gbCalcResult = Nothing
        Me.ImsTextBox42.IsCalculated = False
        Me.ImsTextBox42.IsNumeric = True
        Me.ImsTextBox42.IsPermDisabled = False
        Me.ImsTextBox42.IsPrimary = False
        Me.ImsTextBox42.Location = New System.Drawing.Point(71, 98)
        Me.ImsTextBox42.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox42.Max = 75000.0R
        Me.ImsTextBox42.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox42.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox42.MaxLength = 7
        Me.ImsTextBox42.mcMonthCalender = Nothing
        Me.ImsTextBox42.Min = 0.0R
        Me.ImsTextBox42.Name = "ImsTextBox42"
        Me.ImsTextBox42.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox42.PreClickValidationPassed = False
        Me.ImsTextBox42.ReferenceTextBoxes = Nothing
        Me.ImsTextBox42.ResetValueAfterMessage = True
        Me.ImsTextBox42.ReverseMax = False
        Me.ImsTextBox42.ShowMaxError = True
        Me.ImsTextBox42.ShowMinError = True
        Me.ImsTextBox42.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox42.TabIndex = 16
        Me.ImsTextBox42.Tag = "3"
        Me.ImsTextBox42.Text = "0.0"
        Me.ImsTextBox42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox42.Value = 0.0R
        '
        'ImsTextBox43
        '
        Me.ImsTextBox43.AllowAboveMaximum = False
        Me.ImsTextBox43.AllowBelowMinimum = False
        Me.ImsTextBox43.AllowBlank = False
        Me.ImsTextBox43.AllowDecimal = False
        Me.ImsTextBox43.AllowNegative = False
        Me.ImsTextBox43.BackColor = System.Drawing.Color.White
        Me.ImsTextBox43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox43.CommaAsDecimal = False
        Me.ImsTextBox43.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "NaAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox43.DecimalPlaces = 2
        Me.ImsTextBox43.Enabled = False
        Me.ImsTextBox43.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox43.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox43.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox43.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox43.FixedDecimal = True
        Me.ImsTextBox43.Flashing = False
        Me.ImsTextBox43.FlashSecs = 5
        Me.ImsTextBox43.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox43.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox43.frmLeft = Nothing
        Me.ImsTextBox43.frmRight = Nothing
        Me.ImsTextBox43.gbCalcResult = Nothing
        Me.ImsTextBox43.IsCalculated = False
        Me.ImsTextBox43.IsNumeric = True
        Me.ImsTextBox43.IsPermDisabled = False
        Me.ImsTextBox43.IsPrimary = False
        Me.ImsTextBox43.Location = New System.Drawing.Point(158, 72)
        Me.ImsTextBox43.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox43.Max = 999999.0R
        Me.ImsTextBox43.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox43.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox43.MaxLength = 37627
        Me.ImsTextBox43.mcMonthCalender = Nothing
        Me.ImsTextBox43.Min = 0.0R
        Me.ImsTextBox43.Name = "ImsTextBox43"
        Me.ImsTextBox43.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox43.PreClickValidationPassed = False
        Me.ImsTextBox43.ReferenceTextBoxes = Nothing
        Me.ImsTextBox43.ResetValueAfterMessage = True
        Me.ImsTextBox43.ReverseMax = False
        Me.ImsTextBox43.ShowMaxError = True
        Me.ImsTextBox43.ShowMinError = True
        Me.ImsTextBox43.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox43.TabIndex = 15
        Me.ImsTextBox43.TabStop = False
        Me.ImsTextBox43.Text = "0.00"
        Me.ImsTextBox43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox43.Value = 0.0R
        '
        'ImsTextBox44
        '
        Me.ImsTextBox44.AllowAboveMaximum = False
        Me.ImsTextBox44.AllowBelowMinimum = False
        Me.ImsTextBox44.AllowBlank = False
        Me.ImsTextBox44.AllowDecimal = False
        Me.ImsTextBox44.AllowNegative = False
        Me.ImsTextBox44.BackColor = System.Drawing.Color.White
        Me.ImsTextBox44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox44.CommaAsDecimal = False
        Me.ImsTextBox44.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "KAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox44.DecimalPlaces = 2
        Me.ImsTextBox44.Enabled = False
        Me.ImsTextBox44.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox44.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox44.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox44.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox44.FixedDecimal = True
        Me.ImsTextBox44.Flashing = False
        Me.ImsTextBox44.FlashSecs = 5
        Me.ImsTextBox44.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox44.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox44.frmLeft = Nothing
        Me.ImsTextBox44.frmRight = Nothing
        Me.ImsTextBox44.gbCalcResult = Nothing
        Me.ImsTextBox44.IsCalculated = False
        Me.ImsTextBox44.IsNumeric = True
        Me.ImsTextBox44.IsPermDisabled = False
        Me.ImsTextBox44.IsPrimary = False
        Me.ImsTextBox44.Location = New System.Drawing.Point(158, 98)
        Me.ImsTextBox44.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox44.Max = 999999.0R
        Me.ImsTextBox44.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox44.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox44.MaxLength = 37627
        Me.ImsTextBox44.mcMonthCalender = Nothing
        Me.ImsTextBox44.Min = 0.0R
        Me.ImsTextBox44.Name = "ImsTextBox44"
        Me.ImsTextBox44.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox44.PreClickValidationPassed = False
        Me.ImsTextBox44.ReferenceTextBoxes = Nothing
        Me.ImsTextBox44.ResetValueAfterMessage = True
        Me.ImsTextBox44.ReverseMax = False
        Me.ImsTextBox44.ShowMaxError = True
        Me.ImsTextBox44.ShowMinError = True
        Me.ImsTextBox44.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox44.TabIndex = 17
        Me.ImsTextBox44.TabStop = False
        Me.ImsTextBox44.Text = "0.00"
        Me.ImsTextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox44.Value = 0.0R
        '
        'ImsTextBox45
        '
        Me.ImsTextBox45.AllowAboveMaximum = False
        Me.ImsTextBox45.AllowBelowMinimum = False
        Me.ImsTextBox45.AllowBlank = False
        Me.ImsTextBox45.AllowDecimal = False
        Me.ImsTextBox45.AllowNegative = False
        Me.ImsTextBox45.BackColor = System.Drawing.Color.White
        Me.ImsTextBox45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox45.CommaAsDecimal = False
        Me.ImsTextBox45.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "NH4Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox45.DecimalPlaces = 1
        Me.ImsTextBox45.Enabled = False
        Me.ImsTextBox45.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox45.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox45.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox45.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox45.FixedDecimal = True
        Me.ImsTextBox45.Flashing = False
        Me.ImsTextBox45.FlashSecs = 5
        Me.ImsTextBox45.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox45.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox45.frmLeft = Nothing
        Me.ImsTextBox45.frmRight = Nothing
        Me.ImsTextBox45.gbCalcResult = Nothing
        Me.ImsTextBox45.IsCalculated = False
        Me.ImsTextBox45.IsNumeric = True
        Me.ImsTextBox45.IsPermDisabled = False
        Me.ImsTextBox45.IsPrimary = False
        Me.ImsTextBox45.Location = New System.Drawing.Point(71, 124)
        Me.ImsTextBox45.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox45.Max = 75000.0R
        Me.ImsTextBox45.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox45.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox45.MaxLength = 7
        Me.ImsTextBox45.mcMonthCalender = Nothing
        Me.ImsTextBox45.Min = 0.0R
        Me.ImsTextBox45.Name = "ImsTextBox45"
        Me.ImsTextBox45.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox45.PreClickValidationPassed = False
        Me.ImsTextBox45.ReferenceTextBoxes = Nothing
        Me.ImsTextBox45.ResetValueAfterMessage = True
        Me.ImsTextBox45.ReverseMax = False
        Me.ImsTextBox45.ShowMaxError = True
        Me.ImsTextBox45.ShowMinError = True
        Me.ImsTextBox45.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox45.TabIndex = 18
        Me.ImsTextBox45.Tag = "4"
        Me.ImsTextBox45.Text = "0.0"
        Me.ImsTextBox45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox45.Value = 0.0R
        '
        'ImsTextBox46
        '
        Me.ImsTextBox46.AllowAboveMaximum = False
        Me.ImsTextBox46.AllowBelowMinimum = False
        Me.ImsTextBox46.AllowBlank = False
        Me.ImsTextBox46.AllowDecimal = False
        Me.ImsTextBox46.AllowNegative = False
        Me.ImsTextBox46.BackColor = System.Drawing.Color.White
        Me.ImsTextBox46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox46.CommaAsDecimal = False
        Me.ImsTextBox46.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "NH4AsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox46.DecimalPlaces = 2
        Me.ImsTextBox46.Enabled = False
        Me.ImsTextBox46.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox46.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox46.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox46.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox46.FixedDecimal = True
        Me.ImsTextBox46.Flashing = False
        Me.ImsTextBox46.FlashSecs = 5
        Me.ImsTextBox46.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox46.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox46.frmLeft = Nothing
        Me.ImsTextBox46.frmRight = Nothing
        Me.ImsTextBox46.gbCalcResult = Nothing
        Me.ImsTextBox46.IsCalculated = False
        Me.ImsTextBox46.IsNumeric = True
        Me.ImsTextBox46.IsPermDisabled = False
        Me.ImsTextBox46.IsPrimary = False
        Me.ImsTextBox46.Location = New System.Drawing.Point(158, 124)
        Me.ImsTextBox46.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox46.Max = 999999.0R
        Me.ImsTextBox46.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox46.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox46.MaxLength = 37627
        Me.ImsTextBox46.mcMonthCalender = Nothing
        Me.ImsTextBox46.Min = 0.0R
        Me.ImsTextBox46.Name = "ImsTextBox46"
        Me.ImsTextBox46.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox46.PreClickValidationPassed = False
        Me.ImsTextBox46.ReferenceTextBoxes = Nothing
        Me.ImsTextBox46.ResetValueAfterMessage = True
        Me.ImsTextBox46.ReverseMax = False
        Me.ImsTextBox46.ShowMaxError = True
        Me.ImsTextBox46.ShowMinError = True
        Me.ImsTextBox46.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox46.TabIndex = 19
        Me.ImsTextBox46.TabStop = False
        Me.ImsTextBox46.Text = "0.00"
        Me.ImsTextBox46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox46.Value = 0.0R
        '
        'ImsTextBox47
        '
        Me.ImsTextBox47.AllowAboveMaximum = False
        Me.ImsTextBox47.AllowBelowMinimum = False
        Me.ImsTextBox47.AllowBlank = False
        Me.ImsTextBox47.AllowDecimal = False
        Me.ImsTextBox47.AllowNegative = False
        Me.ImsTextBox47.BackColor = System.Drawing.Color.White
        Me.ImsTextBox47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox47.CommaAsDecimal = False
        Me.ImsTextBox47.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "BaPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.000"))
        Me.ImsTextBox47.DecimalPlaces = 3
        Me.ImsTextBox47.Enabled = False
        Me.ImsTextBox47.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox47.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox47.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox47.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox47.FixedDecimal = True
        Me.ImsTextBox47.Flashing = False
        Me.ImsTextBox47.FlashSecs = 5
        Me.ImsTextBox47.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox47.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox47.frmLeft = Nothing
        Me.ImsTextBox47.frmRight = Nothing
        Me.ImsTextBox47.gbCalcResult = Nothing
        Me.ImsTextBox47.IsCalculated = False
        Me.ImsTextBox47.IsNumeric = True
        Me.ImsTextBox47.IsPermDisabled = False
        Me.ImsTextBox47.IsPrimary = False
        Me.ImsTextBox47.Location = New System.Drawing.Point(71, 150)
        Me.ImsTextBox47.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox47.Max = 99.999R
        Me.ImsTextBox47.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox47.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox47.MaxLength = 6
        Me.ImsTextBox47.mcMonthCalender = Nothing
        Me.ImsTextBox47.Min = 0.0R
        Me.ImsTextBox47.Name = "ImsTextBox47"
        Me.ImsTextBox47.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox47.PreClickValidationPassed = False
        Me.ImsTextBox47.ReferenceTextBoxes = Nothing
        Me.ImsTextBox47.ResetValueAfterMessage = True
        Me.ImsTextBox47.ReverseMax = False
        Me.ImsTextBox47.ShowMaxError = True
        Me.ImsTextBox47.ShowMinError = True
        Me.ImsTextBox47.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox47.TabIndex = 20
        Me.ImsTextBox47.Tag = "5"
        Me.ImsTextBox47.Text = "0.000"
        Me.ImsTextBox47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox47.Value = 0.0R
        '
        'ImsTextBox48
        '
        Me.ImsTextBox48.AllowAboveMaximum = False
        Me.ImsTextBox48.AllowBelowMinimum = False
        Me.ImsTextBox48.AllowBlank = False
        Me.ImsTextBox48.AllowDecimal = False
        Me.ImsTextBox48.AllowNegative = False
        Me.ImsTextBox48.BackColor = System.Drawing.Color.White
        Me.ImsTextBox48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox48.CommaAsDecimal = False
        Me.ImsTextBox48.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "SrPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.000"))
        Me.ImsTextBox48.DecimalPlaces = 3
        Me.ImsTextBox48.Enabled = False
        Me.ImsTextBox48.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox48.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox48.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox48.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox48.FixedDecimal = True
        Me.ImsTextBox48.Flashing = False
        Me.ImsTextBox48.FlashSecs = 5
        Me.ImsTextBox48.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox48.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox48.frmLeft = Nothing
        Me.ImsTextBox48.frmRight = Nothing
        Me.ImsTextBox48.gbCalcResult = Nothing
        Me.ImsTextBox48.IsCalculated = False
        Me.ImsTextBox48.IsNumeric = True
        Me.ImsTextBox48.IsPermDisabled = False
        Me.ImsTextBox48.IsPrimary = False
        Me.ImsTextBox48.Location = New System.Drawing.Point(71, 176)
        Me.ImsTextBox48.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox48.Max = 99.999R
        Me.ImsTextBox48.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox48.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox48.MaxLength = 6
        Me.ImsTextBox48.mcMonthCalender = Nothing
        Me.ImsTextBox48.Min = 0.0R
        Me.ImsTextBox48.Name = "ImsTextBox48"
        Me.ImsTextBox48.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox48.PreClickValidationPassed = False
        Me.ImsTextBox48.ReferenceTextBoxes = Nothing
        Me.ImsTextBox48.ResetValueAfterMessage = True
        Me.ImsTextBox48.ReverseMax = False
        Me.ImsTextBox48.ShowMaxError = True
        Me.ImsTextBox48.ShowMinError = True
        Me.ImsTextBox48.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox48.TabIndex = 22
        Me.ImsTextBox48.Tag = "6"
        Me.ImsTextBox48.Text = "0.000"
        Me.ImsTextBox48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox48.Value = 0.0R
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label130.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(4, 16)
        Me.Label130.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(24, 26)
        Me.Label130.TabIndex = 1007
        Me.Label130.Text = "Ca"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImsTextBox49
        '
        Me.ImsTextBox49.AllowAboveMaximum = False
        Me.ImsTextBox49.AllowBelowMinimum = False
        Me.ImsTextBox49.AllowBlank = False
        Me.ImsTextBox49.AllowDecimal = False
        Me.ImsTextBox49.AllowNegative = False
        Me.ImsTextBox49.BackColor = System.Drawing.Color.White
        Me.ImsTextBox49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox49.CommaAsDecimal = False
        Me.ImsTextBox49.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "CaPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox49.DecimalPlaces = 1
        Me.ImsTextBox49.Enabled = False
        Me.ImsTextBox49.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox49.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox49.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox49.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox49.FixedDecimal = True
        Me.ImsTextBox49.Flashing = False
        Me.ImsTextBox49.FlashSecs = 5
        Me.ImsTextBox49.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox49.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox49.frmLeft = Nothing
        Me.ImsTextBox49.frmRight = Nothing
        Me.ImsTextBox49.gbCalcResult = Nothing
        Me.ImsTextBox49.IsCalculated = False
        Me.ImsTextBox49.IsNumeric = True
        Me.ImsTextBox49.IsPermDisabled = False
        Me.ImsTextBox49.IsPrimary = False
        Me.ImsTextBox49.Location = New System.Drawing.Point(71, 20)
        Me.ImsTextBox49.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox49.Max = 75000.0R
        Me.ImsTextBox49.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox49.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox49.MaxLength = 7
        Me.ImsTextBox49.mcMonthCalender = Nothing
        Me.ImsTextBox49.Min = 0.0R
        Me.ImsTextBox49.Name = "ImsTextBox49"
        Me.ImsTextBox49.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox49.PreClickValidationPassed = False
        Me.ImsTextBox49.ReferenceTextBoxes = Nothing
        Me.ImsTextBox49.ResetValueAfterMessage = True
        Me.ImsTextBox49.ReverseMax = False
        Me.ImsTextBox49.ShowMaxError = True
        Me.ImsTextBox49.ShowMinError = True
        Me.ImsTextBox49.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox49.TabIndex = 10
        Me.ImsTextBox49.Tag = "0"
        Me.ImsTextBox49.Text = "0.0"
        Me.ImsTextBox49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox49.Value = 0.0R
        '
        'tbPTCationTotal
        '
        Me.tbPTCationTotal.AllowAboveMaximum = False
        Me.tbPTCationTotal.AllowBelowMinimum = False
        Me.tbPTCationTotal.AllowBlank = False
        Me.tbPTCationTotal.AllowDecimal = False
        Me.tbPTCationTotal.AllowNegative = False
        Me.tbPTCationTotal.BackColor = System.Drawing.Color.White
        Me.tbPTCationTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCationTotal.CommaAsDecimal = False
        Me.tbPTCationTotal.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentCations, "Totals", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.tbPTCationTotal.DecimalPlaces = 2
        Me.tbPTCationTotal.Enabled = False
        Me.tbPTCationTotal.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCationTotal.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCationTotal.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCationTotal.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCationTotal.FixedDecimal = True
        Me.tbPTCationTotal.Flashing = False
        Me.tbPTCationTotal.FlashSecs = 5
        Me.tbPTCationTotal.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCationTotal.ForeColor = System.Drawing.Color.Black
        Me.tbPTCationTotal.frmLeft = Nothing
        Me.tbPTCationTotal.frmRight = Nothing
        Me.tbPTCationTotal.gbCalcResult = Nothing
        Me.tbPTCationTotal.IsCalculated = False
        Me.tbPTCationTotal.IsNumeric = True
        Me.tbPTCationTotal.IsPermDisabled = False
        Me.tbPTCationTotal.IsPrimary = False
        Me.tbPTCationTotal.Location = New System.Drawing.Point(158, 291)
        Me.tbPTCationTotal.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCationTotal.Max = 999999.0R
        Me.tbPTCationTotal.Max2 = 1.7976931348623157E+308R
        Me.tbPTCationTotal.Max3 = 1.7976931348623157E+308R
        Me.tbPTCationTotal.MaxLength = 37627
        Me.tbPTCationTotal.mcMonthCalender = Nothing
        Me.tbPTCationTotal.Min = 0.0R
        Me.tbPTCationTotal.Name = "tbPTCationTotal"
        Me.tbPTCationTotal.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCationTotal.PreClickValidationPassed = False
        Me.tbPTCationTotal.ReferenceTextBoxes = Nothing
        Me.tbPTCationTotal.ResetValueAfterMessage = True
        Me.tbPTCationTotal.ReverseMax = False
        Me.tbPTCationTotal.ShowMaxError = True
        Me.tbPTCationTotal.ShowMinError = True
        Me.tbPTCationTotal.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCationTotal.TabIndex = 80
        Me.tbPTCationTotal.TabStop = False
        Me.tbPTCationTotal.Text = "0.00"
        Me.tbPTCationTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCationTotal.Value = 0.0R
        '
        'tbPTCIon1Ppm
        '
        Me.tbPTCIon1Ppm.AllowAboveMaximum = False
        Me.tbPTCIon1Ppm.AllowBelowMinimum = False
        Me.tbPTCIon1Ppm.AllowBlank = False
        Me.tbPTCIon1Ppm.AllowDecimal = False
        Me.tbPTCIon1Ppm.AllowNegative = False
        Me.tbPTCIon1Ppm.BackColor = System.Drawing.Color.White
        Me.tbPTCIon1Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCIon1Ppm.CommaAsDecimal = False
        Me.tbPTCIon1Ppm.DecimalPlaces = 1
        Me.tbPTCIon1Ppm.Enabled = False
        Me.tbPTCIon1Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCIon1Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCIon1Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCIon1Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCIon1Ppm.FixedDecimal = True
        Me.tbPTCIon1Ppm.Flashing = False
        Me.tbPTCIon1Ppm.FlashSecs = 5
        Me.tbPTCIon1Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCIon1Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbPTCIon1Ppm.frmLeft = Nothing
        Me.tbPTCIon1Ppm.frmRight = Nothing
        Me.tbPTCIon1Ppm.gbCalcResult = Nothing
        Me.tbPTCIon1Ppm.IsCalculated = False
    End Sub

End Class
