Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart35()
        '
        'tpChemicalReq
        '
        Me.tpChemicalReq.BackColor = System.Drawing.Color.Transparent
        Me.tpChemicalReq.BackgroundImage = My.Resources.Resources.BG2560_x_1440_px_Final
        Me.tpChemicalReq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpChemicalReq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpChemicalReq.Controls.Add(Me.PictureBox13)
        Me.tpChemicalReq.Controls.Add(Me.pnlChemReq)
        Me.tpChemicalReq.Location = New System.Drawing.Point(4, 29)
        Me.tpChemicalReq.Margin = New System.Windows.Forms.Padding(4)
        Me.tpChemicalReq.Name = "tpChemicalReq"
        Me.tpChemicalReq.Size = New System.Drawing.Size(1288, 716)
        Me.tpChemicalReq.TabIndex = 8
        Me.tpChemicalReq.Text = "Chemical Requirement"
        '
        'pnlChemReq
        '
        Me.pnlChemReq.BackColor = System.Drawing.Color.Transparent
        Me.pnlChemReq.Controls.Add(Me.Panel17)
        Me.pnlChemReq.Controls.Add(Me.Panel12)
        Me.pnlChemReq.Controls.Add(Me.gbChemSMBSDosingFeed)
        Me.pnlChemReq.Controls.Add(Me.gbChemNaOClDosingFeed)
        Me.pnlChemReq.Controls.Add(Me.gbChemAntiscalentDosingFeed)
        Me.pnlChemReq.Controls.Add(Me.gbChemH2SO4DosingFeed)
        Me.pnlChemReq.Controls.Add(Me.gbChemHClDosingFeed)
        Me.pnlChemReq.Controls.Add(Me.gbChemNaOHDosingFeed)
        Me.pnlChemReq.Location = New System.Drawing.Point(0, 0)
        Me.pnlChemReq.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlChemReq.Name = "pnlChemReq"
        Me.pnlChemReq.Size = New System.Drawing.Size(1275, 600)
        Me.pnlChemReq.TabIndex = 0
        Me.pnlChemReq.Visible = False
        '
        'gbChemNaOHDosingFeed
        '
        Me.gbChemNaOHDosingFeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbChemNaOHDosingFeed.BackgroundImage = My.Resources.Resources.NaOH_Dosing_Feed
        Me.gbChemNaOHDosingFeed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbChemNaOHDosingFeed.Controls.Add(Me.pnlCR_NaOH_Pass2)
        Me.gbChemNaOHDosingFeed.Controls.Add(Me.pnlCR_NaOH_Pass1)
        Me.gbChemNaOHDosingFeed.Controls.Add(Me.LsLabel42)
        Me.gbChemNaOHDosingFeed.Controls.Add(Me.TableLayoutPanel26)
        Me.gbChemNaOHDosingFeed.ForeColor = System.Drawing.Color.White
        Me.gbChemNaOHDosingFeed.Location = New System.Drawing.Point(819, 408)
        Me.gbChemNaOHDosingFeed.Margin = New System.Windows.Forms.Padding(4)
        Me.gbChemNaOHDosingFeed.Name = "gbChemNaOHDosingFeed"
        Me.gbChemNaOHDosingFeed.Size = New System.Drawing.Size(444, 182)
        Me.gbChemNaOHDosingFeed.TabIndex = 1060
        '
        'pnlCR_NaOH_Pass2
        '
        Me.pnlCR_NaOH_Pass2.BackColor = System.Drawing.Color.Transparent
        Me.pnlCR_NaOH_Pass2.Controls.Add(Me.tbChemConsumptionNaOH_Pass2)
        Me.pnlCR_NaOH_Pass2.Controls.Add(Me.tbChemSolutionCostNaOHPass2)
        Me.pnlCR_NaOH_Pass2.Controls.Add(Me.Label204)
        Me.pnlCR_NaOH_Pass2.Controls.Add(Me.tbChemSpecificGravityNaOHPass2)
        Me.pnlCR_NaOH_Pass2.Controls.Add(Me.tbChemSolutionConcNaOHPass2)
        Me.pnlCR_NaOH_Pass2.Controls.Add(Me.tbChemDoseNaOHPass2)
        Me.pnlCR_NaOH_Pass2.Location = New System.Drawing.Point(346, 0)
        Me.pnlCR_NaOH_Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCR_NaOH_Pass2.Name = "pnlCR_NaOH_Pass2"
        Me.pnlCR_NaOH_Pass2.Size = New System.Drawing.Size(84, 173)
        Me.pnlCR_NaOH_Pass2.TabIndex = 3
        Me.pnlCR_NaOH_Pass2.Visible = False
        '
        'tbChemConsumptionNaOH_Pass2
        '
        Me.tbChemConsumptionNaOH_Pass2.AllowAboveMaximum = False
        Me.tbChemConsumptionNaOH_Pass2.AllowBelowMinimum = False
        Me.tbChemConsumptionNaOH_Pass2.AllowBlank = False
        Me.tbChemConsumptionNaOH_Pass2.AllowDecimal = False
        Me.tbChemConsumptionNaOH_Pass2.AllowNegative = False
        Me.tbChemConsumptionNaOH_Pass2.BackColor = System.Drawing.Color.White
        Me.tbChemConsumptionNaOH_Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemConsumptionNaOH_Pass2.CommaAsDecimal = False
        Me.tbChemConsumptionNaOH_Pass2.DecimalPlaces = 1
        Me.tbChemConsumptionNaOH_Pass2.Enabled = False
        Me.tbChemConsumptionNaOH_Pass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemConsumptionNaOH_Pass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemConsumptionNaOH_Pass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemConsumptionNaOH_Pass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemConsumptionNaOH_Pass2.FixedDecimal = True
        Me.tbChemConsumptionNaOH_Pass2.Flashing = False
        Me.tbChemConsumptionNaOH_Pass2.FlashSecs = 5
        Me.tbChemConsumptionNaOH_Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemConsumptionNaOH_Pass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionNaOH_Pass2.frmLeft = Nothing
        Me.tbChemConsumptionNaOH_Pass2.frmRight = Nothing
        Me.tbChemConsumptionNaOH_Pass2.gbCalcResult = Nothing
        Me.tbChemConsumptionNaOH_Pass2.IsCalculated = False
        Me.tbChemConsumptionNaOH_Pass2.IsNumeric = True
        Me.tbChemConsumptionNaOH_Pass2.IsPermDisabled = False
        Me.tbChemConsumptionNaOH_Pass2.IsPrimary = False
        Me.tbChemConsumptionNaOH_Pass2.Location = New System.Drawing.Point(4, 141)
        Me.tbChemConsumptionNaOH_Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemConsumptionNaOH_Pass2.Max = 1.7976931348623157E+308R
        Me.tbChemConsumptionNaOH_Pass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemConsumptionNaOH_Pass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemConsumptionNaOH_Pass2.mcMonthCalender = Nothing
        Me.tbChemConsumptionNaOH_Pass2.Min = 0.0R
        Me.tbChemConsumptionNaOH_Pass2.Name = "tbChemConsumptionNaOH_Pass2"
        Me.tbChemConsumptionNaOH_Pass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionNaOH_Pass2.PreClickValidationPassed = False
        Me.tbChemConsumptionNaOH_Pass2.ReferenceTextBoxes = Nothing
        Me.tbChemConsumptionNaOH_Pass2.ResetValueAfterMessage = True
        Me.tbChemConsumptionNaOH_Pass2.ReverseMax = False
        Me.tbChemConsumptionNaOH_Pass2.ShowMaxError = True
        Me.tbChemConsumptionNaOH_Pass2.ShowMinError = True
        Me.tbChemConsumptionNaOH_Pass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemConsumptionNaOH_Pass2.TabIndex = 21
        Me.tbChemConsumptionNaOH_Pass2.TabStop = False
        Me.tbChemConsumptionNaOH_Pass2.Text = "0.0"
        Me.tbChemConsumptionNaOH_Pass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemConsumptionNaOH_Pass2.Value = 0.0R
        '
        'tbChemSolutionCostNaOHPass2
        '
        Me.tbChemSolutionCostNaOHPass2.AllowAboveMaximum = False
        Me.tbChemSolutionCostNaOHPass2.AllowBelowMinimum = False
        Me.tbChemSolutionCostNaOHPass2.AllowBlank = False
        Me.tbChemSolutionCostNaOHPass2.AllowDecimal = False
        Me.tbChemSolutionCostNaOHPass2.AllowNegative = False
        Me.tbChemSolutionCostNaOHPass2.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionCostNaOHPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionCostNaOHPass2.CommaAsDecimal = False
        Me.tbChemSolutionCostNaOHPass2.DecimalPlaces = 1
        Me.tbChemSolutionCostNaOHPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionCostNaOHPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionCostNaOHPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionCostNaOHPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionCostNaOHPass2.FixedDecimal = True
        Me.tbChemSolutionCostNaOHPass2.Flashing = False
        Me.tbChemSolutionCostNaOHPass2.FlashSecs = 5
        Me.tbChemSolutionCostNaOHPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionCostNaOHPass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostNaOHPass2.frmLeft = Nothing
        Me.tbChemSolutionCostNaOHPass2.frmRight = Nothing
        Me.tbChemSolutionCostNaOHPass2.gbCalcResult = Nothing
        Me.tbChemSolutionCostNaOHPass2.IsCalculated = False
        Me.tbChemSolutionCostNaOHPass2.IsNumeric = True
        Me.tbChemSolutionCostNaOHPass2.IsPermDisabled = False
        Me.tbChemSolutionCostNaOHPass2.IsPrimary = False
        Me.tbChemSolutionCostNaOHPass2.Location = New System.Drawing.Point(4, 89)
        Me.tbChemSolutionCostNaOHPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionCostNaOHPass2.Max = 1.0E+18R
        Me.tbChemSolutionCostNaOHPass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostNaOHPass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostNaOHPass2.mcMonthCalender = Nothing
        Me.tbChemSolutionCostNaOHPass2.Min = 0.0R
        Me.tbChemSolutionCostNaOHPass2.Name = "tbChemSolutionCostNaOHPass2"
        Me.tbChemSolutionCostNaOHPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostNaOHPass2.PreClickValidationPassed = False
        Me.tbChemSolutionCostNaOHPass2.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionCostNaOHPass2.ResetValueAfterMessage = True
        Me.tbChemSolutionCostNaOHPass2.ReverseMax = False
        Me.tbChemSolutionCostNaOHPass2.ShowMaxError = True
        Me.tbChemSolutionCostNaOHPass2.ShowMinError = True
        Me.tbChemSolutionCostNaOHPass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionCostNaOHPass2.TabIndex = 2031
        Me.tbChemSolutionCostNaOHPass2.Text = "0.0"
        Me.tbChemSolutionCostNaOHPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionCostNaOHPass2.Value = 0.0R
        '
        'Label204
        '
        Me.Label204.AutoSize = True
        Me.Label204.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.Color.White
        Me.Label204.Location = New System.Drawing.Point(15, 5)
        Me.Label204.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(49, 14)
        Me.Label204.TabIndex = 20
        Me.Label204.Text = "Pass 2"
        '
        'tbChemSpecificGravityNaOHPass2
        '
        Me.tbChemSpecificGravityNaOHPass2.AllowAboveMaximum = False
        Me.tbChemSpecificGravityNaOHPass2.AllowBelowMinimum = False
        Me.tbChemSpecificGravityNaOHPass2.AllowBlank = False
        Me.tbChemSpecificGravityNaOHPass2.AllowDecimal = False
        Me.tbChemSpecificGravityNaOHPass2.AllowNegative = False
        Me.tbChemSpecificGravityNaOHPass2.BackColor = System.Drawing.Color.White
        Me.tbChemSpecificGravityNaOHPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSpecificGravityNaOHPass2.CommaAsDecimal = False
        Me.tbChemSpecificGravityNaOHPass2.DecimalPlaces = 2
        Me.tbChemSpecificGravityNaOHPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSpecificGravityNaOHPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSpecificGravityNaOHPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSpecificGravityNaOHPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSpecificGravityNaOHPass2.FixedDecimal = True
        Me.tbChemSpecificGravityNaOHPass2.Flashing = False
        Me.tbChemSpecificGravityNaOHPass2.FlashSecs = 5
        Me.tbChemSpecificGravityNaOHPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSpecificGravityNaOHPass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityNaOHPass2.frmLeft = Nothing
        Me.tbChemSpecificGravityNaOHPass2.frmRight = Nothing
        Me.tbChemSpecificGravityNaOHPass2.gbCalcResult = Nothing
        Me.tbChemSpecificGravityNaOHPass2.IsCalculated = False
        Me.tbChemSpecificGravityNaOHPass2.IsNumeric = True
        Me.tbChemSpecificGravityNaOHPass2.IsPermDisabled = False
        Me.tbChemSpecificGravityNaOHPass2.IsPrimary = False
        Me.tbChemSpecificGravityNaOHPass2.Location = New System.Drawing.Point(4, 63)
        Me.tbChemSpecificGravityNaOHPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSpecificGravityNaOHPass2.Max = 1.6R
        Me.tbChemSpecificGravityNaOHPass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityNaOHPass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityNaOHPass2.mcMonthCalender = Nothing
        Me.tbChemSpecificGravityNaOHPass2.Min = 1.0R
        Me.tbChemSpecificGravityNaOHPass2.Name = "tbChemSpecificGravityNaOHPass2"
        Me.tbChemSpecificGravityNaOHPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityNaOHPass2.PreClickValidationPassed = False
        Me.tbChemSpecificGravityNaOHPass2.ReferenceTextBoxes = Nothing
        Me.tbChemSpecificGravityNaOHPass2.ResetValueAfterMessage = True
        Me.tbChemSpecificGravityNaOHPass2.ReverseMax = False
        Me.tbChemSpecificGravityNaOHPass2.ShowMaxError = True
        Me.tbChemSpecificGravityNaOHPass2.ShowMinError = True
        Me.tbChemSpecificGravityNaOHPass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSpecificGravityNaOHPass2.TabIndex = 2030
        Me.tbChemSpecificGravityNaOHPass2.Text = "1.30"
        Me.tbChemSpecificGravityNaOHPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSpecificGravityNaOHPass2.Value = 1.3R
        '
        'tbChemSolutionConcNaOHPass2
        '
        Me.tbChemSolutionConcNaOHPass2.AllowAboveMaximum = False
        Me.tbChemSolutionConcNaOHPass2.AllowBelowMinimum = False
        Me.tbChemSolutionConcNaOHPass2.AllowBlank = False
        Me.tbChemSolutionConcNaOHPass2.AllowDecimal = False
        Me.tbChemSolutionConcNaOHPass2.AllowNegative = False
        Me.tbChemSolutionConcNaOHPass2.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionConcNaOHPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionConcNaOHPass2.CommaAsDecimal = False
        Me.tbChemSolutionConcNaOHPass2.DecimalPlaces = 1
        Me.tbChemSolutionConcNaOHPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionConcNaOHPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionConcNaOHPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionConcNaOHPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionConcNaOHPass2.FixedDecimal = True
        Me.tbChemSolutionConcNaOHPass2.Flashing = False
        Me.tbChemSolutionConcNaOHPass2.FlashSecs = 5
        Me.tbChemSolutionConcNaOHPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionConcNaOHPass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcNaOHPass2.frmLeft = Nothing
        Me.tbChemSolutionConcNaOHPass2.frmRight = Nothing
        Me.tbChemSolutionConcNaOHPass2.gbCalcResult = Nothing
        Me.tbChemSolutionConcNaOHPass2.IsCalculated = False
        Me.tbChemSolutionConcNaOHPass2.IsNumeric = True
        Me.tbChemSolutionConcNaOHPass2.IsPermDisabled = False
        Me.tbChemSolutionConcNaOHPass2.IsPrimary = False
        Me.tbChemSolutionConcNaOHPass2.Location = New System.Drawing.Point(4, 37)
        Me.tbChemSolutionConcNaOHPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionConcNaOHPass2.Max = 50.0R
        Me.tbChemSolutionConcNaOHPass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcNaOHPass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcNaOHPass2.mcMonthCalender = Nothing
        Me.tbChemSolutionConcNaOHPass2.Min = 10.0R
        Me.tbChemSolutionConcNaOHPass2.Name = "tbChemSolutionConcNaOHPass2"
        Me.tbChemSolutionConcNaOHPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcNaOHPass2.PreClickValidationPassed = False
        Me.tbChemSolutionConcNaOHPass2.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionConcNaOHPass2.ResetValueAfterMessage = True
        Me.tbChemSolutionConcNaOHPass2.ReverseMax = False
        Me.tbChemSolutionConcNaOHPass2.ShowMaxError = True
        Me.tbChemSolutionConcNaOHPass2.ShowMinError = True
        Me.tbChemSolutionConcNaOHPass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionConcNaOHPass2.TabIndex = 2029
        Me.tbChemSolutionConcNaOHPass2.Text = "30.0"
        Me.tbChemSolutionConcNaOHPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionConcNaOHPass2.Value = 30.0R
        '
        'tbChemDoseNaOHPass2
        '
        Me.tbChemDoseNaOHPass2.AllowAboveMaximum = False
        Me.tbChemDoseNaOHPass2.AllowBelowMinimum = False
        Me.tbChemDoseNaOHPass2.AllowBlank = False
        Me.tbChemDoseNaOHPass2.AllowDecimal = False
        Me.tbChemDoseNaOHPass2.AllowNegative = False
        Me.tbChemDoseNaOHPass2.BackColor = System.Drawing.Color.White
        Me.tbChemDoseNaOHPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemDoseNaOHPass2.CommaAsDecimal = False
        Me.tbChemDoseNaOHPass2.DecimalPlaces = 1
        Me.tbChemDoseNaOHPass2.Enabled = False
        Me.tbChemDoseNaOHPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemDoseNaOHPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemDoseNaOHPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemDoseNaOHPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemDoseNaOHPass2.FixedDecimal = False
        Me.tbChemDoseNaOHPass2.Flashing = False
        Me.tbChemDoseNaOHPass2.FlashSecs = 5
        Me.tbChemDoseNaOHPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemDoseNaOHPass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemDoseNaOHPass2.frmLeft = Nothing
        Me.tbChemDoseNaOHPass2.frmRight = Nothing
        Me.tbChemDoseNaOHPass2.gbCalcResult = Nothing
        Me.tbChemDoseNaOHPass2.IsCalculated = False
        Me.tbChemDoseNaOHPass2.IsNumeric = True
        Me.tbChemDoseNaOHPass2.IsPermDisabled = False
        Me.tbChemDoseNaOHPass2.IsPrimary = False
        Me.tbChemDoseNaOHPass2.Location = New System.Drawing.Point(4, 115)
        Me.tbChemDoseNaOHPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemDoseNaOHPass2.Max = 1.7976931348623157E+308R
        Me.tbChemDoseNaOHPass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemDoseNaOHPass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemDoseNaOHPass2.mcMonthCalender = Nothing
        Me.tbChemDoseNaOHPass2.Min = 0.0R
        Me.tbChemDoseNaOHPass2.Name = "tbChemDoseNaOHPass2"
        Me.tbChemDoseNaOHPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemDoseNaOHPass2.PreClickValidationPassed = False
        Me.tbChemDoseNaOHPass2.ReferenceTextBoxes = Nothing
        Me.tbChemDoseNaOHPass2.ResetValueAfterMessage = True
        Me.tbChemDoseNaOHPass2.ReverseMax = False
        Me.tbChemDoseNaOHPass2.ShowMaxError = True
        Me.tbChemDoseNaOHPass2.ShowMinError = True
        Me.tbChemDoseNaOHPass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemDoseNaOHPass2.TabIndex = 6
        Me.tbChemDoseNaOHPass2.TabStop = False
        Me.tbChemDoseNaOHPass2.Text = "0.000"
        Me.tbChemDoseNaOHPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemDoseNaOHPass2.Value = 0.0R
        '
        'pnlCR_NaOH_Pass1
        '
        Me.pnlCR_NaOH_Pass1.BackColor = System.Drawing.Color.Transparent
        Me.pnlCR_NaOH_Pass1.Controls.Add(Me.Label191)
        Me.pnlCR_NaOH_Pass1.Controls.Add(Me.tbChemSolutionCostNaOHPass1)
        Me.pnlCR_NaOH_Pass1.Controls.Add(Me.tbChemSolutionConcNaOHPass1)
        Me.pnlCR_NaOH_Pass1.Controls.Add(Me.tbChemSpecificGravityNaOHPass1)
        Me.pnlCR_NaOH_Pass1.Controls.Add(Me.tbChemDoseNaOHPass1)
        Me.pnlCR_NaOH_Pass1.Controls.Add(Me.tbChemConsumptionNaOH_Pass1)
        Me.pnlCR_NaOH_Pass1.Location = New System.Drawing.Point(260, 0)
        Me.pnlCR_NaOH_Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCR_NaOH_Pass1.Name = "pnlCR_NaOH_Pass1"
        Me.pnlCR_NaOH_Pass1.Size = New System.Drawing.Size(84, 173)
        Me.pnlCR_NaOH_Pass1.TabIndex = 5
        Me.pnlCR_NaOH_Pass1.Visible = False
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.Color.White
        Me.Label191.Location = New System.Drawing.Point(15, 5)
        Me.Label191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(49, 14)
        Me.Label191.TabIndex = 20
        Me.Label191.Text = "Pass 1"
        '
        'tbChemSolutionCostNaOHPass1
        '
        Me.tbChemSolutionCostNaOHPass1.AllowAboveMaximum = False
        Me.tbChemSolutionCostNaOHPass1.AllowBelowMinimum = False
        Me.tbChemSolutionCostNaOHPass1.AllowBlank = False
        Me.tbChemSolutionCostNaOHPass1.AllowDecimal = False
        Me.tbChemSolutionCostNaOHPass1.AllowNegative = False
        Me.tbChemSolutionCostNaOHPass1.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionCostNaOHPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionCostNaOHPass1.CommaAsDecimal = False
        Me.tbChemSolutionCostNaOHPass1.DecimalPlaces = 1
        Me.tbChemSolutionCostNaOHPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionCostNaOHPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionCostNaOHPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionCostNaOHPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionCostNaOHPass1.FixedDecimal = True
        Me.tbChemSolutionCostNaOHPass1.Flashing = False
        Me.tbChemSolutionCostNaOHPass1.FlashSecs = 5
        Me.tbChemSolutionCostNaOHPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionCostNaOHPass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostNaOHPass1.frmLeft = Nothing
        Me.tbChemSolutionCostNaOHPass1.frmRight = Nothing
        Me.tbChemSolutionCostNaOHPass1.gbCalcResult = Nothing
        Me.tbChemSolutionCostNaOHPass1.IsCalculated = False
        Me.tbChemSolutionCostNaOHPass1.IsNumeric = True
        Me.tbChemSolutionCostNaOHPass1.IsPermDisabled = False
        Me.tbChemSolutionCostNaOHPass1.IsPrimary = False
        Me.tbChemSolutionCostNaOHPass1.Location = New System.Drawing.Point(4, 89)
        Me.tbChemSolutionCostNaOHPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionCostNaOHPass1.Max = 1.0E+18R
        Me.tbChemSolutionCostNaOHPass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostNaOHPass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostNaOHPass1.mcMonthCalender = Nothing
        Me.tbChemSolutionCostNaOHPass1.Min = 0.0R
        Me.tbChemSolutionCostNaOHPass1.Name = "tbChemSolutionCostNaOHPass1"
        Me.tbChemSolutionCostNaOHPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostNaOHPass1.PreClickValidationPassed = False
        Me.tbChemSolutionCostNaOHPass1.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionCostNaOHPass1.ResetValueAfterMessage = True
        Me.tbChemSolutionCostNaOHPass1.ReverseMax = False
        Me.tbChemSolutionCostNaOHPass1.ShowMaxError = True
        Me.tbChemSolutionCostNaOHPass1.ShowMinError = True
        Me.tbChemSolutionCostNaOHPass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionCostNaOHPass1.TabIndex = 2028
        Me.tbChemSolutionCostNaOHPass1.Text = "0.0"
        Me.tbChemSolutionCostNaOHPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionCostNaOHPass1.Value = 0.0R
        '
        'tbChemSolutionConcNaOHPass1
        '
        Me.tbChemSolutionConcNaOHPass1.AllowAboveMaximum = False
        Me.tbChemSolutionConcNaOHPass1.AllowBelowMinimum = False
        Me.tbChemSolutionConcNaOHPass1.AllowBlank = False
        Me.tbChemSolutionConcNaOHPass1.AllowDecimal = False
        Me.tbChemSolutionConcNaOHPass1.AllowNegative = False
        Me.tbChemSolutionConcNaOHPass1.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionConcNaOHPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionConcNaOHPass1.CommaAsDecimal = False
        Me.tbChemSolutionConcNaOHPass1.DecimalPlaces = 1
        Me.tbChemSolutionConcNaOHPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionConcNaOHPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionConcNaOHPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionConcNaOHPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionConcNaOHPass1.FixedDecimal = True
        Me.tbChemSolutionConcNaOHPass1.Flashing = False
        Me.tbChemSolutionConcNaOHPass1.FlashSecs = 5
        Me.tbChemSolutionConcNaOHPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionConcNaOHPass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcNaOHPass1.frmLeft = Nothing
        Me.tbChemSolutionConcNaOHPass1.frmRight = Nothing
        Me.tbChemSolutionConcNaOHPass1.gbCalcResult = Nothing
        Me.tbChemSolutionConcNaOHPass1.IsCalculated = False
        Me.tbChemSolutionConcNaOHPass1.IsNumeric = True
        Me.tbChemSolutionConcNaOHPass1.IsPermDisabled = False
        Me.tbChemSolutionConcNaOHPass1.IsPrimary = False
        Me.tbChemSolutionConcNaOHPass1.Location = New System.Drawing.Point(4, 37)
        Me.tbChemSolutionConcNaOHPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionConcNaOHPass1.Max = 50.0R
        Me.tbChemSolutionConcNaOHPass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcNaOHPass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcNaOHPass1.mcMonthCalender = Nothing
        Me.tbChemSolutionConcNaOHPass1.Min = 10.0R
        Me.tbChemSolutionConcNaOHPass1.Name = "tbChemSolutionConcNaOHPass1"
        Me.tbChemSolutionConcNaOHPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcNaOHPass1.PreClickValidationPassed = False
        Me.tbChemSolutionConcNaOHPass1.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionConcNaOHPass1.ResetValueAfterMessage = True
        Me.tbChemSolutionConcNaOHPass1.ReverseMax = False
        Me.tbChemSolutionConcNaOHPass1.ShowMaxError = True
        Me.tbChemSolutionConcNaOHPass1.ShowMinError = True
        Me.tbChemSolutionConcNaOHPass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionConcNaOHPass1.TabIndex = 2026
        Me.tbChemSolutionConcNaOHPass1.Text = "30.0"
        Me.tbChemSolutionConcNaOHPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionConcNaOHPass1.Value = 30.0R
        '
        'tbChemSpecificGravityNaOHPass1
        '
        Me.tbChemSpecificGravityNaOHPass1.AllowAboveMaximum = False
        Me.tbChemSpecificGravityNaOHPass1.AllowBelowMinimum = False
        Me.tbChemSpecificGravityNaOHPass1.AllowBlank = False
        Me.tbChemSpecificGravityNaOHPass1.AllowDecimal = False
        Me.tbChemSpecificGravityNaOHPass1.AllowNegative = False
        Me.tbChemSpecificGravityNaOHPass1.BackColor = System.Drawing.Color.White
        Me.tbChemSpecificGravityNaOHPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSpecificGravityNaOHPass1.CommaAsDecimal = False
        Me.tbChemSpecificGravityNaOHPass1.DecimalPlaces = 2
        Me.tbChemSpecificGravityNaOHPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSpecificGravityNaOHPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSpecificGravityNaOHPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSpecificGravityNaOHPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSpecificGravityNaOHPass1.FixedDecimal = True
        Me.tbChemSpecificGravityNaOHPass1.Flashing = False
        Me.tbChemSpecificGravityNaOHPass1.FlashSecs = 5
        Me.tbChemSpecificGravityNaOHPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSpecificGravityNaOHPass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityNaOHPass1.frmLeft = Nothing
        Me.tbChemSpecificGravityNaOHPass1.frmRight = Nothing
        Me.tbChemSpecificGravityNaOHPass1.gbCalcResult = Nothing
        Me.tbChemSpecificGravityNaOHPass1.IsCalculated = False
        Me.tbChemSpecificGravityNaOHPass1.IsNumeric = True
        Me.tbChemSpecificGravityNaOHPass1.IsPermDisabled = False
        Me.tbChemSpecificGravityNaOHPass1.IsPrimary = False
        Me.tbChemSpecificGravityNaOHPass1.Location = New System.Drawing.Point(4, 63)
        Me.tbChemSpecificGravityNaOHPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSpecificGravityNaOHPass1.Max = 1.6R
        Me.tbChemSpecificGravityNaOHPass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityNaOHPass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityNaOHPass1.mcMonthCalender = Nothing
        Me.tbChemSpecificGravityNaOHPass1.Min = 1.0R
        Me.tbChemSpecificGravityNaOHPass1.Name = "tbChemSpecificGravityNaOHPass1"
        Me.tbChemSpecificGravityNaOHPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityNaOHPass1.PreClickValidationPassed = False
        Me.tbChemSpecificGravityNaOHPass1.ReferenceTextBoxes = Nothing
        Me.tbChemSpecificGravityNaOHPass1.ResetValueAfterMessage = True
        Me.tbChemSpecificGravityNaOHPass1.ReverseMax = False
        Me.tbChemSpecificGravityNaOHPass1.ShowMaxError = True
        Me.tbChemSpecificGravityNaOHPass1.ShowMinError = True
        Me.tbChemSpecificGravityNaOHPass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSpecificGravityNaOHPass1.TabIndex = 2027
        Me.tbChemSpecificGravityNaOHPass1.Text = "1.30"
        Me.tbChemSpecificGravityNaOHPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSpecificGravityNaOHPass1.Value = 1.3R
        '
        'tbChemDoseNaOHPass1
        '
        Me.tbChemDoseNaOHPass1.AllowAboveMaximum = False
        Me.tbChemDoseNaOHPass1.AllowBelowMinimum = False
        Me.tbChemDoseNaOHPass1.AllowBlank = False
        Me.tbChemDoseNaOHPass1.AllowDecimal = False
        Me.tbChemDoseNaOHPass1.AllowNegative = False
        Me.tbChemDoseNaOHPass1.BackColor = System.Drawing.Color.White
        Me.tbChemDoseNaOHPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemDoseNaOHPass1.CommaAsDecimal = False
        Me.tbChemDoseNaOHPass1.DecimalPlaces = 1
        Me.tbChemDoseNaOHPass1.Enabled = False
        Me.tbChemDoseNaOHPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemDoseNaOHPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemDoseNaOHPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemDoseNaOHPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemDoseNaOHPass1.FixedDecimal = False
        Me.tbChemDoseNaOHPass1.Flashing = False
        Me.tbChemDoseNaOHPass1.FlashSecs = 5
        Me.tbChemDoseNaOHPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemDoseNaOHPass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemDoseNaOHPass1.frmLeft = Nothing
        Me.tbChemDoseNaOHPass1.frmRight = Nothing
        Me.tbChemDoseNaOHPass1.gbCalcResult = Nothing
        Me.tbChemDoseNaOHPass1.IsCalculated = False
        Me.tbChemDoseNaOHPass1.IsNumeric = True
        Me.tbChemDoseNaOHPass1.IsPermDisabled = False
        Me.tbChemDoseNaOHPass1.IsPrimary = False
        Me.tbChemDoseNaOHPass1.Location = New System.Drawing.Point(4, 115)
        Me.tbChemDoseNaOHPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemDoseNaOHPass1.Max = 1.7976931348623157E+308R
        Me.tbChemDoseNaOHPass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemDoseNaOHPass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemDoseNaOHPass1.mcMonthCalender = Nothing
        Me.tbChemDoseNaOHPass1.Min = 0.0R
        Me.tbChemDoseNaOHPass1.Name = "tbChemDoseNaOHPass1"
        Me.tbChemDoseNaOHPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemDoseNaOHPass1.PreClickValidationPassed = False
        Me.tbChemDoseNaOHPass1.ReferenceTextBoxes = Nothing
        Me.tbChemDoseNaOHPass1.ResetValueAfterMessage = True
        Me.tbChemDoseNaOHPass1.ReverseMax = False
        Me.tbChemDoseNaOHPass1.ShowMaxError = True
        Me.tbChemDoseNaOHPass1.ShowMinError = True
        Me.tbChemDoseNaOHPass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemDoseNaOHPass1.TabIndex = 9
        Me.tbChemDoseNaOHPass1.TabStop = False
        Me.tbChemDoseNaOHPass1.Text = "0.000"
        Me.tbChemDoseNaOHPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemDoseNaOHPass1.Value = 0.0R
        '
        'tbChemConsumptionNaOH_Pass1
        '
        Me.tbChemConsumptionNaOH_Pass1.AllowAboveMaximum = False
        Me.tbChemConsumptionNaOH_Pass1.AllowBelowMinimum = False
        Me.tbChemConsumptionNaOH_Pass1.AllowBlank = False
        Me.tbChemConsumptionNaOH_Pass1.AllowDecimal = False
        Me.tbChemConsumptionNaOH_Pass1.AllowNegative = False
        Me.tbChemConsumptionNaOH_Pass1.BackColor = System.Drawing.Color.White
        Me.tbChemConsumptionNaOH_Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemConsumptionNaOH_Pass1.CommaAsDecimal = False
        Me.tbChemConsumptionNaOH_Pass1.DecimalPlaces = 1
        Me.tbChemConsumptionNaOH_Pass1.Enabled = False
        Me.tbChemConsumptionNaOH_Pass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemConsumptionNaOH_Pass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemConsumptionNaOH_Pass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemConsumptionNaOH_Pass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemConsumptionNaOH_Pass1.FixedDecimal = True
        Me.tbChemConsumptionNaOH_Pass1.Flashing = False
        Me.tbChemConsumptionNaOH_Pass1.FlashSecs = 5
        Me.tbChemConsumptionNaOH_Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemConsumptionNaOH_Pass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionNaOH_Pass1.frmLeft = Nothing
        Me.tbChemConsumptionNaOH_Pass1.frmRight = Nothing
        Me.tbChemConsumptionNaOH_Pass1.gbCalcResult = Nothing
        Me.tbChemConsumptionNaOH_Pass1.IsCalculated = False
        Me.tbChemConsumptionNaOH_Pass1.IsNumeric = True
        Me.tbChemConsumptionNaOH_Pass1.IsPermDisabled = False
        Me.tbChemConsumptionNaOH_Pass1.IsPrimary = False
        Me.tbChemConsumptionNaOH_Pass1.Location = New System.Drawing.Point(4, 141)
        Me.tbChemConsumptionNaOH_Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemConsumptionNaOH_Pass1.Max = 1.7976931348623157E+308R
        Me.tbChemConsumptionNaOH_Pass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemConsumptionNaOH_Pass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemConsumptionNaOH_Pass1.mcMonthCalender = Nothing
        Me.tbChemConsumptionNaOH_Pass1.Min = 0.0R
        Me.tbChemConsumptionNaOH_Pass1.Name = "tbChemConsumptionNaOH_Pass1"
        Me.tbChemConsumptionNaOH_Pass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionNaOH_Pass1.PreClickValidationPassed = False
        Me.tbChemConsumptionNaOH_Pass1.ReferenceTextBoxes = Nothing
        Me.tbChemConsumptionNaOH_Pass1.ResetValueAfterMessage = True
        Me.tbChemConsumptionNaOH_Pass1.ReverseMax = False
        Me.tbChemConsumptionNaOH_Pass1.ShowMaxError = True
        Me.tbChemConsumptionNaOH_Pass1.ShowMinError = True
        Me.tbChemConsumptionNaOH_Pass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemConsumptionNaOH_Pass1.TabIndex = 14
        Me.tbChemConsumptionNaOH_Pass1.TabStop = False
        Me.tbChemConsumptionNaOH_Pass1.Text = "0.0"
        Me.tbChemConsumptionNaOH_Pass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemConsumptionNaOH_Pass1.Value = 0.0R
        '
        'LsLabel42
        '
        Me.LsLabel42.AutoSize = True
        Me.LsLabel42.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel42.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel42.Location = New System.Drawing.Point(13, 4)
        Me.LsLabel42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel42.Name = "LsLabel42"
        Me.LsLabel42.Size = New System.Drawing.Size(147, 18)
        Me.LsLabel42.TabIndex = 1065
        Me.LsLabel42.Text = "NaOH Dosing Feed"
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel26.ColumnCount = 2
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 127.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.Label184, 0, 4)
        Me.TableLayoutPanel26.Controls.Add(Me.Label186, 0, 1)
        Me.TableLayoutPanel26.Controls.Add(Me.Label187, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.lblNaOH_SC_Unit, 1, 2)
        Me.TableLayoutPanel26.Controls.Add(Me.Label189, 1, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.Label185, 0, 2)
        Me.TableLayoutPanel26.Controls.Add(Me.lblChemConsumptionUnitNaOH, 1, 4)
        Me.TableLayoutPanel26.Controls.Add(Me.Label188, 0, 3)
        Me.TableLayoutPanel26.Controls.Add(Me.Label190, 1, 3)
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(13, 34)
        Me.TableLayoutPanel26.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 5
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(247, 137)
        Me.TableLayoutPanel26.TabIndex = 1
        '
        'Label184
        '
        Me.Label184.AutoSize = True
        Me.Label184.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label184.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.Color.Black
        Me.Label184.Location = New System.Drawing.Point(4, 104)
        Me.Label184.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(90, 33)
        Me.Label184.TabIndex = 10
        Me.Label184.Text = "Consumption"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label186.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.Color.Black
        Me.Label186.Location = New System.Drawing.Point(4, 26)
        Me.Label186.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(100, 26)
        Me.Label186.TabIndex = 4
        Me.Label186.Text = "Specific gravity"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label187.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.Color.Black
        Me.Label187.Location = New System.Drawing.Point(4, 0)
        Me.Label187.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(94, 26)
        Me.Label187.TabIndex = 3
        Me.Label187.Text = "Solution conc."
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNaOH_SC_Unit
        '
        Me.lblNaOH_SC_Unit.AutoSize = True
        Me.lblNaOH_SC_Unit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNaOH_SC_Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNaOH_SC_Unit.ForeColor = System.Drawing.Color.Black
        Me.lblNaOH_SC_Unit.Location = New System.Drawing.Point(131, 52)
        Me.lblNaOH_SC_Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNaOH_SC_Unit.Name = "lblNaOH_SC_Unit"
        Me.lblNaOH_SC_Unit.Size = New System.Drawing.Size(99, 26)
        Me.lblNaOH_SC_Unit.TabIndex = 9
        Me.lblNaOH_SC_Unit.Text = "$/l of 30% Sol."
        Me.lblNaOH_SC_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label189.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.Color.Black
        Me.Label189.Location = New System.Drawing.Point(131, 0)
        Me.Label189.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(20, 26)
        Me.Label189.TabIndex = 11
        Me.Label189.Text = "%"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label185.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.Color.Black
        Me.Label185.Location = New System.Drawing.Point(4, 52)
        Me.Label185.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(88, 26)
        Me.Label185.TabIndex = 9
        Me.Label185.Text = "Solution cost"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChemConsumptionUnitNaOH
        '
        Me.lblChemConsumptionUnitNaOH.AutoSize = True
        Me.lblChemConsumptionUnitNaOH.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChemConsumptionUnitNaOH.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemConsumptionUnitNaOH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChemConsumptionUnitNaOH.ForeColor = System.Drawing.Color.Black
        Me.lblChemConsumptionUnitNaOH.Location = New System.Drawing.Point(131, 104)
        Me.lblChemConsumptionUnitNaOH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemConsumptionUnitNaOH.Name = "lblChemConsumptionUnitNaOH"
        Me.lblChemConsumptionUnitNaOH.Size = New System.Drawing.Size(35, 33)
        Me.lblChemConsumptionUnitNaOH.TabIndex = 13
        Me.lblChemConsumptionUnitNaOH.Text = "kg/h"
        Me.lblChemConsumptionUnitNaOH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label188.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.ForeColor = System.Drawing.Color.Black
        Me.Label188.Location = New System.Drawing.Point(4, 78)
        Me.Label188.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(74, 26)
        Me.Label188.TabIndex = 5
        Me.Label188.Text = "Dose, mg/l"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label190.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.Color.Black
        Me.Label190.Location = New System.Drawing.Point(131, 78)
        Me.Label190.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(81, 26)
        Me.Label190.TabIndex = 12
        Me.Label190.Text = "100% basis"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel17.BackgroundImage = My.Resources.Resources.system_R2
        Me.Panel17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel17.Controls.Add(Me.pnlChemPass2Flows)
        Me.Panel17.Controls.Add(Me.Label21)
        Me.Panel17.Controls.Add(Me.LsLabel43)
        Me.Panel17.Controls.Add(Me.TableLayoutPanel22)
        Me.Panel17.ForeColor = System.Drawing.Color.White
        Me.Panel17.Location = New System.Drawing.Point(10, 10)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(409, 135)
        Me.Panel17.TabIndex = 15
        '
        'pnlChemPass2Flows
        '
        Me.pnlChemPass2Flows.BackColor = System.Drawing.Color.Transparent
        Me.pnlChemPass2Flows.Controls.Add(Me.tbChemTotalProductFlow_Pass2)
        Me.pnlChemPass2Flows.Controls.Add(Me.tbChemPermeateFlow_Pass2)
        Me.pnlChemPass2Flows.Controls.Add(Me.Label54)
        Me.pnlChemPass2Flows.Controls.Add(Me.tbChemFeedFlow_Pass2)
        Me.pnlChemPass2Flows.Location = New System.Drawing.Point(290, 0)
        Me.pnlChemPass2Flows.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlChemPass2Flows.Name = "pnlChemPass2Flows"
        Me.pnlChemPass2Flows.Size = New System.Drawing.Size(94, 120)
        Me.pnlChemPass2Flows.TabIndex = 4
        Me.pnlChemPass2Flows.Visible = False
        '
        'tbChemTotalProductFlow_Pass2
        '
        Me.tbChemTotalProductFlow_Pass2.AllowAboveMaximum = False
        Me.tbChemTotalProductFlow_Pass2.AllowBelowMinimum = False
        Me.tbChemTotalProductFlow_Pass2.AllowBlank = False
        Me.tbChemTotalProductFlow_Pass2.AllowDecimal = False
        Me.tbChemTotalProductFlow_Pass2.AllowNegative = False
        Me.tbChemTotalProductFlow_Pass2.BackColor = System.Drawing.Color.White
        Me.tbChemTotalProductFlow_Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemTotalProductFlow_Pass2.CommaAsDecimal = False
        Me.tbChemTotalProductFlow_Pass2.DecimalPlaces = 0
        Me.tbChemTotalProductFlow_Pass2.Enabled = False
        Me.tbChemTotalProductFlow_Pass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemTotalProductFlow_Pass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemTotalProductFlow_Pass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemTotalProductFlow_Pass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemTotalProductFlow_Pass2.FixedDecimal = True
        Me.tbChemTotalProductFlow_Pass2.Flashing = False
        Me.tbChemTotalProductFlow_Pass2.FlashSecs = 5
        Me.tbChemTotalProductFlow_Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemTotalProductFlow_Pass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemTotalProductFlow_Pass2.frmLeft = Nothing
        Me.tbChemTotalProductFlow_Pass2.frmRight = Nothing
        Me.tbChemTotalProductFlow_Pass2.gbCalcResult = Nothing
        Me.tbChemTotalProductFlow_Pass2.IsCalculated = False
        Me.tbChemTotalProductFlow_Pass2.IsNumeric = True
        Me.tbChemTotalProductFlow_Pass2.IsPermDisabled = False
        Me.tbChemTotalProductFlow_Pass2.IsPrimary = False
        Me.tbChemTotalProductFlow_Pass2.Location = New System.Drawing.Point(4, 90)
        Me.tbChemTotalProductFlow_Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemTotalProductFlow_Pass2.Max = 1.7976931348623157E+308R
        Me.tbChemTotalProductFlow_Pass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemTotalProductFlow_Pass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemTotalProductFlow_Pass2.mcMonthCalender = Nothing
        Me.tbChemTotalProductFlow_Pass2.Min = 0.0R
        Me.tbChemTotalProductFlow_Pass2.Name = "tbChemTotalProductFlow_Pass2"
        Me.tbChemTotalProductFlow_Pass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemTotalProductFlow_Pass2.PreClickValidationPassed = False
        Me.tbChemTotalProductFlow_Pass2.ReferenceTextBoxes = Nothing
        Me.tbChemTotalProductFlow_Pass2.ResetValueAfterMessage = True
        Me.tbChemTotalProductFlow_Pass2.ReverseMax = False
        Me.tbChemTotalProductFlow_Pass2.ShowMaxError = True
        Me.tbChemTotalProductFlow_Pass2.ShowMinError = True
        Me.tbChemTotalProductFlow_Pass2.Size = New System.Drawing.Size(86, 21)
        Me.tbChemTotalProductFlow_Pass2.TabIndex = 8
        Me.tbChemTotalProductFlow_Pass2.TabStop = False
        Me.tbChemTotalProductFlow_Pass2.Text = "0"
        Me.tbChemTotalProductFlow_Pass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemTotalProductFlow_Pass2.Value = 0.0R
        '
        'tbChemPermeateFlow_Pass2
        '
        Me.tbChemPermeateFlow_Pass2.AllowAboveMaximum = False
        Me.tbChemPermeateFlow_Pass2.AllowBelowMinimum = False
        Me.tbChemPermeateFlow_Pass2.AllowBlank = False
        Me.tbChemPermeateFlow_Pass2.AllowDecimal = False
        Me.tbChemPermeateFlow_Pass2.AllowNegative = False
        Me.tbChemPermeateFlow_Pass2.BackColor = System.Drawing.Color.White
        Me.tbChemPermeateFlow_Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemPermeateFlow_Pass2.CommaAsDecimal = False
        Me.tbChemPermeateFlow_Pass2.DecimalPlaces = 0
        Me.tbChemPermeateFlow_Pass2.Enabled = False
        Me.tbChemPermeateFlow_Pass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemPermeateFlow_Pass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemPermeateFlow_Pass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemPermeateFlow_Pass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemPermeateFlow_Pass2.FixedDecimal = True
        Me.tbChemPermeateFlow_Pass2.Flashing = False
        Me.tbChemPermeateFlow_Pass2.FlashSecs = 5
        Me.tbChemPermeateFlow_Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemPermeateFlow_Pass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemPermeateFlow_Pass2.frmLeft = Nothing
        Me.tbChemPermeateFlow_Pass2.frmRight = Nothing
        Me.tbChemPermeateFlow_Pass2.gbCalcResult = Nothing
        Me.tbChemPermeateFlow_Pass2.IsCalculated = False
        Me.tbChemPermeateFlow_Pass2.IsNumeric = True
        Me.tbChemPermeateFlow_Pass2.IsPermDisabled = False
        Me.tbChemPermeateFlow_Pass2.IsPrimary = False
        Me.tbChemPermeateFlow_Pass2.Location = New System.Drawing.Point(4, 64)
        Me.tbChemPermeateFlow_Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemPermeateFlow_Pass2.Max = 1.7976931348623157E+308R
        Me.tbChemPermeateFlow_Pass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemPermeateFlow_Pass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemPermeateFlow_Pass2.mcMonthCalender = Nothing
        Me.tbChemPermeateFlow_Pass2.Min = 0.0R
        Me.tbChemPermeateFlow_Pass2.Name = "tbChemPermeateFlow_Pass2"
        Me.tbChemPermeateFlow_Pass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemPermeateFlow_Pass2.PreClickValidationPassed = False
        Me.tbChemPermeateFlow_Pass2.ReferenceTextBoxes = Nothing
        Me.tbChemPermeateFlow_Pass2.ResetValueAfterMessage = True
        Me.tbChemPermeateFlow_Pass2.ReverseMax = False
        Me.tbChemPermeateFlow_Pass2.ShowMaxError = True
        Me.tbChemPermeateFlow_Pass2.ShowMinError = True
        Me.tbChemPermeateFlow_Pass2.Size = New System.Drawing.Size(86, 21)
        Me.tbChemPermeateFlow_Pass2.TabIndex = 7
        Me.tbChemPermeateFlow_Pass2.TabStop = False
        Me.tbChemPermeateFlow_Pass2.Text = "0"
        Me.tbChemPermeateFlow_Pass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemPermeateFlow_Pass2.Value = 0.0R
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.White
        Me.Label54.Location = New System.Drawing.Point(21, 5)
        Me.Label54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(49, 14)
        Me.Label54.TabIndex = 20
        Me.Label54.Text = "Pass 2"
        '
        'tbChemFeedFlow_Pass2
        '
        Me.tbChemFeedFlow_Pass2.AllowAboveMaximum = False
        Me.tbChemFeedFlow_Pass2.AllowBelowMinimum = False
        Me.tbChemFeedFlow_Pass2.AllowBlank = False
        Me.tbChemFeedFlow_Pass2.AllowDecimal = False
        Me.tbChemFeedFlow_Pass2.AllowNegative = False
        Me.tbChemFeedFlow_Pass2.BackColor = System.Drawing.Color.White
        Me.tbChemFeedFlow_Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemFeedFlow_Pass2.CommaAsDecimal = False
        Me.tbChemFeedFlow_Pass2.DecimalPlaces = 0
        Me.tbChemFeedFlow_Pass2.Enabled = False
        Me.tbChemFeedFlow_Pass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemFeedFlow_Pass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemFeedFlow_Pass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemFeedFlow_Pass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemFeedFlow_Pass2.FixedDecimal = True
        Me.tbChemFeedFlow_Pass2.Flashing = False
        Me.tbChemFeedFlow_Pass2.FlashSecs = 5
        Me.tbChemFeedFlow_Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemFeedFlow_Pass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemFeedFlow_Pass2.frmLeft = Nothing
        Me.tbChemFeedFlow_Pass2.frmRight = Nothing
        Me.tbChemFeedFlow_Pass2.gbCalcResult = Nothing
        Me.tbChemFeedFlow_Pass2.IsCalculated = False
        Me.tbChemFeedFlow_Pass2.IsNumeric = True
        Me.tbChemFeedFlow_Pass2.IsPermDisabled = False
        Me.tbChemFeedFlow_Pass2.IsPrimary = False
        Me.tbChemFeedFlow_Pass2.Location = New System.Drawing.Point(4, 38)
        Me.tbChemFeedFlow_Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemFeedFlow_Pass2.Max = 1.7976931348623157E+308R
        Me.tbChemFeedFlow_Pass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemFeedFlow_Pass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemFeedFlow_Pass2.mcMonthCalender = Nothing
        Me.tbChemFeedFlow_Pass2.Min = 0.0R
        Me.tbChemFeedFlow_Pass2.Name = "tbChemFeedFlow_Pass2"
        Me.tbChemFeedFlow_Pass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemFeedFlow_Pass2.PreClickValidationPassed = False
        Me.tbChemFeedFlow_Pass2.ReferenceTextBoxes = Nothing
        Me.tbChemFeedFlow_Pass2.ResetValueAfterMessage = True
        Me.tbChemFeedFlow_Pass2.ReverseMax = False
        Me.tbChemFeedFlow_Pass2.ShowMaxError = True
        Me.tbChemFeedFlow_Pass2.ShowMinError = True
        Me.tbChemFeedFlow_Pass2.Size = New System.Drawing.Size(86, 21)
        Me.tbChemFeedFlow_Pass2.TabIndex = 6
        Me.tbChemFeedFlow_Pass2.TabStop = False
        Me.tbChemFeedFlow_Pass2.Text = "0"
        Me.tbChemFeedFlow_Pass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemFeedFlow_Pass2.Value = 0.0R
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel22.ColumnCount = 2
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 181.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.tbChemTotalProductFlow_Pass1, 1, 2)
        Me.TableLayoutPanel22.Controls.Add(Me.lblChemTotalProductFlow, 0, 2)
        Me.TableLayoutPanel22.Controls.Add(Me.tbChemPermeateFlow_Pass1, 1, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.lblChemPermeateFlowPass1, 0, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.tbChemFeedFlow_Pass1, 1, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.lblChemFeedFlowPass1, 0, 0)
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(13, 34)
        Me.TableLayoutPanel22.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 3
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(277, 78)
        Me.TableLayoutPanel22.TabIndex = 2
        '
        'tbChemTotalProductFlow_Pass1
        '
        Me.tbChemTotalProductFlow_Pass1.AllowAboveMaximum = False
        Me.tbChemTotalProductFlow_Pass1.AllowBelowMinimum = False
        Me.tbChemTotalProductFlow_Pass1.AllowBlank = False
        Me.tbChemTotalProductFlow_Pass1.AllowDecimal = False
        Me.tbChemTotalProductFlow_Pass1.AllowNegative = False
        Me.tbChemTotalProductFlow_Pass1.BackColor = System.Drawing.Color.White
        Me.tbChemTotalProductFlow_Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemTotalProductFlow_Pass1.CommaAsDecimal = False
        Me.tbChemTotalProductFlow_Pass1.DecimalPlaces = 0
        Me.tbChemTotalProductFlow_Pass1.Enabled = False
        Me.tbChemTotalProductFlow_Pass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemTotalProductFlow_Pass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemTotalProductFlow_Pass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemTotalProductFlow_Pass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemTotalProductFlow_Pass1.FixedDecimal = True
        Me.tbChemTotalProductFlow_Pass1.Flashing = False
        Me.tbChemTotalProductFlow_Pass1.FlashSecs = 5
        Me.tbChemTotalProductFlow_Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemTotalProductFlow_Pass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemTotalProductFlow_Pass1.frmLeft = Nothing
        Me.tbChemTotalProductFlow_Pass1.frmRight = Nothing
        Me.tbChemTotalProductFlow_Pass1.gbCalcResult = Nothing
        Me.tbChemTotalProductFlow_Pass1.IsCalculated = False
        Me.tbChemTotalProductFlow_Pass1.IsNumeric = True
        Me.tbChemTotalProductFlow_Pass1.IsPermDisabled = False
        Me.tbChemTotalProductFlow_Pass1.IsPrimary = False
        Me.tbChemTotalProductFlow_Pass1.Location = New System.Drawing.Point(185, 56)
        Me.tbChemTotalProductFlow_Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemTotalProductFlow_Pass1.Max = 1.7976931348623157E+308R
        Me.tbChemTotalProductFlow_Pass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemTotalProductFlow_Pass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemTotalProductFlow_Pass1.mcMonthCalender = Nothing
        Me.tbChemTotalProductFlow_Pass1.Min = 0.0R
        Me.tbChemTotalProductFlow_Pass1.Name = "tbChemTotalProductFlow_Pass1"
        Me.tbChemTotalProductFlow_Pass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemTotalProductFlow_Pass1.PreClickValidationPassed = False
        Me.tbChemTotalProductFlow_Pass1.ReferenceTextBoxes = Nothing
        Me.tbChemTotalProductFlow_Pass1.ResetValueAfterMessage = True
        Me.tbChemTotalProductFlow_Pass1.ReverseMax = False
        Me.tbChemTotalProductFlow_Pass1.ShowMaxError = True
        Me.tbChemTotalProductFlow_Pass1.ShowMinError = True
        Me.tbChemTotalProductFlow_Pass1.Size = New System.Drawing.Size(86, 21)
        Me.tbChemTotalProductFlow_Pass1.TabIndex = 5
        Me.tbChemTotalProductFlow_Pass1.TabStop = False
        Me.tbChemTotalProductFlow_Pass1.Text = "0"
        Me.tbChemTotalProductFlow_Pass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemTotalProductFlow_Pass1.Value = 0.0R
        '
        'lblChemTotalProductFlow
        '
        Me.lblChemTotalProductFlow.AutoSize = True
        Me.lblChemTotalProductFlow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemTotalProductFlow.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChemTotalProductFlow.ForeColor = System.Drawing.Color.Black
        Me.lblChemTotalProductFlow.Location = New System.Drawing.Point(4, 52)
        Me.lblChemTotalProductFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemTotalProductFlow.Name = "lblChemTotalProductFlow"
        Me.lblChemTotalProductFlow.Size = New System.Drawing.Size(128, 26)
        Me.lblChemTotalProductFlow.TabIndex = 5
        Me.lblChemTotalProductFlow.Text = "Total Product Flow,"
        Me.lblChemTotalProductFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemPermeateFlow_Pass1
        '
        Me.tbChemPermeateFlow_Pass1.AllowAboveMaximum = False
        Me.tbChemPermeateFlow_Pass1.AllowBelowMinimum = False
        Me.tbChemPermeateFlow_Pass1.AllowBlank = False
        Me.tbChemPermeateFlow_Pass1.AllowDecimal = False
        Me.tbChemPermeateFlow_Pass1.AllowNegative = False
        Me.tbChemPermeateFlow_Pass1.BackColor = System.Drawing.Color.White
        Me.tbChemPermeateFlow_Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemPermeateFlow_Pass1.CommaAsDecimal = False
        Me.tbChemPermeateFlow_Pass1.DecimalPlaces = 0
        Me.tbChemPermeateFlow_Pass1.Enabled = False
        Me.tbChemPermeateFlow_Pass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemPermeateFlow_Pass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemPermeateFlow_Pass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemPermeateFlow_Pass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemPermeateFlow_Pass1.FixedDecimal = True
        Me.tbChemPermeateFlow_Pass1.Flashing = False
        Me.tbChemPermeateFlow_Pass1.FlashSecs = 5
        Me.tbChemPermeateFlow_Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemPermeateFlow_Pass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemPermeateFlow_Pass1.frmLeft = Nothing
        Me.tbChemPermeateFlow_Pass1.frmRight = Nothing
        Me.tbChemPermeateFlow_Pass1.gbCalcResult = Nothing
        Me.tbChemPermeateFlow_Pass1.IsCalculated = False
        Me.tbChemPermeateFlow_Pass1.IsNumeric = True
        Me.tbChemPermeateFlow_Pass1.IsPermDisabled = False
        Me.tbChemPermeateFlow_Pass1.IsPrimary = False
        Me.tbChemPermeateFlow_Pass1.Location = New System.Drawing.Point(185, 30)
        Me.tbChemPermeateFlow_Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemPermeateFlow_Pass1.Max = 1.7976931348623157E+308R
        Me.tbChemPermeateFlow_Pass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemPermeateFlow_Pass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemPermeateFlow_Pass1.mcMonthCalender = Nothing
        Me.tbChemPermeateFlow_Pass1.Min = 0.0R
        Me.tbChemPermeateFlow_Pass1.Name = "tbChemPermeateFlow_Pass1"
        Me.tbChemPermeateFlow_Pass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemPermeateFlow_Pass1.PreClickValidationPassed = False
        Me.tbChemPermeateFlow_Pass1.ReferenceTextBoxes = Nothing
        Me.tbChemPermeateFlow_Pass1.ResetValueAfterMessage = True
        Me.tbChemPermeateFlow_Pass1.ReverseMax = False
        Me.tbChemPermeateFlow_Pass1.ShowMaxError = True
        Me.tbChemPermeateFlow_Pass1.ShowMinError = True
        Me.tbChemPermeateFlow_Pass1.Size = New System.Drawing.Size(86, 21)
        Me.tbChemPermeateFlow_Pass1.TabIndex = 4
        Me.tbChemPermeateFlow_Pass1.TabStop = False
        Me.tbChemPermeateFlow_Pass1.Text = "0"
        Me.tbChemPermeateFlow_Pass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemPermeateFlow_Pass1.Value = 0.0R
        '
        'lblChemPermeateFlowPass1
        '
        Me.lblChemPermeateFlowPass1.AutoSize = True
    End Sub

End Class
