Partial Class frmImsFinal
    Inherits frmBaseForms

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart21()
        Me.tbPwrPumpEfficiencyErdBoost.AllowBlank = False
        Me.tbPwrPumpEfficiencyErdBoost.AllowDecimal = False
        Me.tbPwrPumpEfficiencyErdBoost.AllowNegative = False
        Me.tbPwrPumpEfficiencyErdBoost.BackColor = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyErdBoost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpEfficiencyErdBoost.CommaAsDecimal = False
        Me.tbPwrPumpEfficiencyErdBoost.DecimalPlaces = 1
        Me.tbPwrPumpEfficiencyErdBoost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpEfficiencyErdBoost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyErdBoost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpEfficiencyErdBoost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpEfficiencyErdBoost.FixedDecimal = True
        Me.tbPwrPumpEfficiencyErdBoost.Flashing = False
        Me.tbPwrPumpEfficiencyErdBoost.FlashSecs = 5
        Me.tbPwrPumpEfficiencyErdBoost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpEfficiencyErdBoost.ForeColor = System.Drawing.Color.White
        Me.tbPwrPumpEfficiencyErdBoost.frmLeft = Nothing
        Me.tbPwrPumpEfficiencyErdBoost.frmRight = Nothing
        Me.tbPwrPumpEfficiencyErdBoost.gbCalcResult = Nothing
        Me.tbPwrPumpEfficiencyErdBoost.IsCalculated = False
        Me.tbPwrPumpEfficiencyErdBoost.IsNumeric = True
        Me.tbPwrPumpEfficiencyErdBoost.IsPermDisabled = False
        Me.tbPwrPumpEfficiencyErdBoost.IsPrimary = False
        Me.tbPwrPumpEfficiencyErdBoost.Location = New System.Drawing.Point(4, 108)
        Me.tbPwrPumpEfficiencyErdBoost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpEfficiencyErdBoost.Max = 98.0R
        Me.tbPwrPumpEfficiencyErdBoost.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyErdBoost.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyErdBoost.mcMonthCalender = Nothing
        Me.tbPwrPumpEfficiencyErdBoost.Min = 40.0R
        Me.tbPwrPumpEfficiencyErdBoost.Name = "tbPwrPumpEfficiencyErdBoost"
        Me.tbPwrPumpEfficiencyErdBoost.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpEfficiencyErdBoost.PreClickValidationPassed = False
        Me.tbPwrPumpEfficiencyErdBoost.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpEfficiencyErdBoost.ResetValueAfterMessage = True
        Me.tbPwrPumpEfficiencyErdBoost.ReverseMax = False
        Me.tbPwrPumpEfficiencyErdBoost.ShowMaxError = True
        Me.tbPwrPumpEfficiencyErdBoost.ShowMinError = True
        Me.tbPwrPumpEfficiencyErdBoost.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpEfficiencyErdBoost.TabIndex = 85
        Me.tbPwrPumpEfficiencyErdBoost.Text = "0.0"
        Me.tbPwrPumpEfficiencyErdBoost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpEfficiencyErdBoost.Value = 0.0R
        '
        'tbPwrMotorEfficiencyERDBoost
        '
        Me.tbPwrMotorEfficiencyERDBoost.AllowAboveMaximum = False
        Me.tbPwrMotorEfficiencyERDBoost.AllowBelowMinimum = False
        Me.tbPwrMotorEfficiencyERDBoost.AllowBlank = False
        Me.tbPwrMotorEfficiencyERDBoost.AllowDecimal = False
        Me.tbPwrMotorEfficiencyERDBoost.AllowNegative = False
        Me.tbPwrMotorEfficiencyERDBoost.BackColor = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyERDBoost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrMotorEfficiencyERDBoost.CommaAsDecimal = False
        Me.tbPwrMotorEfficiencyERDBoost.DecimalPlaces = 1
        Me.tbPwrMotorEfficiencyERDBoost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrMotorEfficiencyERDBoost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyERDBoost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrMotorEfficiencyERDBoost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrMotorEfficiencyERDBoost.FixedDecimal = True
        Me.tbPwrMotorEfficiencyERDBoost.Flashing = False
        Me.tbPwrMotorEfficiencyERDBoost.FlashSecs = 5
        Me.tbPwrMotorEfficiencyERDBoost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrMotorEfficiencyERDBoost.ForeColor = System.Drawing.Color.White
        Me.tbPwrMotorEfficiencyERDBoost.frmLeft = Nothing
        Me.tbPwrMotorEfficiencyERDBoost.frmRight = Nothing
        Me.tbPwrMotorEfficiencyERDBoost.gbCalcResult = Nothing
        Me.tbPwrMotorEfficiencyERDBoost.IsCalculated = False
        Me.tbPwrMotorEfficiencyERDBoost.IsNumeric = True
        Me.tbPwrMotorEfficiencyERDBoost.IsPermDisabled = False
        Me.tbPwrMotorEfficiencyERDBoost.IsPrimary = False
        Me.tbPwrMotorEfficiencyERDBoost.Location = New System.Drawing.Point(4, 134)
        Me.tbPwrMotorEfficiencyERDBoost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrMotorEfficiencyERDBoost.Max = 98.0R
        Me.tbPwrMotorEfficiencyERDBoost.Max2 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyERDBoost.Max3 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyERDBoost.mcMonthCalender = Nothing
        Me.tbPwrMotorEfficiencyERDBoost.Min = 40.0R
        Me.tbPwrMotorEfficiencyERDBoost.Name = "tbPwrMotorEfficiencyERDBoost"
        Me.tbPwrMotorEfficiencyERDBoost.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrMotorEfficiencyERDBoost.PreClickValidationPassed = False
        Me.tbPwrMotorEfficiencyERDBoost.ReferenceTextBoxes = Nothing
        Me.tbPwrMotorEfficiencyERDBoost.ResetValueAfterMessage = True
        Me.tbPwrMotorEfficiencyERDBoost.ReverseMax = False
        Me.tbPwrMotorEfficiencyERDBoost.ShowMaxError = True
        Me.tbPwrMotorEfficiencyERDBoost.ShowMinError = True
        Me.tbPwrMotorEfficiencyERDBoost.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrMotorEfficiencyERDBoost.TabIndex = 88
        Me.tbPwrMotorEfficiencyERDBoost.Text = "0.0"
        Me.tbPwrMotorEfficiencyERDBoost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrMotorEfficiencyERDBoost.Value = 0.0R
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(27, 18)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 14)
        Me.Label28.TabIndex = 125
        Me.Label28.Text = "boost"
        '
        'Panel22
        '
        Me.Panel22.Location = New System.Drawing.Point(93, 5)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(86, 362)
        Me.Panel22.TabIndex = 123
        Me.Panel22.Visible = False
        '
        'lblERDBoost
        '
        Me.lblERDBoost.AutoSize = True
        Me.lblERDBoost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERDBoost.Location = New System.Drawing.Point(31, 1)
        Me.lblERDBoost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblERDBoost.Name = "lblERDBoost"
        Me.lblERDBoost.Size = New System.Drawing.Size(34, 14)
        Me.lblERDBoost.TabIndex = 6
        Me.lblERDBoost.Text = "ERD"
        '
        'pnlPwrBoosterstage2
        '
        Me.pnlPwrBoosterstage2.BackColor = System.Drawing.Color.Transparent
        Me.pnlPwrBoosterstage2.Controls.Add(Me.TableLayoutPanel4)
        Me.pnlPwrBoosterstage2.Controls.Add(Me.lblBoosterStage1)
        Me.pnlPwrBoosterstage2.Controls.Add(Me.lblStage2)
        Me.pnlPwrBoosterstage2.Location = New System.Drawing.Point(575, 33)
        Me.pnlPwrBoosterstage2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPwrBoosterstage2.Name = "pnlPwrBoosterstage2"
        Me.pnlPwrBoosterstage2.Size = New System.Drawing.Size(94, 285)
        Me.pnlPwrBoosterstage2.TabIndex = 123
        Me.pnlPwrBoosterstage2.Visible = False
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.tbPwrPowerStgPassBoosterStage2BHP, 0, 8)
        Me.TableLayoutPanel4.Controls.Add(Me.tbPwrVFDEfficiencyBoosterStage2, 0, 6)
        Me.TableLayoutPanel4.Controls.Add(Me.tbPwrFeedPressureBoosterStage2, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.tbPwrPowerStgPassBoosterStage2Kw, 0, 7)
        Me.TableLayoutPanel4.Controls.Add(Me.tbPwrPumpFeedFlowBoosterStage2, 0, 2)
        Me.TableLayoutPanel4.Controls.Add(Me.tbPwrPumpEfficiencyBoosterStage2, 0, 4)
        Me.TableLayoutPanel4.Controls.Add(Me.tbPwrMotorEfficiencyBoosterstage2, 0, 5)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 43)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 9
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(94, 238)
        Me.TableLayoutPanel4.TabIndex = 6
        '
        'tbPwrPowerStgPassBoosterStage2BHP
        '
        Me.tbPwrPowerStgPassBoosterStage2BHP.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage2BHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage2BHP.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage2BHP.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage2BHP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage2BHP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage2BHP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage2BHP.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage2BHP.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage2BHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage2BHP.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage2BHP.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage2BHP.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage2BHP.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage2BHP.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage2BHP.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.Location = New System.Drawing.Point(4, 212)
        Me.tbPwrPowerStgPassBoosterStage2BHP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage2BHP.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage2BHP.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage2BHP.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage2BHP.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage2BHP.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage2BHP.Name = "tbPwrPowerStgPassBoosterStage2BHP"
        Me.tbPwrPowerStgPassBoosterStage2BHP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage2BHP.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage2BHP.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage2BHP.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage2BHP.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage2BHP.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage2BHP.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassBoosterStage2BHP.TabIndex = 126
        Me.tbPwrPowerStgPassBoosterStage2BHP.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage2BHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage2BHP.Value = 0.0R
        '
        'tbPwrVFDEfficiencyBoosterStage2
        '
        Me.tbPwrVFDEfficiencyBoosterStage2.AllowAboveMaximum = False
        Me.tbPwrVFDEfficiencyBoosterStage2.AllowBelowMinimum = False
        Me.tbPwrVFDEfficiencyBoosterStage2.AllowBlank = False
        Me.tbPwrVFDEfficiencyBoosterStage2.AllowDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage2.AllowNegative = False
        Me.tbPwrVFDEfficiencyBoosterStage2.BackColor = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrVFDEfficiencyBoosterStage2.CommaAsDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage2.DecimalPlaces = 1
        Me.tbPwrVFDEfficiencyBoosterStage2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrVFDEfficiencyBoosterStage2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrVFDEfficiencyBoosterStage2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrVFDEfficiencyBoosterStage2.FixedDecimal = True
        Me.tbPwrVFDEfficiencyBoosterStage2.Flashing = False
        Me.tbPwrVFDEfficiencyBoosterStage2.FlashSecs = 5
        Me.tbPwrVFDEfficiencyBoosterStage2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrVFDEfficiencyBoosterStage2.ForeColor = System.Drawing.Color.White
        Me.tbPwrVFDEfficiencyBoosterStage2.frmLeft = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage2.frmRight = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage2.gbCalcResult = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage2.IsCalculated = False
        Me.tbPwrVFDEfficiencyBoosterStage2.IsNumeric = True
        Me.tbPwrVFDEfficiencyBoosterStage2.IsPermDisabled = False
        Me.tbPwrVFDEfficiencyBoosterStage2.IsPrimary = False
        Me.tbPwrVFDEfficiencyBoosterStage2.Location = New System.Drawing.Point(4, 160)
        Me.tbPwrVFDEfficiencyBoosterStage2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrVFDEfficiencyBoosterStage2.Max = 100.0R
        Me.tbPwrVFDEfficiencyBoosterStage2.Max2 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage2.Max3 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage2.mcMonthCalender = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage2.Min = 90.0R
        Me.tbPwrVFDEfficiencyBoosterStage2.Name = "tbPwrVFDEfficiencyBoosterStage2"
        Me.tbPwrVFDEfficiencyBoosterStage2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrVFDEfficiencyBoosterStage2.PreClickValidationPassed = False
        Me.tbPwrVFDEfficiencyBoosterStage2.ReferenceTextBoxes = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage2.ResetValueAfterMessage = True
        Me.tbPwrVFDEfficiencyBoosterStage2.ReverseMax = False
        Me.tbPwrVFDEfficiencyBoosterStage2.ShowMaxError = True
        Me.tbPwrVFDEfficiencyBoosterStage2.ShowMinError = True
        Me.tbPwrVFDEfficiencyBoosterStage2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrVFDEfficiencyBoosterStage2.TabIndex = 128
        Me.tbPwrVFDEfficiencyBoosterStage2.Text = "0.0"
        Me.tbPwrVFDEfficiencyBoosterStage2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrVFDEfficiencyBoosterStage2.Value = 0.0R
        '
        'tbPwrFeedPressureBoosterStage2
        '
        Me.tbPwrFeedPressureBoosterStage2.AllowAboveMaximum = False
        Me.tbPwrFeedPressureBoosterStage2.AllowBelowMinimum = False
        Me.tbPwrFeedPressureBoosterStage2.AllowBlank = False
        Me.tbPwrFeedPressureBoosterStage2.AllowDecimal = False
        Me.tbPwrFeedPressureBoosterStage2.AllowNegative = False
        Me.tbPwrFeedPressureBoosterStage2.BackColor = System.Drawing.Color.White
        Me.tbPwrFeedPressureBoosterStage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrFeedPressureBoosterStage2.CommaAsDecimal = False
        Me.tbPwrFeedPressureBoosterStage2.DecimalPlaces = 1
        Me.tbPwrFeedPressureBoosterStage2.Enabled = False
        Me.tbPwrFeedPressureBoosterStage2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrFeedPressureBoosterStage2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrFeedPressureBoosterStage2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrFeedPressureBoosterStage2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrFeedPressureBoosterStage2.FixedDecimal = True
        Me.tbPwrFeedPressureBoosterStage2.Flashing = False
        Me.tbPwrFeedPressureBoosterStage2.FlashSecs = 5
        Me.tbPwrFeedPressureBoosterStage2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrFeedPressureBoosterStage2.ForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage2.frmLeft = Nothing
        Me.tbPwrFeedPressureBoosterStage2.frmRight = Nothing
        Me.tbPwrFeedPressureBoosterStage2.gbCalcResult = Nothing
        Me.tbPwrFeedPressureBoosterStage2.IsCalculated = False
        Me.tbPwrFeedPressureBoosterStage2.IsNumeric = True
        Me.tbPwrFeedPressureBoosterStage2.IsPermDisabled = False
        Me.tbPwrFeedPressureBoosterStage2.IsPrimary = False
        Me.tbPwrFeedPressureBoosterStage2.Location = New System.Drawing.Point(4, 4)
        Me.tbPwrFeedPressureBoosterStage2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrFeedPressureBoosterStage2.Max = 999999.0R
        Me.tbPwrFeedPressureBoosterStage2.Max2 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage2.Max3 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage2.mcMonthCalender = Nothing
        Me.tbPwrFeedPressureBoosterStage2.Min = 0.0R
        Me.tbPwrFeedPressureBoosterStage2.Name = "tbPwrFeedPressureBoosterStage2"
        Me.tbPwrFeedPressureBoosterStage2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage2.PreClickValidationPassed = False
        Me.tbPwrFeedPressureBoosterStage2.ReferenceTextBoxes = Nothing
        Me.tbPwrFeedPressureBoosterStage2.ResetValueAfterMessage = True
        Me.tbPwrFeedPressureBoosterStage2.ReverseMax = False
        Me.tbPwrFeedPressureBoosterStage2.ShowMaxError = True
        Me.tbPwrFeedPressureBoosterStage2.ShowMinError = True
        Me.tbPwrFeedPressureBoosterStage2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrFeedPressureBoosterStage2.TabIndex = 98
        Me.tbPwrFeedPressureBoosterStage2.Text = "0.0"
        Me.tbPwrFeedPressureBoosterStage2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrFeedPressureBoosterStage2.Value = 0.0R
        '
        'tbPwrPowerStgPassBoosterStage2Kw
        '
        Me.tbPwrPowerStgPassBoosterStage2Kw.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage2Kw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage2Kw.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage2Kw.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage2Kw.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage2Kw.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage2Kw.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage2Kw.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage2Kw.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage2Kw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage2Kw.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage2Kw.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage2Kw.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage2Kw.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage2Kw.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage2Kw.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.Location = New System.Drawing.Point(4, 186)
        Me.tbPwrPowerStgPassBoosterStage2Kw.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage2Kw.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage2Kw.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage2Kw.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage2Kw.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage2Kw.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage2Kw.Name = "tbPwrPowerStgPassBoosterStage2Kw"
        Me.tbPwrPowerStgPassBoosterStage2Kw.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage2Kw.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage2Kw.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage2Kw.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage2Kw.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage2Kw.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage2Kw.Size = New System.Drawing.Size(89, 21)
        Me.tbPwrPowerStgPassBoosterStage2Kw.TabIndex = 104
        Me.tbPwrPowerStgPassBoosterStage2Kw.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage2Kw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage2Kw.Value = 0.0R
        '
        'tbPwrPumpFeedFlowBoosterStage2
        '
        Me.tbPwrPumpFeedFlowBoosterStage2.AllowAboveMaximum = False
        Me.tbPwrPumpFeedFlowBoosterStage2.AllowBelowMinimum = False
        Me.tbPwrPumpFeedFlowBoosterStage2.AllowBlank = False
        Me.tbPwrPumpFeedFlowBoosterStage2.AllowDecimal = False
        Me.tbPwrPumpFeedFlowBoosterStage2.AllowNegative = False
        Me.tbPwrPumpFeedFlowBoosterStage2.BackColor = System.Drawing.Color.White
        Me.tbPwrPumpFeedFlowBoosterStage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpFeedFlowBoosterStage2.CommaAsDecimal = False
        Me.tbPwrPumpFeedFlowBoosterStage2.DecimalPlaces = 1
        Me.tbPwrPumpFeedFlowBoosterStage2.Enabled = False
        Me.tbPwrPumpFeedFlowBoosterStage2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpFeedFlowBoosterStage2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpFeedFlowBoosterStage2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpFeedFlowBoosterStage2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpFeedFlowBoosterStage2.FixedDecimal = True
        Me.tbPwrPumpFeedFlowBoosterStage2.Flashing = False
        Me.tbPwrPumpFeedFlowBoosterStage2.FlashSecs = 5
        Me.tbPwrPumpFeedFlowBoosterStage2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpFeedFlowBoosterStage2.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage2.frmLeft = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage2.frmRight = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage2.gbCalcResult = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage2.IsCalculated = False
        Me.tbPwrPumpFeedFlowBoosterStage2.IsNumeric = True
        Me.tbPwrPumpFeedFlowBoosterStage2.IsPermDisabled = False
        Me.tbPwrPumpFeedFlowBoosterStage2.IsPrimary = False
        Me.tbPwrPumpFeedFlowBoosterStage2.Location = New System.Drawing.Point(4, 56)
        Me.tbPwrPumpFeedFlowBoosterStage2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpFeedFlowBoosterStage2.Max = 720000000.0R
        Me.tbPwrPumpFeedFlowBoosterStage2.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage2.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage2.mcMonthCalender = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage2.Min = 0.0R
        Me.tbPwrPumpFeedFlowBoosterStage2.Name = "tbPwrPumpFeedFlowBoosterStage2"
        Me.tbPwrPumpFeedFlowBoosterStage2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage2.PreClickValidationPassed = False
        Me.tbPwrPumpFeedFlowBoosterStage2.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage2.ResetValueAfterMessage = True
        Me.tbPwrPumpFeedFlowBoosterStage2.ReverseMax = False
        Me.tbPwrPumpFeedFlowBoosterStage2.ShowMaxError = True
        Me.tbPwrPumpFeedFlowBoosterStage2.ShowMinError = True
        Me.tbPwrPumpFeedFlowBoosterStage2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpFeedFlowBoosterStage2.TabIndex = 102
        Me.tbPwrPumpFeedFlowBoosterStage2.Text = "0.0"
        Me.tbPwrPumpFeedFlowBoosterStage2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpFeedFlowBoosterStage2.Value = 0.0R
        '
        'tbPwrPumpEfficiencyBoosterStage2
        '
        Me.tbPwrPumpEfficiencyBoosterStage2.AllowAboveMaximum = False
        Me.tbPwrPumpEfficiencyBoosterStage2.AllowBelowMinimum = False
        Me.tbPwrPumpEfficiencyBoosterStage2.AllowBlank = False
        Me.tbPwrPumpEfficiencyBoosterStage2.AllowDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage2.AllowNegative = False
        Me.tbPwrPumpEfficiencyBoosterStage2.BackColor = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpEfficiencyBoosterStage2.CommaAsDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage2.DecimalPlaces = 1
        Me.tbPwrPumpEfficiencyBoosterStage2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpEfficiencyBoosterStage2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpEfficiencyBoosterStage2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpEfficiencyBoosterStage2.FixedDecimal = True
        Me.tbPwrPumpEfficiencyBoosterStage2.Flashing = False
        Me.tbPwrPumpEfficiencyBoosterStage2.FlashSecs = 5
        Me.tbPwrPumpEfficiencyBoosterStage2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpEfficiencyBoosterStage2.ForeColor = System.Drawing.Color.White
        Me.tbPwrPumpEfficiencyBoosterStage2.frmLeft = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage2.frmRight = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage2.gbCalcResult = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage2.IsCalculated = False
        Me.tbPwrPumpEfficiencyBoosterStage2.IsNumeric = True
        Me.tbPwrPumpEfficiencyBoosterStage2.IsPermDisabled = False
        Me.tbPwrPumpEfficiencyBoosterStage2.IsPrimary = False
        Me.tbPwrPumpEfficiencyBoosterStage2.Location = New System.Drawing.Point(4, 108)
        Me.tbPwrPumpEfficiencyBoosterStage2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpEfficiencyBoosterStage2.Max = 98.0R
        Me.tbPwrPumpEfficiencyBoosterStage2.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage2.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage2.mcMonthCalender = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage2.Min = 40.0R
        Me.tbPwrPumpEfficiencyBoosterStage2.Name = "tbPwrPumpEfficiencyBoosterStage2"
        Me.tbPwrPumpEfficiencyBoosterStage2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpEfficiencyBoosterStage2.PreClickValidationPassed = False
        Me.tbPwrPumpEfficiencyBoosterStage2.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage2.ResetValueAfterMessage = True
        Me.tbPwrPumpEfficiencyBoosterStage2.ReverseMax = False
        Me.tbPwrPumpEfficiencyBoosterStage2.ShowMaxError = True
        Me.tbPwrPumpEfficiencyBoosterStage2.ShowMinError = True
        Me.tbPwrPumpEfficiencyBoosterStage2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpEfficiencyBoosterStage2.TabIndex = 100
        Me.tbPwrPumpEfficiencyBoosterStage2.Text = "0.0"
        Me.tbPwrPumpEfficiencyBoosterStage2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpEfficiencyBoosterStage2.Value = 0.0R
        '
        'tbPwrMotorEfficiencyBoosterstage2
        '
        Me.tbPwrMotorEfficiencyBoosterstage2.AllowAboveMaximum = False
        Me.tbPwrMotorEfficiencyBoosterstage2.AllowBelowMinimum = False
        Me.tbPwrMotorEfficiencyBoosterstage2.AllowBlank = False
        Me.tbPwrMotorEfficiencyBoosterstage2.AllowDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage2.AllowNegative = False
        Me.tbPwrMotorEfficiencyBoosterstage2.BackColor = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrMotorEfficiencyBoosterstage2.CommaAsDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage2.DecimalPlaces = 1
        Me.tbPwrMotorEfficiencyBoosterstage2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrMotorEfficiencyBoosterstage2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrMotorEfficiencyBoosterstage2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrMotorEfficiencyBoosterstage2.FixedDecimal = True
        Me.tbPwrMotorEfficiencyBoosterstage2.Flashing = False
        Me.tbPwrMotorEfficiencyBoosterstage2.FlashSecs = 5
        Me.tbPwrMotorEfficiencyBoosterstage2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrMotorEfficiencyBoosterstage2.ForeColor = System.Drawing.Color.White
        Me.tbPwrMotorEfficiencyBoosterstage2.frmLeft = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage2.frmRight = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage2.gbCalcResult = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage2.IsCalculated = False
        Me.tbPwrMotorEfficiencyBoosterstage2.IsNumeric = True
        Me.tbPwrMotorEfficiencyBoosterstage2.IsPermDisabled = False
        Me.tbPwrMotorEfficiencyBoosterstage2.IsPrimary = False
        Me.tbPwrMotorEfficiencyBoosterstage2.Location = New System.Drawing.Point(4, 134)
        Me.tbPwrMotorEfficiencyBoosterstage2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrMotorEfficiencyBoosterstage2.Max = 98.0R
        Me.tbPwrMotorEfficiencyBoosterstage2.Max2 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage2.Max3 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage2.mcMonthCalender = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage2.Min = 40.0R
        Me.tbPwrMotorEfficiencyBoosterstage2.Name = "tbPwrMotorEfficiencyBoosterstage2"
        Me.tbPwrMotorEfficiencyBoosterstage2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrMotorEfficiencyBoosterstage2.PreClickValidationPassed = False
        Me.tbPwrMotorEfficiencyBoosterstage2.ReferenceTextBoxes = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage2.ResetValueAfterMessage = True
        Me.tbPwrMotorEfficiencyBoosterstage2.ReverseMax = False
        Me.tbPwrMotorEfficiencyBoosterstage2.ShowMaxError = True
        Me.tbPwrMotorEfficiencyBoosterstage2.ShowMinError = True
        Me.tbPwrMotorEfficiencyBoosterstage2.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrMotorEfficiencyBoosterstage2.TabIndex = 103
        Me.tbPwrMotorEfficiencyBoosterstage2.Text = "0.0"
        Me.tbPwrMotorEfficiencyBoosterstage2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrMotorEfficiencyBoosterstage2.Value = 0.0R
        '
        'lblBoosterStage1
        '
        Me.lblBoosterStage1.AutoSize = True
        Me.lblBoosterStage1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoosterStage1.Location = New System.Drawing.Point(21, 1)
        Me.lblBoosterStage1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBoosterStage1.Name = "lblBoosterStage1"
        Me.lblBoosterStage1.Size = New System.Drawing.Size(58, 14)
        Me.lblBoosterStage1.TabIndex = 8
        Me.lblBoosterStage1.Text = "Booster"
        '
        'lblStage2
        '
        Me.lblStage2.AutoSize = True
        Me.lblStage2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStage2.Location = New System.Drawing.Point(22, 18)
        Me.lblStage2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStage2.Name = "lblStage2"
        Me.lblStage2.Size = New System.Drawing.Size(56, 14)
        Me.lblStage2.TabIndex = 11
        Me.lblStage2.Text = "stage 2"
        '
        'pnlPwrBoosterstage4
        '
        Me.pnlPwrBoosterstage4.BackColor = System.Drawing.Color.Transparent
        Me.pnlPwrBoosterstage4.Controls.Add(Me.TableLayoutPanel7)
        Me.pnlPwrBoosterstage4.Controls.Add(Me.lblStage4)
        Me.pnlPwrBoosterstage4.Controls.Add(Me.Panel20)
        Me.pnlPwrBoosterstage4.Controls.Add(Me.lblBooster2)
        Me.pnlPwrBoosterstage4.Location = New System.Drawing.Point(769, 33)
        Me.pnlPwrBoosterstage4.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPwrBoosterstage4.Name = "pnlPwrBoosterstage4"
        Me.pnlPwrBoosterstage4.Size = New System.Drawing.Size(94, 285)
        Me.pnlPwrBoosterstage4.TabIndex = 123
        Me.pnlPwrBoosterstage4.Visible = False
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.tbPwrPowerStgPassBoosterStage4BHP, 0, 8)
        Me.TableLayoutPanel7.Controls.Add(Me.tbPwrVFDEfficiencyBoosterStage4, 0, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.tbPwrFeedPressureBoosterStage4, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.tbPwrPumpFeedFlowBoosterStage4, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.tbPwrPowerStgPassBoosterStage4Kw, 0, 7)
        Me.TableLayoutPanel7.Controls.Add(Me.tbPwrPumpEfficiencyBoosterStage4, 0, 4)
        Me.TableLayoutPanel7.Controls.Add(Me.tbPwrMotorEfficiencyBoosterstage4, 0, 5)
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 43)
        Me.TableLayoutPanel7.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 9
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(94, 238)
        Me.TableLayoutPanel7.TabIndex = 8
        '
        'tbPwrPowerStgPassBoosterStage4BHP
        '
        Me.tbPwrPowerStgPassBoosterStage4BHP.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage4BHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage4BHP.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage4BHP.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage4BHP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage4BHP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage4BHP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage4BHP.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage4BHP.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage4BHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage4BHP.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage4BHP.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage4BHP.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage4BHP.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage4BHP.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage4BHP.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.Location = New System.Drawing.Point(4, 212)
        Me.tbPwrPowerStgPassBoosterStage4BHP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage4BHP.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage4BHP.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage4BHP.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage4BHP.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage4BHP.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage4BHP.Name = "tbPwrPowerStgPassBoosterStage4BHP"
        Me.tbPwrPowerStgPassBoosterStage4BHP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage4BHP.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage4BHP.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage4BHP.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage4BHP.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage4BHP.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage4BHP.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassBoosterStage4BHP.TabIndex = 130
        Me.tbPwrPowerStgPassBoosterStage4BHP.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage4BHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage4BHP.Value = 0.0R
        '
        'tbPwrVFDEfficiencyBoosterStage4
        '
        Me.tbPwrVFDEfficiencyBoosterStage4.AllowAboveMaximum = False
        Me.tbPwrVFDEfficiencyBoosterStage4.AllowBelowMinimum = False
        Me.tbPwrVFDEfficiencyBoosterStage4.AllowBlank = False
        Me.tbPwrVFDEfficiencyBoosterStage4.AllowDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage4.AllowNegative = False
        Me.tbPwrVFDEfficiencyBoosterStage4.BackColor = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrVFDEfficiencyBoosterStage4.CommaAsDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage4.DecimalPlaces = 1
        Me.tbPwrVFDEfficiencyBoosterStage4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrVFDEfficiencyBoosterStage4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrVFDEfficiencyBoosterStage4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrVFDEfficiencyBoosterStage4.FixedDecimal = True
        Me.tbPwrVFDEfficiencyBoosterStage4.Flashing = False
        Me.tbPwrVFDEfficiencyBoosterStage4.FlashSecs = 5
        Me.tbPwrVFDEfficiencyBoosterStage4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrVFDEfficiencyBoosterStage4.ForeColor = System.Drawing.Color.White
        Me.tbPwrVFDEfficiencyBoosterStage4.frmLeft = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage4.frmRight = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage4.gbCalcResult = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage4.IsCalculated = False
        Me.tbPwrVFDEfficiencyBoosterStage4.IsNumeric = True
        Me.tbPwrVFDEfficiencyBoosterStage4.IsPermDisabled = False
        Me.tbPwrVFDEfficiencyBoosterStage4.IsPrimary = False
        Me.tbPwrVFDEfficiencyBoosterStage4.Location = New System.Drawing.Point(4, 160)
        Me.tbPwrVFDEfficiencyBoosterStage4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrVFDEfficiencyBoosterStage4.Max = 100.0R
        Me.tbPwrVFDEfficiencyBoosterStage4.Max2 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage4.Max3 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage4.mcMonthCalender = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage4.Min = 90.0R
        Me.tbPwrVFDEfficiencyBoosterStage4.Name = "tbPwrVFDEfficiencyBoosterStage4"
        Me.tbPwrVFDEfficiencyBoosterStage4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrVFDEfficiencyBoosterStage4.PreClickValidationPassed = False
        Me.tbPwrVFDEfficiencyBoosterStage4.ReferenceTextBoxes = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage4.ResetValueAfterMessage = True
        Me.tbPwrVFDEfficiencyBoosterStage4.ReverseMax = False
        Me.tbPwrVFDEfficiencyBoosterStage4.ShowMaxError = True
        Me.tbPwrVFDEfficiencyBoosterStage4.ShowMinError = True
        Me.tbPwrVFDEfficiencyBoosterStage4.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrVFDEfficiencyBoosterStage4.TabIndex = 130
        Me.tbPwrVFDEfficiencyBoosterStage4.Text = "0.0"
        Me.tbPwrVFDEfficiencyBoosterStage4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrVFDEfficiencyBoosterStage4.Value = 0.0R
        '
        'tbPwrFeedPressureBoosterStage4
        '
        Me.tbPwrFeedPressureBoosterStage4.AllowAboveMaximum = False
        Me.tbPwrFeedPressureBoosterStage4.AllowBelowMinimum = False
        Me.tbPwrFeedPressureBoosterStage4.AllowBlank = False
        Me.tbPwrFeedPressureBoosterStage4.AllowDecimal = False
        Me.tbPwrFeedPressureBoosterStage4.AllowNegative = False
        Me.tbPwrFeedPressureBoosterStage4.BackColor = System.Drawing.Color.White
        Me.tbPwrFeedPressureBoosterStage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrFeedPressureBoosterStage4.CommaAsDecimal = False
        Me.tbPwrFeedPressureBoosterStage4.DecimalPlaces = 1
        Me.tbPwrFeedPressureBoosterStage4.Enabled = False
        Me.tbPwrFeedPressureBoosterStage4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrFeedPressureBoosterStage4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrFeedPressureBoosterStage4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrFeedPressureBoosterStage4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrFeedPressureBoosterStage4.FixedDecimal = True
        Me.tbPwrFeedPressureBoosterStage4.Flashing = False
        Me.tbPwrFeedPressureBoosterStage4.FlashSecs = 5
        Me.tbPwrFeedPressureBoosterStage4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrFeedPressureBoosterStage4.ForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage4.frmLeft = Nothing
        Me.tbPwrFeedPressureBoosterStage4.frmRight = Nothing
        Me.tbPwrFeedPressureBoosterStage4.gbCalcResult = Nothing
        Me.tbPwrFeedPressureBoosterStage4.IsCalculated = False
        Me.tbPwrFeedPressureBoosterStage4.IsNumeric = True
        Me.tbPwrFeedPressureBoosterStage4.IsPermDisabled = False
        Me.tbPwrFeedPressureBoosterStage4.IsPrimary = False
        Me.tbPwrFeedPressureBoosterStage4.Location = New System.Drawing.Point(4, 4)
        Me.tbPwrFeedPressureBoosterStage4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrFeedPressureBoosterStage4.Max = 999999.0R
        Me.tbPwrFeedPressureBoosterStage4.Max2 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage4.Max3 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage4.mcMonthCalender = Nothing
        Me.tbPwrFeedPressureBoosterStage4.Min = 0.0R
        Me.tbPwrFeedPressureBoosterStage4.Name = "tbPwrFeedPressureBoosterStage4"
        Me.tbPwrFeedPressureBoosterStage4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage4.PreClickValidationPassed = False
        Me.tbPwrFeedPressureBoosterStage4.ReferenceTextBoxes = Nothing
        Me.tbPwrFeedPressureBoosterStage4.ResetValueAfterMessage = True
        Me.tbPwrFeedPressureBoosterStage4.ReverseMax = False
        Me.tbPwrFeedPressureBoosterStage4.ShowMaxError = True
        Me.tbPwrFeedPressureBoosterStage4.ShowMinError = True
        Me.tbPwrFeedPressureBoosterStage4.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrFeedPressureBoosterStage4.TabIndex = 114
        Me.tbPwrFeedPressureBoosterStage4.Text = "0.0"
        Me.tbPwrFeedPressureBoosterStage4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrFeedPressureBoosterStage4.Value = 0.0R
        '
        'tbPwrPumpFeedFlowBoosterStage4
        '
        Me.tbPwrPumpFeedFlowBoosterStage4.AllowAboveMaximum = False
        Me.tbPwrPumpFeedFlowBoosterStage4.AllowBelowMinimum = False
        Me.tbPwrPumpFeedFlowBoosterStage4.AllowBlank = False
        Me.tbPwrPumpFeedFlowBoosterStage4.AllowDecimal = False
    End Sub

End Class
