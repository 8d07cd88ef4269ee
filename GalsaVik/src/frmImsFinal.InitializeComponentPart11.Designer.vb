Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.tbDesCCPP.gbCalcResult = Nothing
        Me.tbDesCCPP.IsCalculated = False
        Me.tbDesCCPP.IsNumeric = True
        Me.tbDesCCPP.IsPermDisabled = False
        Me.tbDesCCPP.IsPrimary = False
        Me.tbDesCCPP.Location = New System.Drawing.Point(498, 30)
        Me.tbDesCCPP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbDesCCPP.Max = 850.0R
        Me.tbDesCCPP.Max2 = 1.7976931348623157E+308R
        Me.tbDesCCPP.Max3 = 1.7976931348623157E+308R
        Me.tbDesCCPP.mcMonthCalender = Nothing
        Me.tbDesCCPP.Min = -9999.0R
        Me.tbDesCCPP.Name = "tbDesCCPP"
        Me.tbDesCCPP.NormalForeColor = System.Drawing.Color.Black
        Me.tbDesCCPP.PreClickValidationPassed = False
        Me.tbDesCCPP.ReferenceTextBoxes = Nothing
        Me.tbDesCCPP.ResetValueAfterMessage = True
        Me.tbDesCCPP.ReverseMax = False
        Me.tbDesCCPP.ShowMaxError = True
        Me.tbDesCCPP.ShowMinError = True
        Me.tbDesCCPP.Size = New System.Drawing.Size(77, 21)
        Me.tbDesCCPP.TabIndex = 17052
        Me.tbDesCCPP.TabStop = False
        Me.tbDesCCPP.Tag = "Ionic_Strength"
        Me.tbDesCCPP.Text = "0.00"
        Me.tbDesCCPP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbDesCCPP.Value = 0.0R
        '
        'lblDesCCPP
        '
        Me.lblDesCCPP.AutoSize = True
        Me.lblDesCCPP.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDesCCPP.Location = New System.Drawing.Point(449, 26)
        Me.lblDesCCPP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDesCCPP.Name = "lblDesCCPP"
        Me.lblDesCCPP.Size = New System.Drawing.Size(41, 26)
        Me.lblDesCCPP.TabIndex = 17054
        Me.lblDesCCPP.Text = "CCPP"
        Me.lblDesCCPP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcPHSat
        '
        Me.lblCalcPHSat.AutoSize = True
        Me.lblCalcPHSat.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcPHSat.Location = New System.Drawing.Point(684, 0)
        Me.lblCalcPHSat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcPHSat.Name = "lblCalcPHSat"
        Me.lblCalcPHSat.Size = New System.Drawing.Size(24, 26)
        Me.lblCalcPHSat.TabIndex = 99
        Me.lblCalcPHSat.Text = "pH"
        Me.lblCalcPHSat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcSrSO4Sat
        '
        Me.lblCalcSrSO4Sat.AutoSize = True
        Me.lblCalcSrSO4Sat.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcSrSO4Sat.Location = New System.Drawing.Point(196, 0)
        Me.lblCalcSrSO4Sat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcSrSO4Sat.Name = "lblCalcSrSO4Sat"
        Me.lblCalcSrSO4Sat.Size = New System.Drawing.Size(67, 26)
        Me.lblCalcSrSO4Sat.TabIndex = 97
        Me.lblCalcSrSO4Sat.Text = "SrSO4, %"
        Me.lblCalcSrSO4Sat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcCaSO4
        '
        Me.tbCalcCaSO4.AllowAboveMaximum = False
        Me.tbCalcCaSO4.AllowBelowMinimum = False
        Me.tbCalcCaSO4.AllowBlank = False
        Me.tbCalcCaSO4.AllowDecimal = False
        Me.tbCalcCaSO4.AllowNegative = False
        Me.tbCalcCaSO4.BackColor = System.Drawing.Color.White
        Me.tbCalcCaSO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCaSO4.CommaAsDecimal = False
        Me.tbCalcCaSO4.DecimalPlaces = 0
        Me.tbCalcCaSO4.Enabled = False
        Me.tbCalcCaSO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCaSO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCaSO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCaSO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCaSO4.FixedDecimal = True
        Me.tbCalcCaSO4.Flashing = False
        Me.tbCalcCaSO4.FlashSecs = 5
        Me.tbCalcCaSO4.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCaSO4.frmLeft = Nothing
        Me.tbCalcCaSO4.frmRight = Nothing
        Me.tbCalcCaSO4.gbCalcResult = Nothing
        Me.tbCalcCaSO4.IsCalculated = False
        Me.tbCalcCaSO4.IsNumeric = True
        Me.tbCalcCaSO4.IsPermDisabled = False
        Me.tbCalcCaSO4.IsPrimary = False
        Me.tbCalcCaSO4.Location = New System.Drawing.Point(95, 4)
        Me.tbCalcCaSO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCaSO4.Max = 999999.0R
        Me.tbCalcCaSO4.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCaSO4.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCaSO4.mcMonthCalender = Nothing
        Me.tbCalcCaSO4.Min = -9999.0R
        Me.tbCalcCaSO4.Name = "tbCalcCaSO4"
        Me.tbCalcCaSO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCaSO4.PreClickValidationPassed = False
        Me.tbCalcCaSO4.ReferenceTextBoxes = Nothing
        Me.tbCalcCaSO4.ResetValueAfterMessage = True
        Me.tbCalcCaSO4.ReverseMax = False
        Me.tbCalcCaSO4.ShowMaxError = True
        Me.tbCalcCaSO4.ShowMinError = True
        Me.tbCalcCaSO4.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcCaSO4.TabIndex = 17025
        Me.tbCalcCaSO4.TabStop = False
        Me.tbCalcCaSO4.Tag = ""
        Me.tbCalcCaSO4.Text = "0"
        Me.tbCalcCaSO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCaSO4.Value = 0.0R
        '
        'tbCalcBaSO4
        '
        Me.tbCalcBaSO4.AllowAboveMaximum = False
        Me.tbCalcBaSO4.AllowBelowMinimum = False
        Me.tbCalcBaSO4.AllowBlank = False
        Me.tbCalcBaSO4.AllowDecimal = False
        Me.tbCalcBaSO4.AllowNegative = False
        Me.tbCalcBaSO4.BackColor = System.Drawing.Color.White
        Me.tbCalcBaSO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcBaSO4.CommaAsDecimal = False
        Me.tbCalcBaSO4.DecimalPlaces = 0
        Me.tbCalcBaSO4.Enabled = False
        Me.tbCalcBaSO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcBaSO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcBaSO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcBaSO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcBaSO4.FixedDecimal = True
        Me.tbCalcBaSO4.Flashing = False
        Me.tbCalcBaSO4.FlashSecs = 5
        Me.tbCalcBaSO4.ForeColor = System.Drawing.Color.Black
        Me.tbCalcBaSO4.frmLeft = Nothing
        Me.tbCalcBaSO4.frmRight = Nothing
        Me.tbCalcBaSO4.gbCalcResult = Nothing
        Me.tbCalcBaSO4.IsCalculated = False
        Me.tbCalcBaSO4.IsNumeric = True
        Me.tbCalcBaSO4.IsPermDisabled = False
        Me.tbCalcBaSO4.IsPrimary = False
        Me.tbCalcBaSO4.Location = New System.Drawing.Point(95, 30)
        Me.tbCalcBaSO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcBaSO4.Max = 999999.0R
        Me.tbCalcBaSO4.Max2 = 1.7976931348623157E+308R
        Me.tbCalcBaSO4.Max3 = 1.7976931348623157E+308R
        Me.tbCalcBaSO4.mcMonthCalender = Nothing
        Me.tbCalcBaSO4.Min = -9999.0R
        Me.tbCalcBaSO4.Name = "tbCalcBaSO4"
        Me.tbCalcBaSO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcBaSO4.PreClickValidationPassed = False
        Me.tbCalcBaSO4.ReferenceTextBoxes = Nothing
        Me.tbCalcBaSO4.ResetValueAfterMessage = True
        Me.tbCalcBaSO4.ReverseMax = False
        Me.tbCalcBaSO4.ShowMaxError = True
        Me.tbCalcBaSO4.ShowMinError = True
        Me.tbCalcBaSO4.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcBaSO4.TabIndex = 17026
        Me.tbCalcBaSO4.TabStop = False
        Me.tbCalcBaSO4.Tag = "BaSO4_Sat"
        Me.tbCalcBaSO4.Text = "0"
        Me.tbCalcBaSO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcBaSO4.Value = 0.0R
        '
        'lblCalcTDS
        '
        Me.lblCalcTDS.AutoSize = True
        Me.lblCalcTDS.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcTDS.Location = New System.Drawing.Point(677, 26)
        Me.lblCalcTDS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcTDS.Name = "lblCalcTDS"
        Me.lblCalcTDS.Size = New System.Drawing.Size(31, 26)
        Me.lblCalcTDS.TabIndex = 109
        Me.lblCalcTDS.Text = "TDS"
        Me.lblCalcTDS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcSrSO4
        '
        Me.tbCalcSrSO4.AllowAboveMaximum = False
        Me.tbCalcSrSO4.AllowBelowMinimum = False
        Me.tbCalcSrSO4.AllowBlank = False
        Me.tbCalcSrSO4.AllowDecimal = False
        Me.tbCalcSrSO4.AllowNegative = False
        Me.tbCalcSrSO4.BackColor = System.Drawing.Color.White
        Me.tbCalcSrSO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcSrSO4.CommaAsDecimal = False
        Me.tbCalcSrSO4.DecimalPlaces = 0
        Me.tbCalcSrSO4.Enabled = False
        Me.tbCalcSrSO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcSrSO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcSrSO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcSrSO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcSrSO4.FixedDecimal = True
        Me.tbCalcSrSO4.Flashing = False
        Me.tbCalcSrSO4.FlashSecs = 5
        Me.tbCalcSrSO4.ForeColor = System.Drawing.Color.Black
        Me.tbCalcSrSO4.frmLeft = Nothing
        Me.tbCalcSrSO4.frmRight = Nothing
        Me.tbCalcSrSO4.gbCalcResult = Nothing
        Me.tbCalcSrSO4.IsCalculated = False
        Me.tbCalcSrSO4.IsNumeric = True
        Me.tbCalcSrSO4.IsPermDisabled = False
        Me.tbCalcSrSO4.IsPrimary = False
        Me.tbCalcSrSO4.Location = New System.Drawing.Point(271, 4)
        Me.tbCalcSrSO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcSrSO4.Max = 999999.0R
        Me.tbCalcSrSO4.Max2 = 1.7976931348623157E+308R
        Me.tbCalcSrSO4.Max3 = 1.7976931348623157E+308R
        Me.tbCalcSrSO4.mcMonthCalender = Nothing
        Me.tbCalcSrSO4.Min = -9999.0R
        Me.tbCalcSrSO4.Name = "tbCalcSrSO4"
        Me.tbCalcSrSO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcSrSO4.PreClickValidationPassed = False
        Me.tbCalcSrSO4.ReferenceTextBoxes = Nothing
        Me.tbCalcSrSO4.ResetValueAfterMessage = True
        Me.tbCalcSrSO4.ReverseMax = False
        Me.tbCalcSrSO4.ShowMaxError = True
        Me.tbCalcSrSO4.ShowMinError = True
        Me.tbCalcSrSO4.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcSrSO4.TabIndex = 17028
        Me.tbCalcSrSO4.TabStop = False
        Me.tbCalcSrSO4.Tag = "SrSO4_Sat"
        Me.tbCalcSrSO4.Text = "0"
        Me.tbCalcSrSO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcSrSO4.Value = 0.0R
        '
        'tbCalcuSiO2
        '
        Me.tbCalcuSiO2.AllowAboveMaximum = False
        Me.tbCalcuSiO2.AllowBelowMinimum = False
        Me.tbCalcuSiO2.AllowBlank = False
        Me.tbCalcuSiO2.AllowDecimal = False
        Me.tbCalcuSiO2.AllowNegative = False
        Me.tbCalcuSiO2.BackColor = System.Drawing.Color.White
        Me.tbCalcuSiO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcuSiO2.CommaAsDecimal = False
        Me.tbCalcuSiO2.DecimalPlaces = 0
        Me.tbCalcuSiO2.Enabled = False
        Me.tbCalcuSiO2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcuSiO2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcuSiO2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcuSiO2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcuSiO2.FixedDecimal = True
        Me.tbCalcuSiO2.Flashing = False
        Me.tbCalcuSiO2.FlashSecs = 5
        Me.tbCalcuSiO2.ForeColor = System.Drawing.Color.Black
        Me.tbCalcuSiO2.frmLeft = Nothing
        Me.tbCalcuSiO2.frmRight = Nothing
        Me.tbCalcuSiO2.gbCalcResult = Nothing
        Me.tbCalcuSiO2.IsCalculated = False
        Me.tbCalcuSiO2.IsNumeric = True
        Me.tbCalcuSiO2.IsPermDisabled = False
        Me.tbCalcuSiO2.IsPrimary = False
        Me.tbCalcuSiO2.Location = New System.Drawing.Point(271, 30)
        Me.tbCalcuSiO2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcuSiO2.Max = 999999.0R
        Me.tbCalcuSiO2.Max2 = 1.7976931348623157E+308R
        Me.tbCalcuSiO2.Max3 = 1.7976931348623157E+308R
        Me.tbCalcuSiO2.mcMonthCalender = Nothing
        Me.tbCalcuSiO2.Min = -9999.0R
        Me.tbCalcuSiO2.Name = "tbCalcuSiO2"
        Me.tbCalcuSiO2.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcuSiO2.PreClickValidationPassed = False
        Me.tbCalcuSiO2.ReferenceTextBoxes = Nothing
        Me.tbCalcuSiO2.ResetValueAfterMessage = True
        Me.tbCalcuSiO2.ReverseMax = False
        Me.tbCalcuSiO2.ShowMaxError = True
        Me.tbCalcuSiO2.ShowMinError = True
        Me.tbCalcuSiO2.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcuSiO2.TabIndex = 17029
        Me.tbCalcuSiO2.TabStop = False
        Me.tbCalcuSiO2.Tag = "SiO2_Sat"
        Me.tbCalcuSiO2.Text = "0"
        Me.tbCalcuSiO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcuSiO2.Value = 0.0R
        '
        'tbCalcPh2
        '
        Me.tbCalcPh2.AllowAboveMaximum = False
        Me.tbCalcPh2.AllowBelowMinimum = False
        Me.tbCalcPh2.AllowBlank = False
        Me.tbCalcPh2.AllowDecimal = False
        Me.tbCalcPh2.AllowNegative = False
        Me.tbCalcPh2.BackColor = System.Drawing.Color.White
        Me.tbCalcPh2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcPh2.CommaAsDecimal = False
        Me.tbCalcPh2.DecimalPlaces = 1
        Me.tbCalcPh2.Enabled = False
        Me.tbCalcPh2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcPh2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcPh2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcPh2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcPh2.FixedDecimal = True
        Me.tbCalcPh2.Flashing = False
        Me.tbCalcPh2.FlashSecs = 5
        Me.tbCalcPh2.ForeColor = System.Drawing.Color.Black
        Me.tbCalcPh2.frmLeft = Nothing
        Me.tbCalcPh2.frmRight = Nothing
        Me.tbCalcPh2.gbCalcResult = Nothing
        Me.tbCalcPh2.IsCalculated = False
        Me.tbCalcPh2.IsNumeric = True
        Me.tbCalcPh2.IsPermDisabled = False
        Me.tbCalcPh2.IsPrimary = False
        Me.tbCalcPh2.Location = New System.Drawing.Point(716, 4)
        Me.tbCalcPh2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcPh2.Max = 32565.0R
        Me.tbCalcPh2.Max2 = 1.7976931348623157E+308R
        Me.tbCalcPh2.Max3 = 1.7976931348623157E+308R
        Me.tbCalcPh2.mcMonthCalender = Nothing
        Me.tbCalcPh2.Min = 0.0R
        Me.tbCalcPh2.Name = "tbCalcPh2"
        Me.tbCalcPh2.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcPh2.PreClickValidationPassed = False
        Me.tbCalcPh2.ReferenceTextBoxes = Nothing
        Me.tbCalcPh2.ResetValueAfterMessage = True
        Me.tbCalcPh2.ReverseMax = False
        Me.tbCalcPh2.ShowMaxError = True
        Me.tbCalcPh2.ShowMinError = True
        Me.tbCalcPh2.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcPh2.TabIndex = 17034
        Me.tbCalcPh2.TabStop = False
        Me.tbCalcPh2.Text = "0.0"
        Me.tbCalcPh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcPh2.Value = 0.0R
        '
        'lblCalcCaSO4Sat
        '
        Me.lblCalcCaSO4Sat.AutoSize = True
        Me.lblCalcCaSO4Sat.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcCaSO4Sat.Location = New System.Drawing.Point(16, 0)
        Me.lblCalcCaSO4Sat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcCaSO4Sat.Name = "lblCalcCaSO4Sat"
        Me.lblCalcCaSO4Sat.Size = New System.Drawing.Size(71, 26)
        Me.lblCalcCaSO4Sat.TabIndex = 96
        Me.lblCalcCaSO4Sat.Text = "CaSO4, %"
        Me.lblCalcCaSO4Sat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcBaSO4Sat
        '
        Me.lblCalcBaSO4Sat.AutoSize = True
        Me.lblCalcBaSO4Sat.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcBaSO4Sat.Location = New System.Drawing.Point(17, 26)
        Me.lblCalcBaSO4Sat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcBaSO4Sat.Name = "lblCalcBaSO4Sat"
        Me.lblCalcBaSO4Sat.Size = New System.Drawing.Size(70, 26)
        Me.lblCalcBaSO4Sat.TabIndex = 101
        Me.lblCalcBaSO4Sat.Text = "BaSO4, %"
        Me.lblCalcBaSO4Sat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcSiO2Sat
        '
        Me.lblCalcSiO2Sat.AutoSize = True
        Me.lblCalcSiO2Sat.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcSiO2Sat.Location = New System.Drawing.Point(206, 26)
        Me.lblCalcSiO2Sat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcSiO2Sat.Name = "lblCalcSiO2Sat"
        Me.lblCalcSiO2Sat.Size = New System.Drawing.Size(57, 26)
        Me.lblCalcSiO2Sat.TabIndex = 102
        Me.lblCalcSiO2Sat.Text = "SiO2, %"
        Me.lblCalcSiO2Sat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcTotConcTDS
        '
        Me.tbCalcTotConcTDS.AllowAboveMaximum = False
        Me.tbCalcTotConcTDS.AllowBelowMinimum = False
        Me.tbCalcTotConcTDS.AllowBlank = False
        Me.tbCalcTotConcTDS.AllowDecimal = False
        Me.tbCalcTotConcTDS.AllowNegative = False
        Me.tbCalcTotConcTDS.BackColor = System.Drawing.Color.White
        Me.tbCalcTotConcTDS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcTotConcTDS.CommaAsDecimal = False
        Me.tbCalcTotConcTDS.DecimalPlaces = 1
        Me.tbCalcTotConcTDS.Enabled = False
        Me.tbCalcTotConcTDS.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcTotConcTDS.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcTotConcTDS.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcTotConcTDS.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcTotConcTDS.FixedDecimal = True
        Me.tbCalcTotConcTDS.Flashing = False
        Me.tbCalcTotConcTDS.FlashSecs = 5
        Me.tbCalcTotConcTDS.ForeColor = System.Drawing.Color.Black
        Me.tbCalcTotConcTDS.frmLeft = Nothing
        Me.tbCalcTotConcTDS.frmRight = Nothing
        Me.tbCalcTotConcTDS.gbCalcResult = Nothing
        Me.tbCalcTotConcTDS.IsCalculated = False
        Me.tbCalcTotConcTDS.IsNumeric = True
        Me.tbCalcTotConcTDS.IsPermDisabled = False
        Me.tbCalcTotConcTDS.IsPrimary = False
        Me.tbCalcTotConcTDS.Location = New System.Drawing.Point(716, 30)
        Me.tbCalcTotConcTDS.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcTotConcTDS.Max = 999999.0R
        Me.tbCalcTotConcTDS.Max2 = 1.7976931348623157E+308R
        Me.tbCalcTotConcTDS.Max3 = 1.7976931348623157E+308R
        Me.tbCalcTotConcTDS.mcMonthCalender = Nothing
        Me.tbCalcTotConcTDS.Min = 0.0R
        Me.tbCalcTotConcTDS.Name = "tbCalcTotConcTDS"
        Me.tbCalcTotConcTDS.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcTotConcTDS.PreClickValidationPassed = False
        Me.tbCalcTotConcTDS.ReferenceTextBoxes = Nothing
        Me.tbCalcTotConcTDS.ResetValueAfterMessage = True
        Me.tbCalcTotConcTDS.ReverseMax = False
        Me.tbCalcTotConcTDS.ShowMaxError = True
        Me.tbCalcTotConcTDS.ShowMinError = True
        Me.tbCalcTotConcTDS.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcTotConcTDS.TabIndex = 17035
        Me.tbCalcTotConcTDS.TabStop = False
        Me.tbCalcTotConcTDS.Text = "0.0"
        Me.tbCalcTotConcTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcTotConcTDS.Value = 0.0R
        '
        'lblCalcOsmoticPre
        '
        Me.lblCalcOsmoticPre.AutoSize = True
        Me.lblCalcOsmoticPre.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcOsmoticPre.Location = New System.Drawing.Point(373, 0)
        Me.lblCalcOsmoticPre.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcOsmoticPre.Name = "lblCalcOsmoticPre"
        Me.lblCalcOsmoticPre.Size = New System.Drawing.Size(117, 26)
        Me.lblCalcOsmoticPre.TabIndex = 103
        Me.lblCalcOsmoticPre.Text = "Osmotic pressure"
        Me.lblCalcOsmoticPre.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcOsmoticPressure
        '
        Me.tbCalcOsmoticPressure.AllowAboveMaximum = False
        Me.tbCalcOsmoticPressure.AllowBelowMinimum = False
        Me.tbCalcOsmoticPressure.AllowBlank = False
        Me.tbCalcOsmoticPressure.AllowDecimal = False
        Me.tbCalcOsmoticPressure.AllowNegative = False
        Me.tbCalcOsmoticPressure.BackColor = System.Drawing.Color.White
        Me.tbCalcOsmoticPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcOsmoticPressure.CommaAsDecimal = False
        Me.tbCalcOsmoticPressure.DecimalPlaces = 1
        Me.tbCalcOsmoticPressure.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcOsmoticPressure.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcOsmoticPressure.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcOsmoticPressure.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcOsmoticPressure.FixedDecimal = True
        Me.tbCalcOsmoticPressure.Flashing = False
        Me.tbCalcOsmoticPressure.FlashSecs = 5
        Me.tbCalcOsmoticPressure.ForeColor = System.Drawing.Color.Black
        Me.tbCalcOsmoticPressure.frmLeft = Nothing
        Me.tbCalcOsmoticPressure.frmRight = Nothing
        Me.tbCalcOsmoticPressure.gbCalcResult = Nothing
        Me.tbCalcOsmoticPressure.IsCalculated = False
        Me.tbCalcOsmoticPressure.IsNumeric = True
        Me.tbCalcOsmoticPressure.IsPermDisabled = True
        Me.tbCalcOsmoticPressure.IsPrimary = False
        Me.tbCalcOsmoticPressure.Location = New System.Drawing.Point(498, 4)
        Me.tbCalcOsmoticPressure.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcOsmoticPressure.Max = 999999.0R
        Me.tbCalcOsmoticPressure.Max2 = 1.7976931348623157E+308R
        Me.tbCalcOsmoticPressure.Max3 = 1.7976931348623157E+308R
        Me.tbCalcOsmoticPressure.mcMonthCalender = Nothing
        Me.tbCalcOsmoticPressure.Min = -9999.0R
        Me.tbCalcOsmoticPressure.Name = "tbCalcOsmoticPressure"
        Me.tbCalcOsmoticPressure.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcOsmoticPressure.PreClickValidationPassed = False
        Me.tbCalcOsmoticPressure.ReferenceTextBoxes = Nothing
        Me.tbCalcOsmoticPressure.ResetValueAfterMessage = True
        Me.tbCalcOsmoticPressure.ReverseMax = False
        Me.tbCalcOsmoticPressure.ShowMaxError = True
        Me.tbCalcOsmoticPressure.ShowMinError = True
        Me.tbCalcOsmoticPressure.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcOsmoticPressure.TabIndex = 17032
        Me.tbCalcOsmoticPressure.TabStop = False
        Me.tbCalcOsmoticPressure.Tag = "Osmotic_Pressure"
        Me.tbCalcOsmoticPressure.Text = "0.0"
        Me.tbCalcOsmoticPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcOsmoticPressure.Value = 0.0R
        '
        'gbERD
        '
        Me.gbERD.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbERD.BackgroundImage = My.Resources.Resources.ERD_Calculation
        Me.gbERD.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbERD.Controls.Add(Me.rdbERDTurbo)
        Me.gbERD.Controls.Add(Me.rdbERDPressureWorkExchanger)
        Me.gbERD.Controls.Add(Me.lblERDCalculations)
        Me.gbERD.Controls.Add(Me.gbPressureWorkExchanger)
        Me.gbERD.Controls.Add(Me.gbTurbo)
        Me.gbERD.Location = New System.Drawing.Point(913, 280)
        Me.gbERD.Margin = New System.Windows.Forms.Padding(4)
        Me.gbERD.Name = "gbERD"
        Me.gbERD.Size = New System.Drawing.Size(321, 171)
        Me.gbERD.TabIndex = 17001
        Me.gbERD.Visible = False
        '
        'rdbERDTurbo
        '
        Me.rdbERDTurbo.AutoSize = True
        Me.rdbERDTurbo.Location = New System.Drawing.Point(203, 29)
        Me.rdbERDTurbo.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbERDTurbo.Name = "rdbERDTurbo"
        Me.rdbERDTurbo.Size = New System.Drawing.Size(63, 18)
        Me.rdbERDTurbo.TabIndex = 17048
        Me.rdbERDTurbo.TabStop = True
        Me.rdbERDTurbo.Text = "Turbo"
        Me.rdbERDTurbo.UseVisualStyleBackColor = True
        '
        'rdbERDPressureWorkExchanger
        '
        Me.rdbERDPressureWorkExchanger.AutoSize = True
        Me.rdbERDPressureWorkExchanger.Location = New System.Drawing.Point(12, 29)
        Me.rdbERDPressureWorkExchanger.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbERDPressureWorkExchanger.Name = "rdbERDPressureWorkExchanger"
        Me.rdbERDPressureWorkExchanger.Size = New System.Drawing.Size(191, 18)
        Me.rdbERDPressureWorkExchanger.TabIndex = 17047
        Me.rdbERDPressureWorkExchanger.TabStop = True
        Me.rdbERDPressureWorkExchanger.Text = "Pressure/Work Exchanger"
        Me.rdbERDPressureWorkExchanger.UseVisualStyleBackColor = True
        '
        'lblERDCalculations
        '
        Me.lblERDCalculations.AutoSize = True
        Me.lblERDCalculations.BackColor = System.Drawing.Color.Transparent
        Me.lblERDCalculations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblERDCalculations.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERDCalculations.ForeColor = System.Drawing.Color.White
        Me.lblERDCalculations.Location = New System.Drawing.Point(13, 4)
        Me.lblERDCalculations.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblERDCalculations.Name = "lblERDCalculations"
        Me.lblERDCalculations.Size = New System.Drawing.Size(144, 18)
        Me.lblERDCalculations.TabIndex = 17046
        Me.lblERDCalculations.Text = "ERD Calculations"
        Me.lblERDCalculations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbPressureWorkExchanger
        '
        Me.gbPressureWorkExchanger.BackColor = System.Drawing.Color.Transparent
        Me.gbPressureWorkExchanger.ColumnCount = 3
        Me.gbPressureWorkExchanger.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 153.0!))
        Me.gbPressureWorkExchanger.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.gbPressureWorkExchanger.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 334.0!))
        Me.gbPressureWorkExchanger.Controls.Add(Me.tbERDLeak, 1, 0)
        Me.gbPressureWorkExchanger.Controls.Add(Me.Label2, 0, 0)
        Me.gbPressureWorkExchanger.Controls.Add(Me.Label3, 0, 1)
        Me.gbPressureWorkExchanger.Controls.Add(Me.Label4, 0, 2)
        Me.gbPressureWorkExchanger.Controls.Add(Me.Label5, 0, 3)
        Me.gbPressureWorkExchanger.Controls.Add(Me.tbERDvolMix, 1, 1)
        Me.gbPressureWorkExchanger.Controls.Add(Me.tbERDhpDiff, 1, 2)
        Me.gbPressureWorkExchanger.Controls.Add(Me.tbERDboostPressure, 1, 3)
        Me.gbPressureWorkExchanger.Controls.Add(Me.Label6, 2, 0)
        Me.gbPressureWorkExchanger.Controls.Add(Me.Label7, 2, 1)
        Me.gbPressureWorkExchanger.Controls.Add(Me.lblERDHpDiffUnit, 2, 2)
        Me.gbPressureWorkExchanger.Controls.Add(Me.lblERDBoostPressureUnit, 2, 3)
        Me.gbPressureWorkExchanger.Location = New System.Drawing.Point(13, 52)
        Me.gbPressureWorkExchanger.Margin = New System.Windows.Forms.Padding(4)
        Me.gbPressureWorkExchanger.Name = "gbPressureWorkExchanger"
        Me.gbPressureWorkExchanger.RowCount = 4
        Me.gbPressureWorkExchanger.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.gbPressureWorkExchanger.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.gbPressureWorkExchanger.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.gbPressureWorkExchanger.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.gbPressureWorkExchanger.Size = New System.Drawing.Size(276, 110)
        Me.gbPressureWorkExchanger.TabIndex = 15052
        Me.gbPressureWorkExchanger.Visible = False
        '
        'tbERDLeak
        '
        Me.tbERDLeak.AllowAboveMaximum = False
        Me.tbERDLeak.AllowBelowMinimum = False
        Me.tbERDLeak.AllowBlank = False
        Me.tbERDLeak.AllowDecimal = False
        Me.tbERDLeak.AllowNegative = False
        Me.tbERDLeak.BackColor = System.Drawing.Color.White
        Me.tbERDLeak.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERDLeak.CommaAsDecimal = False
        Me.tbERDLeak.DecimalPlaces = 2
        Me.tbERDLeak.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbERDLeak.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbERDLeak.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbERDLeak.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbERDLeak.FixedDecimal = True
        Me.tbERDLeak.Flashing = False
        Me.tbERDLeak.FlashSecs = 5
        Me.tbERDLeak.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERDLeak.ForeColor = System.Drawing.Color.Black
        Me.tbERDLeak.frmLeft = Nothing
        Me.tbERDLeak.frmRight = Nothing
        Me.tbERDLeak.gbCalcResult = Nothing
        Me.tbERDLeak.IsCalculated = False
        Me.tbERDLeak.IsNumeric = True
        Me.tbERDLeak.IsPermDisabled = False
        Me.tbERDLeak.IsPrimary = False
        Me.tbERDLeak.Location = New System.Drawing.Point(157, 4)
        Me.tbERDLeak.Margin = New System.Windows.Forms.Padding(4)
        Me.tbERDLeak.Max = 99.99R
        Me.tbERDLeak.Max2 = 1.7976931348623157E+308R
        Me.tbERDLeak.Max3 = 1.7976931348623157E+308R
        Me.tbERDLeak.mcMonthCalender = Nothing
        Me.tbERDLeak.Min = 0.0R
        Me.tbERDLeak.Name = "tbERDLeak"
        Me.tbERDLeak.NormalForeColor = System.Drawing.Color.Black
        Me.tbERDLeak.PreClickValidationPassed = False
        Me.tbERDLeak.ReferenceTextBoxes = Nothing
        Me.tbERDLeak.ResetValueAfterMessage = True
        Me.tbERDLeak.ReverseMax = False
        Me.tbERDLeak.ShowMaxError = True
        Me.tbERDLeak.ShowMinError = True
        Me.tbERDLeak.Size = New System.Drawing.Size(73, 21)
        Me.tbERDLeak.TabIndex = 172
        Me.tbERDLeak.Text = "0.00"
        Me.tbERDLeak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbERDLeak.Value = 0.0R
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 0)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 26)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Leakage"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(4, 26)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 26)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Volumetric mixing"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(4, 52)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 26)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "H.P. differential"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(4, 78)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 32)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Boost pressure"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbERDvolMix
        '
        Me.tbERDvolMix.AllowAboveMaximum = False
        Me.tbERDvolMix.AllowBelowMinimum = False
        Me.tbERDvolMix.AllowBlank = False
        Me.tbERDvolMix.AllowDecimal = False
        Me.tbERDvolMix.AllowNegative = False
        Me.tbERDvolMix.BackColor = System.Drawing.Color.White
        Me.tbERDvolMix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERDvolMix.CommaAsDecimal = False
        Me.tbERDvolMix.DecimalPlaces = 2
        Me.tbERDvolMix.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbERDvolMix.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbERDvolMix.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbERDvolMix.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbERDvolMix.FixedDecimal = True
        Me.tbERDvolMix.Flashing = False
        Me.tbERDvolMix.FlashSecs = 5
        Me.tbERDvolMix.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERDvolMix.ForeColor = System.Drawing.Color.Black
        Me.tbERDvolMix.frmLeft = Nothing
        Me.tbERDvolMix.frmRight = Nothing
        Me.tbERDvolMix.gbCalcResult = Nothing
        Me.tbERDvolMix.IsCalculated = False
        Me.tbERDvolMix.IsNumeric = True
        Me.tbERDvolMix.IsPermDisabled = False
        Me.tbERDvolMix.IsPrimary = False
        Me.tbERDvolMix.Location = New System.Drawing.Point(157, 30)
        Me.tbERDvolMix.Margin = New System.Windows.Forms.Padding(4)
        Me.tbERDvolMix.Max = 999999.0R
        Me.tbERDvolMix.Max2 = 1.7976931348623157E+308R
        Me.tbERDvolMix.Max3 = 1.7976931348623157E+308R
        Me.tbERDvolMix.mcMonthCalender = Nothing
        Me.tbERDvolMix.Min = 0.0R
        Me.tbERDvolMix.Name = "tbERDvolMix"
        Me.tbERDvolMix.NormalForeColor = System.Drawing.Color.Black
        Me.tbERDvolMix.PreClickValidationPassed = False
        Me.tbERDvolMix.ReferenceTextBoxes = Nothing
        Me.tbERDvolMix.ResetValueAfterMessage = True
        Me.tbERDvolMix.ReverseMax = False
        Me.tbERDvolMix.ShowMaxError = True
        Me.tbERDvolMix.ShowMinError = True
        Me.tbERDvolMix.Size = New System.Drawing.Size(73, 21)
        Me.tbERDvolMix.TabIndex = 173
        Me.tbERDvolMix.Text = "0.00"
        Me.tbERDvolMix.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbERDvolMix.Value = 0.0R
        '
        'tbERDhpDiff
        '
        Me.tbERDhpDiff.AllowAboveMaximum = False
        Me.tbERDhpDiff.AllowBelowMinimum = False
        Me.tbERDhpDiff.AllowBlank = False
        Me.tbERDhpDiff.AllowDecimal = False
        Me.tbERDhpDiff.AllowNegative = False
        Me.tbERDhpDiff.BackColor = System.Drawing.Color.White
        Me.tbERDhpDiff.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERDhpDiff.CommaAsDecimal = False
        Me.tbERDhpDiff.DecimalPlaces = 2
        Me.tbERDhpDiff.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbERDhpDiff.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbERDhpDiff.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbERDhpDiff.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbERDhpDiff.FixedDecimal = True
        Me.tbERDhpDiff.Flashing = False
        Me.tbERDhpDiff.FlashSecs = 5
        Me.tbERDhpDiff.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERDhpDiff.ForeColor = System.Drawing.Color.Black
        Me.tbERDhpDiff.frmLeft = Nothing
        Me.tbERDhpDiff.frmRight = Nothing
        Me.tbERDhpDiff.gbCalcResult = Nothing
        Me.tbERDhpDiff.IsCalculated = False
        Me.tbERDhpDiff.IsNumeric = True
        Me.tbERDhpDiff.IsPermDisabled = False
        Me.tbERDhpDiff.IsPrimary = False
        Me.tbERDhpDiff.Location = New System.Drawing.Point(157, 56)
        Me.tbERDhpDiff.Margin = New System.Windows.Forms.Padding(4)
        Me.tbERDhpDiff.Max = 999999.0R
        Me.tbERDhpDiff.Max2 = 1.7976931348623157E+308R
        Me.tbERDhpDiff.Max3 = 1.7976931348623157E+308R
        Me.tbERDhpDiff.mcMonthCalender = Nothing
        Me.tbERDhpDiff.Min = 0.0R
        Me.tbERDhpDiff.Name = "tbERDhpDiff"
        Me.tbERDhpDiff.NormalForeColor = System.Drawing.Color.Black
        Me.tbERDhpDiff.PreClickValidationPassed = False
        Me.tbERDhpDiff.ReferenceTextBoxes = Nothing
        Me.tbERDhpDiff.ResetValueAfterMessage = True
        Me.tbERDhpDiff.ReverseMax = False
        Me.tbERDhpDiff.ShowMaxError = False
        Me.tbERDhpDiff.ShowMinError = False
        Me.tbERDhpDiff.Size = New System.Drawing.Size(73, 21)
        Me.tbERDhpDiff.TabIndex = 174
        Me.tbERDhpDiff.Text = "0.00"
        Me.tbERDhpDiff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbERDhpDiff.Value = 0.0R
        '
        'tbERDboostPressure
        '
        Me.tbERDboostPressure.AllowAboveMaximum = False
        Me.tbERDboostPressure.AllowBelowMinimum = False
        Me.tbERDboostPressure.AllowBlank = False
        Me.tbERDboostPressure.AllowDecimal = False
        Me.tbERDboostPressure.AllowNegative = False
        Me.tbERDboostPressure.BackColor = System.Drawing.Color.White
        Me.tbERDboostPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERDboostPressure.CommaAsDecimal = False
        Me.tbERDboostPressure.DecimalPlaces = 2
        Me.tbERDboostPressure.Enabled = False
        Me.tbERDboostPressure.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbERDboostPressure.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbERDboostPressure.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbERDboostPressure.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbERDboostPressure.FixedDecimal = True
        Me.tbERDboostPressure.Flashing = False
        Me.tbERDboostPressure.FlashSecs = 5
        Me.tbERDboostPressure.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERDboostPressure.ForeColor = System.Drawing.Color.Black
        Me.tbERDboostPressure.frmLeft = Nothing
        Me.tbERDboostPressure.frmRight = Nothing
        Me.tbERDboostPressure.gbCalcResult = Nothing
        Me.tbERDboostPressure.IsCalculated = False
        Me.tbERDboostPressure.IsNumeric = True
        Me.tbERDboostPressure.IsPermDisabled = False
        Me.tbERDboostPressure.IsPrimary = False
        Me.tbERDboostPressure.Location = New System.Drawing.Point(157, 82)
        Me.tbERDboostPressure.Margin = New System.Windows.Forms.Padding(4)
        Me.tbERDboostPressure.Max = 999999.0R
        Me.tbERDboostPressure.Max2 = 1.7976931348623157E+308R
        Me.tbERDboostPressure.Max3 = 1.7976931348623157E+308R
        Me.tbERDboostPressure.mcMonthCalender = Nothing
        Me.tbERDboostPressure.Min = 0.0R
        Me.tbERDboostPressure.Name = "tbERDboostPressure"
        Me.tbERDboostPressure.NormalForeColor = System.Drawing.Color.Black
        Me.tbERDboostPressure.PreClickValidationPassed = False
        Me.tbERDboostPressure.ReferenceTextBoxes = Nothing
        Me.tbERDboostPressure.ResetValueAfterMessage = True
        Me.tbERDboostPressure.ReverseMax = False
        Me.tbERDboostPressure.ShowMaxError = True
        Me.tbERDboostPressure.ShowMinError = True
        Me.tbERDboostPressure.Size = New System.Drawing.Size(73, 21)
        Me.tbERDboostPressure.TabIndex = 175
        Me.tbERDboostPressure.Text = "0.00"
        Me.tbERDboostPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbERDboostPressure.Value = 0.0R
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(246, 0)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(20, 26)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "%"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label7.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(246, 26)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 26)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "%"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblERDHpDiffUnit
        '
        Me.lblERDHpDiffUnit.AutoSize = True
        Me.lblERDHpDiffUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblERDHpDiffUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblERDHpDiffUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERDHpDiffUnit.Location = New System.Drawing.Point(246, 52)
        Me.lblERDHpDiffUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblERDHpDiffUnit.Name = "lblERDHpDiffUnit"
        Me.lblERDHpDiffUnit.Size = New System.Drawing.Size(25, 26)
        Me.lblERDHpDiffUnit.TabIndex = 73
        Me.lblERDHpDiffUnit.Text = "psi"
        Me.lblERDHpDiffUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblERDBoostPressureUnit
        '
        Me.lblERDBoostPressureUnit.AutoSize = True
        Me.lblERDBoostPressureUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblERDBoostPressureUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERDBoostPressureUnit.Location = New System.Drawing.Point(246, 78)
        Me.lblERDBoostPressureUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblERDBoostPressureUnit.Name = "lblERDBoostPressureUnit"
        Me.lblERDBoostPressureUnit.Size = New System.Drawing.Size(25, 32)
        Me.lblERDBoostPressureUnit.TabIndex = 74
        Me.lblERDBoostPressureUnit.Text = "psi"
        Me.lblERDBoostPressureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbTurbo
        '
        Me.gbTurbo.BackColor = System.Drawing.Color.Transparent
        Me.gbTurbo.Controls.Add(Me.tlpTurbo)
        Me.gbTurbo.Controls.Add(Me.lblBoosterPumpNotRequired)
        Me.gbTurbo.Location = New System.Drawing.Point(13, 52)
        Me.gbTurbo.Margin = New System.Windows.Forms.Padding(4)
        Me.gbTurbo.Name = "gbTurbo"
        Me.gbTurbo.Size = New System.Drawing.Size(296, 110)
        Me.gbTurbo.TabIndex = 15053
        Me.gbTurbo.Visible = False
        '
        'tlpTurbo
        '
        Me.tlpTurbo.ColumnCount = 3
        Me.tlpTurbo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 185.0!))
        Me.tlpTurbo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 72.0!))
        Me.tlpTurbo.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 305.0!))
        Me.tlpTurbo.Controls.Add(Me.lblERDBoostProByPumpUnit, 2, 2)
        Me.tlpTurbo.Controls.Add(Me.lblERDBoostProByTurboUnit, 2, 1)
        Me.tlpTurbo.Controls.Add(Me.tbERDTurboExauPressure, 1, 0)
        Me.tlpTurbo.Controls.Add(Me.tbERDboostProTurbo, 1, 1)
        Me.tlpTurbo.Controls.Add(Me.Label12, 0, 0)
        Me.tlpTurbo.Controls.Add(Me.Label13, 0, 1)
        Me.tlpTurbo.Controls.Add(Me.lblBoostPump, 0, 2)
        Me.tlpTurbo.Controls.Add(Me.tbERDBoostPump, 1, 2)
        Me.tlpTurbo.Controls.Add(Me.lblERDTurbineExaustPreUnit, 2, 0)
        Me.tlpTurbo.Location = New System.Drawing.Point(3, 1)
        Me.tlpTurbo.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpTurbo.Name = "tlpTurbo"
        Me.tlpTurbo.RowCount = 3
        Me.tlpTurbo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpTurbo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpTurbo.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpTurbo.Size = New System.Drawing.Size(289, 82)
        Me.tlpTurbo.TabIndex = 2
        '
        'lblERDBoostProByPumpUnit
        '
        Me.lblERDBoostProByPumpUnit.AutoSize = True
        Me.lblERDBoostProByPumpUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblERDBoostProByPumpUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERDBoostProByPumpUnit.Location = New System.Drawing.Point(261, 52)
        Me.lblERDBoostProByPumpUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblERDBoostProByPumpUnit.Name = "lblERDBoostProByPumpUnit"
        Me.lblERDBoostProByPumpUnit.Size = New System.Drawing.Size(25, 30)
        Me.lblERDBoostProByPumpUnit.TabIndex = 75
        Me.lblERDBoostProByPumpUnit.Text = "psi"
        Me.lblERDBoostProByPumpUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblERDBoostProByPumpUnit.Visible = False
        '
        'lblERDBoostProByTurboUnit
        '
        Me.lblERDBoostProByTurboUnit.AutoSize = True
        Me.lblERDBoostProByTurboUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblERDBoostProByTurboUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERDBoostProByTurboUnit.Location = New System.Drawing.Point(261, 26)
        Me.lblERDBoostProByTurboUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblERDBoostProByTurboUnit.Name = "lblERDBoostProByTurboUnit"
        Me.lblERDBoostProByTurboUnit.Size = New System.Drawing.Size(25, 26)
        Me.lblERDBoostProByTurboUnit.TabIndex = 74
        Me.lblERDBoostProByTurboUnit.Text = "psi"
        Me.lblERDBoostProByTurboUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbERDTurboExauPressure
        '
        Me.tbERDTurboExauPressure.AllowAboveMaximum = False
        Me.tbERDTurboExauPressure.AllowBelowMinimum = False
        Me.tbERDTurboExauPressure.AllowBlank = False
        Me.tbERDTurboExauPressure.AllowDecimal = False
        Me.tbERDTurboExauPressure.AllowNegative = False
        Me.tbERDTurboExauPressure.BackColor = System.Drawing.Color.White
        Me.tbERDTurboExauPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbERDTurboExauPressure.CommaAsDecimal = False
        Me.tbERDTurboExauPressure.DecimalPlaces = 2
        Me.tbERDTurboExauPressure.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbERDTurboExauPressure.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbERDTurboExauPressure.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbERDTurboExauPressure.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbERDTurboExauPressure.FixedDecimal = True
        Me.tbERDTurboExauPressure.Flashing = False
        Me.tbERDTurboExauPressure.FlashSecs = 5
        Me.tbERDTurboExauPressure.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbERDTurboExauPressure.ForeColor = System.Drawing.Color.Black
        Me.tbERDTurboExauPressure.frmLeft = Nothing
        Me.tbERDTurboExauPressure.frmRight = Nothing
        Me.tbERDTurboExauPressure.gbCalcResult = Nothing
        Me.tbERDTurboExauPressure.IsCalculated = False
        Me.tbERDTurboExauPressure.IsNumeric = True
    End Sub

End Class
