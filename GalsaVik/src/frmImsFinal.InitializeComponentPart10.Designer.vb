Partial Public Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.tbCalcSr.Max = 32565.0!
        Me.tbCalcSr.Max2 = 1.7976931348623157E+308R
        Me.tbCalcSr.Max3 = 1.7976931348623157E+308R
        Me.tbCalcSr.mcMonthCalender = Nothing
        Me.tbCalcSr.Min = 0!
        Me.tbCalcSr.Name = "tbCalcSr"
        Me.tbCalcSr.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcSr.PreClickValidationPassed = False
        Me.tbCalcSr.ReferenceTextBoxes = Nothing
        Me.tbCalcSr.ResetValueAfterMessage = True
        Me.tbCalcSr.ReverseMax = False
        Me.tbCalcSr.ShowMaxError = True
        Me.tbCalcSr.ShowMinError = True
        Me.tbCalcSr.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcSr.TabIndex = 17012
        Me.tbCalcSr.TabStop = False
        Me.tbCalcSr.Text = "0.000"
        Me.tbCalcSr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcSr.Value = 0.0!
        '
        'tbCalcCl
        '
        Me.tbCalcCl.AllowAboveMaximum = False
        Me.tbCalcCl.AllowBelowMinimum = False
        Me.tbCalcCl.AllowBlank = False
        Me.tbCalcCl.AllowDecimal = False
        Me.tbCalcCl.AllowNegative = False
        Me.tbCalcCl.BackColor = System.Drawing.Color.White
        Me.tbCalcCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCl.CommaAsDecimal = False
        Me.tbCalcCl.DecimalPlaces = 3
        Me.tbCalcCl.Enabled = False
        Me.tbCalcCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCl.FixedDecimal = True
        Me.tbCalcCl.Flashing = False
        Me.tbCalcCl.FlashSecs = 5
        Me.tbCalcCl.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCl.frmLeft = Nothing
        Me.tbCalcCl.frmRight = Nothing
        Me.tbCalcCl.gbCalcResult = Nothing
        Me.tbCalcCl.IsCalculated = False
        Me.tbCalcCl.IsNumeric = True
        Me.tbCalcCl.IsPermDisabled = False
        Me.tbCalcCl.IsPrimary = False
        Me.tbCalcCl.Location = New System.Drawing.Point(444, 4)
        Me.tbCalcCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCl.Max = 32565.0!
        Me.tbCalcCl.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCl.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCl.mcMonthCalender = Nothing
        Me.tbCalcCl.Min = 0!
        Me.tbCalcCl.Name = "tbCalcCl"
        Me.tbCalcCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCl.PreClickValidationPassed = False
        Me.tbCalcCl.ReferenceTextBoxes = Nothing
        Me.tbCalcCl.ResetValueAfterMessage = True
        Me.tbCalcCl.ReverseMax = False
        Me.tbCalcCl.ShowMaxError = True
        Me.tbCalcCl.ShowMinError = True
        Me.tbCalcCl.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcCl.TabIndex = 17015
        Me.tbCalcCl.TabStop = False
        Me.tbCalcCl.Text = "0.000"
        Me.tbCalcCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCl.Value = 0.0!
        '
        'lblCalcCa
        '
        Me.lblCalcCa.AutoSize = True
        Me.lblCalcCa.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcCa.Location = New System.Drawing.Point(7, 0)
        Me.lblCalcCa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcCa.Name = "lblCalcCa"
        Me.lblCalcCa.Size = New System.Drawing.Size(24, 26)
        Me.lblCalcCa.TabIndex = 2040
        Me.lblCalcCa.Text = "Ca"
        Me.lblCalcCa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCalcMg
        '
        Me.lblCalcMg.AutoSize = True
        Me.lblCalcMg.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcMg.Location = New System.Drawing.Point(6, 26)
        Me.lblCalcMg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcMg.Name = "lblCalcMg"
        Me.lblCalcMg.Size = New System.Drawing.Size(25, 26)
        Me.lblCalcMg.TabIndex = 101
        Me.lblCalcMg.Text = "Mg"
        Me.lblCalcMg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCalcNH4
        '
        Me.lblCalcNH4.AutoSize = True
        Me.lblCalcNH4.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcNH4.Location = New System.Drawing.Point(130, 26)
        Me.lblCalcNH4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcNH4.Name = "lblCalcNH4"
        Me.lblCalcNH4.Size = New System.Drawing.Size(33, 26)
        Me.lblCalcNH4.TabIndex = 102
        Me.lblCalcNH4.Text = "NH4"
        Me.lblCalcNH4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcBa
        '
        Me.lblCalcBa.AutoSize = True
        Me.lblCalcBa.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcBa.Location = New System.Drawing.Point(140, 52)
        Me.lblCalcBa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcBa.Name = "lblCalcBa"
        Me.lblCalcBa.Size = New System.Drawing.Size(23, 26)
        Me.lblCalcBa.TabIndex = 107
        Me.lblCalcBa.Text = "Ba"
        Me.lblCalcBa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcNa
        '
        Me.lblCalcNa.AutoSize = True
        Me.lblCalcNa.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcNa.Location = New System.Drawing.Point(7, 52)
        Me.lblCalcNa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcNa.Name = "lblCalcNa"
        Me.lblCalcNa.Size = New System.Drawing.Size(24, 26)
        Me.lblCalcNa.TabIndex = 106
        Me.lblCalcNa.Text = "Na"
        Me.lblCalcNa.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbCalcCO2
        '
        Me.tbCalcCO2.AllowAboveMaximum = False
        Me.tbCalcCO2.AllowBelowMinimum = False
        Me.tbCalcCO2.AllowBlank = False
        Me.tbCalcCO2.AllowDecimal = False
        Me.tbCalcCO2.AllowNegative = False
        Me.tbCalcCO2.BackColor = System.Drawing.Color.White
        Me.tbCalcCO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCO2.CommaAsDecimal = False
        Me.tbCalcCO2.DecimalPlaces = 3
        Me.tbCalcCO2.Enabled = False
        Me.tbCalcCO2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCO2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCO2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCO2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCO2.FixedDecimal = True
        Me.tbCalcCO2.Flashing = False
        Me.tbCalcCO2.FlashSecs = 5
        Me.tbCalcCO2.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCO2.frmLeft = Nothing
        Me.tbCalcCO2.frmRight = Nothing
        Me.tbCalcCO2.gbCalcResult = Nothing
        Me.tbCalcCO2.IsCalculated = False
        Me.tbCalcCO2.IsNumeric = True
        Me.tbCalcCO2.IsPermDisabled = False
        Me.tbCalcCO2.IsPrimary = False
        Me.tbCalcCO2.Location = New System.Drawing.Point(715, 4)
        Me.tbCalcCO2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCO2.Max = 32565.0!
        Me.tbCalcCO2.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCO2.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCO2.mcMonthCalender = Nothing
        Me.tbCalcCO2.Min = 0!
        Me.tbCalcCO2.Name = "tbCalcCO2"
        Me.tbCalcCO2.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCO2.PreClickValidationPassed = False
        Me.tbCalcCO2.ReferenceTextBoxes = Nothing
        Me.tbCalcCO2.ResetValueAfterMessage = True
        Me.tbCalcCO2.ReverseMax = False
        Me.tbCalcCO2.ShowMaxError = True
        Me.tbCalcCO2.ShowMinError = True
        Me.tbCalcCO2.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcCO2.TabIndex = 17021
        Me.tbCalcCO2.TabStop = False
        Me.tbCalcCO2.Text = "0.000"
        Me.tbCalcCO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCO2.Value = 0.0!
        '
        'lblCalcCO2
        '
        Me.lblCalcCO2.AutoSize = True
        Me.lblCalcCO2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcCO2.Location = New System.Drawing.Point(673, 0)
        Me.lblCalcCO2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcCO2.Name = "lblCalcCO2"
        Me.lblCalcCO2.Size = New System.Drawing.Size(34, 26)
        Me.lblCalcCO2.TabIndex = 116
        Me.lblCalcCO2.Text = "CO2"
        Me.lblCalcCO2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcSO4
        '
        Me.lblCalcSO4.AutoSize = True
        Me.lblCalcSO4.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcSO4.Location = New System.Drawing.Point(271, 52)
        Me.lblCalcSO4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcSO4.Name = "lblCalcSO4"
        Me.lblCalcSO4.Size = New System.Drawing.Size(33, 26)
        Me.lblCalcSO4.TabIndex = 104
        Me.lblCalcSO4.Text = "SO4"
        Me.lblCalcSO4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcSO4
        '
        Me.tbCalcSO4.AllowAboveMaximum = False
        Me.tbCalcSO4.AllowBelowMinimum = False
        Me.tbCalcSO4.AllowBlank = False
        Me.tbCalcSO4.AllowDecimal = False
        Me.tbCalcSO4.AllowNegative = False
        Me.tbCalcSO4.BackColor = System.Drawing.Color.White
        Me.tbCalcSO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcSO4.CommaAsDecimal = False
        Me.tbCalcSO4.DecimalPlaces = 3
        Me.tbCalcSO4.Enabled = False
        Me.tbCalcSO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcSO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcSO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcSO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcSO4.FixedDecimal = True
        Me.tbCalcSO4.Flashing = False
        Me.tbCalcSO4.FlashSecs = 5
        Me.tbCalcSO4.ForeColor = System.Drawing.Color.Black
        Me.tbCalcSO4.frmLeft = Nothing
        Me.tbCalcSO4.frmRight = Nothing
        Me.tbCalcSO4.gbCalcResult = Nothing
        Me.tbCalcSO4.IsCalculated = False
        Me.tbCalcSO4.IsNumeric = True
        Me.tbCalcSO4.IsPermDisabled = False
        Me.tbCalcSO4.IsPrimary = False
        Me.tbCalcSO4.Location = New System.Drawing.Point(312, 56)
        Me.tbCalcSO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcSO4.Max = 32565.0!
        Me.tbCalcSO4.Max2 = 1.7976931348623157E+308R
        Me.tbCalcSO4.Max3 = 1.7976931348623157E+308R
        Me.tbCalcSO4.mcMonthCalender = Nothing
        Me.tbCalcSO4.Min = 0!
        Me.tbCalcSO4.Name = "tbCalcSO4"
        Me.tbCalcSO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcSO4.PreClickValidationPassed = False
        Me.tbCalcSO4.ReferenceTextBoxes = Nothing
        Me.tbCalcSO4.ResetValueAfterMessage = True
        Me.tbCalcSO4.ReverseMax = False
        Me.tbCalcSO4.ShowMaxError = True
        Me.tbCalcSO4.ShowMinError = True
        Me.tbCalcSO4.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcSO4.TabIndex = 17014
        Me.tbCalcSO4.TabStop = False
        Me.tbCalcSO4.Text = "0.000"
        Me.tbCalcSO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcSO4.Value = 0.0!
        '
        'lblCalcNO3
        '
        Me.lblCalcNO3.AutoSize = True
        Me.lblCalcNO3.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcNO3.Location = New System.Drawing.Point(402, 26)
        Me.lblCalcNO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcNO3.Name = "lblCalcNO3"
        Me.lblCalcNO3.Size = New System.Drawing.Size(34, 26)
        Me.lblCalcNO3.TabIndex = 100
        Me.lblCalcNO3.Text = "NO3"
        Me.lblCalcNO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcNO3
        '
        Me.tbCalcNO3.AllowAboveMaximum = False
        Me.tbCalcNO3.AllowBelowMinimum = False
        Me.tbCalcNO3.AllowBlank = False
        Me.tbCalcNO3.AllowDecimal = False
        Me.tbCalcNO3.AllowNegative = False
        Me.tbCalcNO3.BackColor = System.Drawing.Color.White
        Me.tbCalcNO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcNO3.CommaAsDecimal = False
        Me.tbCalcNO3.DecimalPlaces = 3
        Me.tbCalcNO3.Enabled = False
        Me.tbCalcNO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcNO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcNO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcNO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcNO3.FixedDecimal = True
        Me.tbCalcNO3.Flashing = False
        Me.tbCalcNO3.FlashSecs = 5
        Me.tbCalcNO3.ForeColor = System.Drawing.Color.Black
        Me.tbCalcNO3.frmLeft = Nothing
        Me.tbCalcNO3.frmRight = Nothing
        Me.tbCalcNO3.gbCalcResult = Nothing
        Me.tbCalcNO3.IsCalculated = False
        Me.tbCalcNO3.IsNumeric = True
        Me.tbCalcNO3.IsPermDisabled = False
        Me.tbCalcNO3.IsPrimary = False
        Me.tbCalcNO3.Location = New System.Drawing.Point(444, 30)
        Me.tbCalcNO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcNO3.Max = 32565.0!
        Me.tbCalcNO3.Max2 = 1.7976931348623157E+308R
        Me.tbCalcNO3.Max3 = 1.7976931348623157E+308R
        Me.tbCalcNO3.mcMonthCalender = Nothing
        Me.tbCalcNO3.Min = 0!
        Me.tbCalcNO3.Name = "tbCalcNO3"
        Me.tbCalcNO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcNO3.PreClickValidationPassed = False
        Me.tbCalcNO3.ReferenceTextBoxes = Nothing
        Me.tbCalcNO3.ResetValueAfterMessage = True
        Me.tbCalcNO3.ReverseMax = False
        Me.tbCalcNO3.ShowMaxError = True
        Me.tbCalcNO3.ShowMinError = True
        Me.tbCalcNO3.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcNO3.TabIndex = 17016
        Me.tbCalcNO3.TabStop = False
        Me.tbCalcNO3.Text = "0.000"
        Me.tbCalcNO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcNO3.Value = 0.0!
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label22.Location = New System.Drawing.Point(541, 0)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(33, 26)
        Me.Label22.TabIndex = 118
        Me.Label22.Text = "PO4"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcPO4
        '
        Me.tbCalcPO4.AllowAboveMaximum = False
        Me.tbCalcPO4.AllowBelowMinimum = False
        Me.tbCalcPO4.AllowBlank = False
        Me.tbCalcPO4.AllowDecimal = False
        Me.tbCalcPO4.AllowNegative = False
        Me.tbCalcPO4.BackColor = System.Drawing.Color.White
        Me.tbCalcPO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcPO4.CommaAsDecimal = False
        Me.tbCalcPO4.DecimalPlaces = 3
        Me.tbCalcPO4.Enabled = False
        Me.tbCalcPO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcPO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcPO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcPO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcPO4.FixedDecimal = True
        Me.tbCalcPO4.Flashing = False
        Me.tbCalcPO4.FlashSecs = 5
        Me.tbCalcPO4.ForeColor = System.Drawing.Color.Black
        Me.tbCalcPO4.frmLeft = Nothing
        Me.tbCalcPO4.frmRight = Nothing
        Me.tbCalcPO4.gbCalcResult = Nothing
        Me.tbCalcPO4.IsCalculated = False
        Me.tbCalcPO4.IsNumeric = True
        Me.tbCalcPO4.IsPermDisabled = False
        Me.tbCalcPO4.IsPrimary = False
        Me.tbCalcPO4.Location = New System.Drawing.Point(582, 4)
        Me.tbCalcPO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcPO4.Max = 32565.0!
        Me.tbCalcPO4.Max2 = 1.7976931348623157E+308R
        Me.tbCalcPO4.Max3 = 1.7976931348623157E+308R
        Me.tbCalcPO4.mcMonthCalender = Nothing
        Me.tbCalcPO4.Min = 0!
        Me.tbCalcPO4.Name = "tbCalcPO4"
        Me.tbCalcPO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcPO4.PreClickValidationPassed = False
        Me.tbCalcPO4.ReferenceTextBoxes = Nothing
        Me.tbCalcPO4.ResetValueAfterMessage = True
        Me.tbCalcPO4.ReverseMax = False
        Me.tbCalcPO4.ShowMaxError = True
        Me.tbCalcPO4.ShowMinError = True
        Me.tbCalcPO4.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcPO4.TabIndex = 17018
        Me.tbCalcPO4.TabStop = False
        Me.tbCalcPO4.Text = "0.000"
        Me.tbCalcPO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcPO4.Value = 0.0!
        '
        'lblCalcF
        '
        Me.lblCalcF.AutoSize = True
        Me.lblCalcF.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcF.Location = New System.Drawing.Point(422, 52)
        Me.lblCalcF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcF.Name = "lblCalcF"
        Me.lblCalcF.Size = New System.Drawing.Size(14, 26)
        Me.lblCalcF.TabIndex = 109
        Me.lblCalcF.Text = "F"
        Me.lblCalcF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcF
        '
        Me.tbCalcF.AllowAboveMaximum = False
        Me.tbCalcF.AllowBelowMinimum = False
        Me.tbCalcF.AllowBlank = False
        Me.tbCalcF.AllowDecimal = False
        Me.tbCalcF.AllowNegative = False
        Me.tbCalcF.BackColor = System.Drawing.Color.White
        Me.tbCalcF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcF.CommaAsDecimal = False
        Me.tbCalcF.DecimalPlaces = 3
        Me.tbCalcF.Enabled = False
        Me.tbCalcF.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcF.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcF.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcF.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcF.FixedDecimal = True
        Me.tbCalcF.Flashing = False
        Me.tbCalcF.FlashSecs = 5
        Me.tbCalcF.ForeColor = System.Drawing.Color.Black
        Me.tbCalcF.frmLeft = Nothing
        Me.tbCalcF.frmRight = Nothing
        Me.tbCalcF.gbCalcResult = Nothing
        Me.tbCalcF.IsCalculated = False
        Me.tbCalcF.IsNumeric = True
        Me.tbCalcF.IsPermDisabled = False
        Me.tbCalcF.IsPrimary = False
        Me.tbCalcF.Location = New System.Drawing.Point(444, 56)
        Me.tbCalcF.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcF.Max = 32565.0!
        Me.tbCalcF.Max2 = 1.7976931348623157E+308R
        Me.tbCalcF.Max3 = 1.7976931348623157E+308R
        Me.tbCalcF.mcMonthCalender = Nothing
        Me.tbCalcF.Min = 0!
        Me.tbCalcF.Name = "tbCalcF"
        Me.tbCalcF.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcF.PreClickValidationPassed = False
        Me.tbCalcF.ReferenceTextBoxes = Nothing
        Me.tbCalcF.ResetValueAfterMessage = True
        Me.tbCalcF.ReverseMax = False
        Me.tbCalcF.ShowMaxError = True
        Me.tbCalcF.ShowMinError = True
        Me.tbCalcF.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcF.TabIndex = 17017
        Me.tbCalcF.TabStop = False
        Me.tbCalcF.Text = "0.000"
        Me.tbCalcF.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcF.Value = 0.0!
        '
        'lblCalcB
        '
        Me.lblCalcB.AutoSize = True
        Me.lblCalcB.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcB.Location = New System.Drawing.Point(559, 52)
        Me.lblCalcB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcB.Name = "lblCalcB"
        Me.lblCalcB.Size = New System.Drawing.Size(15, 26)
        Me.lblCalcB.TabIndex = 105
        Me.lblCalcB.Text = "B"
        Me.lblCalcB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcB
        '
        Me.tbCalcB.AllowAboveMaximum = False
        Me.tbCalcB.AllowBelowMinimum = False
        Me.tbCalcB.AllowBlank = False
        Me.tbCalcB.AllowDecimal = False
        Me.tbCalcB.AllowNegative = False
        Me.tbCalcB.BackColor = System.Drawing.Color.White
        Me.tbCalcB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcB.CommaAsDecimal = False
        Me.tbCalcB.DecimalPlaces = 3
        Me.tbCalcB.Enabled = False
        Me.tbCalcB.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcB.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcB.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcB.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcB.FixedDecimal = True
        Me.tbCalcB.Flashing = False
        Me.tbCalcB.FlashSecs = 5
        Me.tbCalcB.ForeColor = System.Drawing.Color.Black
        Me.tbCalcB.frmLeft = Nothing
        Me.tbCalcB.frmRight = Nothing
        Me.tbCalcB.gbCalcResult = Nothing
        Me.tbCalcB.IsCalculated = False
        Me.tbCalcB.IsNumeric = True
        Me.tbCalcB.IsPermDisabled = False
        Me.tbCalcB.IsPrimary = False
        Me.tbCalcB.Location = New System.Drawing.Point(582, 56)
        Me.tbCalcB.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcB.Max = 32565.0!
        Me.tbCalcB.Max2 = 1.7976931348623157E+308R
        Me.tbCalcB.Max3 = 1.7976931348623157E+308R
        Me.tbCalcB.mcMonthCalender = Nothing
        Me.tbCalcB.Min = 0!
        Me.tbCalcB.Name = "tbCalcB"
        Me.tbCalcB.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcB.PreClickValidationPassed = False
        Me.tbCalcB.ReferenceTextBoxes = Nothing
        Me.tbCalcB.ResetValueAfterMessage = True
        Me.tbCalcB.ReverseMax = False
        Me.tbCalcB.ShowMaxError = True
        Me.tbCalcB.ShowMinError = True
        Me.tbCalcB.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcB.TabIndex = 17020
        Me.tbCalcB.TabStop = False
        Me.tbCalcB.Text = "0.000"
        Me.tbCalcB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcB.Value = 0.0!
        '
        'lblCalcSiO2
        '
        Me.lblCalcSiO2.AutoSize = True
        Me.lblCalcSiO2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcSiO2.Location = New System.Drawing.Point(538, 26)
        Me.lblCalcSiO2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcSiO2.Name = "lblCalcSiO2"
        Me.lblCalcSiO2.Size = New System.Drawing.Size(36, 26)
        Me.lblCalcSiO2.TabIndex = 110
        Me.lblCalcSiO2.Text = "SiO2"
        Me.lblCalcSiO2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcSiO2
        '
        Me.tbCalcSiO2.AllowAboveMaximum = False
        Me.tbCalcSiO2.AllowBelowMinimum = False
        Me.tbCalcSiO2.AllowBlank = False
        Me.tbCalcSiO2.AllowDecimal = False
        Me.tbCalcSiO2.AllowNegative = False
        Me.tbCalcSiO2.BackColor = System.Drawing.Color.White
        Me.tbCalcSiO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcSiO2.CommaAsDecimal = False
        Me.tbCalcSiO2.DecimalPlaces = 3
        Me.tbCalcSiO2.Enabled = False
        Me.tbCalcSiO2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcSiO2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcSiO2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcSiO2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcSiO2.FixedDecimal = True
        Me.tbCalcSiO2.Flashing = False
        Me.tbCalcSiO2.FlashSecs = 5
        Me.tbCalcSiO2.ForeColor = System.Drawing.Color.Black
        Me.tbCalcSiO2.frmLeft = Nothing
        Me.tbCalcSiO2.frmRight = Nothing
        Me.tbCalcSiO2.gbCalcResult = Nothing
        Me.tbCalcSiO2.IsCalculated = False
        Me.tbCalcSiO2.IsNumeric = True
        Me.tbCalcSiO2.IsPermDisabled = False
        Me.tbCalcSiO2.IsPrimary = False
        Me.tbCalcSiO2.Location = New System.Drawing.Point(582, 30)
        Me.tbCalcSiO2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcSiO2.Max = 32565.0!
        Me.tbCalcSiO2.Max2 = 1.7976931348623157E+308R
        Me.tbCalcSiO2.Max3 = 1.7976931348623157E+308R
        Me.tbCalcSiO2.mcMonthCalender = Nothing
        Me.tbCalcSiO2.Min = 0!
        Me.tbCalcSiO2.Name = "tbCalcSiO2"
        Me.tbCalcSiO2.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcSiO2.PreClickValidationPassed = False
        Me.tbCalcSiO2.ReferenceTextBoxes = Nothing
        Me.tbCalcSiO2.ResetValueAfterMessage = True
        Me.tbCalcSiO2.ReverseMax = False
        Me.tbCalcSiO2.ShowMaxError = True
        Me.tbCalcSiO2.ShowMinError = True
        Me.tbCalcSiO2.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcSiO2.TabIndex = 17019
        Me.tbCalcSiO2.TabStop = False
        Me.tbCalcSiO2.Text = "0.000"
        Me.tbCalcSiO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcSiO2.Value = 0.0!
        '
        'tbCalcCO3
        '
        Me.tbCalcCO3.AllowAboveMaximum = False
        Me.tbCalcCO3.AllowBelowMinimum = False
        Me.tbCalcCO3.AllowBlank = False
        Me.tbCalcCO3.AllowDecimal = False
        Me.tbCalcCO3.AllowNegative = False
        Me.tbCalcCO3.BackColor = System.Drawing.Color.White
        Me.tbCalcCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCO3.CommaAsDecimal = False
        Me.tbCalcCO3.DecimalPlaces = 3
        Me.tbCalcCO3.Enabled = False
        Me.tbCalcCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCO3.FixedDecimal = True
        Me.tbCalcCO3.Flashing = False
        Me.tbCalcCO3.FlashSecs = 5
        Me.tbCalcCO3.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCO3.frmLeft = Nothing
        Me.tbCalcCO3.frmRight = Nothing
        Me.tbCalcCO3.gbCalcResult = Nothing
        Me.tbCalcCO3.IsCalculated = False
        Me.tbCalcCO3.IsNumeric = True
        Me.tbCalcCO3.IsPermDisabled = False
        Me.tbCalcCO3.IsPrimary = False
        Me.tbCalcCO3.Location = New System.Drawing.Point(715, 30)
        Me.tbCalcCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCO3.Max = 32565.0!
        Me.tbCalcCO3.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCO3.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCO3.mcMonthCalender = Nothing
        Me.tbCalcCO3.Min = 0!
        Me.tbCalcCO3.Name = "tbCalcCO3"
        Me.tbCalcCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCO3.PreClickValidationPassed = False
        Me.tbCalcCO3.ReferenceTextBoxes = Nothing
        Me.tbCalcCO3.ResetValueAfterMessage = True
        Me.tbCalcCO3.ReverseMax = False
        Me.tbCalcCO3.ShowMaxError = True
        Me.tbCalcCO3.ShowMinError = True
        Me.tbCalcCO3.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcCO3.TabIndex = 17023
        Me.tbCalcCO3.TabStop = False
        Me.tbCalcCO3.Text = "0.000"
        Me.tbCalcCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCO3.Value = 0.0!
        '
        'lblCalcCat3
        '
        Me.lblCalcCat3.AutoSize = True
        Me.lblCalcCat3.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcCat3.Location = New System.Drawing.Point(276, 78)
        Me.lblCalcCat3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcCat3.Name = "lblCalcCat3"
        Me.lblCalcCat3.Size = New System.Drawing.Size(28, 31)
        Me.lblCalcCat3.TabIndex = 17024
        Me.lblCalcCat3.Text = "C 3"
        Me.lblCalcCat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalcCat3.Visible = False
        '
        'lblCalcAn1
        '
        Me.lblCalcAn1.AutoSize = True
        Me.lblCalcAn1.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcAn1.Location = New System.Drawing.Point(409, 78)
        Me.lblCalcAn1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcAn1.Name = "lblCalcAn1"
        Me.lblCalcAn1.Size = New System.Drawing.Size(27, 31)
        Me.lblCalcAn1.TabIndex = 17025
        Me.lblCalcAn1.Text = "A 1"
        Me.lblCalcAn1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalcAn1.Visible = False
        '
        'lblCalcAn2
        '
        Me.lblCalcAn2.AutoSize = True
        Me.lblCalcAn2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcAn2.Location = New System.Drawing.Point(547, 78)
        Me.lblCalcAn2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcAn2.Name = "lblCalcAn2"
        Me.lblCalcAn2.Size = New System.Drawing.Size(27, 31)
        Me.lblCalcAn2.TabIndex = 17026
        Me.lblCalcAn2.Text = "A 2"
        Me.lblCalcAn2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalcAn2.Visible = False
        '
        'tlpConcPara
        '
        Me.tlpConcPara.BackColor = System.Drawing.Color.Transparent
        Me.tlpConcPara.ColumnCount = 8
        Me.tlpConcPara.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpConcPara.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.tlpConcPara.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConcPara.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.tlpConcPara.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.tlpConcPara.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.tlpConcPara.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.tlpConcPara.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 128.0!))
        Me.tlpConcPara.Controls.Add(Me.lblCalciumPhosphate, 0, 0)
        Me.tlpConcPara.Controls.Add(Me.tbCalcStiffDavisSat, 7, 0)
        Me.tlpConcPara.Controls.Add(Me.lblCalcStiffDavis, 6, 0)
        Me.tlpConcPara.Controls.Add(Me.lblDesLangelier, 4, 0)
        Me.tlpConcPara.Controls.Add(Me.tbCalcCaF2, 3, 0)
        Me.tlpConcPara.Controls.Add(Me.tbCalcCa3PO42, 1, 0)
        Me.tlpConcPara.Controls.Add(Me.lblCalcCaF2, 2, 0)
        Me.tlpConcPara.Controls.Add(Me.tbDesLangelier, 5, 0)
        Me.tlpConcPara.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpConcPara.Location = New System.Drawing.Point(10, 356)
        Me.tlpConcPara.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpConcPara.Name = "tlpConcPara"
        Me.tlpConcPara.RowCount = 2
        Me.tlpConcPara.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpConcPara.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpConcPara.Size = New System.Drawing.Size(840, 29)
        Me.tlpConcPara.TabIndex = 17039
        '
        'lblCalciumPhosphate
        '
        Me.lblCalciumPhosphate.AutoSize = True
        Me.lblCalciumPhosphate.BackColor = System.Drawing.Color.Transparent
        Me.lblCalciumPhosphate.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalciumPhosphate.Location = New System.Drawing.Point(7, 0)
        Me.lblCalciumPhosphate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalciumPhosphate.Name = "lblCalciumPhosphate"
        Me.lblCalciumPhosphate.Size = New System.Drawing.Size(80, 29)
        Me.lblCalciumPhosphate.TabIndex = 115
        Me.lblCalciumPhosphate.Text = "Ca3(PO4)2 SI"
        Me.lblCalciumPhosphate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcStiffDavisSat
        '
        Me.tbCalcStiffDavisSat.AllowAboveMaximum = False
        Me.tbCalcStiffDavisSat.AllowBelowMinimum = False
        Me.tbCalcStiffDavisSat.AllowBlank = False
        Me.tbCalcStiffDavisSat.AllowDecimal = False
        Me.tbCalcStiffDavisSat.AllowNegative = False
        Me.tbCalcStiffDavisSat.BackColor = System.Drawing.Color.Red
        Me.tbCalcStiffDavisSat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcStiffDavisSat.CommaAsDecimal = False
        Me.tbCalcStiffDavisSat.DecimalPlaces = 2
        Me.tbCalcStiffDavisSat.Enabled = False
        Me.tbCalcStiffDavisSat.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcStiffDavisSat.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcStiffDavisSat.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcStiffDavisSat.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcStiffDavisSat.FixedDecimal = True
        Me.tbCalcStiffDavisSat.Flashing = False
        Me.tbCalcStiffDavisSat.FlashSecs = 5
        Me.tbCalcStiffDavisSat.ForeColor = System.Drawing.Color.White
        Me.tbCalcStiffDavisSat.frmLeft = Nothing
        Me.tbCalcStiffDavisSat.frmRight = Nothing
        Me.tbCalcStiffDavisSat.gbCalcResult = Nothing
        Me.tbCalcStiffDavisSat.IsCalculated = False
        Me.tbCalcStiffDavisSat.IsNumeric = True
        Me.tbCalcStiffDavisSat.IsPermDisabled = False
        Me.tbCalcStiffDavisSat.IsPrimary = False
        Me.tbCalcStiffDavisSat.Location = New System.Drawing.Point(716, 4)
        Me.tbCalcStiffDavisSat.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcStiffDavisSat.Max = 999999.0!
        Me.tbCalcStiffDavisSat.Max2 = 1.7976931348623157E+308R
        Me.tbCalcStiffDavisSat.Max3 = 1.7976931348623157E+308R
        Me.tbCalcStiffDavisSat.mcMonthCalender = Nothing
        Me.tbCalcStiffDavisSat.Min = -999999.0!
        Me.tbCalcStiffDavisSat.Name = "tbCalcStiffDavisSat"
        Me.tbCalcStiffDavisSat.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcStiffDavisSat.PreClickValidationPassed = False
        Me.tbCalcStiffDavisSat.ReadOnly = True
        Me.tbCalcStiffDavisSat.ReferenceTextBoxes = Nothing
        Me.tbCalcStiffDavisSat.ResetValueAfterMessage = True
        Me.tbCalcStiffDavisSat.ReverseMax = True
        Me.tbCalcStiffDavisSat.ShowMaxError = True
        Me.tbCalcStiffDavisSat.ShowMinError = True
        Me.tbCalcStiffDavisSat.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcStiffDavisSat.TabIndex = 17036
        Me.tbCalcStiffDavisSat.TabStop = False
        Me.tbCalcStiffDavisSat.Tag = "Stiff_Davis"
        Me.tbCalcStiffDavisSat.Text = "0.00"
        Me.tbCalcStiffDavisSat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcStiffDavisSat.Value = 0.0!
        '
        'lblCalcStiffDavis
        '
        Me.lblCalcStiffDavis.AutoSize = True
        Me.lblCalcStiffDavis.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcStiffDavis.Location = New System.Drawing.Point(626, 0)
        Me.lblCalcStiffDavis.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcStiffDavis.Name = "lblCalcStiffDavis"
        Me.lblCalcStiffDavis.Size = New System.Drawing.Size(82, 29)
        Me.lblCalcStiffDavis.TabIndex = 107
        Me.lblCalcStiffDavis.Text = "Stiff && Davis"
        Me.lblCalcStiffDavis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalcStiffDavis.Visible = False
        '
        'lblDesLangelier
        '
        Me.lblDesLangelier.AutoSize = True
        Me.lblDesLangelier.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDesLangelier.Location = New System.Drawing.Point(408, 0)
        Me.lblDesLangelier.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDesLangelier.Name = "lblDesLangelier"
        Me.lblDesLangelier.Size = New System.Drawing.Size(82, 29)
        Me.lblDesLangelier.TabIndex = 104
        Me.lblDesLangelier.Text = "Langelier SI"
        Me.lblDesLangelier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcCaF2
        '
        Me.tbCalcCaF2.AllowAboveMaximum = False
        Me.tbCalcCaF2.AllowBelowMinimum = False
        Me.tbCalcCaF2.AllowBlank = False
        Me.tbCalcCaF2.AllowDecimal = False
        Me.tbCalcCaF2.AllowNegative = False
        Me.tbCalcCaF2.BackColor = System.Drawing.Color.White
        Me.tbCalcCaF2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCaF2.CommaAsDecimal = False
        Me.tbCalcCaF2.DecimalPlaces = 0
        Me.tbCalcCaF2.Enabled = False
        Me.tbCalcCaF2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCaF2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCaF2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCaF2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCaF2.FixedDecimal = True
        Me.tbCalcCaF2.Flashing = False
        Me.tbCalcCaF2.FlashSecs = 5
        Me.tbCalcCaF2.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCaF2.frmLeft = Nothing
        Me.tbCalcCaF2.frmRight = Nothing
        Me.tbCalcCaF2.gbCalcResult = Nothing
        Me.tbCalcCaF2.IsCalculated = False
        Me.tbCalcCaF2.IsNumeric = True
        Me.tbCalcCaF2.IsPermDisabled = False
        Me.tbCalcCaF2.IsPrimary = False
        Me.tbCalcCaF2.Location = New System.Drawing.Point(271, 4)
        Me.tbCalcCaF2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCaF2.Max = 9999999.0!
        Me.tbCalcCaF2.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCaF2.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCaF2.mcMonthCalender = Nothing
        Me.tbCalcCaF2.Min = -9999.0!
        Me.tbCalcCaF2.Name = "tbCalcCaF2"
        Me.tbCalcCaF2.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCaF2.PreClickValidationPassed = False
        Me.tbCalcCaF2.ReferenceTextBoxes = Nothing
        Me.tbCalcCaF2.ResetValueAfterMessage = True
        Me.tbCalcCaF2.ReverseMax = False
        Me.tbCalcCaF2.ShowMaxError = True
        Me.tbCalcCaF2.ShowMinError = True
        Me.tbCalcCaF2.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcCaF2.TabIndex = 17030
        Me.tbCalcCaF2.TabStop = False
        Me.tbCalcCaF2.Tag = "Stiff_Davis"
        Me.tbCalcCaF2.Text = "0"
        Me.tbCalcCaF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCaF2.Value = 0.0!
        '
        'tbCalcCa3PO42
        '
        Me.tbCalcCa3PO42.AllowAboveMaximum = False
        Me.tbCalcCa3PO42.AllowBelowMinimum = False
        Me.tbCalcCa3PO42.AllowBlank = False
        Me.tbCalcCa3PO42.AllowDecimal = False
        Me.tbCalcCa3PO42.AllowNegative = False
        Me.tbCalcCa3PO42.BackColor = System.Drawing.Color.White
        Me.tbCalcCa3PO42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCa3PO42.CommaAsDecimal = False
        Me.tbCalcCa3PO42.DecimalPlaces = 2
        Me.tbCalcCa3PO42.Enabled = False
        Me.tbCalcCa3PO42.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCa3PO42.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCa3PO42.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCa3PO42.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCa3PO42.FixedDecimal = True
        Me.tbCalcCa3PO42.Flashing = False
        Me.tbCalcCa3PO42.FlashSecs = 5
        Me.tbCalcCa3PO42.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCa3PO42.frmLeft = Nothing
        Me.tbCalcCa3PO42.frmRight = Nothing
        Me.tbCalcCa3PO42.gbCalcResult = Nothing
        Me.tbCalcCa3PO42.IsCalculated = False
        Me.tbCalcCa3PO42.IsNumeric = True
        Me.tbCalcCa3PO42.IsPermDisabled = False
        Me.tbCalcCa3PO42.IsPrimary = False
        Me.tbCalcCa3PO42.Location = New System.Drawing.Point(95, 4)
        Me.tbCalcCa3PO42.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCa3PO42.Max = 9999999.0!
        Me.tbCalcCa3PO42.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCa3PO42.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCa3PO42.mcMonthCalender = Nothing
        Me.tbCalcCa3PO42.Min = -9999.0!
        Me.tbCalcCa3PO42.Name = "tbCalcCa3PO42"
        Me.tbCalcCa3PO42.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCa3PO42.PreClickValidationPassed = False
        Me.tbCalcCa3PO42.ReferenceTextBoxes = Nothing
        Me.tbCalcCa3PO42.ResetValueAfterMessage = True
        Me.tbCalcCa3PO42.ReverseMax = False
        Me.tbCalcCa3PO42.ShowMaxError = True
        Me.tbCalcCa3PO42.ShowMinError = True
        Me.tbCalcCa3PO42.Size = New System.Drawing.Size(77, 21)
        Me.tbCalcCa3PO42.TabIndex = 17027
        Me.tbCalcCa3PO42.TabStop = False
        Me.tbCalcCa3PO42.Tag = "Stiff_Davis"
        Me.tbCalcCa3PO42.Text = "0.00"
        Me.tbCalcCa3PO42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCa3PO42.Value = 0.0!
        '
        'lblCalcCaF2
        '
        Me.lblCalcCaF2.AutoSize = True
        Me.lblCalcCaF2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcCaF2.Location = New System.Drawing.Point(203, 0)
        Me.lblCalcCaF2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcCaF2.Name = "lblCalcCaF2"
        Me.lblCalcCaF2.Size = New System.Drawing.Size(60, 29)
        Me.lblCalcCaF2.TabIndex = 116
        Me.lblCalcCaF2.Text = "CaF2, %"
        Me.lblCalcCaF2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDesLangelier
        '
        Me.tbDesLangelier.AllowAboveMaximum = False
        Me.tbDesLangelier.AllowBelowMinimum = False
        Me.tbDesLangelier.AllowBlank = False
        Me.tbDesLangelier.AllowDecimal = False
        Me.tbDesLangelier.AllowNegative = False
        Me.tbDesLangelier.BackColor = System.Drawing.Color.White
        Me.tbDesLangelier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDesLangelier.CommaAsDecimal = False
        Me.tbDesLangelier.DecimalPlaces = 2
        Me.tbDesLangelier.Enabled = False
        Me.tbDesLangelier.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbDesLangelier.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbDesLangelier.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbDesLangelier.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbDesLangelier.FixedDecimal = True
        Me.tbDesLangelier.Flashing = False
        Me.tbDesLangelier.FlashSecs = 5
        Me.tbDesLangelier.ForeColor = System.Drawing.Color.Black
        Me.tbDesLangelier.frmLeft = Nothing
        Me.tbDesLangelier.frmRight = Nothing
        Me.tbDesLangelier.gbCalcResult = Nothing
        Me.tbDesLangelier.IsCalculated = False
        Me.tbDesLangelier.IsNumeric = True
        Me.tbDesLangelier.IsPermDisabled = False
        Me.tbDesLangelier.IsPrimary = False
        Me.tbDesLangelier.Location = New System.Drawing.Point(498, 4)
        Me.tbDesLangelier.Margin = New System.Windows.Forms.Padding(4)
        Me.tbDesLangelier.Max = 999999.0!
        Me.tbDesLangelier.Max2 = 1.7976931348623157E+308R
        Me.tbDesLangelier.Max3 = 1.7976931348623157E+308R
        Me.tbDesLangelier.mcMonthCalender = Nothing
        Me.tbDesLangelier.Min = -999999.0!
        Me.tbDesLangelier.Name = "tbDesLangelier"
        Me.tbDesLangelier.NormalForeColor = System.Drawing.Color.Black
        Me.tbDesLangelier.PreClickValidationPassed = False
        Me.tbDesLangelier.ReferenceTextBoxes = Nothing
        Me.tbDesLangelier.ResetValueAfterMessage = True
        Me.tbDesLangelier.ReverseMax = False
        Me.tbDesLangelier.ShowMaxError = True
        Me.tbDesLangelier.ShowMinError = True
        Me.tbDesLangelier.Size = New System.Drawing.Size(77, 21)
        Me.tbDesLangelier.TabIndex = 17033
        Me.tbDesLangelier.TabStop = False
        Me.tbDesLangelier.Tag = "Lang_Saturation"
        Me.tbDesLangelier.Text = "0.00"
        Me.tbDesLangelier.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbDesLangelier.Value = 0.0!
        '
        'tlpConcParameter
        '
        Me.tlpConcParameter.BackColor = System.Drawing.Color.Transparent
        Me.tlpConcParameter.ColumnCount = 8
        Me.tlpConcParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpConcParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.tlpConcParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.tlpConcParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.tlpConcParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 131.0!))
        Me.tlpConcParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.tlpConcParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 93.0!))
        Me.tlpConcParameter.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 190.0!))
        Me.tlpConcParameter.Controls.Add(Me.tbDesCCPP, 5, 1)
        Me.tlpConcParameter.Controls.Add(Me.lblDesCCPP, 4, 1)
        Me.tlpConcParameter.Controls.Add(Me.lblCalcPHSat, 6, 0)
        Me.tlpConcParameter.Controls.Add(Me.lblCalcSrSO4Sat, 2, 0)
        Me.tlpConcParameter.Controls.Add(Me.tbCalcCaSO4, 1, 0)
        Me.tlpConcParameter.Controls.Add(Me.tbCalcBaSO4, 1, 1)
        Me.tlpConcParameter.Controls.Add(Me.lblCalcTDS, 6, 1)
        Me.tlpConcParameter.Controls.Add(Me.tbCalcSrSO4, 3, 0)
        Me.tlpConcParameter.Controls.Add(Me.tbCalcuSiO2, 3, 1)
        Me.tlpConcParameter.Controls.Add(Me.tbCalcPh2, 7, 0)
        Me.tlpConcParameter.Controls.Add(Me.lblCalcCaSO4Sat, 0, 0)
        Me.tlpConcParameter.Controls.Add(Me.lblCalcBaSO4Sat, 0, 1)
        Me.tlpConcParameter.Controls.Add(Me.lblCalcSiO2Sat, 2, 1)
        Me.tlpConcParameter.Controls.Add(Me.tbCalcTotConcTDS, 7, 1)
        Me.tlpConcParameter.Controls.Add(Me.lblCalcOsmoticPre, 4, 0)
        Me.tlpConcParameter.Controls.Add(Me.tbCalcOsmoticPressure, 5, 0)
        Me.tlpConcParameter.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpConcParameter.Location = New System.Drawing.Point(10, 306)
        Me.tlpConcParameter.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpConcParameter.Name = "tlpConcParameter"
        Me.tlpConcParameter.RowCount = 2
        Me.tlpConcParameter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpConcParameter.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpConcParameter.Size = New System.Drawing.Size(840, 51)
        Me.tlpConcParameter.TabIndex = 17040
        '
        'tbDesCCPP
        '
        Me.tbDesCCPP.AllowAboveMaximum = False
        Me.tbDesCCPP.AllowBelowMinimum = False
        Me.tbDesCCPP.AllowBlank = False
        Me.tbDesCCPP.AllowDecimal = False
        Me.tbDesCCPP.AllowNegative = False
        Me.tbDesCCPP.BackColor = System.Drawing.Color.White
        Me.tbDesCCPP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDesCCPP.CommaAsDecimal = False
        Me.tbDesCCPP.DecimalPlaces = 2
        Me.tbDesCCPP.Enabled = False
        Me.tbDesCCPP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbDesCCPP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbDesCCPP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbDesCCPP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbDesCCPP.FixedDecimal = True
        Me.tbDesCCPP.Flashing = False
        Me.tbDesCCPP.FlashSecs = 5
        Me.tbDesCCPP.ForeColor = System.Drawing.Color.Black
        Me.tbDesCCPP.frmLeft = Nothing
        Me.tbDesCCPP.frmRight = Nothing
    End Sub

End Class
