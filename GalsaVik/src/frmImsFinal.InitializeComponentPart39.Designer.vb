Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart39()
        Me.TableLayoutPanel27.Controls.Add(Me.Label199, 1, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.Label200, 1, 3)
        Me.TableLayoutPanel27.Controls.Add(Me.Label198, 0, 3)
        Me.TableLayoutPanel27.Controls.Add(Me.lblChemConsumptionUnitSMBS, 1, 4)
        Me.TableLayoutPanel27.Controls.Add(Me.tbChemConsumptionSMBS, 2, 4)
        Me.TableLayoutPanel27.Controls.Add(Me.tbChemSolutionCostSMBSPass1, 2, 2)
        Me.TableLayoutPanel27.Location = New System.Drawing.Point(13, 34)
        Me.TableLayoutPanel27.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel27.Name = "TableLayoutPanel27"
        Me.TableLayoutPanel27.RowCount = 5
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel27.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel27.Size = New System.Drawing.Size(337, 139)
        Me.TableLayoutPanel27.TabIndex = 1
        '
        'lblSMBS_SC_Unit
        '
        Me.lblSMBS_SC_Unit.AutoSize = True
        Me.lblSMBS_SC_Unit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSMBS_SC_Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSMBS_SC_Unit.ForeColor = System.Drawing.Color.Black
        Me.lblSMBS_SC_Unit.Location = New System.Drawing.Point(133, 52)
        Me.lblSMBS_SC_Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSMBS_SC_Unit.Name = "lblSMBS_SC_Unit"
        Me.lblSMBS_SC_Unit.Size = New System.Drawing.Size(99, 26)
        Me.lblSMBS_SC_Unit.TabIndex = 9
        Me.lblSMBS_SC_Unit.Text = "$/l of 10% Sol."
        Me.lblSMBS_SC_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemDoseSMBSPass1
        '
        Me.tbChemDoseSMBSPass1.AllowAboveMaximum = False
        Me.tbChemDoseSMBSPass1.AllowBelowMinimum = False
        Me.tbChemDoseSMBSPass1.AllowBlank = False
        Me.tbChemDoseSMBSPass1.AllowDecimal = False
        Me.tbChemDoseSMBSPass1.AllowNegative = False
        Me.tbChemDoseSMBSPass1.BackColor = System.Drawing.Color.White
        Me.tbChemDoseSMBSPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemDoseSMBSPass1.CommaAsDecimal = False
        Me.tbChemDoseSMBSPass1.DecimalPlaces = 1
        Me.tbChemDoseSMBSPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemDoseSMBSPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemDoseSMBSPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemDoseSMBSPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemDoseSMBSPass1.FixedDecimal = True
        Me.tbChemDoseSMBSPass1.Flashing = False
        Me.tbChemDoseSMBSPass1.FlashSecs = 5
        Me.tbChemDoseSMBSPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemDoseSMBSPass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemDoseSMBSPass1.frmLeft = Nothing
        Me.tbChemDoseSMBSPass1.frmRight = Nothing
        Me.tbChemDoseSMBSPass1.gbCalcResult = Nothing
        Me.tbChemDoseSMBSPass1.IsCalculated = False
        Me.tbChemDoseSMBSPass1.IsNumeric = True
        Me.tbChemDoseSMBSPass1.IsPermDisabled = False
        Me.tbChemDoseSMBSPass1.IsPrimary = False
        Me.tbChemDoseSMBSPass1.Location = New System.Drawing.Point(258, 82)
        Me.tbChemDoseSMBSPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemDoseSMBSPass1.Max = 10.0R
        Me.tbChemDoseSMBSPass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemDoseSMBSPass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemDoseSMBSPass1.mcMonthCalender = Nothing
        Me.tbChemDoseSMBSPass1.Min = 0.0R
        Me.tbChemDoseSMBSPass1.Name = "tbChemDoseSMBSPass1"
        Me.tbChemDoseSMBSPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemDoseSMBSPass1.PreClickValidationPassed = False
        Me.tbChemDoseSMBSPass1.ReferenceTextBoxes = Nothing
        Me.tbChemDoseSMBSPass1.ResetValueAfterMessage = True
        Me.tbChemDoseSMBSPass1.ReverseMax = False
        Me.tbChemDoseSMBSPass1.ShowMaxError = True
        Me.tbChemDoseSMBSPass1.ShowMinError = True
        Me.tbChemDoseSMBSPass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemDoseSMBSPass1.TabIndex = 2004
        Me.tbChemDoseSMBSPass1.Text = "0.0"
        Me.tbChemDoseSMBSPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemDoseSMBSPass1.Value = 0.0R
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label194.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.Color.Black
        Me.Label194.Location = New System.Drawing.Point(4, 104)
        Me.Label194.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(90, 35)
        Me.Label194.TabIndex = 10
        Me.Label194.Text = "Consumption"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label196
        '
        Me.Label196.AutoSize = True
        Me.Label196.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label196.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.ForeColor = System.Drawing.Color.Black
        Me.Label196.Location = New System.Drawing.Point(4, 26)
        Me.Label196.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(100, 26)
        Me.Label196.TabIndex = 4
        Me.Label196.Text = "Specific gravity"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label197
        '
        Me.Label197.AutoSize = True
        Me.Label197.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label197.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.Color.Black
        Me.Label197.Location = New System.Drawing.Point(4, 0)
        Me.Label197.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(94, 26)
        Me.Label197.TabIndex = 3
        Me.Label197.Text = "Solution conc."
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label195.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.Color.Black
        Me.Label195.Location = New System.Drawing.Point(4, 52)
        Me.Label195.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(88, 26)
        Me.Label195.TabIndex = 9
        Me.Label195.Text = "Solution cost"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemSolutionConcSMBSPass1
        '
        Me.tbChemSolutionConcSMBSPass1.AllowAboveMaximum = False
        Me.tbChemSolutionConcSMBSPass1.AllowBelowMinimum = False
        Me.tbChemSolutionConcSMBSPass1.AllowBlank = False
        Me.tbChemSolutionConcSMBSPass1.AllowDecimal = False
        Me.tbChemSolutionConcSMBSPass1.AllowNegative = False
        Me.tbChemSolutionConcSMBSPass1.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionConcSMBSPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionConcSMBSPass1.CommaAsDecimal = False
        Me.tbChemSolutionConcSMBSPass1.DecimalPlaces = 1
        Me.tbChemSolutionConcSMBSPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionConcSMBSPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionConcSMBSPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionConcSMBSPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionConcSMBSPass1.FixedDecimal = True
        Me.tbChemSolutionConcSMBSPass1.Flashing = False
        Me.tbChemSolutionConcSMBSPass1.FlashSecs = 5
        Me.tbChemSolutionConcSMBSPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionConcSMBSPass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcSMBSPass1.frmLeft = Nothing
        Me.tbChemSolutionConcSMBSPass1.frmRight = Nothing
        Me.tbChemSolutionConcSMBSPass1.gbCalcResult = Nothing
        Me.tbChemSolutionConcSMBSPass1.IsCalculated = False
        Me.tbChemSolutionConcSMBSPass1.IsNumeric = True
        Me.tbChemSolutionConcSMBSPass1.IsPermDisabled = False
        Me.tbChemSolutionConcSMBSPass1.IsPrimary = False
        Me.tbChemSolutionConcSMBSPass1.Location = New System.Drawing.Point(258, 4)
        Me.tbChemSolutionConcSMBSPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionConcSMBSPass1.Max = 25.0R
        Me.tbChemSolutionConcSMBSPass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcSMBSPass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcSMBSPass1.mcMonthCalender = Nothing
        Me.tbChemSolutionConcSMBSPass1.Min = 1.0R
        Me.tbChemSolutionConcSMBSPass1.Name = "tbChemSolutionConcSMBSPass1"
        Me.tbChemSolutionConcSMBSPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcSMBSPass1.PreClickValidationPassed = False
        Me.tbChemSolutionConcSMBSPass1.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionConcSMBSPass1.ResetValueAfterMessage = True
        Me.tbChemSolutionConcSMBSPass1.ReverseMax = False
        Me.tbChemSolutionConcSMBSPass1.ShowMaxError = True
        Me.tbChemSolutionConcSMBSPass1.ShowMinError = True
        Me.tbChemSolutionConcSMBSPass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionConcSMBSPass1.TabIndex = 2001
        Me.tbChemSolutionConcSMBSPass1.Text = "10.0"
        Me.tbChemSolutionConcSMBSPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionConcSMBSPass1.Value = 10.0R
        '
        'tbChemSpecificGravitySMBSPass1
        '
        Me.tbChemSpecificGravitySMBSPass1.AllowAboveMaximum = False
        Me.tbChemSpecificGravitySMBSPass1.AllowBelowMinimum = False
        Me.tbChemSpecificGravitySMBSPass1.AllowBlank = False
        Me.tbChemSpecificGravitySMBSPass1.AllowDecimal = False
        Me.tbChemSpecificGravitySMBSPass1.AllowNegative = False
        Me.tbChemSpecificGravitySMBSPass1.BackColor = System.Drawing.Color.White
        Me.tbChemSpecificGravitySMBSPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSpecificGravitySMBSPass1.CommaAsDecimal = False
        Me.tbChemSpecificGravitySMBSPass1.DecimalPlaces = 2
        Me.tbChemSpecificGravitySMBSPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSpecificGravitySMBSPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSpecificGravitySMBSPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSpecificGravitySMBSPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSpecificGravitySMBSPass1.FixedDecimal = True
        Me.tbChemSpecificGravitySMBSPass1.Flashing = False
        Me.tbChemSpecificGravitySMBSPass1.FlashSecs = 5
        Me.tbChemSpecificGravitySMBSPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSpecificGravitySMBSPass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravitySMBSPass1.frmLeft = Nothing
        Me.tbChemSpecificGravitySMBSPass1.frmRight = Nothing
        Me.tbChemSpecificGravitySMBSPass1.gbCalcResult = Nothing
        Me.tbChemSpecificGravitySMBSPass1.IsCalculated = False
        Me.tbChemSpecificGravitySMBSPass1.IsNumeric = True
        Me.tbChemSpecificGravitySMBSPass1.IsPermDisabled = False
        Me.tbChemSpecificGravitySMBSPass1.IsPrimary = False
        Me.tbChemSpecificGravitySMBSPass1.Location = New System.Drawing.Point(258, 30)
        Me.tbChemSpecificGravitySMBSPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSpecificGravitySMBSPass1.Max = 1.3R
        Me.tbChemSpecificGravitySMBSPass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravitySMBSPass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravitySMBSPass1.mcMonthCalender = Nothing
        Me.tbChemSpecificGravitySMBSPass1.Min = 1.0R
        Me.tbChemSpecificGravitySMBSPass1.Name = "tbChemSpecificGravitySMBSPass1"
        Me.tbChemSpecificGravitySMBSPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravitySMBSPass1.PreClickValidationPassed = False
        Me.tbChemSpecificGravitySMBSPass1.ReferenceTextBoxes = Nothing
        Me.tbChemSpecificGravitySMBSPass1.ResetValueAfterMessage = True
        Me.tbChemSpecificGravitySMBSPass1.ReverseMax = False
        Me.tbChemSpecificGravitySMBSPass1.ShowMaxError = True
        Me.tbChemSpecificGravitySMBSPass1.ShowMinError = True
        Me.tbChemSpecificGravitySMBSPass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSpecificGravitySMBSPass1.TabIndex = 2002
        Me.tbChemSpecificGravitySMBSPass1.Text = "1.10"
        Me.tbChemSpecificGravitySMBSPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSpecificGravitySMBSPass1.Value = 1.1R
        '
        'Label199
        '
        Me.Label199.AutoSize = True
        Me.Label199.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label199.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.ForeColor = System.Drawing.Color.Black
        Me.Label199.Location = New System.Drawing.Point(133, 0)
        Me.Label199.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(20, 26)
        Me.Label199.TabIndex = 11
        Me.Label199.Text = "%"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label200
        '
        Me.Label200.AutoSize = True
        Me.Label200.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label200.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.ForeColor = System.Drawing.Color.Black
        Me.Label200.Location = New System.Drawing.Point(133, 78)
        Me.Label200.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(81, 26)
        Me.Label200.TabIndex = 12
        Me.Label200.Text = "100% basis"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label198.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.ForeColor = System.Drawing.Color.Black
        Me.Label198.Location = New System.Drawing.Point(4, 78)
        Me.Label198.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(74, 26)
        Me.Label198.TabIndex = 5
        Me.Label198.Text = "Dose, mg/l"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChemConsumptionUnitSMBS
        '
        Me.lblChemConsumptionUnitSMBS.AutoSize = True
        Me.lblChemConsumptionUnitSMBS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChemConsumptionUnitSMBS.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemConsumptionUnitSMBS.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChemConsumptionUnitSMBS.ForeColor = System.Drawing.Color.Black
        Me.lblChemConsumptionUnitSMBS.Location = New System.Drawing.Point(133, 104)
        Me.lblChemConsumptionUnitSMBS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemConsumptionUnitSMBS.Name = "lblChemConsumptionUnitSMBS"
        Me.lblChemConsumptionUnitSMBS.Size = New System.Drawing.Size(35, 35)
        Me.lblChemConsumptionUnitSMBS.TabIndex = 13
        Me.lblChemConsumptionUnitSMBS.Text = "kg/h"
        Me.lblChemConsumptionUnitSMBS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemConsumptionSMBS
        '
        Me.tbChemConsumptionSMBS.AllowAboveMaximum = False
        Me.tbChemConsumptionSMBS.AllowBelowMinimum = False
        Me.tbChemConsumptionSMBS.AllowBlank = False
        Me.tbChemConsumptionSMBS.AllowDecimal = False
        Me.tbChemConsumptionSMBS.AllowNegative = False
        Me.tbChemConsumptionSMBS.BackColor = System.Drawing.Color.White
        Me.tbChemConsumptionSMBS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemConsumptionSMBS.CommaAsDecimal = False
        Me.tbChemConsumptionSMBS.DecimalPlaces = 1
        Me.tbChemConsumptionSMBS.Enabled = False
        Me.tbChemConsumptionSMBS.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemConsumptionSMBS.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemConsumptionSMBS.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemConsumptionSMBS.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemConsumptionSMBS.FixedDecimal = True
        Me.tbChemConsumptionSMBS.Flashing = False
        Me.tbChemConsumptionSMBS.FlashSecs = 5
        Me.tbChemConsumptionSMBS.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemConsumptionSMBS.ForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionSMBS.frmLeft = Nothing
        Me.tbChemConsumptionSMBS.frmRight = Nothing
        Me.tbChemConsumptionSMBS.gbCalcResult = Nothing
        Me.tbChemConsumptionSMBS.IsCalculated = False
        Me.tbChemConsumptionSMBS.IsNumeric = True
        Me.tbChemConsumptionSMBS.IsPermDisabled = False
        Me.tbChemConsumptionSMBS.IsPrimary = False
        Me.tbChemConsumptionSMBS.Location = New System.Drawing.Point(258, 108)
        Me.tbChemConsumptionSMBS.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemConsumptionSMBS.Max = 1.7976931348623157E+308R
        Me.tbChemConsumptionSMBS.Max2 = 1.7976931348623157E+308R
        Me.tbChemConsumptionSMBS.Max3 = 1.7976931348623157E+308R
        Me.tbChemConsumptionSMBS.mcMonthCalender = Nothing
        Me.tbChemConsumptionSMBS.Min = 0.0R
        Me.tbChemConsumptionSMBS.Name = "tbChemConsumptionSMBS"
        Me.tbChemConsumptionSMBS.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionSMBS.PreClickValidationPassed = False
        Me.tbChemConsumptionSMBS.ReferenceTextBoxes = Nothing
        Me.tbChemConsumptionSMBS.ResetValueAfterMessage = True
        Me.tbChemConsumptionSMBS.ReverseMax = False
        Me.tbChemConsumptionSMBS.ShowMaxError = True
        Me.tbChemConsumptionSMBS.ShowMinError = True
        Me.tbChemConsumptionSMBS.Size = New System.Drawing.Size(77, 21)
        Me.tbChemConsumptionSMBS.TabIndex = 14
        Me.tbChemConsumptionSMBS.TabStop = False
        Me.tbChemConsumptionSMBS.Text = "0.0"
        Me.tbChemConsumptionSMBS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemConsumptionSMBS.Value = 0.0R
        '
        'tbChemSolutionCostSMBSPass1
        '
        Me.tbChemSolutionCostSMBSPass1.AllowAboveMaximum = False
        Me.tbChemSolutionCostSMBSPass1.AllowBelowMinimum = False
        Me.tbChemSolutionCostSMBSPass1.AllowBlank = False
        Me.tbChemSolutionCostSMBSPass1.AllowDecimal = False
        Me.tbChemSolutionCostSMBSPass1.AllowNegative = False
        Me.tbChemSolutionCostSMBSPass1.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionCostSMBSPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionCostSMBSPass1.CommaAsDecimal = False
        Me.tbChemSolutionCostSMBSPass1.DecimalPlaces = 1
        Me.tbChemSolutionCostSMBSPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionCostSMBSPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionCostSMBSPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionCostSMBSPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionCostSMBSPass1.FixedDecimal = True
        Me.tbChemSolutionCostSMBSPass1.Flashing = False
        Me.tbChemSolutionCostSMBSPass1.FlashSecs = 5
        Me.tbChemSolutionCostSMBSPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionCostSMBSPass1.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostSMBSPass1.frmLeft = Nothing
        Me.tbChemSolutionCostSMBSPass1.frmRight = Nothing
        Me.tbChemSolutionCostSMBSPass1.gbCalcResult = Nothing
        Me.tbChemSolutionCostSMBSPass1.IsCalculated = False
        Me.tbChemSolutionCostSMBSPass1.IsNumeric = True
        Me.tbChemSolutionCostSMBSPass1.IsPermDisabled = False
        Me.tbChemSolutionCostSMBSPass1.IsPrimary = False
        Me.tbChemSolutionCostSMBSPass1.Location = New System.Drawing.Point(258, 56)
        Me.tbChemSolutionCostSMBSPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionCostSMBSPass1.Max = 1.0E+18R
        Me.tbChemSolutionCostSMBSPass1.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostSMBSPass1.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostSMBSPass1.mcMonthCalender = Nothing
        Me.tbChemSolutionCostSMBSPass1.Min = 0.0R
        Me.tbChemSolutionCostSMBSPass1.Name = "tbChemSolutionCostSMBSPass1"
        Me.tbChemSolutionCostSMBSPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostSMBSPass1.PreClickValidationPassed = False
        Me.tbChemSolutionCostSMBSPass1.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionCostSMBSPass1.ResetValueAfterMessage = True
        Me.tbChemSolutionCostSMBSPass1.ReverseMax = False
        Me.tbChemSolutionCostSMBSPass1.ShowMaxError = True
        Me.tbChemSolutionCostSMBSPass1.ShowMinError = True
        Me.tbChemSolutionCostSMBSPass1.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionCostSMBSPass1.TabIndex = 2003
        Me.tbChemSolutionCostSMBSPass1.Text = "0.0"
        Me.tbChemSolutionCostSMBSPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionCostSMBSPass1.Value = 0.0R
        '
        'LsLabel40
        '
        Me.LsLabel40.AutoSize = True
        Me.LsLabel40.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel40.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel40.Location = New System.Drawing.Point(13, 4)
        Me.LsLabel40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel40.Name = "LsLabel40"
        Me.LsLabel40.Size = New System.Drawing.Size(160, 18)
        Me.LsLabel40.TabIndex = 1065
        Me.LsLabel40.Text = "SMBS Dosing Feed"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Transparent
        Me.Panel12.BackgroundImage = My.Resources.Resources.SUMMARY_OF_CHEMICAL_COST_R3
        Me.Panel12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel12.Controls.Add(Me.LsLabel44)
        Me.Panel12.Controls.Add(Me.TableLayoutPanel34)
        Me.Panel12.ForeColor = System.Drawing.Color.Black
        Me.Panel12.Location = New System.Drawing.Point(10, 153)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(409, 242)
        Me.Panel12.TabIndex = 16
        '
        'LsLabel44
        '
        Me.LsLabel44.AutoSize = True
        Me.LsLabel44.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel44.ForeColor = System.Drawing.Color.White
        Me.LsLabel44.Location = New System.Drawing.Point(13, 4)
        Me.LsLabel44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel44.Name = "LsLabel44"
        Me.LsLabel44.Size = New System.Drawing.Size(229, 18)
        Me.LsLabel44.TabIndex = 1066
        Me.LsLabel44.Text = "Summary of Chemical Cost"
        '
        'TableLayoutPanel34
        '
        Me.TableLayoutPanel34.ColumnCount = 4
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 183.0!))
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass1PermeateAcreFt, 1, 7)
        Me.TableLayoutPanel34.Controls.Add(Me.lblDollerMillionM3, 0, 6)
        Me.TableLayoutPanel34.Controls.Add(Me.LsLabel21, 1, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.lblChem_Sum_Pass2Text, 2, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.lblChem_Sum_PermeateText, 2, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.lblDollerMillionUSgal, 0, 5)
        Me.TableLayoutPanel34.Controls.Add(Me.lblDollerMillionLitres, 0, 4)
        Me.TableLayoutPanel34.Controls.Add(Me.lblDollerKgal, 0, 3)
        Me.TableLayoutPanel34.Controls.Add(Me.lblDollerM3, 0, 2)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass2PermeateMillionLitres, 2, 4)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass2PermeateKGal, 2, 3)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass2PermeateM3, 2, 2)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass1PermeateM3, 1, 2)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass1PermeateMillionLitres, 1, 4)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass1PermeateKGal, 1, 3)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass1PermeateMillionUSgal, 1, 5)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumTotalProdM3, 3, 2)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumTotalProdKGal, 3, 3)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumTotalProdMillionLitres, 3, 4)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumTotalProdMillionUSgal, 3, 5)
        Me.TableLayoutPanel34.Controls.Add(Me.LsLabel1, 3, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.LsLabel18, 3, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.LsLabel11, 1, 0)
        Me.TableLayoutPanel34.Controls.Add(Me.lblDollerAcreFt, 0, 7)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass2PermeateMillionUSgal, 2, 5)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass1PermeateMillionM3, 1, 6)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass2PermeateMillionM3, 2, 6)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumTotalProdMillionM3, 3, 6)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumPass2PermeateAcreFt, 2, 7)
        Me.TableLayoutPanel34.Controls.Add(Me.tbChemSumTotalProdAcreFt, 3, 7)
        Me.TableLayoutPanel34.Location = New System.Drawing.Point(13, 35)
        Me.TableLayoutPanel34.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel34.Name = "TableLayoutPanel34"
        Me.TableLayoutPanel34.RowCount = 8
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel34.Size = New System.Drawing.Size(379, 199)
        Me.TableLayoutPanel34.TabIndex = 2
        '
        'tbChemSumPass1PermeateAcreFt
        '
        Me.tbChemSumPass1PermeateAcreFt.AllowAboveMaximum = False
        Me.tbChemSumPass1PermeateAcreFt.AllowBelowMinimum = False
        Me.tbChemSumPass1PermeateAcreFt.AllowBlank = False
        Me.tbChemSumPass1PermeateAcreFt.AllowDecimal = False
        Me.tbChemSumPass1PermeateAcreFt.AllowNegative = False
        Me.tbChemSumPass1PermeateAcreFt.BackColor = System.Drawing.Color.White
        Me.tbChemSumPass1PermeateAcreFt.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSumPass1PermeateAcreFt.CommaAsDecimal = False
        Me.tbChemSumPass1PermeateAcreFt.DecimalPlaces = 2
        Me.tbChemSumPass1PermeateAcreFt.Enabled = False
        Me.tbChemSumPass1PermeateAcreFt.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSumPass1PermeateAcreFt.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSumPass1PermeateAcreFt.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSumPass1PermeateAcreFt.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSumPass1PermeateAcreFt.FixedDecimal = False
        Me.tbChemSumPass1PermeateAcreFt.Flashing = False
        Me.tbChemSumPass1PermeateAcreFt.FlashSecs = 5
        Me.tbChemSumPass1PermeateAcreFt.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSumPass1PermeateAcreFt.ForeColor = System.Drawing.Color.Black
        Me.tbChemSumPass1PermeateAcreFt.frmLeft = Nothing
        Me.tbChemSumPass1PermeateAcreFt.frmRight = Nothing
        Me.tbChemSumPass1PermeateAcreFt.gbCalcResult = Nothing
        Me.tbChemSumPass1PermeateAcreFt.IsCalculated = False
        Me.tbChemSumPass1PermeateAcreFt.IsNumeric = True
        Me.tbChemSumPass1PermeateAcreFt.IsPermDisabled = False
        Me.tbChemSumPass1PermeateAcreFt.IsPrimary = False
        Me.tbChemSumPass1PermeateAcreFt.Location = New System.Drawing.Point(129, 174)
        Me.tbChemSumPass1PermeateAcreFt.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSumPass1PermeateAcreFt.Max = 1.7976931348623157E+308R
        Me.tbChemSumPass1PermeateAcreFt.Max2 = 1.7976931348623157E+308R
        Me.tbChemSumPass1PermeateAcreFt.Max3 = 1.7976931348623157E+308R
        Me.tbChemSumPass1PermeateAcreFt.mcMonthCalender = Nothing
        Me.tbChemSumPass1PermeateAcreFt.Min = 0.0R
        Me.tbChemSumPass1PermeateAcreFt.Name = "tbChemSumPass1PermeateAcreFt"
        Me.tbChemSumPass1PermeateAcreFt.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSumPass1PermeateAcreFt.PreClickValidationPassed = False
        Me.tbChemSumPass1PermeateAcreFt.ReferenceTextBoxes = Nothing
        Me.tbChemSumPass1PermeateAcreFt.ResetValueAfterMessage = True
        Me.tbChemSumPass1PermeateAcreFt.ReverseMax = False
        Me.tbChemSumPass1PermeateAcreFt.ShowMaxError = True
        Me.tbChemSumPass1PermeateAcreFt.ShowMinError = True
        Me.tbChemSumPass1PermeateAcreFt.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSumPass1PermeateAcreFt.TabIndex = 42
        Me.tbChemSumPass1PermeateAcreFt.TabStop = False
        Me.tbChemSumPass1PermeateAcreFt.Text = "0.000"
        Me.tbChemSumPass1PermeateAcreFt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSumPass1PermeateAcreFt.Value = 0.0R
        '
        'lblDollerMillionM3
        '
        Me.lblDollerMillionM3.AutoSize = True
        Me.lblDollerMillionM3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDollerMillionM3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDollerMillionM3.ForeColor = System.Drawing.Color.Black
        Me.lblDollerMillionM3.Location = New System.Drawing.Point(4, 144)
        Me.lblDollerMillionM3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDollerMillionM3.Name = "lblDollerMillionM3"
        Me.lblDollerMillionM3.Size = New System.Drawing.Size(82, 26)
        Me.lblDollerMillionM3.TabIndex = 36
        Me.lblDollerMillionM3.Text = "$/million m3"
        Me.lblDollerMillionM3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LsLabel21
        '
        Me.LsLabel21.AutoSize = True
        Me.LsLabel21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LsLabel21.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel21.ForeColor = System.Drawing.Color.Black
        Me.LsLabel21.Location = New System.Drawing.Point(129, 20)
        Me.LsLabel21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel21.Name = "LsLabel21"
        Me.LsLabel21.Size = New System.Drawing.Size(77, 20)
        Me.LsLabel21.TabIndex = 36
        Me.LsLabel21.Text = "Pass 1"
        Me.LsLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChem_Sum_Pass2Text
        '
        Me.lblChem_Sum_Pass2Text.AutoSize = True
        Me.lblChem_Sum_Pass2Text.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChem_Sum_Pass2Text.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChem_Sum_Pass2Text.ForeColor = System.Drawing.Color.Black
        Me.lblChem_Sum_Pass2Text.Location = New System.Drawing.Point(214, 20)
        Me.lblChem_Sum_Pass2Text.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChem_Sum_Pass2Text.Name = "lblChem_Sum_Pass2Text"
        Me.lblChem_Sum_Pass2Text.Size = New System.Drawing.Size(77, 20)
        Me.lblChem_Sum_Pass2Text.TabIndex = 17
        Me.lblChem_Sum_Pass2Text.Text = "Pass 2"
        Me.lblChem_Sum_Pass2Text.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblChem_Sum_PermeateText
        '
        Me.lblChem_Sum_PermeateText.AutoSize = True
        Me.lblChem_Sum_PermeateText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblChem_Sum_PermeateText.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChem_Sum_PermeateText.ForeColor = System.Drawing.Color.Black
        Me.lblChem_Sum_PermeateText.Location = New System.Drawing.Point(214, 0)
        Me.lblChem_Sum_PermeateText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChem_Sum_PermeateText.Name = "lblChem_Sum_PermeateText"
        Me.lblChem_Sum_PermeateText.Size = New System.Drawing.Size(77, 20)
        Me.lblChem_Sum_PermeateText.TabIndex = 16
        Me.lblChem_Sum_PermeateText.Text = "Permeate"
        Me.lblChem_Sum_PermeateText.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDollerMillionUSgal
        '
        Me.lblDollerMillionUSgal.AutoSize = True
        Me.lblDollerMillionUSgal.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDollerMillionUSgal.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDollerMillionUSgal.ForeColor = System.Drawing.Color.Black
        Me.lblDollerMillionUSgal.Location = New System.Drawing.Point(4, 118)
        Me.lblDollerMillionUSgal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDollerMillionUSgal.Name = "lblDollerMillionUSgal"
        Me.lblDollerMillionUSgal.Size = New System.Drawing.Size(99, 26)
        Me.lblDollerMillionUSgal.TabIndex = 11
        Me.lblDollerMillionUSgal.Text = "$/million USgal"
        Me.lblDollerMillionUSgal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDollerMillionLitres
        '
        Me.lblDollerMillionLitres.AutoSize = True
        Me.lblDollerMillionLitres.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDollerMillionLitres.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDollerMillionLitres.ForeColor = System.Drawing.Color.Black
        Me.lblDollerMillionLitres.Location = New System.Drawing.Point(4, 92)
        Me.lblDollerMillionLitres.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDollerMillionLitres.Name = "lblDollerMillionLitres"
        Me.lblDollerMillionLitres.Size = New System.Drawing.Size(94, 26)
        Me.lblDollerMillionLitres.TabIndex = 10
        Me.lblDollerMillionLitres.Text = "$/million litres"
        Me.lblDollerMillionLitres.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDollerKgal
        '
        Me.lblDollerKgal.AutoSize = True
        Me.lblDollerKgal.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDollerKgal.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDollerKgal.ForeColor = System.Drawing.Color.Black
        Me.lblDollerKgal.Location = New System.Drawing.Point(4, 66)
        Me.lblDollerKgal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDollerKgal.Name = "lblDollerKgal"
        Me.lblDollerKgal.Size = New System.Drawing.Size(46, 26)
        Me.lblDollerKgal.TabIndex = 9
        Me.lblDollerKgal.Text = "$/kgal"
        Me.lblDollerKgal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDollerM3
        '
        Me.lblDollerM3.AutoSize = True
        Me.lblDollerM3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDollerM3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDollerM3.ForeColor = System.Drawing.Color.Black
        Me.lblDollerM3.Location = New System.Drawing.Point(4, 40)
        Me.lblDollerM3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDollerM3.Name = "lblDollerM3"
        Me.lblDollerM3.Size = New System.Drawing.Size(39, 26)
        Me.lblDollerM3.TabIndex = 5
        Me.lblDollerM3.Text = "$/m3"
        Me.lblDollerM3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemSumPass2PermeateMillionLitres
        '
        Me.tbChemSumPass2PermeateMillionLitres.AllowAboveMaximum = False
        Me.tbChemSumPass2PermeateMillionLitres.AllowBelowMinimum = False
        Me.tbChemSumPass2PermeateMillionLitres.AllowBlank = False
        Me.tbChemSumPass2PermeateMillionLitres.AllowDecimal = False
        Me.tbChemSumPass2PermeateMillionLitres.AllowNegative = False
        Me.tbChemSumPass2PermeateMillionLitres.BackColor = System.Drawing.Color.White
        Me.tbChemSumPass2PermeateMillionLitres.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSumPass2PermeateMillionLitres.CommaAsDecimal = False
        Me.tbChemSumPass2PermeateMillionLitres.DecimalPlaces = 2
        Me.tbChemSumPass2PermeateMillionLitres.Enabled = False
        Me.tbChemSumPass2PermeateMillionLitres.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSumPass2PermeateMillionLitres.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSumPass2PermeateMillionLitres.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSumPass2PermeateMillionLitres.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSumPass2PermeateMillionLitres.FixedDecimal = False
        Me.tbChemSumPass2PermeateMillionLitres.Flashing = False
        Me.tbChemSumPass2PermeateMillionLitres.FlashSecs = 5
        Me.tbChemSumPass2PermeateMillionLitres.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSumPass2PermeateMillionLitres.ForeColor = System.Drawing.Color.Black
        Me.tbChemSumPass2PermeateMillionLitres.frmLeft = Nothing
        Me.tbChemSumPass2PermeateMillionLitres.frmRight = Nothing
        Me.tbChemSumPass2PermeateMillionLitres.gbCalcResult = Nothing
        Me.tbChemSumPass2PermeateMillionLitres.IsCalculated = False
        Me.tbChemSumPass2PermeateMillionLitres.IsNumeric = True
        Me.tbChemSumPass2PermeateMillionLitres.IsPermDisabled = False
        Me.tbChemSumPass2PermeateMillionLitres.IsPrimary = False
        Me.tbChemSumPass2PermeateMillionLitres.Location = New System.Drawing.Point(214, 96)
        Me.tbChemSumPass2PermeateMillionLitres.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSumPass2PermeateMillionLitres.Max = 1.7976931348623157E+308R
        Me.tbChemSumPass2PermeateMillionLitres.Max2 = 1.7976931348623157E+308R
        Me.tbChemSumPass2PermeateMillionLitres.Max3 = 1.7976931348623157E+308R
        Me.tbChemSumPass2PermeateMillionLitres.mcMonthCalender = Nothing
        Me.tbChemSumPass2PermeateMillionLitres.Min = 0.0R
        Me.tbChemSumPass2PermeateMillionLitres.Name = "tbChemSumPass2PermeateMillionLitres"
        Me.tbChemSumPass2PermeateMillionLitres.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSumPass2PermeateMillionLitres.PreClickValidationPassed = False
        Me.tbChemSumPass2PermeateMillionLitres.ReferenceTextBoxes = Nothing
        Me.tbChemSumPass2PermeateMillionLitres.ResetValueAfterMessage = True
        Me.tbChemSumPass2PermeateMillionLitres.ReverseMax = False
        Me.tbChemSumPass2PermeateMillionLitres.ShowMaxError = True
        Me.tbChemSumPass2PermeateMillionLitres.ShowMinError = True
        Me.tbChemSumPass2PermeateMillionLitres.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSumPass2PermeateMillionLitres.TabIndex = 14
        Me.tbChemSumPass2PermeateMillionLitres.TabStop = False
        Me.tbChemSumPass2PermeateMillionLitres.Text = "0.000"
        Me.tbChemSumPass2PermeateMillionLitres.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSumPass2PermeateMillionLitres.Value = 0.0R
        '
        'tbChemSumPass2PermeateKGal
        '
        Me.tbChemSumPass2PermeateKGal.AllowAboveMaximum = False
        Me.tbChemSumPass2PermeateKGal.AllowBelowMinimum = False
        Me.tbChemSumPass2PermeateKGal.AllowBlank = False
        Me.tbChemSumPass2PermeateKGal.AllowDecimal = False
        Me.tbChemSumPass2PermeateKGal.AllowNegative = False
        Me.tbChemSumPass2PermeateKGal.BackColor = System.Drawing.Color.White
        Me.tbChemSumPass2PermeateKGal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSumPass2PermeateKGal.CommaAsDecimal = False
        Me.tbChemSumPass2PermeateKGal.DecimalPlaces = 2
        Me.tbChemSumPass2PermeateKGal.Enabled = False
        Me.tbChemSumPass2PermeateKGal.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSumPass2PermeateKGal.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSumPass2PermeateKGal.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSumPass2PermeateKGal.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSumPass2PermeateKGal.FixedDecimal = False
        Me.tbChemSumPass2PermeateKGal.Flashing = False
        Me.tbChemSumPass2PermeateKGal.FlashSecs = 5
        Me.tbChemSumPass2PermeateKGal.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSumPass2PermeateKGal.ForeColor = System.Drawing.Color.Black
        Me.tbChemSumPass2PermeateKGal.frmLeft = Nothing
        Me.tbChemSumPass2PermeateKGal.frmRight = Nothing
        Me.tbChemSumPass2PermeateKGal.gbCalcResult = Nothing
        Me.tbChemSumPass2PermeateKGal.IsCalculated = False
        Me.tbChemSumPass2PermeateKGal.IsNumeric = True
        Me.tbChemSumPass2PermeateKGal.IsPermDisabled = False
        Me.tbChemSumPass2PermeateKGal.IsPrimary = False
        Me.tbChemSumPass2PermeateKGal.Location = New System.Drawing.Point(214, 70)
        Me.tbChemSumPass2PermeateKGal.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSumPass2PermeateKGal.Max = 1.7976931348623157E+308R
        Me.tbChemSumPass2PermeateKGal.Max2 = 1.7976931348623157E+308R
        Me.tbChemSumPass2PermeateKGal.Max3 = 1.7976931348623157E+308R
        Me.tbChemSumPass2PermeateKGal.mcMonthCalender = Nothing
        Me.tbChemSumPass2PermeateKGal.Min = 0.0R
        Me.tbChemSumPass2PermeateKGal.Name = "tbChemSumPass2PermeateKGal"
        Me.tbChemSumPass2PermeateKGal.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSumPass2PermeateKGal.PreClickValidationPassed = False
        Me.tbChemSumPass2PermeateKGal.ReferenceTextBoxes = Nothing
        Me.tbChemSumPass2PermeateKGal.ResetValueAfterMessage = True
        Me.tbChemSumPass2PermeateKGal.ReverseMax = False
        Me.tbChemSumPass2PermeateKGal.ShowMaxError = True
        Me.tbChemSumPass2PermeateKGal.ShowMinError = True
        Me.tbChemSumPass2PermeateKGal.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSumPass2PermeateKGal.TabIndex = 10
        Me.tbChemSumPass2PermeateKGal.TabStop = False
        Me.tbChemSumPass2PermeateKGal.Text = "0.000"
        Me.tbChemSumPass2PermeateKGal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSumPass2PermeateKGal.Value = 0.0R
        '
        'tbChemSumPass2PermeateM3
        '
        Me.tbChemSumPass2PermeateM3.AllowAboveMaximum = False
        Me.tbChemSumPass2PermeateM3.AllowBelowMinimum = False
        Me.tbChemSumPass2PermeateM3.AllowBlank = False
        Me.tbChemSumPass2PermeateM3.AllowDecimal = False
        Me.tbChemSumPass2PermeateM3.AllowNegative = False
        Me.tbChemSumPass2PermeateM3.BackColor = System.Drawing.Color.White
        Me.tbChemSumPass2PermeateM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSumPass2PermeateM3.CommaAsDecimal = False
        Me.tbChemSumPass2PermeateM3.DecimalPlaces = 2
        Me.tbChemSumPass2PermeateM3.Dock = System.Windows.Forms.DockStyle.Left
        Me.tbChemSumPass2PermeateM3.Enabled = False
        Me.tbChemSumPass2PermeateM3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSumPass2PermeateM3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSumPass2PermeateM3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSumPass2PermeateM3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSumPass2PermeateM3.FixedDecimal = False
        Me.tbChemSumPass2PermeateM3.Flashing = False
        Me.tbChemSumPass2PermeateM3.FlashSecs = 5
        Me.tbChemSumPass2PermeateM3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSumPass2PermeateM3.ForeColor = System.Drawing.Color.Black
        Me.tbChemSumPass2PermeateM3.frmLeft = Nothing
        Me.tbChemSumPass2PermeateM3.frmRight = Nothing
        Me.tbChemSumPass2PermeateM3.gbCalcResult = Nothing
        Me.tbChemSumPass2PermeateM3.IsCalculated = False
        Me.tbChemSumPass2PermeateM3.IsNumeric = True
        Me.tbChemSumPass2PermeateM3.IsPermDisabled = False
        Me.tbChemSumPass2PermeateM3.IsPrimary = False
        Me.tbChemSumPass2PermeateM3.Location = New System.Drawing.Point(214, 44)
        Me.tbChemSumPass2PermeateM3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSumPass2PermeateM3.Max = 1.7976931348623157E+308R
        Me.tbChemSumPass2PermeateM3.Max2 = 1.7976931348623157E+308R
        Me.tbChemSumPass2PermeateM3.Max3 = 1.7976931348623157E+308R
        Me.tbChemSumPass2PermeateM3.mcMonthCalender = Nothing
        Me.tbChemSumPass2PermeateM3.Min = 0.0R
        Me.tbChemSumPass2PermeateM3.Name = "tbChemSumPass2PermeateM3"
        Me.tbChemSumPass2PermeateM3.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSumPass2PermeateM3.PreClickValidationPassed = False
        Me.tbChemSumPass2PermeateM3.ReferenceTextBoxes = Nothing
        Me.tbChemSumPass2PermeateM3.ResetValueAfterMessage = True
        Me.tbChemSumPass2PermeateM3.ReverseMax = False
        Me.tbChemSumPass2PermeateM3.ShowMaxError = True
        Me.tbChemSumPass2PermeateM3.ShowMinError = True
        Me.tbChemSumPass2PermeateM3.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSumPass2PermeateM3.TabIndex = 9
        Me.tbChemSumPass2PermeateM3.TabStop = False
        Me.tbChemSumPass2PermeateM3.Text = "0.000"
        Me.tbChemSumPass2PermeateM3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSumPass2PermeateM3.Value = 0.0R
        '
        'tbChemSumPass1PermeateM3
        '
        Me.tbChemSumPass1PermeateM3.AllowAboveMaximum = False
        Me.tbChemSumPass1PermeateM3.AllowBelowMinimum = False
        Me.tbChemSumPass1PermeateM3.AllowBlank = False
        Me.tbChemSumPass1PermeateM3.AllowDecimal = False
        Me.tbChemSumPass1PermeateM3.AllowNegative = False
        Me.tbChemSumPass1PermeateM3.BackColor = System.Drawing.Color.White
        Me.tbChemSumPass1PermeateM3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSumPass1PermeateM3.CommaAsDecimal = False
        Me.tbChemSumPass1PermeateM3.DecimalPlaces = 2
        Me.tbChemSumPass1PermeateM3.Enabled = False
    End Sub

End Class
