Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart37()
        Me.LsLabel20.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel20.ForeColor = System.Drawing.Color.Black
        Me.LsLabel20.Location = New System.Drawing.Point(131, 78)
        Me.LsLabel20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel20.Name = "LsLabel20"
        Me.LsLabel20.Size = New System.Drawing.Size(81, 26)
        Me.LsLabel20.TabIndex = 12
        Me.LsLabel20.Text = "100% basis"
        Me.LsLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbChemH2SO4DosingFeed
        '
        Me.gbChemH2SO4DosingFeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbChemH2SO4DosingFeed.BackgroundImage = My.Resources.Resources.H2SO4_Dosing_Feed
        Me.gbChemH2SO4DosingFeed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbChemH2SO4DosingFeed.Controls.Add(Me.pnlCR_H2SO4_Pass2)
        Me.gbChemH2SO4DosingFeed.Controls.Add(Me.pnlCR_H2SO4_Pass1)
        Me.gbChemH2SO4DosingFeed.Controls.Add(Me.LsLabel53)
        Me.gbChemH2SO4DosingFeed.Controls.Add(Me.TableLayoutPanel25)
        Me.gbChemH2SO4DosingFeed.ForeColor = System.Drawing.Color.White
        Me.gbChemH2SO4DosingFeed.Location = New System.Drawing.Point(819, 10)
        Me.gbChemH2SO4DosingFeed.Margin = New System.Windows.Forms.Padding(4)
        Me.gbChemH2SO4DosingFeed.Name = "gbChemH2SO4DosingFeed"
        Me.gbChemH2SO4DosingFeed.Size = New System.Drawing.Size(444, 182)
        Me.gbChemH2SO4DosingFeed.TabIndex = 1058
        '
        'pnlCR_H2SO4_Pass1
        '
        Me.pnlCR_H2SO4_Pass1.BackColor = System.Drawing.Color.Transparent
        Me.pnlCR_H2SO4_Pass1.Controls.Add(Me.tbChemSolutionCostH2SO4Pass1)
        Me.pnlCR_H2SO4_Pass1.Controls.Add(Me.Label55)
        Me.pnlCR_H2SO4_Pass1.Controls.Add(Me.tbChemSolutionConcH2SO4Pass1)
        Me.pnlCR_H2SO4_Pass1.Controls.Add(Me.tbChemSpecificGravityH2SO4Pass1)
        Me.pnlCR_H2SO4_Pass1.Controls.Add(Me.tbChemDoseH2SO4Pass1)
        Me.pnlCR_H2SO4_Pass1.Controls.Add(Me.tbChemConsumptionH2SO4_Pass1)
        Me.pnlCR_H2SO4_Pass1.Location = New System.Drawing.Point(260, 0)
        Me.pnlCR_H2SO4_Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCR_H2SO4_Pass1.Name = "pnlCR_H2SO4_Pass1"
        Me.pnlCR_H2SO4_Pass1.Size = New System.Drawing.Size(84, 173)
        Me.pnlCR_H2SO4_Pass1.TabIndex = 5
        Me.pnlCR_H2SO4_Pass1.Visible = False
        '
        'tbChemSolutionCostH2SO4Pass1
        '
        Me.tbChemSolutionCostH2SO4Pass1.AllowAboveMaximum = False
        Me.tbChemSolutionCostH2SO4Pass1.AllowBelowMinimum = False
        Me.tbChemSolutionCostH2SO4Pass1.AllowBlank = False
        Me.tbChemSolutionCostH2SO4Pass1.AllowDecimal = False
        Me.tbChemSolutionCostH2SO4Pass1.AllowNegative = False
        Me.tbChemSolutionCostH2SO4Pass1.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionCostH2SO4Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionCostH2SO4Pass1.CommaAsDecimal = False
        Me.tbChemSolutionCostH2SO4Pass1.DecimalPlaces = 1
        Me.tbChemSolutionCostH2SO4Pass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionCostH2SO4Pass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionCostH2SO4Pass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionCostH2SO4Pass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionCostH2SO4Pass1.FixedDecimal = True
        Me.tbChemSolutionCostH2SO4Pass1.Flashing = False
        Me.tbChemSolutionCostH2SO4Pass1.FlashSecs = 5
        Me.tbChemSolutionCostH2SO4Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionCostH2SO4Pass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostH2SO4Pass1.frmLeft = Nothing
        Me.tbChemSolutionCostH2SO4Pass1.frmRight = Nothing
        Me.tbChemSolutionCostH2SO4Pass1.gbCalcResult = Nothing
        Me.tbChemSolutionCostH2SO4Pass1.IsCalculated = False
        Me.tbChemSolutionCostH2SO4Pass1.IsNumeric = True
        Me.tbChemSolutionCostH2SO4Pass1.IsPermDisabled = False
        Me.tbChemSolutionCostH2SO4Pass1.IsPrimary = False
        Me.tbChemSolutionCostH2SO4Pass1.Location = New System.Drawing.Point(4, 89)
        Me.tbChemSolutionCostH2SO4Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionCostH2SO4Pass1.Max = 1.0E+18R
        Me.tbChemSolutionCostH2SO4Pass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostH2SO4Pass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostH2SO4Pass1.mcMonthCalender = Nothing
        Me.tbChemSolutionCostH2SO4Pass1.Min = 0.0R
        Me.tbChemSolutionCostH2SO4Pass1.Name = "tbChemSolutionCostH2SO4Pass1"
        Me.tbChemSolutionCostH2SO4Pass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostH2SO4Pass1.PreClickValidationPassed = False
        Me.tbChemSolutionCostH2SO4Pass1.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionCostH2SO4Pass1.ResetValueAfterMessage = True
        Me.tbChemSolutionCostH2SO4Pass1.ReverseMax = False
        Me.tbChemSolutionCostH2SO4Pass1.ShowMaxError = True
        Me.tbChemSolutionCostH2SO4Pass1.ShowMinError = True
        Me.tbChemSolutionCostH2SO4Pass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionCostH2SO4Pass1.TabIndex = 2034
        Me.tbChemSolutionCostH2SO4Pass1.Text = "0.0"
        Me.tbChemSolutionCostH2SO4Pass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionCostH2SO4Pass1.Value = 0.0R
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(15, 5)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(49, 14)
        Me.Label55.TabIndex = 20
        Me.Label55.Text = "Pass 1"
        '
        'tbChemSolutionConcH2SO4Pass1
        '
        Me.tbChemSolutionConcH2SO4Pass1.AllowAboveMaximum = False
        Me.tbChemSolutionConcH2SO4Pass1.AllowBelowMinimum = False
        Me.tbChemSolutionConcH2SO4Pass1.AllowBlank = False
        Me.tbChemSolutionConcH2SO4Pass1.AllowDecimal = False
        Me.tbChemSolutionConcH2SO4Pass1.AllowNegative = False
        Me.tbChemSolutionConcH2SO4Pass1.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionConcH2SO4Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionConcH2SO4Pass1.CommaAsDecimal = False
        Me.tbChemSolutionConcH2SO4Pass1.DecimalPlaces = 1
        Me.tbChemSolutionConcH2SO4Pass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionConcH2SO4Pass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionConcH2SO4Pass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionConcH2SO4Pass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionConcH2SO4Pass1.FixedDecimal = True
        Me.tbChemSolutionConcH2SO4Pass1.Flashing = False
        Me.tbChemSolutionConcH2SO4Pass1.FlashSecs = 5
        Me.tbChemSolutionConcH2SO4Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionConcH2SO4Pass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcH2SO4Pass1.frmLeft = Nothing
        Me.tbChemSolutionConcH2SO4Pass1.frmRight = Nothing
        Me.tbChemSolutionConcH2SO4Pass1.gbCalcResult = Nothing
        Me.tbChemSolutionConcH2SO4Pass1.IsCalculated = False
        Me.tbChemSolutionConcH2SO4Pass1.IsNumeric = True
        Me.tbChemSolutionConcH2SO4Pass1.IsPermDisabled = False
        Me.tbChemSolutionConcH2SO4Pass1.IsPrimary = False
        Me.tbChemSolutionConcH2SO4Pass1.Location = New System.Drawing.Point(4, 37)
        Me.tbChemSolutionConcH2SO4Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionConcH2SO4Pass1.Max = 98.0R
        Me.tbChemSolutionConcH2SO4Pass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcH2SO4Pass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcH2SO4Pass1.mcMonthCalender = Nothing
        Me.tbChemSolutionConcH2SO4Pass1.Min = 10.0R
        Me.tbChemSolutionConcH2SO4Pass1.Name = "tbChemSolutionConcH2SO4Pass1"
        Me.tbChemSolutionConcH2SO4Pass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcH2SO4Pass1.PreClickValidationPassed = False
        Me.tbChemSolutionConcH2SO4Pass1.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionConcH2SO4Pass1.ResetValueAfterMessage = True
        Me.tbChemSolutionConcH2SO4Pass1.ReverseMax = False
        Me.tbChemSolutionConcH2SO4Pass1.ShowMaxError = True
        Me.tbChemSolutionConcH2SO4Pass1.ShowMinError = True
        Me.tbChemSolutionConcH2SO4Pass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionConcH2SO4Pass1.TabIndex = 2032
        Me.tbChemSolutionConcH2SO4Pass1.Text = "98.0"
        Me.tbChemSolutionConcH2SO4Pass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionConcH2SO4Pass1.Value = 98.0R
        '
        'tbChemSpecificGravityH2SO4Pass1
        '
        Me.tbChemSpecificGravityH2SO4Pass1.AllowAboveMaximum = False
        Me.tbChemSpecificGravityH2SO4Pass1.AllowBelowMinimum = False
        Me.tbChemSpecificGravityH2SO4Pass1.AllowBlank = False
        Me.tbChemSpecificGravityH2SO4Pass1.AllowDecimal = False
        Me.tbChemSpecificGravityH2SO4Pass1.AllowNegative = False
        Me.tbChemSpecificGravityH2SO4Pass1.BackColor = System.Drawing.Color.White
        Me.tbChemSpecificGravityH2SO4Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSpecificGravityH2SO4Pass1.CommaAsDecimal = False
        Me.tbChemSpecificGravityH2SO4Pass1.DecimalPlaces = 2
        Me.tbChemSpecificGravityH2SO4Pass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSpecificGravityH2SO4Pass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSpecificGravityH2SO4Pass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSpecificGravityH2SO4Pass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSpecificGravityH2SO4Pass1.FixedDecimal = True
        Me.tbChemSpecificGravityH2SO4Pass1.Flashing = False
        Me.tbChemSpecificGravityH2SO4Pass1.FlashSecs = 5
        Me.tbChemSpecificGravityH2SO4Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSpecificGravityH2SO4Pass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityH2SO4Pass1.frmLeft = Nothing
        Me.tbChemSpecificGravityH2SO4Pass1.frmRight = Nothing
        Me.tbChemSpecificGravityH2SO4Pass1.gbCalcResult = Nothing
        Me.tbChemSpecificGravityH2SO4Pass1.IsCalculated = False
        Me.tbChemSpecificGravityH2SO4Pass1.IsNumeric = True
        Me.tbChemSpecificGravityH2SO4Pass1.IsPermDisabled = False
        Me.tbChemSpecificGravityH2SO4Pass1.IsPrimary = False
        Me.tbChemSpecificGravityH2SO4Pass1.Location = New System.Drawing.Point(4, 63)
        Me.tbChemSpecificGravityH2SO4Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSpecificGravityH2SO4Pass1.Max = 1.9R
        Me.tbChemSpecificGravityH2SO4Pass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityH2SO4Pass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityH2SO4Pass1.mcMonthCalender = Nothing
        Me.tbChemSpecificGravityH2SO4Pass1.Min = 1.0R
        Me.tbChemSpecificGravityH2SO4Pass1.Name = "tbChemSpecificGravityH2SO4Pass1"
        Me.tbChemSpecificGravityH2SO4Pass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityH2SO4Pass1.PreClickValidationPassed = False
        Me.tbChemSpecificGravityH2SO4Pass1.ReferenceTextBoxes = Nothing
        Me.tbChemSpecificGravityH2SO4Pass1.ResetValueAfterMessage = True
        Me.tbChemSpecificGravityH2SO4Pass1.ReverseMax = False
        Me.tbChemSpecificGravityH2SO4Pass1.ShowMaxError = True
        Me.tbChemSpecificGravityH2SO4Pass1.ShowMinError = True
        Me.tbChemSpecificGravityH2SO4Pass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSpecificGravityH2SO4Pass1.TabIndex = 2033
        Me.tbChemSpecificGravityH2SO4Pass1.Text = "1.08"
        Me.tbChemSpecificGravityH2SO4Pass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSpecificGravityH2SO4Pass1.Value = 1.08R
        '
        'tbChemDoseH2SO4Pass1
        '
        Me.tbChemDoseH2SO4Pass1.AllowAboveMaximum = False
        Me.tbChemDoseH2SO4Pass1.AllowBelowMinimum = False
        Me.tbChemDoseH2SO4Pass1.AllowBlank = False
        Me.tbChemDoseH2SO4Pass1.AllowDecimal = False
        Me.tbChemDoseH2SO4Pass1.AllowNegative = False
        Me.tbChemDoseH2SO4Pass1.BackColor = System.Drawing.Color.White
        Me.tbChemDoseH2SO4Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemDoseH2SO4Pass1.CommaAsDecimal = False
        Me.tbChemDoseH2SO4Pass1.DecimalPlaces = 1
        Me.tbChemDoseH2SO4Pass1.Enabled = False
        Me.tbChemDoseH2SO4Pass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemDoseH2SO4Pass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemDoseH2SO4Pass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemDoseH2SO4Pass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemDoseH2SO4Pass1.FixedDecimal = False
        Me.tbChemDoseH2SO4Pass1.Flashing = False
        Me.tbChemDoseH2SO4Pass1.FlashSecs = 5
        Me.tbChemDoseH2SO4Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemDoseH2SO4Pass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemDoseH2SO4Pass1.frmLeft = Nothing
        Me.tbChemDoseH2SO4Pass1.frmRight = Nothing
        Me.tbChemDoseH2SO4Pass1.gbCalcResult = Nothing
        Me.tbChemDoseH2SO4Pass1.IsCalculated = False
        Me.tbChemDoseH2SO4Pass1.IsNumeric = True
        Me.tbChemDoseH2SO4Pass1.IsPermDisabled = False
        Me.tbChemDoseH2SO4Pass1.IsPrimary = False
        Me.tbChemDoseH2SO4Pass1.Location = New System.Drawing.Point(4, 115)
        Me.tbChemDoseH2SO4Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemDoseH2SO4Pass1.Max = 1.7976931348623157E+308R
        Me.tbChemDoseH2SO4Pass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemDoseH2SO4Pass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemDoseH2SO4Pass1.mcMonthCalender = Nothing
        Me.tbChemDoseH2SO4Pass1.Min = 0.0R
        Me.tbChemDoseH2SO4Pass1.Name = "tbChemDoseH2SO4Pass1"
        Me.tbChemDoseH2SO4Pass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemDoseH2SO4Pass1.PreClickValidationPassed = False
        Me.tbChemDoseH2SO4Pass1.ReferenceTextBoxes = Nothing
        Me.tbChemDoseH2SO4Pass1.ResetValueAfterMessage = True
        Me.tbChemDoseH2SO4Pass1.ReverseMax = False
        Me.tbChemDoseH2SO4Pass1.ShowMaxError = True
        Me.tbChemDoseH2SO4Pass1.ShowMinError = True
        Me.tbChemDoseH2SO4Pass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemDoseH2SO4Pass1.TabIndex = 9
        Me.tbChemDoseH2SO4Pass1.TabStop = False
        Me.tbChemDoseH2SO4Pass1.Text = "0.000"
        Me.tbChemDoseH2SO4Pass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemDoseH2SO4Pass1.Value = 0.0R
        '
        'tbChemConsumptionH2SO4_Pass1
        '
        Me.tbChemConsumptionH2SO4_Pass1.AllowAboveMaximum = False
        Me.tbChemConsumptionH2SO4_Pass1.AllowBelowMinimum = False
        Me.tbChemConsumptionH2SO4_Pass1.AllowBlank = False
        Me.tbChemConsumptionH2SO4_Pass1.AllowDecimal = False
        Me.tbChemConsumptionH2SO4_Pass1.AllowNegative = False
        Me.tbChemConsumptionH2SO4_Pass1.BackColor = System.Drawing.Color.White
        Me.tbChemConsumptionH2SO4_Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemConsumptionH2SO4_Pass1.CommaAsDecimal = False
        Me.tbChemConsumptionH2SO4_Pass1.DecimalPlaces = 1
        Me.tbChemConsumptionH2SO4_Pass1.Enabled = False
        Me.tbChemConsumptionH2SO4_Pass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemConsumptionH2SO4_Pass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemConsumptionH2SO4_Pass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemConsumptionH2SO4_Pass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemConsumptionH2SO4_Pass1.FixedDecimal = True
        Me.tbChemConsumptionH2SO4_Pass1.Flashing = False
        Me.tbChemConsumptionH2SO4_Pass1.FlashSecs = 5
        Me.tbChemConsumptionH2SO4_Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemConsumptionH2SO4_Pass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionH2SO4_Pass1.frmLeft = Nothing
        Me.tbChemConsumptionH2SO4_Pass1.frmRight = Nothing
        Me.tbChemConsumptionH2SO4_Pass1.gbCalcResult = Nothing
        Me.tbChemConsumptionH2SO4_Pass1.IsCalculated = False
        Me.tbChemConsumptionH2SO4_Pass1.IsNumeric = True
        Me.tbChemConsumptionH2SO4_Pass1.IsPermDisabled = False
        Me.tbChemConsumptionH2SO4_Pass1.IsPrimary = False
        Me.tbChemConsumptionH2SO4_Pass1.Location = New System.Drawing.Point(4, 141)
        Me.tbChemConsumptionH2SO4_Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemConsumptionH2SO4_Pass1.Max = 1.7976931348623157E+308R
        Me.tbChemConsumptionH2SO4_Pass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemConsumptionH2SO4_Pass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemConsumptionH2SO4_Pass1.mcMonthCalender = Nothing
        Me.tbChemConsumptionH2SO4_Pass1.Min = 0.0R
        Me.tbChemConsumptionH2SO4_Pass1.Name = "tbChemConsumptionH2SO4_Pass1"
        Me.tbChemConsumptionH2SO4_Pass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionH2SO4_Pass1.PreClickValidationPassed = False
        Me.tbChemConsumptionH2SO4_Pass1.ReferenceTextBoxes = Nothing
        Me.tbChemConsumptionH2SO4_Pass1.ResetValueAfterMessage = True
        Me.tbChemConsumptionH2SO4_Pass1.ReverseMax = False
        Me.tbChemConsumptionH2SO4_Pass1.ShowMaxError = True
        Me.tbChemConsumptionH2SO4_Pass1.ShowMinError = True
        Me.tbChemConsumptionH2SO4_Pass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemConsumptionH2SO4_Pass1.TabIndex = 14
        Me.tbChemConsumptionH2SO4_Pass1.TabStop = False
        Me.tbChemConsumptionH2SO4_Pass1.Text = "0.0"
        Me.tbChemConsumptionH2SO4_Pass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemConsumptionH2SO4_Pass1.Value = 0.0R
        '
        'pnlCR_H2SO4_Pass2
        '
        Me.pnlCR_H2SO4_Pass2.BackColor = System.Drawing.Color.Transparent
        Me.pnlCR_H2SO4_Pass2.Controls.Add(Me.tbChemSolutionCostH2SO4Pass2)
        Me.pnlCR_H2SO4_Pass2.Controls.Add(Me.tbChemConsumptionH2SO4_Pass2)
        Me.pnlCR_H2SO4_Pass2.Controls.Add(Me.Label206)
        Me.pnlCR_H2SO4_Pass2.Controls.Add(Me.tbChemDoseH2SO4Pass2)
        Me.pnlCR_H2SO4_Pass2.Controls.Add(Me.tbChemSpecificGravityH2SO4Pass2)
        Me.pnlCR_H2SO4_Pass2.Controls.Add(Me.tbChemSolutionConcH2SO4Pass2)
        Me.pnlCR_H2SO4_Pass2.Location = New System.Drawing.Point(346, 0)
        Me.pnlCR_H2SO4_Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCR_H2SO4_Pass2.Name = "pnlCR_H2SO4_Pass2"
        Me.pnlCR_H2SO4_Pass2.Size = New System.Drawing.Size(84, 173)
        Me.pnlCR_H2SO4_Pass2.TabIndex = 3
        Me.pnlCR_H2SO4_Pass2.Visible = False
        '
        'tbChemSolutionCostH2SO4Pass2
        '
        Me.tbChemSolutionCostH2SO4Pass2.AllowAboveMaximum = False
        Me.tbChemSolutionCostH2SO4Pass2.AllowBelowMinimum = False
        Me.tbChemSolutionCostH2SO4Pass2.AllowBlank = False
        Me.tbChemSolutionCostH2SO4Pass2.AllowDecimal = False
        Me.tbChemSolutionCostH2SO4Pass2.AllowNegative = False
        Me.tbChemSolutionCostH2SO4Pass2.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionCostH2SO4Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionCostH2SO4Pass2.CommaAsDecimal = False
        Me.tbChemSolutionCostH2SO4Pass2.DecimalPlaces = 1
        Me.tbChemSolutionCostH2SO4Pass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionCostH2SO4Pass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionCostH2SO4Pass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionCostH2SO4Pass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionCostH2SO4Pass2.FixedDecimal = True
        Me.tbChemSolutionCostH2SO4Pass2.Flashing = False
        Me.tbChemSolutionCostH2SO4Pass2.FlashSecs = 5
        Me.tbChemSolutionCostH2SO4Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionCostH2SO4Pass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostH2SO4Pass2.frmLeft = Nothing
        Me.tbChemSolutionCostH2SO4Pass2.frmRight = Nothing
        Me.tbChemSolutionCostH2SO4Pass2.gbCalcResult = Nothing
        Me.tbChemSolutionCostH2SO4Pass2.IsCalculated = False
        Me.tbChemSolutionCostH2SO4Pass2.IsNumeric = True
        Me.tbChemSolutionCostH2SO4Pass2.IsPermDisabled = False
        Me.tbChemSolutionCostH2SO4Pass2.IsPrimary = False
        Me.tbChemSolutionCostH2SO4Pass2.Location = New System.Drawing.Point(4, 89)
        Me.tbChemSolutionCostH2SO4Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionCostH2SO4Pass2.Max = 1.0E+18R
        Me.tbChemSolutionCostH2SO4Pass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostH2SO4Pass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostH2SO4Pass2.mcMonthCalender = Nothing
        Me.tbChemSolutionCostH2SO4Pass2.Min = 0.0R
        Me.tbChemSolutionCostH2SO4Pass2.Name = "tbChemSolutionCostH2SO4Pass2"
        Me.tbChemSolutionCostH2SO4Pass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostH2SO4Pass2.PreClickValidationPassed = False
        Me.tbChemSolutionCostH2SO4Pass2.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionCostH2SO4Pass2.ResetValueAfterMessage = True
        Me.tbChemSolutionCostH2SO4Pass2.ReverseMax = False
        Me.tbChemSolutionCostH2SO4Pass2.ShowMaxError = True
        Me.tbChemSolutionCostH2SO4Pass2.ShowMinError = True
        Me.tbChemSolutionCostH2SO4Pass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionCostH2SO4Pass2.TabIndex = 2037
        Me.tbChemSolutionCostH2SO4Pass2.Text = "0.0"
        Me.tbChemSolutionCostH2SO4Pass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionCostH2SO4Pass2.Value = 0.0R
        '
        'tbChemConsumptionH2SO4_Pass2
        '
        Me.tbChemConsumptionH2SO4_Pass2.AllowAboveMaximum = False
        Me.tbChemConsumptionH2SO4_Pass2.AllowBelowMinimum = False
        Me.tbChemConsumptionH2SO4_Pass2.AllowBlank = False
        Me.tbChemConsumptionH2SO4_Pass2.AllowDecimal = False
        Me.tbChemConsumptionH2SO4_Pass2.AllowNegative = False
        Me.tbChemConsumptionH2SO4_Pass2.BackColor = System.Drawing.Color.White
        Me.tbChemConsumptionH2SO4_Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemConsumptionH2SO4_Pass2.CommaAsDecimal = False
        Me.tbChemConsumptionH2SO4_Pass2.DecimalPlaces = 1
        Me.tbChemConsumptionH2SO4_Pass2.Enabled = False
        Me.tbChemConsumptionH2SO4_Pass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemConsumptionH2SO4_Pass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemConsumptionH2SO4_Pass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemConsumptionH2SO4_Pass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemConsumptionH2SO4_Pass2.FixedDecimal = True
        Me.tbChemConsumptionH2SO4_Pass2.Flashing = False
        Me.tbChemConsumptionH2SO4_Pass2.FlashSecs = 5
        Me.tbChemConsumptionH2SO4_Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemConsumptionH2SO4_Pass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionH2SO4_Pass2.frmLeft = Nothing
        Me.tbChemConsumptionH2SO4_Pass2.frmRight = Nothing
        Me.tbChemConsumptionH2SO4_Pass2.gbCalcResult = Nothing
        Me.tbChemConsumptionH2SO4_Pass2.IsCalculated = False
        Me.tbChemConsumptionH2SO4_Pass2.IsNumeric = True
        Me.tbChemConsumptionH2SO4_Pass2.IsPermDisabled = False
        Me.tbChemConsumptionH2SO4_Pass2.IsPrimary = False
        Me.tbChemConsumptionH2SO4_Pass2.Location = New System.Drawing.Point(4, 141)
        Me.tbChemConsumptionH2SO4_Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemConsumptionH2SO4_Pass2.Max = 1.7976931348623157E+308R
        Me.tbChemConsumptionH2SO4_Pass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemConsumptionH2SO4_Pass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemConsumptionH2SO4_Pass2.mcMonthCalender = Nothing
        Me.tbChemConsumptionH2SO4_Pass2.Min = 0.0R
        Me.tbChemConsumptionH2SO4_Pass2.Name = "tbChemConsumptionH2SO4_Pass2"
        Me.tbChemConsumptionH2SO4_Pass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionH2SO4_Pass2.PreClickValidationPassed = False
        Me.tbChemConsumptionH2SO4_Pass2.ReferenceTextBoxes = Nothing
        Me.tbChemConsumptionH2SO4_Pass2.ResetValueAfterMessage = True
        Me.tbChemConsumptionH2SO4_Pass2.ReverseMax = False
        Me.tbChemConsumptionH2SO4_Pass2.ShowMaxError = True
        Me.tbChemConsumptionH2SO4_Pass2.ShowMinError = True
        Me.tbChemConsumptionH2SO4_Pass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemConsumptionH2SO4_Pass2.TabIndex = 21
        Me.tbChemConsumptionH2SO4_Pass2.TabStop = False
        Me.tbChemConsumptionH2SO4_Pass2.Text = "0.0"
        Me.tbChemConsumptionH2SO4_Pass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemConsumptionH2SO4_Pass2.Value = 0.0R
        '
        'Label206
        '
        Me.Label206.AutoSize = True
        Me.Label206.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.Color.White
        Me.Label206.Location = New System.Drawing.Point(15, 5)
        Me.Label206.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(49, 14)
        Me.Label206.TabIndex = 20
        Me.Label206.Text = "Pass 2"
        '
        'tbChemDoseH2SO4Pass2
        '
        Me.tbChemDoseH2SO4Pass2.AllowAboveMaximum = False
        Me.tbChemDoseH2SO4Pass2.AllowBelowMinimum = False
        Me.tbChemDoseH2SO4Pass2.AllowBlank = False
        Me.tbChemDoseH2SO4Pass2.AllowDecimal = False
        Me.tbChemDoseH2SO4Pass2.AllowNegative = False
        Me.tbChemDoseH2SO4Pass2.BackColor = System.Drawing.Color.White
        Me.tbChemDoseH2SO4Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemDoseH2SO4Pass2.CommaAsDecimal = False
        Me.tbChemDoseH2SO4Pass2.DecimalPlaces = 1
        Me.tbChemDoseH2SO4Pass2.Enabled = False
        Me.tbChemDoseH2SO4Pass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemDoseH2SO4Pass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemDoseH2SO4Pass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemDoseH2SO4Pass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemDoseH2SO4Pass2.FixedDecimal = False
        Me.tbChemDoseH2SO4Pass2.Flashing = False
        Me.tbChemDoseH2SO4Pass2.FlashSecs = 5
        Me.tbChemDoseH2SO4Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemDoseH2SO4Pass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemDoseH2SO4Pass2.frmLeft = Nothing
        Me.tbChemDoseH2SO4Pass2.frmRight = Nothing
        Me.tbChemDoseH2SO4Pass2.gbCalcResult = Nothing
        Me.tbChemDoseH2SO4Pass2.IsCalculated = False
        Me.tbChemDoseH2SO4Pass2.IsNumeric = True
        Me.tbChemDoseH2SO4Pass2.IsPermDisabled = False
        Me.tbChemDoseH2SO4Pass2.IsPrimary = False
        Me.tbChemDoseH2SO4Pass2.Location = New System.Drawing.Point(4, 115)
        Me.tbChemDoseH2SO4Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemDoseH2SO4Pass2.Max = 1.7976931348623157E+308R
        Me.tbChemDoseH2SO4Pass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemDoseH2SO4Pass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemDoseH2SO4Pass2.mcMonthCalender = Nothing
        Me.tbChemDoseH2SO4Pass2.Min = 0.0R
        Me.tbChemDoseH2SO4Pass2.Name = "tbChemDoseH2SO4Pass2"
        Me.tbChemDoseH2SO4Pass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemDoseH2SO4Pass2.PreClickValidationPassed = False
        Me.tbChemDoseH2SO4Pass2.ReferenceTextBoxes = Nothing
        Me.tbChemDoseH2SO4Pass2.ResetValueAfterMessage = True
        Me.tbChemDoseH2SO4Pass2.ReverseMax = False
        Me.tbChemDoseH2SO4Pass2.ShowMaxError = True
        Me.tbChemDoseH2SO4Pass2.ShowMinError = True
        Me.tbChemDoseH2SO4Pass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemDoseH2SO4Pass2.TabIndex = 6
        Me.tbChemDoseH2SO4Pass2.TabStop = False
        Me.tbChemDoseH2SO4Pass2.Text = "0.000"
        Me.tbChemDoseH2SO4Pass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemDoseH2SO4Pass2.Value = 0.0R
        '
        'tbChemSpecificGravityH2SO4Pass2
        '
        Me.tbChemSpecificGravityH2SO4Pass2.AllowAboveMaximum = False
        Me.tbChemSpecificGravityH2SO4Pass2.AllowBelowMinimum = False
        Me.tbChemSpecificGravityH2SO4Pass2.AllowBlank = False
        Me.tbChemSpecificGravityH2SO4Pass2.AllowDecimal = False
        Me.tbChemSpecificGravityH2SO4Pass2.AllowNegative = False
        Me.tbChemSpecificGravityH2SO4Pass2.BackColor = System.Drawing.Color.White
        Me.tbChemSpecificGravityH2SO4Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSpecificGravityH2SO4Pass2.CommaAsDecimal = False
        Me.tbChemSpecificGravityH2SO4Pass2.DecimalPlaces = 2
        Me.tbChemSpecificGravityH2SO4Pass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSpecificGravityH2SO4Pass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSpecificGravityH2SO4Pass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSpecificGravityH2SO4Pass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSpecificGravityH2SO4Pass2.FixedDecimal = True
        Me.tbChemSpecificGravityH2SO4Pass2.Flashing = False
        Me.tbChemSpecificGravityH2SO4Pass2.FlashSecs = 5
        Me.tbChemSpecificGravityH2SO4Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSpecificGravityH2SO4Pass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityH2SO4Pass2.frmLeft = Nothing
        Me.tbChemSpecificGravityH2SO4Pass2.frmRight = Nothing
        Me.tbChemSpecificGravityH2SO4Pass2.gbCalcResult = Nothing
        Me.tbChemSpecificGravityH2SO4Pass2.IsCalculated = False
        Me.tbChemSpecificGravityH2SO4Pass2.IsNumeric = True
        Me.tbChemSpecificGravityH2SO4Pass2.IsPermDisabled = False
        Me.tbChemSpecificGravityH2SO4Pass2.IsPrimary = False
        Me.tbChemSpecificGravityH2SO4Pass2.Location = New System.Drawing.Point(4, 63)
        Me.tbChemSpecificGravityH2SO4Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSpecificGravityH2SO4Pass2.Max = 1.9R
        Me.tbChemSpecificGravityH2SO4Pass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityH2SO4Pass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityH2SO4Pass2.mcMonthCalender = Nothing
        Me.tbChemSpecificGravityH2SO4Pass2.Min = 1.0R
        Me.tbChemSpecificGravityH2SO4Pass2.Name = "tbChemSpecificGravityH2SO4Pass2"
        Me.tbChemSpecificGravityH2SO4Pass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityH2SO4Pass2.PreClickValidationPassed = False
        Me.tbChemSpecificGravityH2SO4Pass2.ReferenceTextBoxes = Nothing
        Me.tbChemSpecificGravityH2SO4Pass2.ResetValueAfterMessage = True
        Me.tbChemSpecificGravityH2SO4Pass2.ReverseMax = False
        Me.tbChemSpecificGravityH2SO4Pass2.ShowMaxError = True
        Me.tbChemSpecificGravityH2SO4Pass2.ShowMinError = True
        Me.tbChemSpecificGravityH2SO4Pass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSpecificGravityH2SO4Pass2.TabIndex = 2036
        Me.tbChemSpecificGravityH2SO4Pass2.Text = "1.08"
        Me.tbChemSpecificGravityH2SO4Pass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSpecificGravityH2SO4Pass2.Value = 1.08R
        '
        'tbChemSolutionConcH2SO4Pass2
        '
        Me.tbChemSolutionConcH2SO4Pass2.AllowAboveMaximum = False
        Me.tbChemSolutionConcH2SO4Pass2.AllowBelowMinimum = False
        Me.tbChemSolutionConcH2SO4Pass2.AllowBlank = False
        Me.tbChemSolutionConcH2SO4Pass2.AllowDecimal = False
        Me.tbChemSolutionConcH2SO4Pass2.AllowNegative = False
        Me.tbChemSolutionConcH2SO4Pass2.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionConcH2SO4Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionConcH2SO4Pass2.CommaAsDecimal = False
        Me.tbChemSolutionConcH2SO4Pass2.DecimalPlaces = 1
        Me.tbChemSolutionConcH2SO4Pass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionConcH2SO4Pass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionConcH2SO4Pass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionConcH2SO4Pass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionConcH2SO4Pass2.FixedDecimal = True
        Me.tbChemSolutionConcH2SO4Pass2.Flashing = False
        Me.tbChemSolutionConcH2SO4Pass2.FlashSecs = 5
        Me.tbChemSolutionConcH2SO4Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionConcH2SO4Pass2.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcH2SO4Pass2.frmLeft = Nothing
        Me.tbChemSolutionConcH2SO4Pass2.frmRight = Nothing
        Me.tbChemSolutionConcH2SO4Pass2.gbCalcResult = Nothing
        Me.tbChemSolutionConcH2SO4Pass2.IsCalculated = False
        Me.tbChemSolutionConcH2SO4Pass2.IsNumeric = True
        Me.tbChemSolutionConcH2SO4Pass2.IsPermDisabled = False
        Me.tbChemSolutionConcH2SO4Pass2.IsPrimary = False
        Me.tbChemSolutionConcH2SO4Pass2.Location = New System.Drawing.Point(4, 37)
        Me.tbChemSolutionConcH2SO4Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionConcH2SO4Pass2.Max = 98.0R
        Me.tbChemSolutionConcH2SO4Pass2.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcH2SO4Pass2.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcH2SO4Pass2.mcMonthCalender = Nothing
        Me.tbChemSolutionConcH2SO4Pass2.Min = 10.0R
        Me.tbChemSolutionConcH2SO4Pass2.Name = "tbChemSolutionConcH2SO4Pass2"
        Me.tbChemSolutionConcH2SO4Pass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcH2SO4Pass2.PreClickValidationPassed = False
        Me.tbChemSolutionConcH2SO4Pass2.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionConcH2SO4Pass2.ResetValueAfterMessage = True
        Me.tbChemSolutionConcH2SO4Pass2.ReverseMax = False
        Me.tbChemSolutionConcH2SO4Pass2.ShowMaxError = True
        Me.tbChemSolutionConcH2SO4Pass2.ShowMinError = True
        Me.tbChemSolutionConcH2SO4Pass2.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionConcH2SO4Pass2.TabIndex = 2035
        Me.tbChemSolutionConcH2SO4Pass2.Text = "98.0"
        Me.tbChemSolutionConcH2SO4Pass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionConcH2SO4Pass2.Value = 98.0R
        '
        'LsLabel53
        '
        Me.LsLabel53.AutoSize = True
        Me.LsLabel53.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel53.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel53.Location = New System.Drawing.Point(13, 4)
        Me.LsLabel53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel53.Name = "LsLabel53"
        Me.LsLabel53.Size = New System.Drawing.Size(156, 18)
        Me.LsLabel53.TabIndex = 1065
        Me.LsLabel53.Text = "H2SO4 Dosing Feed"
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel25.ColumnCount = 2
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 127.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel25.Controls.Add(Me.Label178, 0, 4)
        Me.TableLayoutPanel25.Controls.Add(Me.Label87, 0, 1)
        Me.TableLayoutPanel25.Controls.Add(Me.Label141, 0, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.lblH2SO4_SC_Unit, 1, 2)
        Me.TableLayoutPanel25.Controls.Add(Me.Label179, 1, 0)
        Me.TableLayoutPanel25.Controls.Add(Me.Label177, 0, 2)
        Me.TableLayoutPanel25.Controls.Add(Me.lblChemConsumptionUnitH2SO4, 1, 4)
        Me.TableLayoutPanel25.Controls.Add(Me.Label172, 0, 3)
        Me.TableLayoutPanel25.Controls.Add(Me.Label181, 1, 3)
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(13, 34)
        Me.TableLayoutPanel25.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 5
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(247, 137)
        Me.TableLayoutPanel25.TabIndex = 1
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label178.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.Color.Black
        Me.Label178.Location = New System.Drawing.Point(4, 104)
        Me.Label178.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(90, 33)
        Me.Label178.TabIndex = 10
        Me.Label178.Text = "Consumption"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label87.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(4, 26)
        Me.Label87.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(100, 26)
        Me.Label87.TabIndex = 4
        Me.Label87.Text = "Specific gravity"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label141.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(4, 0)
        Me.Label141.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(94, 26)
        Me.Label141.TabIndex = 3
        Me.Label141.Text = "Solution conc."
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblH2SO4_SC_Unit
        '
        Me.lblH2SO4_SC_Unit.AutoSize = True
        Me.lblH2SO4_SC_Unit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblH2SO4_SC_Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblH2SO4_SC_Unit.ForeColor = System.Drawing.Color.Black
        Me.lblH2SO4_SC_Unit.Location = New System.Drawing.Point(131, 52)
        Me.lblH2SO4_SC_Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblH2SO4_SC_Unit.Name = "lblH2SO4_SC_Unit"
        Me.lblH2SO4_SC_Unit.Size = New System.Drawing.Size(99, 26)
        Me.lblH2SO4_SC_Unit.TabIndex = 9
        Me.lblH2SO4_SC_Unit.Text = "$/l of 98% Sol."
        Me.lblH2SO4_SC_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label179
        '
        Me.Label179.AutoSize = True
        Me.Label179.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label179.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.ForeColor = System.Drawing.Color.Black
        Me.Label179.Location = New System.Drawing.Point(131, 0)
        Me.Label179.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(20, 26)
        Me.Label179.TabIndex = 11
        Me.Label179.Text = "%"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label177.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.Color.Black
        Me.Label177.Location = New System.Drawing.Point(4, 52)
        Me.Label177.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(88, 26)
        Me.Label177.TabIndex = 9
        Me.Label177.Text = "Solution cost"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChemConsumptionUnitH2SO4
        '
        Me.lblChemConsumptionUnitH2SO4.AutoSize = True
        Me.lblChemConsumptionUnitH2SO4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChemConsumptionUnitH2SO4.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemConsumptionUnitH2SO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChemConsumptionUnitH2SO4.ForeColor = System.Drawing.Color.Black
        Me.lblChemConsumptionUnitH2SO4.Location = New System.Drawing.Point(131, 104)
        Me.lblChemConsumptionUnitH2SO4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemConsumptionUnitH2SO4.Name = "lblChemConsumptionUnitH2SO4"
        Me.lblChemConsumptionUnitH2SO4.Size = New System.Drawing.Size(35, 33)
        Me.lblChemConsumptionUnitH2SO4.TabIndex = 13
        Me.lblChemConsumptionUnitH2SO4.Text = "kg/h"
        Me.lblChemConsumptionUnitH2SO4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label172.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.Color.Black
        Me.Label172.Location = New System.Drawing.Point(4, 78)
        Me.Label172.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(74, 26)
        Me.Label172.TabIndex = 5
        Me.Label172.Text = "Dose, mg/l"
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label181.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.ForeColor = System.Drawing.Color.Black
        Me.Label181.Location = New System.Drawing.Point(131, 78)
        Me.Label181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(81, 26)
        Me.Label181.TabIndex = 12
        Me.Label181.Text = "100% basis"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    End Sub

End Class
