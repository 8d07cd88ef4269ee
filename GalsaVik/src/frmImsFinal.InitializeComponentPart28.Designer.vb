Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart28()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.tbPTChemDose_NaHCO3.ReferenceTextBoxes = Nothing
        Me.tbPTChemDose_NaHCO3.ResetValueAfterMessage = True
        Me.tbPTChemDose_NaHCO3.ReverseMax = False
        Me.tbPTChemDose_NaHCO3.ShowMaxError = True
        Me.tbPTChemDose_NaHCO3.ShowMinError = True
        Me.tbPTChemDose_NaHCO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemDose_NaHCO3.TabIndex = 1052
        Me.tbPTChemDose_NaHCO3.Text = "0.0"
        Me.tbPTChemDose_NaHCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemDose_NaHCO3.Value = 0.0R
        Me.tbPTChemConsumption_NaHCO3.AllowAboveMaximum = False
        Me.tbPTChemConsumption_NaHCO3.AllowBelowMinimum = False
        Me.tbPTChemConsumption_NaHCO3.AllowBlank = False
        Me.tbPTChemConsumption_NaHCO3.AllowDecimal = False
        Me.tbPTChemConsumption_NaHCO3.AllowNegative = False
        Me.tbPTChemConsumption_NaHCO3.BackColor = System.Drawing.Color.White
        Me.tbPTChemConsumption_NaHCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemConsumption_NaHCO3.CommaAsDecimal = False
        Me.tbPTChemConsumption_NaHCO3.DecimalPlaces = 1
        Me.tbPTChemConsumption_NaHCO3.Enabled = False
        Me.tbPTChemConsumption_NaHCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemConsumption_NaHCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemConsumption_NaHCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemConsumption_NaHCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemConsumption_NaHCO3.FixedDecimal = True
        Me.tbPTChemConsumption_NaHCO3.Flashing = False
        Me.tbPTChemConsumption_NaHCO3.FlashSecs = 5
        Me.tbPTChemConsumption_NaHCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemConsumption_NaHCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_NaHCO3.frmLeft = Nothing
        Me.tbPTChemConsumption_NaHCO3.frmRight = Nothing
        Me.tbPTChemConsumption_NaHCO3.gbCalcResult = Nothing
        Me.tbPTChemConsumption_NaHCO3.IsCalculated = False
        Me.tbPTChemConsumption_NaHCO3.IsNumeric = True
        Me.tbPTChemConsumption_NaHCO3.IsPermDisabled = False
        Me.tbPTChemConsumption_NaHCO3.IsPrimary = False
        Me.tbPTChemConsumption_NaHCO3.Location = New System.Drawing.Point(5, 136)
        Me.tbPTChemConsumption_NaHCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemConsumption_NaHCO3.Max = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_NaHCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_NaHCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_NaHCO3.mcMonthCalender = Nothing
        Me.tbPTChemConsumption_NaHCO3.Min = 0.0R
        Me.tbPTChemConsumption_NaHCO3.Name = "tbPTChemConsumption_NaHCO3"
        Me.tbPTChemConsumption_NaHCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_NaHCO3.PreClickValidationPassed = False
        Me.tbPTChemConsumption_NaHCO3.ReferenceTextBoxes = Nothing
        Me.tbPTChemConsumption_NaHCO3.ResetValueAfterMessage = True
        Me.tbPTChemConsumption_NaHCO3.ReverseMax = False
        Me.tbPTChemConsumption_NaHCO3.ShowMaxError = True
        Me.tbPTChemConsumption_NaHCO3.ShowMinError = True
        Me.tbPTChemConsumption_NaHCO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemConsumption_NaHCO3.TabIndex = 1050
        Me.tbPTChemConsumption_NaHCO3.Text = "0.0"
        Me.tbPTChemConsumption_NaHCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemConsumption_NaHCO3.Value = 0.0R
        '
        'pnlPTNaOH
        '
        Me.pnlPTNaOH.Controls.Add(Me.tbPTChem_SolCost_NaOH)
        Me.pnlPTNaOH.Controls.Add(Me.lblPT_CC_NaOH)
        Me.pnlPTNaOH.Controls.Add(Me.tbPTChem_SolConc_NaOH)
        Me.pnlPTNaOH.Controls.Add(Me.tbPTChemConsumption_NaOH)
        Me.pnlPTNaOH.Controls.Add(Me.tbPTChemDose_NaOH)
        Me.pnlPTNaOH.Controls.Add(Me.tbPTChem_SpecGravity_NaOH)
        Me.pnlPTNaOH.Location = New System.Drawing.Point(193, 29)
        Me.pnlPTNaOH.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPTNaOH.Name = "pnlPTNaOH"
        Me.pnlPTNaOH.Size = New System.Drawing.Size(95, 169)
        Me.pnlPTNaOH.TabIndex = 1067
        Me.pnlPTNaOH.Visible = False
        '
        'tbPTChem_SolCost_NaOH
        '
        Me.tbPTChem_SolCost_NaOH.AllowAboveMaximum = False
        Me.tbPTChem_SolCost_NaOH.AllowBelowMinimum = False
        Me.tbPTChem_SolCost_NaOH.AllowBlank = False
        Me.tbPTChem_SolCost_NaOH.AllowDecimal = False
        Me.tbPTChem_SolCost_NaOH.AllowNegative = False
        Me.tbPTChem_SolCost_NaOH.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolCost_NaOH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolCost_NaOH.CommaAsDecimal = False
        Me.tbPTChem_SolCost_NaOH.DecimalPlaces = 1
        Me.tbPTChem_SolCost_NaOH.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolCost_NaOH.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolCost_NaOH.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolCost_NaOH.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolCost_NaOH.FixedDecimal = True
        Me.tbPTChem_SolCost_NaOH.Flashing = False
        Me.tbPTChem_SolCost_NaOH.FlashSecs = 5
        Me.tbPTChem_SolCost_NaOH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolCost_NaOH.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_NaOH.frmLeft = Nothing
        Me.tbPTChem_SolCost_NaOH.frmRight = Nothing
        Me.tbPTChem_SolCost_NaOH.gbCalcResult = Nothing
        Me.tbPTChem_SolCost_NaOH.IsCalculated = False
        Me.tbPTChem_SolCost_NaOH.IsNumeric = True
        Me.tbPTChem_SolCost_NaOH.IsPermDisabled = False
        Me.tbPTChem_SolCost_NaOH.IsPrimary = False
        Me.tbPTChem_SolCost_NaOH.Location = New System.Drawing.Point(5, 84)
        Me.tbPTChem_SolCost_NaOH.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolCost_NaOH.Max = 1.0E+22R
        Me.tbPTChem_SolCost_NaOH.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_NaOH.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_NaOH.mcMonthCalender = Nothing
        Me.tbPTChem_SolCost_NaOH.Min = 0.0R
        Me.tbPTChem_SolCost_NaOH.Name = "tbPTChem_SolCost_NaOH"
        Me.tbPTChem_SolCost_NaOH.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_NaOH.PreClickValidationPassed = False
        Me.tbPTChem_SolCost_NaOH.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolCost_NaOH.ResetValueAfterMessage = True
        Me.tbPTChem_SolCost_NaOH.ReverseMax = False
        Me.tbPTChem_SolCost_NaOH.ShowMaxError = True
        Me.tbPTChem_SolCost_NaOH.ShowMinError = True
        Me.tbPTChem_SolCost_NaOH.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolCost_NaOH.TabIndex = 1004
        Me.tbPTChem_SolCost_NaOH.Text = "0.0"
        Me.tbPTChem_SolCost_NaOH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolCost_NaOH.Value = 0.0R
        '
        'lblPT_CC_NaOH
        '
        Me.lblPT_CC_NaOH.AutoSize = True
        Me.lblPT_CC_NaOH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPT_CC_NaOH.ForeColor = System.Drawing.Color.Black
        Me.lblPT_CC_NaOH.Location = New System.Drawing.Point(23, 5)
        Me.lblPT_CC_NaOH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPT_CC_NaOH.Name = "lblPT_CC_NaOH"
        Me.lblPT_CC_NaOH.Size = New System.Drawing.Size(46, 14)
        Me.lblPT_CC_NaOH.TabIndex = 11
        Me.lblPT_CC_NaOH.Text = "NaOH"
        Me.lblPT_CC_NaOH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPTChem_SolConc_NaOH
        '
        Me.tbPTChem_SolConc_NaOH.AllowAboveMaximum = False
        Me.tbPTChem_SolConc_NaOH.AllowBelowMinimum = False
        Me.tbPTChem_SolConc_NaOH.AllowBlank = False
        Me.tbPTChem_SolConc_NaOH.AllowDecimal = False
        Me.tbPTChem_SolConc_NaOH.AllowNegative = False
        Me.tbPTChem_SolConc_NaOH.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolConc_NaOH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolConc_NaOH.CommaAsDecimal = False
        Me.tbPTChem_SolConc_NaOH.DecimalPlaces = 1
        Me.tbPTChem_SolConc_NaOH.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolConc_NaOH.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolConc_NaOH.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolConc_NaOH.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolConc_NaOH.FixedDecimal = True
        Me.tbPTChem_SolConc_NaOH.Flashing = False
        Me.tbPTChem_SolConc_NaOH.FlashSecs = 5
        Me.tbPTChem_SolConc_NaOH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolConc_NaOH.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_NaOH.frmLeft = Nothing
        Me.tbPTChem_SolConc_NaOH.frmRight = Nothing
        Me.tbPTChem_SolConc_NaOH.gbCalcResult = Nothing
        Me.tbPTChem_SolConc_NaOH.IsCalculated = False
        Me.tbPTChem_SolConc_NaOH.IsNumeric = True
        Me.tbPTChem_SolConc_NaOH.IsPermDisabled = False
        Me.tbPTChem_SolConc_NaOH.IsPrimary = False
        Me.tbPTChem_SolConc_NaOH.Location = New System.Drawing.Point(5, 31)
        Me.tbPTChem_SolConc_NaOH.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolConc_NaOH.Max = 50.0R
        Me.tbPTChem_SolConc_NaOH.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_NaOH.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_NaOH.mcMonthCalender = Nothing
        Me.tbPTChem_SolConc_NaOH.Min = 1.0R
        Me.tbPTChem_SolConc_NaOH.Name = "tbPTChem_SolConc_NaOH"
        Me.tbPTChem_SolConc_NaOH.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_NaOH.PreClickValidationPassed = False
        Me.tbPTChem_SolConc_NaOH.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolConc_NaOH.ResetValueAfterMessage = True
        Me.tbPTChem_SolConc_NaOH.ReverseMax = False
        Me.tbPTChem_SolConc_NaOH.ShowMaxError = True
        Me.tbPTChem_SolConc_NaOH.ShowMinError = True
        Me.tbPTChem_SolConc_NaOH.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolConc_NaOH.TabIndex = 1002
        Me.tbPTChem_SolConc_NaOH.Text = "30.0"
        Me.tbPTChem_SolConc_NaOH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolConc_NaOH.Value = 30.0R
        '
        'tbPTChemConsumption_NaOH
        '
        Me.tbPTChemConsumption_NaOH.AllowAboveMaximum = False
        Me.tbPTChemConsumption_NaOH.AllowBelowMinimum = False
        Me.tbPTChemConsumption_NaOH.AllowBlank = False
        Me.tbPTChemConsumption_NaOH.AllowDecimal = False
        Me.tbPTChemConsumption_NaOH.AllowNegative = False
        Me.tbPTChemConsumption_NaOH.BackColor = System.Drawing.Color.White
        Me.tbPTChemConsumption_NaOH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemConsumption_NaOH.CommaAsDecimal = False
        Me.tbPTChemConsumption_NaOH.DecimalPlaces = 1
        Me.tbPTChemConsumption_NaOH.Enabled = False
        Me.tbPTChemConsumption_NaOH.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemConsumption_NaOH.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemConsumption_NaOH.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemConsumption_NaOH.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemConsumption_NaOH.FixedDecimal = True
        Me.tbPTChemConsumption_NaOH.Flashing = False
        Me.tbPTChemConsumption_NaOH.FlashSecs = 5
        Me.tbPTChemConsumption_NaOH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemConsumption_NaOH.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_NaOH.frmLeft = Nothing
        Me.tbPTChemConsumption_NaOH.frmRight = Nothing
        Me.tbPTChemConsumption_NaOH.gbCalcResult = Nothing
        Me.tbPTChemConsumption_NaOH.IsCalculated = False
        Me.tbPTChemConsumption_NaOH.IsNumeric = True
        Me.tbPTChemConsumption_NaOH.IsPermDisabled = False
        Me.tbPTChemConsumption_NaOH.IsPrimary = False
        Me.tbPTChemConsumption_NaOH.Location = New System.Drawing.Point(5, 136)
        Me.tbPTChemConsumption_NaOH.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemConsumption_NaOH.Max = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_NaOH.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_NaOH.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_NaOH.mcMonthCalender = Nothing
        Me.tbPTChemConsumption_NaOH.Min = 0.0R
        Me.tbPTChemConsumption_NaOH.Name = "tbPTChemConsumption_NaOH"
        Me.tbPTChemConsumption_NaOH.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_NaOH.PreClickValidationPassed = False
        Me.tbPTChemConsumption_NaOH.ReferenceTextBoxes = Nothing
        Me.tbPTChemConsumption_NaOH.ResetValueAfterMessage = True
        Me.tbPTChemConsumption_NaOH.ReverseMax = False
        Me.tbPTChemConsumption_NaOH.ShowMaxError = True
        Me.tbPTChemConsumption_NaOH.ShowMinError = True
        Me.tbPTChemConsumption_NaOH.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemConsumption_NaOH.TabIndex = 14
        Me.tbPTChemConsumption_NaOH.Text = "0.0"
        Me.tbPTChemConsumption_NaOH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemConsumption_NaOH.Value = 0.0R
        '
        'tbPTChemDose_NaOH
        '
        Me.tbPTChemDose_NaOH.AllowAboveMaximum = False
        Me.tbPTChemDose_NaOH.AllowBelowMinimum = False
        Me.tbPTChemDose_NaOH.AllowBlank = False
        Me.tbPTChemDose_NaOH.AllowDecimal = False
        Me.tbPTChemDose_NaOH.AllowNegative = False
        Me.tbPTChemDose_NaOH.BackColor = System.Drawing.Color.White
        Me.tbPTChemDose_NaOH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemDose_NaOH.CommaAsDecimal = False
        Me.tbPTChemDose_NaOH.DecimalPlaces = 1
        Me.tbPTChemDose_NaOH.Enabled = False
        Me.tbPTChemDose_NaOH.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemDose_NaOH.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemDose_NaOH.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemDose_NaOH.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemDose_NaOH.FixedDecimal = True
        Me.tbPTChemDose_NaOH.Flashing = False
        Me.tbPTChemDose_NaOH.FlashSecs = 5
        Me.tbPTChemDose_NaOH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemDose_NaOH.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_NaOH.frmLeft = Nothing
        Me.tbPTChemDose_NaOH.frmRight = Nothing
        Me.tbPTChemDose_NaOH.gbCalcResult = Nothing
        Me.tbPTChemDose_NaOH.IsCalculated = False
        Me.tbPTChemDose_NaOH.IsNumeric = True
        Me.tbPTChemDose_NaOH.IsPermDisabled = False
        Me.tbPTChemDose_NaOH.IsPrimary = False
        Me.tbPTChemDose_NaOH.Location = New System.Drawing.Point(5, 110)
        Me.tbPTChemDose_NaOH.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemDose_NaOH.Max = 1.7976931348623157E+308R
        Me.tbPTChemDose_NaOH.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemDose_NaOH.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemDose_NaOH.mcMonthCalender = Nothing
        Me.tbPTChemDose_NaOH.Min = 0.0R
        Me.tbPTChemDose_NaOH.Name = "tbPTChemDose_NaOH"
        Me.tbPTChemDose_NaOH.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_NaOH.PreClickValidationPassed = False
        Me.tbPTChemDose_NaOH.ReferenceTextBoxes = Nothing
        Me.tbPTChemDose_NaOH.ResetValueAfterMessage = True
        Me.tbPTChemDose_NaOH.ReverseMax = False
        Me.tbPTChemDose_NaOH.ShowMaxError = True
        Me.tbPTChemDose_NaOH.ShowMinError = True
        Me.tbPTChemDose_NaOH.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemDose_NaOH.TabIndex = 9
        Me.tbPTChemDose_NaOH.Text = "0.0"
        Me.tbPTChemDose_NaOH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemDose_NaOH.Value = 0.0R
        '
        'tbPTChem_SpecGravity_NaOH
        '
        Me.tbPTChem_SpecGravity_NaOH.AllowAboveMaximum = False
        Me.tbPTChem_SpecGravity_NaOH.AllowBelowMinimum = False
        Me.tbPTChem_SpecGravity_NaOH.AllowBlank = False
        Me.tbPTChem_SpecGravity_NaOH.AllowDecimal = False
        Me.tbPTChem_SpecGravity_NaOH.AllowNegative = False
        Me.tbPTChem_SpecGravity_NaOH.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SpecGravity_NaOH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SpecGravity_NaOH.CommaAsDecimal = False
        Me.tbPTChem_SpecGravity_NaOH.DecimalPlaces = 2
        Me.tbPTChem_SpecGravity_NaOH.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SpecGravity_NaOH.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SpecGravity_NaOH.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SpecGravity_NaOH.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SpecGravity_NaOH.FixedDecimal = True
        Me.tbPTChem_SpecGravity_NaOH.Flashing = False
        Me.tbPTChem_SpecGravity_NaOH.FlashSecs = 5
        Me.tbPTChem_SpecGravity_NaOH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SpecGravity_NaOH.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_NaOH.frmLeft = Nothing
        Me.tbPTChem_SpecGravity_NaOH.frmRight = Nothing
        Me.tbPTChem_SpecGravity_NaOH.gbCalcResult = Nothing
        Me.tbPTChem_SpecGravity_NaOH.IsCalculated = False
        Me.tbPTChem_SpecGravity_NaOH.IsNumeric = True
        Me.tbPTChem_SpecGravity_NaOH.IsPermDisabled = False
        Me.tbPTChem_SpecGravity_NaOH.IsPrimary = False
        Me.tbPTChem_SpecGravity_NaOH.Location = New System.Drawing.Point(5, 58)
        Me.tbPTChem_SpecGravity_NaOH.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SpecGravity_NaOH.Max = 1.6R
        Me.tbPTChem_SpecGravity_NaOH.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_NaOH.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_NaOH.mcMonthCalender = Nothing
        Me.tbPTChem_SpecGravity_NaOH.Min = 1.0R
        Me.tbPTChem_SpecGravity_NaOH.Name = "tbPTChem_SpecGravity_NaOH"
        Me.tbPTChem_SpecGravity_NaOH.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_NaOH.PreClickValidationPassed = False
        Me.tbPTChem_SpecGravity_NaOH.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SpecGravity_NaOH.ResetValueAfterMessage = True
        Me.tbPTChem_SpecGravity_NaOH.ReverseMax = False
        Me.tbPTChem_SpecGravity_NaOH.ShowMaxError = True
        Me.tbPTChem_SpecGravity_NaOH.ShowMinError = True
        Me.tbPTChem_SpecGravity_NaOH.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SpecGravity_NaOH.TabIndex = 1003
        Me.tbPTChem_SpecGravity_NaOH.Text = "1.30"
        Me.tbPTChem_SpecGravity_NaOH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SpecGravity_NaOH.Value = 1.3R
        '
        'tlpPostTreatmentCC
        '
        Me.tlpPostTreatmentCC.BackColor = System.Drawing.Color.Transparent
        Me.tlpPostTreatmentCC.ColumnCount = 2
        Me.tlpPostTreatmentCC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.tlpPostTreatmentCC.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.tlpPostTreatmentCC.Controls.Add(Me.LsLabel5, 0, 2)
        Me.tlpPostTreatmentCC.Controls.Add(Me.LsLabel6, 0, 1)
        Me.tlpPostTreatmentCC.Controls.Add(Me.LsLabel7, 0, 4)
        Me.tlpPostTreatmentCC.Controls.Add(Me.LsLabel8, 1, 1)
        Me.tlpPostTreatmentCC.Controls.Add(Me.LsLabel9, 1, 4)
        Me.tlpPostTreatmentCC.Controls.Add(Me.LsLabel3, 0, 5)
        Me.tlpPostTreatmentCC.Controls.Add(Me.lblPT_ConsumptionUnit, 1, 5)
        Me.tlpPostTreatmentCC.Controls.Add(Me.LsLabel24, 0, 3)
        Me.tlpPostTreatmentCC.Controls.Add(Me.lblPT_SolutionCostUnit, 1, 3)
        Me.tlpPostTreatmentCC.Location = New System.Drawing.Point(13, 29)
        Me.tlpPostTreatmentCC.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPostTreatmentCC.Name = "tlpPostTreatmentCC"
        Me.tlpPostTreatmentCC.RowCount = 6
        Me.tlpPostTreatmentCC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpPostTreatmentCC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpPostTreatmentCC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPostTreatmentCC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPostTreatmentCC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpPostTreatmentCC.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.tlpPostTreatmentCC.Size = New System.Drawing.Size(180, 162)
        Me.tlpPostTreatmentCC.TabIndex = 1066
        '
        'LsLabel5
        '
        Me.LsLabel5.AutoSize = True
        Me.LsLabel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LsLabel5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel5.ForeColor = System.Drawing.Color.Black
        Me.LsLabel5.Location = New System.Drawing.Point(4, 56)
        Me.LsLabel5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel5.Name = "LsLabel5"
        Me.LsLabel5.Size = New System.Drawing.Size(100, 26)
        Me.LsLabel5.TabIndex = 4
        Me.LsLabel5.Text = "Specific gravity"
        Me.LsLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel6
        '
        Me.LsLabel6.AutoSize = True
        Me.LsLabel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.LsLabel6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel6.ForeColor = System.Drawing.Color.Black
        Me.LsLabel6.Location = New System.Drawing.Point(4, 29)
        Me.LsLabel6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel6.Name = "LsLabel6"
        Me.LsLabel6.Size = New System.Drawing.Size(94, 27)
        Me.LsLabel6.TabIndex = 3
        Me.LsLabel6.Text = "Solution conc."
        Me.LsLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel7
        '
        Me.LsLabel7.AutoSize = True
        Me.LsLabel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.LsLabel7.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel7.ForeColor = System.Drawing.Color.Black
        Me.LsLabel7.Location = New System.Drawing.Point(4, 108)
        Me.LsLabel7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel7.Name = "LsLabel7"
        Me.LsLabel7.Size = New System.Drawing.Size(74, 27)
        Me.LsLabel7.TabIndex = 5
        Me.LsLabel7.Text = "Dose, mg/l"
        Me.LsLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel8
        '
        Me.LsLabel8.AutoSize = True
        Me.LsLabel8.Dock = System.Windows.Forms.DockStyle.Left
        Me.LsLabel8.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel8.ForeColor = System.Drawing.Color.Black
        Me.LsLabel8.Location = New System.Drawing.Point(120, 29)
        Me.LsLabel8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel8.Name = "LsLabel8"
        Me.LsLabel8.Size = New System.Drawing.Size(20, 27)
        Me.LsLabel8.TabIndex = 11
        Me.LsLabel8.Text = "%"
        Me.LsLabel8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel9
        '
        Me.LsLabel9.AutoSize = True
        Me.LsLabel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.LsLabel9.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel9.ForeColor = System.Drawing.Color.Black
        Me.LsLabel9.Location = New System.Drawing.Point(120, 108)
        Me.LsLabel9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel9.Name = "LsLabel9"
        Me.LsLabel9.Size = New System.Drawing.Size(48, 27)
        Me.LsLabel9.TabIndex = 12
        Me.LsLabel9.Text = "100 %"
        Me.LsLabel9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel3
        '
        Me.LsLabel3.AutoSize = True
        Me.LsLabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LsLabel3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel3.ForeColor = System.Drawing.Color.Black
        Me.LsLabel3.Location = New System.Drawing.Point(4, 135)
        Me.LsLabel3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel3.Name = "LsLabel3"
        Me.LsLabel3.Size = New System.Drawing.Size(90, 27)
        Me.LsLabel3.TabIndex = 10
        Me.LsLabel3.Text = "Consumption"
        Me.LsLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPT_ConsumptionUnit
        '
        Me.lblPT_ConsumptionUnit.AutoSize = True
        Me.lblPT_ConsumptionUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPT_ConsumptionUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPT_ConsumptionUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPT_ConsumptionUnit.ForeColor = System.Drawing.Color.Black
        Me.lblPT_ConsumptionUnit.Location = New System.Drawing.Point(120, 135)
        Me.lblPT_ConsumptionUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPT_ConsumptionUnit.Name = "lblPT_ConsumptionUnit"
        Me.lblPT_ConsumptionUnit.Size = New System.Drawing.Size(35, 27)
        Me.lblPT_ConsumptionUnit.TabIndex = 13
        Me.lblPT_ConsumptionUnit.Text = "kg/h"
        Me.lblPT_ConsumptionUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel24
        '
        Me.LsLabel24.AutoSize = True
        Me.LsLabel24.Dock = System.Windows.Forms.DockStyle.Left
        Me.LsLabel24.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel24.ForeColor = System.Drawing.Color.Black
        Me.LsLabel24.Location = New System.Drawing.Point(4, 82)
        Me.LsLabel24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel24.Name = "LsLabel24"
        Me.LsLabel24.Size = New System.Drawing.Size(91, 26)
        Me.LsLabel24.TabIndex = 1049
        Me.LsLabel24.Text = "Solution Cost"
        Me.LsLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPT_SolutionCostUnit
        '
        Me.lblPT_SolutionCostUnit.AutoSize = True
        Me.lblPT_SolutionCostUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPT_SolutionCostUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPT_SolutionCostUnit.ForeColor = System.Drawing.Color.Black
        Me.lblPT_SolutionCostUnit.Location = New System.Drawing.Point(120, 82)
        Me.lblPT_SolutionCostUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPT_SolutionCostUnit.Name = "lblPT_SolutionCostUnit"
        Me.lblPT_SolutionCostUnit.Size = New System.Drawing.Size(23, 26)
        Me.lblPT_SolutionCostUnit.TabIndex = 1050
        Me.lblPT_SolutionCostUnit.Text = "$/l"
        Me.lblPT_SolutionCostUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel37
        '
        Me.LsLabel37.AutoSize = True
        Me.LsLabel37.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel37.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel37.Location = New System.Drawing.Point(13, 3)
        Me.LsLabel37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel37.Name = "LsLabel37"
        Me.LsLabel37.Size = New System.Drawing.Size(394, 20)
        Me.LsLabel37.TabIndex = 1065
        Me.LsLabel37.Text = "Post Treatment - Chemical Consumption"
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Transparent
        Me.Panel14.BackgroundImage = My.Resources.Resources.Analysis_PH
        Me.Panel14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel14.Controls.Add(Me.PictureBox24)
        Me.Panel14.Controls.Add(Me.tbPTNH3)
        Me.Panel14.Controls.Add(Me.LsLabel45)
        Me.Panel14.Controls.Add(Me.LsLabel58)
        Me.Panel14.Controls.Add(Me.tbPTEcond)
        Me.Panel14.Controls.Add(Me.lblPTpH)
        Me.Panel14.Controls.Add(Me.lblPTNH3)
        Me.Panel14.Controls.Add(Me.PictureBox8)
        Me.Panel14.Controls.Add(Me.tbPTCO2)
        Me.Panel14.Controls.Add(Me.LsLabel47)
        Me.Panel14.Controls.Add(Me.tbPTCO3)
        Me.Panel14.Controls.Add(Me.LsLabel49)
        Me.Panel14.Controls.Add(Me.PictureBox10)
        Me.Panel14.Controls.Add(Me.tbPTpH)
        Me.Panel14.Controls.Add(Me.PictureBox11)
        Me.Panel14.Controls.Add(Me.LsLabel54)
        Me.Panel14.Controls.Add(Me.PictureBox12)
        Me.Panel14.Controls.Add(Me.LsLabel56)
        Me.Panel14.Controls.Add(Me.LsLabel57)
        Me.Panel14.Location = New System.Drawing.Point(10, 10)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(1088, 41)
        Me.Panel14.TabIndex = 1059
        '
        'PictureBox24
        '
        Me.PictureBox24.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox24.BackgroundImage = CType(resources.GetObject("PictureBox24.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox24.Location = New System.Drawing.Point(710, 7)
        Me.PictureBox24.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox24.Name = "PictureBox24"
        Me.PictureBox24.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox24.TabIndex = 1066
        Me.PictureBox24.TabStop = False
        '
        'tbPTNH3
        '
        Me.tbPTNH3.AllowAboveMaximum = False
        Me.tbPTNH3.AllowBelowMinimum = False
        Me.tbPTNH3.AllowBlank = False
        Me.tbPTNH3.AllowDecimal = False
        Me.tbPTNH3.AllowNegative = False
        Me.tbPTNH3.BackColor = System.Drawing.Color.White
        Me.tbPTNH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTNH3.CommaAsDecimal = False
        Me.tbPTNH3.DecimalPlaces = 3
        Me.tbPTNH3.Enabled = False
        Me.tbPTNH3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTNH3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTNH3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTNH3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTNH3.FixedDecimal = True
        Me.tbPTNH3.Flashing = False
        Me.tbPTNH3.FlashSecs = 5
        Me.tbPTNH3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTNH3.ForeColor = System.Drawing.Color.Black
        Me.tbPTNH3.frmLeft = Nothing
        Me.tbPTNH3.frmRight = Nothing
        Me.tbPTNH3.gbCalcResult = Nothing
        Me.tbPTNH3.IsCalculated = False
        Me.tbPTNH3.IsNumeric = True
        Me.tbPTNH3.IsPermDisabled = False
        Me.tbPTNH3.IsPrimary = False
        Me.tbPTNH3.Location = New System.Drawing.Point(570, 9)
        Me.tbPTNH3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTNH3.Max = 9999.9R
        Me.tbPTNH3.Max2 = 1.7976931348623157E+308R
        Me.tbPTNH3.Max3 = 1.7976931348623157E+308R
        Me.tbPTNH3.MaxLength = 8
        Me.tbPTNH3.mcMonthCalender = Nothing
        Me.tbPTNH3.Min = 0.0R
        Me.tbPTNH3.Name = "tbPTNH3"
        Me.tbPTNH3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTNH3.PreClickValidationPassed = False
        Me.tbPTNH3.ReferenceTextBoxes = Nothing
        Me.tbPTNH3.ResetValueAfterMessage = True
        Me.tbPTNH3.ReverseMax = False
        Me.tbPTNH3.ShowMaxError = True
        Me.tbPTNH3.ShowMinError = True
        Me.tbPTNH3.Size = New System.Drawing.Size(87, 21)
        Me.tbPTNH3.TabIndex = 1064
        Me.tbPTNH3.Text = "0.000"
        Me.tbPTNH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTNH3.Value = 0.0R
        '
        'LsLabel45
        '
        Me.LsLabel45.AutoSize = True
        Me.LsLabel45.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel45.ForeColor = System.Drawing.Color.Navy
        Me.LsLabel45.Location = New System.Drawing.Point(917, 12)
        Me.LsLabel45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel45.Name = "LsLabel45"
        Me.LsLabel45.Size = New System.Drawing.Size(49, 14)
        Me.LsLabel45.TabIndex = 102
        Me.LsLabel45.Text = "µs/cm"
        Me.LsLabel45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel58
        '
        Me.LsLabel58.AutoSize = True
        Me.LsLabel58.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel58.ForeColor = System.Drawing.Color.Navy
        Me.LsLabel58.Location = New System.Drawing.Point(665, 13)
        Me.LsLabel58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel58.Name = "LsLabel58"
        Me.LsLabel58.Size = New System.Drawing.Size(39, 14)
        Me.LsLabel58.TabIndex = 1065
        Me.LsLabel58.Text = "mg/l"
        Me.LsLabel58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPTEcond
        '
        Me.tbPTEcond.AllowAboveMaximum = False
        Me.tbPTEcond.AllowBelowMinimum = False
        Me.tbPTEcond.AllowBlank = False
        Me.tbPTEcond.AllowDecimal = False
        Me.tbPTEcond.AllowNegative = False
        Me.tbPTEcond.BackColor = System.Drawing.Color.White
        Me.tbPTEcond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTEcond.CommaAsDecimal = False
        Me.tbPTEcond.DecimalPlaces = 1
        Me.tbPTEcond.Enabled = False
        Me.tbPTEcond.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTEcond.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTEcond.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTEcond.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTEcond.FixedDecimal = True
        Me.tbPTEcond.Flashing = False
        Me.tbPTEcond.FlashSecs = 5
        Me.tbPTEcond.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTEcond.ForeColor = System.Drawing.Color.Black
        Me.tbPTEcond.frmLeft = Nothing
        Me.tbPTEcond.frmRight = Nothing
        Me.tbPTEcond.gbCalcResult = Nothing
        Me.tbPTEcond.IsCalculated = False
        Me.tbPTEcond.IsNumeric = True
        Me.tbPTEcond.IsPermDisabled = False
        Me.tbPTEcond.IsPrimary = False
        Me.tbPTEcond.Location = New System.Drawing.Point(832, 9)
        Me.tbPTEcond.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTEcond.Max = 999999.0R
        Me.tbPTEcond.Max2 = 1.7976931348623157E+308R
        Me.tbPTEcond.Max3 = 1.7976931348623157E+308R
        Me.tbPTEcond.mcMonthCalender = Nothing
        Me.tbPTEcond.Min = 0.0R
        Me.tbPTEcond.Name = "tbPTEcond"
        Me.tbPTEcond.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTEcond.PreClickValidationPassed = False
        Me.tbPTEcond.ReferenceTextBoxes = Nothing
        Me.tbPTEcond.ResetValueAfterMessage = True
        Me.tbPTEcond.ReverseMax = False
        Me.tbPTEcond.ShowMaxError = True
        Me.tbPTEcond.ShowMinError = True
        Me.tbPTEcond.Size = New System.Drawing.Size(71, 21)
        Me.tbPTEcond.TabIndex = 9
        Me.tbPTEcond.TabStop = False
        Me.tbPTEcond.Text = "0.0"
        Me.tbPTEcond.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTEcond.Value = 0.0R
        '
        'lblPTpH
        '
        Me.lblPTpH.AutoSize = True
        Me.lblPTpH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTpH.ForeColor = System.Drawing.Color.Navy
        Me.lblPTpH.Location = New System.Drawing.Point(17, 13)
        Me.lblPTpH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTpH.Name = "lblPTpH"
        Me.lblPTpH.Size = New System.Drawing.Size(25, 14)
        Me.lblPTpH.TabIndex = 0
        Me.lblPTpH.Text = "pH"
        Me.lblPTpH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPTNH3
        '
        Me.lblPTNH3.AutoSize = True
        Me.lblPTNH3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTNH3.ForeColor = System.Drawing.Color.Navy
        Me.lblPTNH3.Location = New System.Drawing.Point(528, 13)
        Me.lblPTNH3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTNH3.Name = "lblPTNH3"
        Me.lblPTNH3.Size = New System.Drawing.Size(36, 14)
        Me.lblPTNH3.TabIndex = 1063
        Me.lblPTNH3.Text = "NH3"
        Me.lblPTNH3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.BackgroundImage = CType(resources.GetObject("PictureBox8.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox8.Location = New System.Drawing.Point(130, 7)
        Me.PictureBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox8.TabIndex = 1059
        Me.PictureBox8.TabStop = False
        '
        'tbPTCO2
        '
        Me.tbPTCO2.AllowAboveMaximum = False
        Me.tbPTCO2.AllowBelowMinimum = False
        Me.tbPTCO2.AllowBlank = False
        Me.tbPTCO2.AllowDecimal = False
        Me.tbPTCO2.AllowNegative = False
        Me.tbPTCO2.BackColor = System.Drawing.Color.White
        Me.tbPTCO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCO2.CommaAsDecimal = False
        Me.tbPTCO2.DecimalPlaces = 3
        Me.tbPTCO2.Enabled = False
        Me.tbPTCO2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCO2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCO2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCO2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCO2.FixedDecimal = True
        Me.tbPTCO2.Flashing = False
        Me.tbPTCO2.FlashSecs = 5
        Me.tbPTCO2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCO2.ForeColor = System.Drawing.Color.Black
        Me.tbPTCO2.frmLeft = Nothing
        Me.tbPTCO2.frmRight = Nothing
        Me.tbPTCO2.gbCalcResult = Nothing
        Me.tbPTCO2.IsCalculated = False
        Me.tbPTCO2.IsNumeric = True
        Me.tbPTCO2.IsPermDisabled = False
        Me.tbPTCO2.IsPrimary = False
        Me.tbPTCO2.Location = New System.Drawing.Point(369, 9)
        Me.tbPTCO2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCO2.Max = 9999.9R
        Me.tbPTCO2.Max2 = 1.7976931348623157E+308R
        Me.tbPTCO2.Max3 = 1.7976931348623157E+308R
        Me.tbPTCO2.MaxLength = 8
        Me.tbPTCO2.mcMonthCalender = Nothing
        Me.tbPTCO2.Min = 0.0R
        Me.tbPTCO2.Name = "tbPTCO2"
        Me.tbPTCO2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCO2.PreClickValidationPassed = False
        Me.tbPTCO2.ReferenceTextBoxes = Nothing
        Me.tbPTCO2.ResetValueAfterMessage = True
        Me.tbPTCO2.ReverseMax = False
        Me.tbPTCO2.ShowMaxError = True
        Me.tbPTCO2.ShowMinError = True
        Me.tbPTCO2.Size = New System.Drawing.Size(87, 21)
        Me.tbPTCO2.TabIndex = 8
        Me.tbPTCO2.Text = "0.000"
        Me.tbPTCO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCO2.Value = 0.0R
        '
        'LsLabel47
        '
        Me.LsLabel47.AutoSize = True
        Me.LsLabel47.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel47.ForeColor = System.Drawing.Color.Navy
        Me.LsLabel47.Location = New System.Drawing.Point(725, 13)
        Me.LsLabel47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel47.Name = "LsLabel47"
        Me.LsLabel47.Size = New System.Drawing.Size(99, 14)
        Me.LsLabel47.TabIndex = 101
        Me.LsLabel47.Text = "E conductivity"
        Me.LsLabel47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPTCO3
        '
        Me.tbPTCO3.AllowAboveMaximum = False
        Me.tbPTCO3.AllowBelowMinimum = False
        Me.tbPTCO3.AllowBlank = False
        Me.tbPTCO3.AllowDecimal = False
        Me.tbPTCO3.AllowNegative = False
        Me.tbPTCO3.BackColor = System.Drawing.Color.White
        Me.tbPTCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCO3.CommaAsDecimal = False
        Me.tbPTCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "CO3Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.0"))
        Me.tbPTCO3.DecimalPlaces = 3
        Me.tbPTCO3.Enabled = False
        Me.tbPTCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCO3.FixedDecimal = True
        Me.tbPTCO3.Flashing = False
        Me.tbPTCO3.FlashSecs = 5
        Me.tbPTCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTCO3.frmLeft = Nothing
        Me.tbPTCO3.frmRight = Nothing
        Me.tbPTCO3.gbCalcResult = Nothing
        Me.tbPTCO3.IsCalculated = False
        Me.tbPTCO3.IsNumeric = True
        Me.tbPTCO3.IsPermDisabled = False
        Me.tbPTCO3.IsPrimary = False
        Me.tbPTCO3.Location = New System.Drawing.Point(184, 9)
        Me.tbPTCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCO3.Max = 999999.0R
        Me.tbPTCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTCO3.mcMonthCalender = Nothing
        Me.tbPTCO3.Min = 0.0R
        Me.tbPTCO3.Name = "tbPTCO3"
        Me.tbPTCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCO3.PreClickValidationPassed = False
        Me.tbPTCO3.ReferenceTextBoxes = Nothing
        Me.tbPTCO3.ResetValueAfterMessage = True
        Me.tbPTCO3.ReverseMax = False
        Me.tbPTCO3.ShowMaxError = True
        Me.tbPTCO3.ShowMinError = True
        Me.tbPTCO3.Size = New System.Drawing.Size(74, 21)
        Me.tbPTCO3.TabIndex = 7
        Me.tbPTCO3.Text = "0.000"
        Me.tbPTCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCO3.Value = 0.0R
        '
        'clsPostTreatmentAnions
        '
        Me.clsPostTreatmentAnions.DataSource = GetType(clsBaseAnions)
        '
        'LsLabel49
        '
        Me.LsLabel49.AutoSize = True
        Me.LsLabel49.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel49.ForeColor = System.Drawing.Color.Navy
        Me.LsLabel49.Location = New System.Drawing.Point(464, 10)
        Me.LsLabel49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel49.Name = "LsLabel49"
        Me.LsLabel49.Size = New System.Drawing.Size(39, 14)
        Me.LsLabel49.TabIndex = 100
        Me.LsLabel49.Text = "mg/l"
        Me.LsLabel49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BackgroundImage = CType(resources.GetObject("PictureBox10.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox10.Location = New System.Drawing.Point(513, 7)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox10.TabIndex = 1062
        Me.PictureBox10.TabStop = False
        '
        'tbPTpH
        '
        Me.tbPTpH.AllowAboveMaximum = False
        Me.tbPTpH.AllowBelowMinimum = False
        Me.tbPTpH.AllowBlank = False
        Me.tbPTpH.AllowDecimal = False
        Me.tbPTpH.AllowNegative = False
        Me.tbPTpH.BackColor = System.Drawing.Color.White
        Me.tbPTpH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTpH.CommaAsDecimal = False
        Me.tbPTpH.DecimalPlaces = 2
        Me.tbPTpH.Enabled = False
        Me.tbPTpH.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTpH.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTpH.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTpH.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTpH.FixedDecimal = True
        Me.tbPTpH.Flashing = False
        Me.tbPTpH.FlashSecs = 5
        Me.tbPTpH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTpH.ForeColor = System.Drawing.Color.Black
        Me.tbPTpH.frmLeft = Nothing
        Me.tbPTpH.frmRight = Nothing
        Me.tbPTpH.gbCalcResult = Nothing
        Me.tbPTpH.IsCalculated = False
        Me.tbPTpH.IsNumeric = True
        Me.tbPTpH.IsPermDisabled = False
        Me.tbPTpH.IsPrimary = False
        Me.tbPTpH.Location = New System.Drawing.Point(48, 9)
        Me.tbPTpH.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTpH.Max = 13.0R
        Me.tbPTpH.Max2 = 1.7976931348623157E+308R
        Me.tbPTpH.Max3 = 1.7976931348623157E+308R
        Me.tbPTpH.MaxLength = 5
        Me.tbPTpH.mcMonthCalender = Nothing
        Me.tbPTpH.Min = 0.0R
        Me.tbPTpH.Name = "tbPTpH"
        Me.tbPTpH.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTpH.PreClickValidationPassed = False
        Me.tbPTpH.ReferenceTextBoxes = Nothing
        Me.tbPTpH.ResetValueAfterMessage = True
        Me.tbPTpH.ReverseMax = False
        Me.tbPTpH.ShowMaxError = True
        Me.tbPTpH.ShowMinError = True
        Me.tbPTpH.Size = New System.Drawing.Size(71, 21)
        Me.tbPTpH.TabIndex = 5
        Me.tbPTpH.Tag = "Analysis_Ph"
        Me.tbPTpH.Text = "0.00"
        Me.tbPTpH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTpH.Value = 0.0R
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.BackgroundImage = CType(resources.GetObject("PictureBox11.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox11.Location = New System.Drawing.Point(312, 7)
        Me.PictureBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox11.TabIndex = 1061
        Me.PictureBox11.TabStop = False
        '
        'LsLabel54
        '
        Me.LsLabel54.AutoSize = True
        Me.LsLabel54.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
