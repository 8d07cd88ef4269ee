Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart27()
        Me.tbPTChemDose_H2SO4.AllowNegative = False
        Me.tbPTChemDose_H2SO4.BackColor = System.Drawing.Color.White
        Me.tbPTChemDose_H2SO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemDose_H2SO4.CommaAsDecimal = False
        Me.tbPTChemDose_H2SO4.DecimalPlaces = 1
        Me.tbPTChemDose_H2SO4.Enabled = False
        Me.tbPTChemDose_H2SO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemDose_H2SO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemDose_H2SO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemDose_H2SO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemDose_H2SO4.FixedDecimal = True
        Me.tbPTChemDose_H2SO4.Flashing = False
        Me.tbPTChemDose_H2SO4.FlashSecs = 5
        Me.tbPTChemDose_H2SO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemDose_H2SO4.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_H2SO4.frmLeft = Nothing
        Me.tbPTChemDose_H2SO4.frmRight = Nothing
        Me.tbPTChemDose_H2SO4.gbCalcResult = Nothing
        Me.tbPTChemDose_H2SO4.IsCalculated = False
        Me.tbPTChemDose_H2SO4.IsNumeric = True
        Me.tbPTChemDose_H2SO4.IsPermDisabled = False
        Me.tbPTChemDose_H2SO4.IsPrimary = False
        Me.tbPTChemDose_H2SO4.Location = New System.Drawing.Point(5, 110)
        Me.tbPTChemDose_H2SO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemDose_H2SO4.Max = 1.7976931348623157E+308R
        Me.tbPTChemDose_H2SO4.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemDose_H2SO4.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemDose_H2SO4.mcMonthCalender = Nothing
        Me.tbPTChemDose_H2SO4.Min = 0.0R
        Me.tbPTChemDose_H2SO4.Name = "tbPTChemDose_H2SO4"
        Me.tbPTChemDose_H2SO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_H2SO4.PreClickValidationPassed = False
        Me.tbPTChemDose_H2SO4.ReferenceTextBoxes = Nothing
        Me.tbPTChemDose_H2SO4.ResetValueAfterMessage = True
        Me.tbPTChemDose_H2SO4.ReverseMax = False
        Me.tbPTChemDose_H2SO4.ShowMaxError = True
        Me.tbPTChemDose_H2SO4.ShowMinError = True
        Me.tbPTChemDose_H2SO4.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemDose_H2SO4.TabIndex = 1066
        Me.tbPTChemDose_H2SO4.Text = "0.0"
        Me.tbPTChemDose_H2SO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemDose_H2SO4.Value = 0.0R
        '
        'pnlPTNaOCl
        '
        Me.pnlPTNaOCl.Controls.Add(Me.tbPTChem_SolCost_NaOCl)
        Me.pnlPTNaOCl.Controls.Add(Me.tbPTChem_SolConc_NaOCl)
        Me.pnlPTNaOCl.Controls.Add(Me.LsLabel10)
        Me.pnlPTNaOCl.Controls.Add(Me.tbPTChem_SpecGravity_NaOCl)
        Me.pnlPTNaOCl.Controls.Add(Me.tbPTChemConsumption_NaOCl)
        Me.pnlPTNaOCl.Controls.Add(Me.tbPTChemDose_NaOCl)
        Me.pnlPTNaOCl.Location = New System.Drawing.Point(585, 29)
        Me.pnlPTNaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPTNaOCl.Name = "pnlPTNaOCl"
        Me.pnlPTNaOCl.Size = New System.Drawing.Size(95, 169)
        Me.pnlPTNaOCl.TabIndex = 1071
        Me.pnlPTNaOCl.Visible = False
        '
        'tbPTChem_SolCost_NaOCl
        '
        Me.tbPTChem_SolCost_NaOCl.AllowAboveMaximum = False
        Me.tbPTChem_SolCost_NaOCl.AllowBelowMinimum = False
        Me.tbPTChem_SolCost_NaOCl.AllowBlank = False
        Me.tbPTChem_SolCost_NaOCl.AllowDecimal = False
        Me.tbPTChem_SolCost_NaOCl.AllowNegative = False
        Me.tbPTChem_SolCost_NaOCl.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolCost_NaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolCost_NaOCl.CommaAsDecimal = False
        Me.tbPTChem_SolCost_NaOCl.DecimalPlaces = 1
        Me.tbPTChem_SolCost_NaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolCost_NaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolCost_NaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolCost_NaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolCost_NaOCl.FixedDecimal = True
        Me.tbPTChem_SolCost_NaOCl.Flashing = False
        Me.tbPTChem_SolCost_NaOCl.FlashSecs = 5
        Me.tbPTChem_SolCost_NaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolCost_NaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_NaOCl.frmLeft = Nothing
        Me.tbPTChem_SolCost_NaOCl.frmRight = Nothing
        Me.tbPTChem_SolCost_NaOCl.gbCalcResult = Nothing
        Me.tbPTChem_SolCost_NaOCl.IsCalculated = False
        Me.tbPTChem_SolCost_NaOCl.IsNumeric = True
        Me.tbPTChem_SolCost_NaOCl.IsPermDisabled = False
        Me.tbPTChem_SolCost_NaOCl.IsPrimary = False
        Me.tbPTChem_SolCost_NaOCl.Location = New System.Drawing.Point(5, 82)
        Me.tbPTChem_SolCost_NaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolCost_NaOCl.Max = 1.0E+22R
        Me.tbPTChem_SolCost_NaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_NaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_NaOCl.mcMonthCalender = Nothing
        Me.tbPTChem_SolCost_NaOCl.Min = 0.0R
        Me.tbPTChem_SolCost_NaOCl.Name = "tbPTChem_SolCost_NaOCl"
        Me.tbPTChem_SolCost_NaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_NaOCl.PreClickValidationPassed = False
        Me.tbPTChem_SolCost_NaOCl.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolCost_NaOCl.ResetValueAfterMessage = True
        Me.tbPTChem_SolCost_NaOCl.ReverseMax = False
        Me.tbPTChem_SolCost_NaOCl.ShowMaxError = True
        Me.tbPTChem_SolCost_NaOCl.ShowMinError = True
        Me.tbPTChem_SolCost_NaOCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolCost_NaOCl.TabIndex = 1023
        Me.tbPTChem_SolCost_NaOCl.Text = "0.0"
        Me.tbPTChem_SolCost_NaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolCost_NaOCl.Value = 0.0R
        '
        'tbPTChem_SolConc_NaOCl
        '
        Me.tbPTChem_SolConc_NaOCl.AllowAboveMaximum = False
        Me.tbPTChem_SolConc_NaOCl.AllowBelowMinimum = False
        Me.tbPTChem_SolConc_NaOCl.AllowBlank = False
        Me.tbPTChem_SolConc_NaOCl.AllowDecimal = False
        Me.tbPTChem_SolConc_NaOCl.AllowNegative = False
        Me.tbPTChem_SolConc_NaOCl.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolConc_NaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolConc_NaOCl.CommaAsDecimal = False
        Me.tbPTChem_SolConc_NaOCl.DecimalPlaces = 1
        Me.tbPTChem_SolConc_NaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolConc_NaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolConc_NaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolConc_NaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolConc_NaOCl.FixedDecimal = True
        Me.tbPTChem_SolConc_NaOCl.Flashing = False
        Me.tbPTChem_SolConc_NaOCl.FlashSecs = 5
        Me.tbPTChem_SolConc_NaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolConc_NaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_NaOCl.frmLeft = Nothing
        Me.tbPTChem_SolConc_NaOCl.frmRight = Nothing
        Me.tbPTChem_SolConc_NaOCl.gbCalcResult = Nothing
        Me.tbPTChem_SolConc_NaOCl.IsCalculated = False
        Me.tbPTChem_SolConc_NaOCl.IsNumeric = True
        Me.tbPTChem_SolConc_NaOCl.IsPermDisabled = False
        Me.tbPTChem_SolConc_NaOCl.IsPrimary = False
        Me.tbPTChem_SolConc_NaOCl.Location = New System.Drawing.Point(5, 30)
        Me.tbPTChem_SolConc_NaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolConc_NaOCl.Max = 15.0R
        Me.tbPTChem_SolConc_NaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_NaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_NaOCl.mcMonthCalender = Nothing
        Me.tbPTChem_SolConc_NaOCl.Min = 1.0R
        Me.tbPTChem_SolConc_NaOCl.Name = "tbPTChem_SolConc_NaOCl"
        Me.tbPTChem_SolConc_NaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_NaOCl.PreClickValidationPassed = False
        Me.tbPTChem_SolConc_NaOCl.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolConc_NaOCl.ResetValueAfterMessage = True
        Me.tbPTChem_SolConc_NaOCl.ReverseMax = False
        Me.tbPTChem_SolConc_NaOCl.ShowMaxError = True
        Me.tbPTChem_SolConc_NaOCl.ShowMinError = True
        Me.tbPTChem_SolConc_NaOCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolConc_NaOCl.TabIndex = 1021
        Me.tbPTChem_SolConc_NaOCl.Text = "10.0"
        Me.tbPTChem_SolConc_NaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolConc_NaOCl.Value = 10.0R
        '
        'LsLabel10
        '
        Me.LsLabel10.AutoSize = True
        Me.LsLabel10.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel10.ForeColor = System.Drawing.Color.Black
        Me.LsLabel10.Location = New System.Drawing.Point(31, 5)
        Me.LsLabel10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel10.Name = "LsLabel10"
        Me.LsLabel10.Size = New System.Drawing.Size(49, 14)
        Me.LsLabel10.TabIndex = 1076
        Me.LsLabel10.Text = "NaOCl"
        Me.LsLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPTChem_SpecGravity_NaOCl
        '
        Me.tbPTChem_SpecGravity_NaOCl.AllowAboveMaximum = False
        Me.tbPTChem_SpecGravity_NaOCl.AllowBelowMinimum = False
        Me.tbPTChem_SpecGravity_NaOCl.AllowBlank = False
        Me.tbPTChem_SpecGravity_NaOCl.AllowDecimal = False
        Me.tbPTChem_SpecGravity_NaOCl.AllowNegative = False
        Me.tbPTChem_SpecGravity_NaOCl.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SpecGravity_NaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SpecGravity_NaOCl.CommaAsDecimal = False
        Me.tbPTChem_SpecGravity_NaOCl.DecimalPlaces = 2
        Me.tbPTChem_SpecGravity_NaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SpecGravity_NaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SpecGravity_NaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SpecGravity_NaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SpecGravity_NaOCl.FixedDecimal = True
        Me.tbPTChem_SpecGravity_NaOCl.Flashing = False
        Me.tbPTChem_SpecGravity_NaOCl.FlashSecs = 5
        Me.tbPTChem_SpecGravity_NaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SpecGravity_NaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_NaOCl.frmLeft = Nothing
        Me.tbPTChem_SpecGravity_NaOCl.frmRight = Nothing
        Me.tbPTChem_SpecGravity_NaOCl.gbCalcResult = Nothing
        Me.tbPTChem_SpecGravity_NaOCl.IsCalculated = False
        Me.tbPTChem_SpecGravity_NaOCl.IsNumeric = True
        Me.tbPTChem_SpecGravity_NaOCl.IsPermDisabled = False
        Me.tbPTChem_SpecGravity_NaOCl.IsPrimary = False
        Me.tbPTChem_SpecGravity_NaOCl.Location = New System.Drawing.Point(5, 56)
        Me.tbPTChem_SpecGravity_NaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SpecGravity_NaOCl.Max = 1.1R
        Me.tbPTChem_SpecGravity_NaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_NaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_NaOCl.mcMonthCalender = Nothing
        Me.tbPTChem_SpecGravity_NaOCl.Min = 1.0R
        Me.tbPTChem_SpecGravity_NaOCl.Name = "tbPTChem_SpecGravity_NaOCl"
        Me.tbPTChem_SpecGravity_NaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_NaOCl.PreClickValidationPassed = False
        Me.tbPTChem_SpecGravity_NaOCl.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SpecGravity_NaOCl.ResetValueAfterMessage = True
        Me.tbPTChem_SpecGravity_NaOCl.ReverseMax = False
        Me.tbPTChem_SpecGravity_NaOCl.ShowMaxError = True
        Me.tbPTChem_SpecGravity_NaOCl.ShowMinError = True
        Me.tbPTChem_SpecGravity_NaOCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SpecGravity_NaOCl.TabIndex = 1022
        Me.tbPTChem_SpecGravity_NaOCl.Text = "1.05"
        Me.tbPTChem_SpecGravity_NaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SpecGravity_NaOCl.Value = 1.05R
        '
        'tbPTChemConsumption_NaOCl
        '
        Me.tbPTChemConsumption_NaOCl.AllowAboveMaximum = False
        Me.tbPTChemConsumption_NaOCl.AllowBelowMinimum = False
        Me.tbPTChemConsumption_NaOCl.AllowBlank = False
        Me.tbPTChemConsumption_NaOCl.AllowDecimal = False
        Me.tbPTChemConsumption_NaOCl.AllowNegative = False
        Me.tbPTChemConsumption_NaOCl.BackColor = System.Drawing.Color.White
        Me.tbPTChemConsumption_NaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemConsumption_NaOCl.CommaAsDecimal = False
        Me.tbPTChemConsumption_NaOCl.DecimalPlaces = 1
        Me.tbPTChemConsumption_NaOCl.Enabled = False
        Me.tbPTChemConsumption_NaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemConsumption_NaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemConsumption_NaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemConsumption_NaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemConsumption_NaOCl.FixedDecimal = True
        Me.tbPTChemConsumption_NaOCl.Flashing = False
        Me.tbPTChemConsumption_NaOCl.FlashSecs = 5
        Me.tbPTChemConsumption_NaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemConsumption_NaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_NaOCl.frmLeft = Nothing
        Me.tbPTChemConsumption_NaOCl.frmRight = Nothing
        Me.tbPTChemConsumption_NaOCl.gbCalcResult = Nothing
        Me.tbPTChemConsumption_NaOCl.IsCalculated = False
        Me.tbPTChemConsumption_NaOCl.IsNumeric = True
        Me.tbPTChemConsumption_NaOCl.IsPermDisabled = False
        Me.tbPTChemConsumption_NaOCl.IsPrimary = False
        Me.tbPTChemConsumption_NaOCl.Location = New System.Drawing.Point(5, 135)
        Me.tbPTChemConsumption_NaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemConsumption_NaOCl.Max = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_NaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_NaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_NaOCl.mcMonthCalender = Nothing
        Me.tbPTChemConsumption_NaOCl.Min = 0.0R
        Me.tbPTChemConsumption_NaOCl.Name = "tbPTChemConsumption_NaOCl"
        Me.tbPTChemConsumption_NaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_NaOCl.PreClickValidationPassed = False
        Me.tbPTChemConsumption_NaOCl.ReferenceTextBoxes = Nothing
        Me.tbPTChemConsumption_NaOCl.ResetValueAfterMessage = True
        Me.tbPTChemConsumption_NaOCl.ReverseMax = False
        Me.tbPTChemConsumption_NaOCl.ShowMaxError = True
        Me.tbPTChemConsumption_NaOCl.ShowMinError = True
        Me.tbPTChemConsumption_NaOCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemConsumption_NaOCl.TabIndex = 1072
        Me.tbPTChemConsumption_NaOCl.Text = "0.0"
        Me.tbPTChemConsumption_NaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemConsumption_NaOCl.Value = 0.0R
        '
        'tbPTChemDose_NaOCl
        '
        Me.tbPTChemDose_NaOCl.AllowAboveMaximum = False
        Me.tbPTChemDose_NaOCl.AllowBelowMinimum = False
        Me.tbPTChemDose_NaOCl.AllowBlank = False
        Me.tbPTChemDose_NaOCl.AllowDecimal = False
        Me.tbPTChemDose_NaOCl.AllowNegative = False
        Me.tbPTChemDose_NaOCl.BackColor = System.Drawing.Color.White
        Me.tbPTChemDose_NaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemDose_NaOCl.CommaAsDecimal = False
        Me.tbPTChemDose_NaOCl.DecimalPlaces = 1
        Me.tbPTChemDose_NaOCl.Enabled = False
        Me.tbPTChemDose_NaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemDose_NaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemDose_NaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemDose_NaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemDose_NaOCl.FixedDecimal = True
        Me.tbPTChemDose_NaOCl.Flashing = False
        Me.tbPTChemDose_NaOCl.FlashSecs = 5
        Me.tbPTChemDose_NaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemDose_NaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_NaOCl.frmLeft = Nothing
        Me.tbPTChemDose_NaOCl.frmRight = Nothing
        Me.tbPTChemDose_NaOCl.gbCalcResult = Nothing
        Me.tbPTChemDose_NaOCl.IsCalculated = False
        Me.tbPTChemDose_NaOCl.IsNumeric = True
        Me.tbPTChemDose_NaOCl.IsPermDisabled = False
        Me.tbPTChemDose_NaOCl.IsPrimary = False
        Me.tbPTChemDose_NaOCl.Location = New System.Drawing.Point(5, 109)
        Me.tbPTChemDose_NaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemDose_NaOCl.Max = 1.7976931348623157E+308R
        Me.tbPTChemDose_NaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemDose_NaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemDose_NaOCl.mcMonthCalender = Nothing
        Me.tbPTChemDose_NaOCl.Min = 0.0R
        Me.tbPTChemDose_NaOCl.Name = "tbPTChemDose_NaOCl"
        Me.tbPTChemDose_NaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_NaOCl.PreClickValidationPassed = False
        Me.tbPTChemDose_NaOCl.ReferenceTextBoxes = Nothing
        Me.tbPTChemDose_NaOCl.ResetValueAfterMessage = True
        Me.tbPTChemDose_NaOCl.ReverseMax = False
        Me.tbPTChemDose_NaOCl.ShowMaxError = True
        Me.tbPTChemDose_NaOCl.ShowMinError = True
        Me.tbPTChemDose_NaOCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemDose_NaOCl.TabIndex = 1066
        Me.tbPTChemDose_NaOCl.Text = "0.0"
        Me.tbPTChemDose_NaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemDose_NaOCl.Value = 0.0R
        '
        'pnlPTCaOH2
        '
        Me.pnlPTCaOH2.Controls.Add(Me.tbPTChem_SolCost_CaOH2)
        Me.pnlPTCaOH2.Controls.Add(Me.tbPTChem_SolConc_CaOH2)
        Me.pnlPTCaOH2.Controls.Add(Me.lblPT_CC_CaOH2)
        Me.pnlPTCaOH2.Controls.Add(Me.tbPTChem_SpecGravity_CaOH2)
        Me.pnlPTCaOH2.Controls.Add(Me.tbPTChemDose_CaOH2)
        Me.pnlPTCaOH2.Controls.Add(Me.tbPTChemConsumption_CaOH2)
        Me.pnlPTCaOH2.Location = New System.Drawing.Point(388, 29)
        Me.pnlPTCaOH2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPTCaOH2.Name = "pnlPTCaOH2"
        Me.pnlPTCaOH2.Size = New System.Drawing.Size(95, 169)
        Me.pnlPTCaOH2.TabIndex = 1069
        Me.pnlPTCaOH2.Visible = False
        '
        'tbPTChem_SolCost_CaOH2
        '
        Me.tbPTChem_SolCost_CaOH2.AllowAboveMaximum = False
        Me.tbPTChem_SolCost_CaOH2.AllowBelowMinimum = False
        Me.tbPTChem_SolCost_CaOH2.AllowBlank = False
        Me.tbPTChem_SolCost_CaOH2.AllowDecimal = False
        Me.tbPTChem_SolCost_CaOH2.AllowNegative = False
        Me.tbPTChem_SolCost_CaOH2.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolCost_CaOH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolCost_CaOH2.CommaAsDecimal = False
        Me.tbPTChem_SolCost_CaOH2.DecimalPlaces = 1
        Me.tbPTChem_SolCost_CaOH2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolCost_CaOH2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolCost_CaOH2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolCost_CaOH2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolCost_CaOH2.FixedDecimal = True
        Me.tbPTChem_SolCost_CaOH2.Flashing = False
        Me.tbPTChem_SolCost_CaOH2.FlashSecs = 5
        Me.tbPTChem_SolCost_CaOH2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolCost_CaOH2.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_CaOH2.frmLeft = Nothing
        Me.tbPTChem_SolCost_CaOH2.frmRight = Nothing
        Me.tbPTChem_SolCost_CaOH2.gbCalcResult = Nothing
        Me.tbPTChem_SolCost_CaOH2.IsCalculated = False
        Me.tbPTChem_SolCost_CaOH2.IsNumeric = True
        Me.tbPTChem_SolCost_CaOH2.IsPermDisabled = False
        Me.tbPTChem_SolCost_CaOH2.IsPrimary = False
        Me.tbPTChem_SolCost_CaOH2.Location = New System.Drawing.Point(6, 84)
        Me.tbPTChem_SolCost_CaOH2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolCost_CaOH2.Max = 1.0E+22R
        Me.tbPTChem_SolCost_CaOH2.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_CaOH2.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_CaOH2.mcMonthCalender = Nothing
        Me.tbPTChem_SolCost_CaOH2.Min = 0.0R
        Me.tbPTChem_SolCost_CaOH2.Name = "tbPTChem_SolCost_CaOH2"
        Me.tbPTChem_SolCost_CaOH2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_CaOH2.PreClickValidationPassed = False
        Me.tbPTChem_SolCost_CaOH2.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolCost_CaOH2.ResetValueAfterMessage = True
        Me.tbPTChem_SolCost_CaOH2.ReverseMax = False
        Me.tbPTChem_SolCost_CaOH2.ShowMaxError = True
        Me.tbPTChem_SolCost_CaOH2.ShowMinError = True
        Me.tbPTChem_SolCost_CaOH2.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolCost_CaOH2.TabIndex = 1013
        Me.tbPTChem_SolCost_CaOH2.Text = "0.0"
        Me.tbPTChem_SolCost_CaOH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolCost_CaOH2.Value = 0.0R
        '
        'tbPTChem_SolConc_CaOH2
        '
        Me.tbPTChem_SolConc_CaOH2.AllowAboveMaximum = False
        Me.tbPTChem_SolConc_CaOH2.AllowBelowMinimum = False
        Me.tbPTChem_SolConc_CaOH2.AllowBlank = False
        Me.tbPTChem_SolConc_CaOH2.AllowDecimal = False
        Me.tbPTChem_SolConc_CaOH2.AllowNegative = False
        Me.tbPTChem_SolConc_CaOH2.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolConc_CaOH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolConc_CaOH2.CommaAsDecimal = False
        Me.tbPTChem_SolConc_CaOH2.DecimalPlaces = 1
        Me.tbPTChem_SolConc_CaOH2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolConc_CaOH2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolConc_CaOH2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolConc_CaOH2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolConc_CaOH2.FixedDecimal = True
        Me.tbPTChem_SolConc_CaOH2.Flashing = False
        Me.tbPTChem_SolConc_CaOH2.FlashSecs = 5
        Me.tbPTChem_SolConc_CaOH2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolConc_CaOH2.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_CaOH2.frmLeft = Nothing
        Me.tbPTChem_SolConc_CaOH2.frmRight = Nothing
        Me.tbPTChem_SolConc_CaOH2.gbCalcResult = Nothing
        Me.tbPTChem_SolConc_CaOH2.IsCalculated = False
        Me.tbPTChem_SolConc_CaOH2.IsNumeric = True
        Me.tbPTChem_SolConc_CaOH2.IsPermDisabled = False
        Me.tbPTChem_SolConc_CaOH2.IsPrimary = False
        Me.tbPTChem_SolConc_CaOH2.Location = New System.Drawing.Point(6, 31)
        Me.tbPTChem_SolConc_CaOH2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolConc_CaOH2.Max = 5.0R
        Me.tbPTChem_SolConc_CaOH2.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_CaOH2.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_CaOH2.mcMonthCalender = Nothing
        Me.tbPTChem_SolConc_CaOH2.Min = 1.0R
        Me.tbPTChem_SolConc_CaOH2.Name = "tbPTChem_SolConc_CaOH2"
        Me.tbPTChem_SolConc_CaOH2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_CaOH2.PreClickValidationPassed = False
        Me.tbPTChem_SolConc_CaOH2.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolConc_CaOH2.ResetValueAfterMessage = True
        Me.tbPTChem_SolConc_CaOH2.ReverseMax = False
        Me.tbPTChem_SolConc_CaOH2.ShowMaxError = True
        Me.tbPTChem_SolConc_CaOH2.ShowMinError = True
        Me.tbPTChem_SolConc_CaOH2.Size = New System.Drawing.Size(83, 21)
        Me.tbPTChem_SolConc_CaOH2.TabIndex = 1011
        Me.tbPTChem_SolConc_CaOH2.Text = "5.0"
        Me.tbPTChem_SolConc_CaOH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolConc_CaOH2.Value = 5.0R
        '
        'lblPT_CC_CaOH2
        '
        Me.lblPT_CC_CaOH2.AutoSize = True
        Me.lblPT_CC_CaOH2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPT_CC_CaOH2.ForeColor = System.Drawing.Color.Black
        Me.lblPT_CC_CaOH2.Location = New System.Drawing.Point(18, 5)
        Me.lblPT_CC_CaOH2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPT_CC_CaOH2.Name = "lblPT_CC_CaOH2"
        Me.lblPT_CC_CaOH2.Size = New System.Drawing.Size(68, 14)
        Me.lblPT_CC_CaOH2.TabIndex = 1075
        Me.lblPT_CC_CaOH2.Text = "Ca(OH)2"
        Me.lblPT_CC_CaOH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPTChem_SpecGravity_CaOH2
        '
        Me.tbPTChem_SpecGravity_CaOH2.AllowAboveMaximum = False
        Me.tbPTChem_SpecGravity_CaOH2.AllowBelowMinimum = False
        Me.tbPTChem_SpecGravity_CaOH2.AllowBlank = False
        Me.tbPTChem_SpecGravity_CaOH2.AllowDecimal = False
        Me.tbPTChem_SpecGravity_CaOH2.AllowNegative = False
        Me.tbPTChem_SpecGravity_CaOH2.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SpecGravity_CaOH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SpecGravity_CaOH2.CommaAsDecimal = False
        Me.tbPTChem_SpecGravity_CaOH2.DecimalPlaces = 3
        Me.tbPTChem_SpecGravity_CaOH2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SpecGravity_CaOH2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SpecGravity_CaOH2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SpecGravity_CaOH2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SpecGravity_CaOH2.FixedDecimal = True
        Me.tbPTChem_SpecGravity_CaOH2.Flashing = False
        Me.tbPTChem_SpecGravity_CaOH2.FlashSecs = 5
        Me.tbPTChem_SpecGravity_CaOH2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SpecGravity_CaOH2.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_CaOH2.frmLeft = Nothing
        Me.tbPTChem_SpecGravity_CaOH2.frmRight = Nothing
        Me.tbPTChem_SpecGravity_CaOH2.gbCalcResult = Nothing
        Me.tbPTChem_SpecGravity_CaOH2.IsCalculated = False
        Me.tbPTChem_SpecGravity_CaOH2.IsNumeric = True
        Me.tbPTChem_SpecGravity_CaOH2.IsPermDisabled = False
        Me.tbPTChem_SpecGravity_CaOH2.IsPrimary = False
        Me.tbPTChem_SpecGravity_CaOH2.Location = New System.Drawing.Point(6, 58)
        Me.tbPTChem_SpecGravity_CaOH2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SpecGravity_CaOH2.Max = 1.05R
        Me.tbPTChem_SpecGravity_CaOH2.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_CaOH2.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_CaOH2.mcMonthCalender = Nothing
        Me.tbPTChem_SpecGravity_CaOH2.Min = 1.0R
        Me.tbPTChem_SpecGravity_CaOH2.Name = "tbPTChem_SpecGravity_CaOH2"
        Me.tbPTChem_SpecGravity_CaOH2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_CaOH2.PreClickValidationPassed = False
        Me.tbPTChem_SpecGravity_CaOH2.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SpecGravity_CaOH2.ResetValueAfterMessage = True
        Me.tbPTChem_SpecGravity_CaOH2.ReverseMax = False
        Me.tbPTChem_SpecGravity_CaOH2.ShowMaxError = True
        Me.tbPTChem_SpecGravity_CaOH2.ShowMinError = True
        Me.tbPTChem_SpecGravity_CaOH2.Size = New System.Drawing.Size(83, 21)
        Me.tbPTChem_SpecGravity_CaOH2.TabIndex = 1012
        Me.tbPTChem_SpecGravity_CaOH2.Text = "1.006"
        Me.tbPTChem_SpecGravity_CaOH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SpecGravity_CaOH2.Value = 1.006R
        '
        'tbPTChemDose_CaOH2
        '
        Me.tbPTChemDose_CaOH2.AllowAboveMaximum = False
        Me.tbPTChemDose_CaOH2.AllowBelowMinimum = False
        Me.tbPTChemDose_CaOH2.AllowBlank = False
        Me.tbPTChemDose_CaOH2.AllowDecimal = False
        Me.tbPTChemDose_CaOH2.AllowNegative = False
        Me.tbPTChemDose_CaOH2.BackColor = System.Drawing.Color.White
        Me.tbPTChemDose_CaOH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemDose_CaOH2.CommaAsDecimal = False
        Me.tbPTChemDose_CaOH2.DecimalPlaces = 1
        Me.tbPTChemDose_CaOH2.Enabled = False
        Me.tbPTChemDose_CaOH2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemDose_CaOH2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemDose_CaOH2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemDose_CaOH2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemDose_CaOH2.FixedDecimal = True
        Me.tbPTChemDose_CaOH2.Flashing = False
        Me.tbPTChemDose_CaOH2.FlashSecs = 5
        Me.tbPTChemDose_CaOH2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemDose_CaOH2.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_CaOH2.frmLeft = Nothing
        Me.tbPTChemDose_CaOH2.frmRight = Nothing
        Me.tbPTChemDose_CaOH2.gbCalcResult = Nothing
        Me.tbPTChemDose_CaOH2.IsCalculated = False
        Me.tbPTChemDose_CaOH2.IsNumeric = True
        Me.tbPTChemDose_CaOH2.IsPermDisabled = False
        Me.tbPTChemDose_CaOH2.IsPrimary = False
        Me.tbPTChemDose_CaOH2.Location = New System.Drawing.Point(6, 110)
        Me.tbPTChemDose_CaOH2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemDose_CaOH2.Max = 1.7976931348623157E+308R
        Me.tbPTChemDose_CaOH2.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemDose_CaOH2.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemDose_CaOH2.mcMonthCalender = Nothing
        Me.tbPTChemDose_CaOH2.Min = 0.0R
        Me.tbPTChemDose_CaOH2.Name = "tbPTChemDose_CaOH2"
        Me.tbPTChemDose_CaOH2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_CaOH2.PreClickValidationPassed = False
        Me.tbPTChemDose_CaOH2.ReferenceTextBoxes = Nothing
        Me.tbPTChemDose_CaOH2.ResetValueAfterMessage = True
        Me.tbPTChemDose_CaOH2.ReverseMax = False
        Me.tbPTChemDose_CaOH2.ShowMaxError = True
        Me.tbPTChemDose_CaOH2.ShowMinError = True
        Me.tbPTChemDose_CaOH2.Size = New System.Drawing.Size(83, 21)
        Me.tbPTChemDose_CaOH2.TabIndex = 1047
        Me.tbPTChemDose_CaOH2.Text = "0.0"
        Me.tbPTChemDose_CaOH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemDose_CaOH2.Value = 0.0R
        '
        'tbPTChemConsumption_CaOH2
        '
        Me.tbPTChemConsumption_CaOH2.AllowAboveMaximum = False
        Me.tbPTChemConsumption_CaOH2.AllowBelowMinimum = False
        Me.tbPTChemConsumption_CaOH2.AllowBlank = False
        Me.tbPTChemConsumption_CaOH2.AllowDecimal = False
        Me.tbPTChemConsumption_CaOH2.AllowNegative = False
        Me.tbPTChemConsumption_CaOH2.BackColor = System.Drawing.Color.White
        Me.tbPTChemConsumption_CaOH2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemConsumption_CaOH2.CommaAsDecimal = False
        Me.tbPTChemConsumption_CaOH2.DecimalPlaces = 1
        Me.tbPTChemConsumption_CaOH2.Enabled = False
        Me.tbPTChemConsumption_CaOH2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemConsumption_CaOH2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemConsumption_CaOH2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemConsumption_CaOH2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemConsumption_CaOH2.FixedDecimal = True
        Me.tbPTChemConsumption_CaOH2.Flashing = False
        Me.tbPTChemConsumption_CaOH2.FlashSecs = 5
        Me.tbPTChemConsumption_CaOH2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemConsumption_CaOH2.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_CaOH2.frmLeft = Nothing
        Me.tbPTChemConsumption_CaOH2.frmRight = Nothing
        Me.tbPTChemConsumption_CaOH2.gbCalcResult = Nothing
        Me.tbPTChemConsumption_CaOH2.IsCalculated = False
        Me.tbPTChemConsumption_CaOH2.IsNumeric = True
        Me.tbPTChemConsumption_CaOH2.IsPermDisabled = False
        Me.tbPTChemConsumption_CaOH2.IsPrimary = False
        Me.tbPTChemConsumption_CaOH2.Location = New System.Drawing.Point(6, 136)
        Me.tbPTChemConsumption_CaOH2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemConsumption_CaOH2.Max = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_CaOH2.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_CaOH2.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_CaOH2.mcMonthCalender = Nothing
        Me.tbPTChemConsumption_CaOH2.Min = 0.0R
        Me.tbPTChemConsumption_CaOH2.Name = "tbPTChemConsumption_CaOH2"
        Me.tbPTChemConsumption_CaOH2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_CaOH2.PreClickValidationPassed = False
        Me.tbPTChemConsumption_CaOH2.ReferenceTextBoxes = Nothing
        Me.tbPTChemConsumption_CaOH2.ResetValueAfterMessage = True
        Me.tbPTChemConsumption_CaOH2.ReverseMax = False
        Me.tbPTChemConsumption_CaOH2.ShowMaxError = True
        Me.tbPTChemConsumption_CaOH2.ShowMinError = True
        Me.tbPTChemConsumption_CaOH2.Size = New System.Drawing.Size(83, 21)
        Me.tbPTChemConsumption_CaOH2.TabIndex = 1071
        Me.tbPTChemConsumption_CaOH2.Text = "0.0"
        Me.tbPTChemConsumption_CaOH2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemConsumption_CaOH2.Value = 0.0R
        '
        'pnlPTNaHCO3
        '
        Me.pnlPTNaHCO3.Controls.Add(Me.tbPTChem_SolCost_NaHCO3)
        Me.pnlPTNaHCO3.Controls.Add(Me.tbPTChem_SolConc_NaHCO3)
        Me.pnlPTNaHCO3.Controls.Add(Me.lblPT_CC_NaHCO3_Na2CO3)
        Me.pnlPTNaHCO3.Controls.Add(Me.tbPTChem_SpecGravity_NaHCO3)
        Me.pnlPTNaHCO3.Controls.Add(Me.tbPTChemDose_NaHCO3)
        Me.pnlPTNaHCO3.Controls.Add(Me.tbPTChemConsumption_NaHCO3)
        Me.pnlPTNaHCO3.Location = New System.Drawing.Point(291, 29)
        Me.pnlPTNaHCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPTNaHCO3.Name = "pnlPTNaHCO3"
        Me.pnlPTNaHCO3.Size = New System.Drawing.Size(95, 169)
        Me.pnlPTNaHCO3.TabIndex = 1068
        Me.pnlPTNaHCO3.Visible = False
        '
        'tbPTChem_SolCost_NaHCO3
        '
        Me.tbPTChem_SolCost_NaHCO3.AllowAboveMaximum = False
        Me.tbPTChem_SolCost_NaHCO3.AllowBelowMinimum = False
        Me.tbPTChem_SolCost_NaHCO3.AllowBlank = False
        Me.tbPTChem_SolCost_NaHCO3.AllowDecimal = False
        Me.tbPTChem_SolCost_NaHCO3.AllowNegative = False
        Me.tbPTChem_SolCost_NaHCO3.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolCost_NaHCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolCost_NaHCO3.CommaAsDecimal = False
        Me.tbPTChem_SolCost_NaHCO3.DecimalPlaces = 1
        Me.tbPTChem_SolCost_NaHCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolCost_NaHCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolCost_NaHCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolCost_NaHCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolCost_NaHCO3.FixedDecimal = True
        Me.tbPTChem_SolCost_NaHCO3.Flashing = False
        Me.tbPTChem_SolCost_NaHCO3.FlashSecs = 5
        Me.tbPTChem_SolCost_NaHCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolCost_NaHCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_NaHCO3.frmLeft = Nothing
        Me.tbPTChem_SolCost_NaHCO3.frmRight = Nothing
        Me.tbPTChem_SolCost_NaHCO3.gbCalcResult = Nothing
        Me.tbPTChem_SolCost_NaHCO3.IsCalculated = False
        Me.tbPTChem_SolCost_NaHCO3.IsNumeric = True
        Me.tbPTChem_SolCost_NaHCO3.IsPermDisabled = False
        Me.tbPTChem_SolCost_NaHCO3.IsPrimary = False
        Me.tbPTChem_SolCost_NaHCO3.Location = New System.Drawing.Point(5, 84)
        Me.tbPTChem_SolCost_NaHCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolCost_NaHCO3.Max = 1.0E+22R
        Me.tbPTChem_SolCost_NaHCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_NaHCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_NaHCO3.mcMonthCalender = Nothing
        Me.tbPTChem_SolCost_NaHCO3.Min = 0.0R
        Me.tbPTChem_SolCost_NaHCO3.Name = "tbPTChem_SolCost_NaHCO3"
        Me.tbPTChem_SolCost_NaHCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_NaHCO3.PreClickValidationPassed = False
        Me.tbPTChem_SolCost_NaHCO3.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolCost_NaHCO3.ResetValueAfterMessage = True
        Me.tbPTChem_SolCost_NaHCO3.ReverseMax = False
        Me.tbPTChem_SolCost_NaHCO3.ShowMaxError = True
        Me.tbPTChem_SolCost_NaHCO3.ShowMinError = True
        Me.tbPTChem_SolCost_NaHCO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolCost_NaHCO3.TabIndex = 1007
        Me.tbPTChem_SolCost_NaHCO3.Text = "0.0"
        Me.tbPTChem_SolCost_NaHCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolCost_NaHCO3.Value = 0.0R
        '
        'tbPTChem_SolConc_NaHCO3
        '
        Me.tbPTChem_SolConc_NaHCO3.AllowAboveMaximum = False
        Me.tbPTChem_SolConc_NaHCO3.AllowBelowMinimum = False
        Me.tbPTChem_SolConc_NaHCO3.AllowBlank = False
        Me.tbPTChem_SolConc_NaHCO3.AllowDecimal = False
        Me.tbPTChem_SolConc_NaHCO3.AllowNegative = False
        Me.tbPTChem_SolConc_NaHCO3.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolConc_NaHCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolConc_NaHCO3.CommaAsDecimal = False
        Me.tbPTChem_SolConc_NaHCO3.DecimalPlaces = 1
        Me.tbPTChem_SolConc_NaHCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolConc_NaHCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolConc_NaHCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolConc_NaHCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolConc_NaHCO3.FixedDecimal = True
        Me.tbPTChem_SolConc_NaHCO3.Flashing = False
        Me.tbPTChem_SolConc_NaHCO3.FlashSecs = 5
        Me.tbPTChem_SolConc_NaHCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolConc_NaHCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_NaHCO3.frmLeft = Nothing
        Me.tbPTChem_SolConc_NaHCO3.frmRight = Nothing
        Me.tbPTChem_SolConc_NaHCO3.gbCalcResult = Nothing
        Me.tbPTChem_SolConc_NaHCO3.IsCalculated = False
        Me.tbPTChem_SolConc_NaHCO3.IsNumeric = True
        Me.tbPTChem_SolConc_NaHCO3.IsPermDisabled = False
        Me.tbPTChem_SolConc_NaHCO3.IsPrimary = False
        Me.tbPTChem_SolConc_NaHCO3.Location = New System.Drawing.Point(5, 31)
        Me.tbPTChem_SolConc_NaHCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolConc_NaHCO3.Max = 15.0R
        Me.tbPTChem_SolConc_NaHCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_NaHCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_NaHCO3.mcMonthCalender = Nothing
        Me.tbPTChem_SolConc_NaHCO3.Min = 1.0R
        Me.tbPTChem_SolConc_NaHCO3.Name = "tbPTChem_SolConc_NaHCO3"
        Me.tbPTChem_SolConc_NaHCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_NaHCO3.PreClickValidationPassed = False
        Me.tbPTChem_SolConc_NaHCO3.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolConc_NaHCO3.ResetValueAfterMessage = True
        Me.tbPTChem_SolConc_NaHCO3.ReverseMax = False
        Me.tbPTChem_SolConc_NaHCO3.ShowMaxError = True
        Me.tbPTChem_SolConc_NaHCO3.ShowMinError = True
        Me.tbPTChem_SolConc_NaHCO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolConc_NaHCO3.TabIndex = 1005
        Me.tbPTChem_SolConc_NaHCO3.Text = "10.0"
        Me.tbPTChem_SolConc_NaHCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolConc_NaHCO3.Value = 10.0R
        '
        'lblPT_CC_NaHCO3_Na2CO3
        '
        Me.lblPT_CC_NaHCO3_Na2CO3.AutoSize = True
        Me.lblPT_CC_NaHCO3_Na2CO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPT_CC_NaHCO3_Na2CO3.ForeColor = System.Drawing.Color.Black
        Me.lblPT_CC_NaHCO3_Na2CO3.Location = New System.Drawing.Point(19, 5)
        Me.lblPT_CC_NaHCO3_Na2CO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPT_CC_NaHCO3_Na2CO3.Name = "lblPT_CC_NaHCO3_Na2CO3"
        Me.lblPT_CC_NaHCO3_Na2CO3.Size = New System.Drawing.Size(64, 14)
        Me.lblPT_CC_NaHCO3_Na2CO3.TabIndex = 1074
        Me.lblPT_CC_NaHCO3_Na2CO3.Text = "NaHCO3"
        Me.lblPT_CC_NaHCO3_Na2CO3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPTChem_SpecGravity_NaHCO3
        '
        Me.tbPTChem_SpecGravity_NaHCO3.AllowAboveMaximum = False
        Me.tbPTChem_SpecGravity_NaHCO3.AllowBelowMinimum = False
        Me.tbPTChem_SpecGravity_NaHCO3.AllowBlank = False
        Me.tbPTChem_SpecGravity_NaHCO3.AllowDecimal = False
        Me.tbPTChem_SpecGravity_NaHCO3.AllowNegative = False
        Me.tbPTChem_SpecGravity_NaHCO3.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SpecGravity_NaHCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SpecGravity_NaHCO3.CommaAsDecimal = False
        Me.tbPTChem_SpecGravity_NaHCO3.DecimalPlaces = 2
        Me.tbPTChem_SpecGravity_NaHCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SpecGravity_NaHCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SpecGravity_NaHCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SpecGravity_NaHCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SpecGravity_NaHCO3.FixedDecimal = True
        Me.tbPTChem_SpecGravity_NaHCO3.Flashing = False
        Me.tbPTChem_SpecGravity_NaHCO3.FlashSecs = 5
        Me.tbPTChem_SpecGravity_NaHCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SpecGravity_NaHCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_NaHCO3.frmLeft = Nothing
        Me.tbPTChem_SpecGravity_NaHCO3.frmRight = Nothing
        Me.tbPTChem_SpecGravity_NaHCO3.gbCalcResult = Nothing
        Me.tbPTChem_SpecGravity_NaHCO3.IsCalculated = False
        Me.tbPTChem_SpecGravity_NaHCO3.IsNumeric = True
        Me.tbPTChem_SpecGravity_NaHCO3.IsPermDisabled = False
        Me.tbPTChem_SpecGravity_NaHCO3.IsPrimary = False
        Me.tbPTChem_SpecGravity_NaHCO3.Location = New System.Drawing.Point(5, 58)
        Me.tbPTChem_SpecGravity_NaHCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SpecGravity_NaHCO3.Max = 1.5R
        Me.tbPTChem_SpecGravity_NaHCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_NaHCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_NaHCO3.mcMonthCalender = Nothing
        Me.tbPTChem_SpecGravity_NaHCO3.Min = 1.0R
        Me.tbPTChem_SpecGravity_NaHCO3.Name = "tbPTChem_SpecGravity_NaHCO3"
        Me.tbPTChem_SpecGravity_NaHCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_NaHCO3.PreClickValidationPassed = False
        Me.tbPTChem_SpecGravity_NaHCO3.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SpecGravity_NaHCO3.ResetValueAfterMessage = True
        Me.tbPTChem_SpecGravity_NaHCO3.ReverseMax = False
        Me.tbPTChem_SpecGravity_NaHCO3.ShowMaxError = True
        Me.tbPTChem_SpecGravity_NaHCO3.ShowMinError = True
        Me.tbPTChem_SpecGravity_NaHCO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SpecGravity_NaHCO3.TabIndex = 1006
        Me.tbPTChem_SpecGravity_NaHCO3.Text = "1.10"
        Me.tbPTChem_SpecGravity_NaHCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SpecGravity_NaHCO3.Value = 1.1R
        '
        'tbPTChemDose_NaHCO3
        '
        Me.tbPTChemDose_NaHCO3.AllowAboveMaximum = False
        Me.tbPTChemDose_NaHCO3.AllowBelowMinimum = False
        Me.tbPTChemDose_NaHCO3.AllowBlank = False
        Me.tbPTChemDose_NaHCO3.AllowDecimal = False
        Me.tbPTChemDose_NaHCO3.AllowNegative = False
        Me.tbPTChemDose_NaHCO3.BackColor = System.Drawing.Color.White
        Me.tbPTChemDose_NaHCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemDose_NaHCO3.CommaAsDecimal = False
        Me.tbPTChemDose_NaHCO3.DecimalPlaces = 1
        Me.tbPTChemDose_NaHCO3.Enabled = False
        Me.tbPTChemDose_NaHCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemDose_NaHCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemDose_NaHCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemDose_NaHCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemDose_NaHCO3.FixedDecimal = True
        Me.tbPTChemDose_NaHCO3.Flashing = False
        Me.tbPTChemDose_NaHCO3.FlashSecs = 5
        Me.tbPTChemDose_NaHCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemDose_NaHCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_NaHCO3.frmLeft = Nothing
        Me.tbPTChemDose_NaHCO3.frmRight = Nothing
        Me.tbPTChemDose_NaHCO3.gbCalcResult = Nothing
        Me.tbPTChemDose_NaHCO3.IsCalculated = False
        Me.tbPTChemDose_NaHCO3.IsNumeric = True
        Me.tbPTChemDose_NaHCO3.IsPermDisabled = False
        Me.tbPTChemDose_NaHCO3.IsPrimary = False
        Me.tbPTChemDose_NaHCO3.Location = New System.Drawing.Point(5, 110)
        Me.tbPTChemDose_NaHCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemDose_NaHCO3.Max = 1.7976931348623157E+308R
        Me.tbPTChemDose_NaHCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemDose_NaHCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemDose_NaHCO3.mcMonthCalender = Nothing
        Me.tbPTChemDose_NaHCO3.Min = 0.0R
        Me.tbPTChemDose_NaHCO3.Name = "tbPTChemDose_NaHCO3"
        Me.tbPTChemDose_NaHCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_NaHCO3.PreClickValidationPassed = False
    End Sub
End Class
