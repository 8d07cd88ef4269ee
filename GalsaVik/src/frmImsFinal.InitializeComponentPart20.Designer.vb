Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart20()
        Me.tbPwrFeedPressureBoosterStage5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrFeedPressureBoosterStage5.Value = CType(0.0R, Double)
        '
        'tbPwrPowerStgPassBoosterStage5Kw
        '
        Me.tbPwrPowerStgPassBoosterStage5Kw.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage5Kw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage5Kw.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage5Kw.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage5Kw.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage5Kw.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage5Kw.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage5Kw.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage5Kw.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage5Kw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage5Kw.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage5Kw.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage5Kw.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage5Kw.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage5Kw.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage5Kw.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.Location = New System.Drawing.Point(4, 186)
        Me.tbPwrPowerStgPassBoosterStage5Kw.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage5Kw.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage5Kw.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage5Kw.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage5Kw.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage5Kw.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage5Kw.Name = "tbPwrPowerStgPassBoosterStage5Kw"
        Me.tbPwrPowerStgPassBoosterStage5Kw.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage5Kw.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage5Kw.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage5Kw.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage5Kw.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage5Kw.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage5Kw.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassBoosterStage5Kw.TabIndex = 112
        Me.tbPwrPowerStgPassBoosterStage5Kw.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage5Kw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage5Kw.Value = 0.0R
        '
        'tbPwrPumpFeedFlowBoosterStage5
        '
        Me.tbPwrPumpFeedFlowBoosterStage5.AllowAboveMaximum = False
        Me.tbPwrPumpFeedFlowBoosterStage5.AllowBelowMinimum = False
        Me.tbPwrPumpFeedFlowBoosterStage5.AllowBlank = False
        Me.tbPwrPumpFeedFlowBoosterStage5.AllowDecimal = False
        Me.tbPwrPumpFeedFlowBoosterStage5.AllowNegative = False
        Me.tbPwrPumpFeedFlowBoosterStage5.BackColor = System.Drawing.Color.White
        Me.tbPwrPumpFeedFlowBoosterStage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpFeedFlowBoosterStage5.CommaAsDecimal = False
        Me.tbPwrPumpFeedFlowBoosterStage5.DecimalPlaces = 1
        Me.tbPwrPumpFeedFlowBoosterStage5.Enabled = False
        Me.tbPwrPumpFeedFlowBoosterStage5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpFeedFlowBoosterStage5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpFeedFlowBoosterStage5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpFeedFlowBoosterStage5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpFeedFlowBoosterStage5.FixedDecimal = True
        Me.tbPwrPumpFeedFlowBoosterStage5.Flashing = False
        Me.tbPwrPumpFeedFlowBoosterStage5.FlashSecs = 5
        Me.tbPwrPumpFeedFlowBoosterStage5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpFeedFlowBoosterStage5.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage5.frmLeft = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage5.frmRight = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage5.gbCalcResult = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage5.IsCalculated = False
        Me.tbPwrPumpFeedFlowBoosterStage5.IsNumeric = True
        Me.tbPwrPumpFeedFlowBoosterStage5.IsPermDisabled = False
        Me.tbPwrPumpFeedFlowBoosterStage5.IsPrimary = False
        Me.tbPwrPumpFeedFlowBoosterStage5.Location = New System.Drawing.Point(4, 56)
        Me.tbPwrPumpFeedFlowBoosterStage5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpFeedFlowBoosterStage5.Max = 720000000.0R
        Me.tbPwrPumpFeedFlowBoosterStage5.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage5.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage5.mcMonthCalender = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage5.Min = 0.0R
        Me.tbPwrPumpFeedFlowBoosterStage5.Name = "tbPwrPumpFeedFlowBoosterStage5"
        Me.tbPwrPumpFeedFlowBoosterStage5.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage5.PreClickValidationPassed = False
        Me.tbPwrPumpFeedFlowBoosterStage5.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage5.ResetValueAfterMessage = True
        Me.tbPwrPumpFeedFlowBoosterStage5.ReverseMax = False
        Me.tbPwrPumpFeedFlowBoosterStage5.ShowMaxError = True
        Me.tbPwrPumpFeedFlowBoosterStage5.ShowMinError = True
        Me.tbPwrPumpFeedFlowBoosterStage5.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpFeedFlowBoosterStage5.TabIndex = 110
        Me.tbPwrPumpFeedFlowBoosterStage5.Text = "0.0"
        Me.tbPwrPumpFeedFlowBoosterStage5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpFeedFlowBoosterStage5.Value = 0.0R
        '
        'tbPwrPumpEfficiencyBoosterStage5
        '
        Me.tbPwrPumpEfficiencyBoosterStage5.AllowAboveMaximum = False
        Me.tbPwrPumpEfficiencyBoosterStage5.AllowBelowMinimum = False
        Me.tbPwrPumpEfficiencyBoosterStage5.AllowBlank = False
        Me.tbPwrPumpEfficiencyBoosterStage5.AllowDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage5.AllowNegative = False
        Me.tbPwrPumpEfficiencyBoosterStage5.BackColor = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpEfficiencyBoosterStage5.CommaAsDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage5.DecimalPlaces = 1
        Me.tbPwrPumpEfficiencyBoosterStage5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpEfficiencyBoosterStage5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpEfficiencyBoosterStage5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpEfficiencyBoosterStage5.FixedDecimal = True
        Me.tbPwrPumpEfficiencyBoosterStage5.Flashing = False
        Me.tbPwrPumpEfficiencyBoosterStage5.FlashSecs = 5
        Me.tbPwrPumpEfficiencyBoosterStage5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpEfficiencyBoosterStage5.ForeColor = System.Drawing.Color.White
        Me.tbPwrPumpEfficiencyBoosterStage5.frmLeft = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage5.frmRight = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage5.gbCalcResult = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage5.IsCalculated = False
        Me.tbPwrPumpEfficiencyBoosterStage5.IsNumeric = True
        Me.tbPwrPumpEfficiencyBoosterStage5.IsPermDisabled = False
        Me.tbPwrPumpEfficiencyBoosterStage5.IsPrimary = False
        Me.tbPwrPumpEfficiencyBoosterStage5.Location = New System.Drawing.Point(4, 108)
        Me.tbPwrPumpEfficiencyBoosterStage5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpEfficiencyBoosterStage5.Max = 98.0R
        Me.tbPwrPumpEfficiencyBoosterStage5.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage5.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage5.mcMonthCalender = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage5.Min = 40.0R
        Me.tbPwrPumpEfficiencyBoosterStage5.Name = "tbPwrPumpEfficiencyBoosterStage5"
        Me.tbPwrPumpEfficiencyBoosterStage5.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpEfficiencyBoosterStage5.PreClickValidationPassed = False
        Me.tbPwrPumpEfficiencyBoosterStage5.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage5.ResetValueAfterMessage = True
        Me.tbPwrPumpEfficiencyBoosterStage5.ReverseMax = False
        Me.tbPwrPumpEfficiencyBoosterStage5.ShowMaxError = True
        Me.tbPwrPumpEfficiencyBoosterStage5.ShowMinError = True
        Me.tbPwrPumpEfficiencyBoosterStage5.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpEfficiencyBoosterStage5.TabIndex = 108
        Me.tbPwrPumpEfficiencyBoosterStage5.Text = "0.0"
        Me.tbPwrPumpEfficiencyBoosterStage5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpEfficiencyBoosterStage5.Value = 0.0R
        '
        'tbPwrMotorEfficiencyBoosterstage5
        '
        Me.tbPwrMotorEfficiencyBoosterstage5.AllowAboveMaximum = False
        Me.tbPwrMotorEfficiencyBoosterstage5.AllowBelowMinimum = False
        Me.tbPwrMotorEfficiencyBoosterstage5.AllowBlank = False
        Me.tbPwrMotorEfficiencyBoosterstage5.AllowDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage5.AllowNegative = False
        Me.tbPwrMotorEfficiencyBoosterstage5.BackColor = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrMotorEfficiencyBoosterstage5.CommaAsDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage5.DecimalPlaces = 1
        Me.tbPwrMotorEfficiencyBoosterstage5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrMotorEfficiencyBoosterstage5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrMotorEfficiencyBoosterstage5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrMotorEfficiencyBoosterstage5.FixedDecimal = True
        Me.tbPwrMotorEfficiencyBoosterstage5.Flashing = False
        Me.tbPwrMotorEfficiencyBoosterstage5.FlashSecs = 5
        Me.tbPwrMotorEfficiencyBoosterstage5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrMotorEfficiencyBoosterstage5.ForeColor = System.Drawing.Color.White
        Me.tbPwrMotorEfficiencyBoosterstage5.frmLeft = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage5.frmRight = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage5.gbCalcResult = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage5.IsCalculated = False
        Me.tbPwrMotorEfficiencyBoosterstage5.IsNumeric = True
        Me.tbPwrMotorEfficiencyBoosterstage5.IsPermDisabled = False
        Me.tbPwrMotorEfficiencyBoosterstage5.IsPrimary = False
        Me.tbPwrMotorEfficiencyBoosterstage5.Location = New System.Drawing.Point(4, 134)
        Me.tbPwrMotorEfficiencyBoosterstage5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrMotorEfficiencyBoosterstage5.Max = 98.0R
        Me.tbPwrMotorEfficiencyBoosterstage5.Max2 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage5.Max3 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage5.mcMonthCalender = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage5.Min = 40.0R
        Me.tbPwrMotorEfficiencyBoosterstage5.Name = "tbPwrMotorEfficiencyBoosterstage5"
        Me.tbPwrMotorEfficiencyBoosterstage5.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrMotorEfficiencyBoosterstage5.PreClickValidationPassed = False
        Me.tbPwrMotorEfficiencyBoosterstage5.ReferenceTextBoxes = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage5.ResetValueAfterMessage = True
        Me.tbPwrMotorEfficiencyBoosterstage5.ReverseMax = False
        Me.tbPwrMotorEfficiencyBoosterstage5.ShowMaxError = True
        Me.tbPwrMotorEfficiencyBoosterstage5.ShowMinError = True
        Me.tbPwrMotorEfficiencyBoosterstage5.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrMotorEfficiencyBoosterstage5.TabIndex = 111
        Me.tbPwrMotorEfficiencyBoosterstage5.Text = "0.0"
        Me.tbPwrMotorEfficiencyBoosterstage5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrMotorEfficiencyBoosterstage5.Value = 0.0R
        '
        'LsLabel46
        '
        Me.LsLabel46.AutoSize = True
        Me.LsLabel46.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel46.Location = New System.Drawing.Point(19, 18)
        Me.LsLabel46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel46.Name = "LsLabel46"
        Me.LsLabel46.Size = New System.Drawing.Size(56, 14)
        Me.LsLabel46.TabIndex = 122
        Me.LsLabel46.Text = "stage 5"
        '
        'LsLabel50
        '
        Me.LsLabel50.AutoSize = True
        Me.LsLabel50.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel50.Location = New System.Drawing.Point(18, 1)
        Me.LsLabel50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel50.Name = "LsLabel50"
        Me.LsLabel50.Size = New System.Drawing.Size(58, 14)
        Me.LsLabel50.TabIndex = 9
        Me.LsLabel50.Text = "Booster"
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel21.ColumnCount = 3
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel21.Controls.Add(Me.tbPwrTotalPumpPowerMainBHP, 2, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.lblTotalPumpingPwrUnitBHP, 1, 1)
        Me.TableLayoutPanel21.Controls.Add(Me.lblTotPumpPwr, 0, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.tbPwrTotalPumpPowerMainKw, 2, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.lblTotalPumpingPwrUnitKw, 1, 0)
        Me.TableLayoutPanel21.Controls.Add(Me.lblPumpingSpecEnergy, 0, 2)
        Me.TableLayoutPanel21.Controls.Add(Me.lblPwrSpecificEnergyUnit, 1, 2)
        Me.TableLayoutPanel21.Controls.Add(Me.tbPwrPumpSpecEnergyMain, 2, 2)
        Me.TableLayoutPanel21.Location = New System.Drawing.Point(12, 336)
        Me.TableLayoutPanel21.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel21.Name = "TableLayoutPanel21"
        Me.TableLayoutPanel21.RowCount = 3
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel21.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel21.Size = New System.Drawing.Size(363, 81)
        Me.TableLayoutPanel21.TabIndex = 125
        '
        'tbPwrTotalPumpPowerMainBHP
        '
        Me.tbPwrTotalPumpPowerMainBHP.AllowAboveMaximum = False
        Me.tbPwrTotalPumpPowerMainBHP.AllowBelowMinimum = False
        Me.tbPwrTotalPumpPowerMainBHP.AllowBlank = False
        Me.tbPwrTotalPumpPowerMainBHP.AllowDecimal = False
        Me.tbPwrTotalPumpPowerMainBHP.AllowNegative = False
        Me.tbPwrTotalPumpPowerMainBHP.BackColor = System.Drawing.Color.White
        Me.tbPwrTotalPumpPowerMainBHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrTotalPumpPowerMainBHP.CommaAsDecimal = False
        Me.tbPwrTotalPumpPowerMainBHP.DecimalPlaces = 1
        Me.tbPwrTotalPumpPowerMainBHP.Enabled = False
        Me.tbPwrTotalPumpPowerMainBHP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrTotalPumpPowerMainBHP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrTotalPumpPowerMainBHP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrTotalPumpPowerMainBHP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrTotalPumpPowerMainBHP.FixedDecimal = True
        Me.tbPwrTotalPumpPowerMainBHP.Flashing = False
        Me.tbPwrTotalPumpPowerMainBHP.FlashSecs = 5
        Me.tbPwrTotalPumpPowerMainBHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrTotalPumpPowerMainBHP.ForeColor = System.Drawing.Color.Black
        Me.tbPwrTotalPumpPowerMainBHP.frmLeft = Nothing
        Me.tbPwrTotalPumpPowerMainBHP.frmRight = Nothing
        Me.tbPwrTotalPumpPowerMainBHP.gbCalcResult = Nothing
        Me.tbPwrTotalPumpPowerMainBHP.IsCalculated = False
        Me.tbPwrTotalPumpPowerMainBHP.IsNumeric = True
        Me.tbPwrTotalPumpPowerMainBHP.IsPermDisabled = False
        Me.tbPwrTotalPumpPowerMainBHP.IsPrimary = False
        Me.tbPwrTotalPumpPowerMainBHP.Location = New System.Drawing.Point(269, 30)
        Me.tbPwrTotalPumpPowerMainBHP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrTotalPumpPowerMainBHP.Max = 999999.0R
        Me.tbPwrTotalPumpPowerMainBHP.Max2 = 1.7976931348623157E+308R
        Me.tbPwrTotalPumpPowerMainBHP.Max3 = 1.7976931348623157E+308R
        Me.tbPwrTotalPumpPowerMainBHP.mcMonthCalender = Nothing
        Me.tbPwrTotalPumpPowerMainBHP.Min = 0.0R
        Me.tbPwrTotalPumpPowerMainBHP.Name = "tbPwrTotalPumpPowerMainBHP"
        Me.tbPwrTotalPumpPowerMainBHP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrTotalPumpPowerMainBHP.PreClickValidationPassed = False
        Me.tbPwrTotalPumpPowerMainBHP.ReferenceTextBoxes = Nothing
        Me.tbPwrTotalPumpPowerMainBHP.ResetValueAfterMessage = True
        Me.tbPwrTotalPumpPowerMainBHP.ReverseMax = False
        Me.tbPwrTotalPumpPowerMainBHP.ShowMaxError = True
        Me.tbPwrTotalPumpPowerMainBHP.ShowMinError = True
        Me.tbPwrTotalPumpPowerMainBHP.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrTotalPumpPowerMainBHP.TabIndex = 126
        Me.tbPwrTotalPumpPowerMainBHP.Text = "0.0"
        Me.tbPwrTotalPumpPowerMainBHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrTotalPumpPowerMainBHP.Value = 0.0R
        Me.tbPwrTotalPumpPowerMainBHP.Visible = False
        '
        'lblTotalPumpingPwrUnitBHP
        '
        Me.lblTotalPumpingPwrUnitBHP.AutoSize = True
        Me.lblTotalPumpingPwrUnitBHP.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTotalPumpingPwrUnitBHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPumpingPwrUnitBHP.Location = New System.Drawing.Point(184, 26)
        Me.lblTotalPumpingPwrUnitBHP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotalPumpingPwrUnitBHP.Name = "lblTotalPumpingPwrUnitBHP"
        Me.lblTotalPumpingPwrUnitBHP.Size = New System.Drawing.Size(35, 26)
        Me.lblTotalPumpingPwrUnitBHP.TabIndex = 130
        Me.lblTotalPumpingPwrUnitBHP.Text = "BHP"
        Me.lblTotalPumpingPwrUnitBHP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTotalPumpingPwrUnitBHP.Visible = False
        '
        'lblTotPumpPwr
        '
        Me.lblTotPumpPwr.AutoSize = True
        Me.lblTotPumpPwr.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTotPumpPwr.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPumpPwr.Location = New System.Drawing.Point(4, 0)
        Me.lblTotPumpPwr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotPumpPwr.Name = "lblTotPumpPwr"
        Me.lblTotPumpPwr.Size = New System.Drawing.Size(146, 26)
        Me.lblTotPumpPwr.TabIndex = 1
        Me.lblTotPumpPwr.Text = "Total pumping power"
        Me.lblTotPumpPwr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPwrTotalPumpPowerMainKw
        '
        Me.tbPwrTotalPumpPowerMainKw.AllowAboveMaximum = False
        Me.tbPwrTotalPumpPowerMainKw.AllowBelowMinimum = False
        Me.tbPwrTotalPumpPowerMainKw.AllowBlank = False
        Me.tbPwrTotalPumpPowerMainKw.AllowDecimal = False
        Me.tbPwrTotalPumpPowerMainKw.AllowNegative = False
        Me.tbPwrTotalPumpPowerMainKw.BackColor = System.Drawing.Color.White
        Me.tbPwrTotalPumpPowerMainKw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrTotalPumpPowerMainKw.CommaAsDecimal = False
        Me.tbPwrTotalPumpPowerMainKw.DecimalPlaces = 1
        Me.tbPwrTotalPumpPowerMainKw.Enabled = False
        Me.tbPwrTotalPumpPowerMainKw.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrTotalPumpPowerMainKw.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrTotalPumpPowerMainKw.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrTotalPumpPowerMainKw.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrTotalPumpPowerMainKw.FixedDecimal = True
        Me.tbPwrTotalPumpPowerMainKw.Flashing = False
        Me.tbPwrTotalPumpPowerMainKw.FlashSecs = 5
        Me.tbPwrTotalPumpPowerMainKw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrTotalPumpPowerMainKw.ForeColor = System.Drawing.Color.Black
        Me.tbPwrTotalPumpPowerMainKw.frmLeft = Nothing
        Me.tbPwrTotalPumpPowerMainKw.frmRight = Nothing
        Me.tbPwrTotalPumpPowerMainKw.gbCalcResult = Nothing
        Me.tbPwrTotalPumpPowerMainKw.IsCalculated = False
        Me.tbPwrTotalPumpPowerMainKw.IsNumeric = True
        Me.tbPwrTotalPumpPowerMainKw.IsPermDisabled = False
        Me.tbPwrTotalPumpPowerMainKw.IsPrimary = False
        Me.tbPwrTotalPumpPowerMainKw.Location = New System.Drawing.Point(269, 4)
        Me.tbPwrTotalPumpPowerMainKw.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrTotalPumpPowerMainKw.Max = 999999.0R
        Me.tbPwrTotalPumpPowerMainKw.Max2 = 1.7976931348623157E+308R
        Me.tbPwrTotalPumpPowerMainKw.Max3 = 1.7976931348623157E+308R
        Me.tbPwrTotalPumpPowerMainKw.mcMonthCalender = Nothing
        Me.tbPwrTotalPumpPowerMainKw.Min = 0.0R
        Me.tbPwrTotalPumpPowerMainKw.Name = "tbPwrTotalPumpPowerMainKw"
        Me.tbPwrTotalPumpPowerMainKw.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrTotalPumpPowerMainKw.PreClickValidationPassed = False
        Me.tbPwrTotalPumpPowerMainKw.ReferenceTextBoxes = Nothing
        Me.tbPwrTotalPumpPowerMainKw.ResetValueAfterMessage = True
        Me.tbPwrTotalPumpPowerMainKw.ReverseMax = False
        Me.tbPwrTotalPumpPowerMainKw.ShowMaxError = True
        Me.tbPwrTotalPumpPowerMainKw.ShowMinError = True
        Me.tbPwrTotalPumpPowerMainKw.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrTotalPumpPowerMainKw.TabIndex = 65
        Me.tbPwrTotalPumpPowerMainKw.Text = "0.0"
        Me.tbPwrTotalPumpPowerMainKw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrTotalPumpPowerMainKw.Value = 0.0R
        '
        'lblTotalPumpingPwrUnitKw
        '
        Me.lblTotalPumpingPwrUnitKw.AutoSize = True
        Me.lblTotalPumpingPwrUnitKw.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTotalPumpingPwrUnitKw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPumpingPwrUnitKw.Location = New System.Drawing.Point(184, 0)
        Me.lblTotalPumpingPwrUnitKw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotalPumpingPwrUnitKw.Name = "lblTotalPumpingPwrUnitKw"
        Me.lblTotalPumpingPwrUnitKw.Size = New System.Drawing.Size(27, 26)
        Me.lblTotalPumpingPwrUnitKw.TabIndex = 129
        Me.lblTotalPumpingPwrUnitKw.Text = "kw"
        Me.lblTotalPumpingPwrUnitKw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPumpingSpecEnergy
        '
        Me.lblPumpingSpecEnergy.AutoSize = True
        Me.lblPumpingSpecEnergy.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPumpingSpecEnergy.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPumpingSpecEnergy.Location = New System.Drawing.Point(4, 52)
        Me.lblPumpingSpecEnergy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPumpingSpecEnergy.Name = "lblPumpingSpecEnergy"
        Me.lblPumpingSpecEnergy.Size = New System.Drawing.Size(168, 29)
        Me.lblPumpingSpecEnergy.TabIndex = 2
        Me.lblPumpingSpecEnergy.Text = "Pumping specific energy"
        Me.lblPumpingSpecEnergy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPwrSpecificEnergyUnit
        '
        Me.lblPwrSpecificEnergyUnit.AutoSize = True
        Me.lblPwrSpecificEnergyUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPwrSpecificEnergyUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPwrSpecificEnergyUnit.Font = New System.Drawing.Font("Verdana", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwrSpecificEnergyUnit.Location = New System.Drawing.Point(184, 52)
        Me.lblPwrSpecificEnergyUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPwrSpecificEnergyUnit.Name = "lblPwrSpecificEnergyUnit"
        Me.lblPwrSpecificEnergyUnit.Size = New System.Drawing.Size(71, 29)
        Me.lblPwrSpecificEnergyUnit.TabIndex = 122
        Me.lblPwrSpecificEnergyUnit.Text = "kwh/kgal"
        Me.lblPwrSpecificEnergyUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPwrPumpSpecEnergyMain
        '
        Me.tbPwrPumpSpecEnergyMain.AllowAboveMaximum = False
        Me.tbPwrPumpSpecEnergyMain.AllowBelowMinimum = False
        Me.tbPwrPumpSpecEnergyMain.AllowBlank = False
        Me.tbPwrPumpSpecEnergyMain.AllowDecimal = False
        Me.tbPwrPumpSpecEnergyMain.AllowNegative = False
        Me.tbPwrPumpSpecEnergyMain.BackColor = System.Drawing.Color.White
        Me.tbPwrPumpSpecEnergyMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpSpecEnergyMain.CommaAsDecimal = False
        Me.tbPwrPumpSpecEnergyMain.DecimalPlaces = 2
        Me.tbPwrPumpSpecEnergyMain.Enabled = False
        Me.tbPwrPumpSpecEnergyMain.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpSpecEnergyMain.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpSpecEnergyMain.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpSpecEnergyMain.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpSpecEnergyMain.FixedDecimal = True
        Me.tbPwrPumpSpecEnergyMain.Flashing = False
        Me.tbPwrPumpSpecEnergyMain.FlashSecs = 5
        Me.tbPwrPumpSpecEnergyMain.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpSpecEnergyMain.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpSpecEnergyMain.frmLeft = Nothing
        Me.tbPwrPumpSpecEnergyMain.frmRight = Nothing
        Me.tbPwrPumpSpecEnergyMain.gbCalcResult = Nothing
        Me.tbPwrPumpSpecEnergyMain.IsCalculated = False
        Me.tbPwrPumpSpecEnergyMain.IsNumeric = True
        Me.tbPwrPumpSpecEnergyMain.IsPermDisabled = False
        Me.tbPwrPumpSpecEnergyMain.IsPrimary = False
        Me.tbPwrPumpSpecEnergyMain.Location = New System.Drawing.Point(269, 56)
        Me.tbPwrPumpSpecEnergyMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpSpecEnergyMain.Max = 999999.0R
        Me.tbPwrPumpSpecEnergyMain.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpSpecEnergyMain.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpSpecEnergyMain.mcMonthCalender = Nothing
        Me.tbPwrPumpSpecEnergyMain.Min = 0.0R
        Me.tbPwrPumpSpecEnergyMain.Name = "tbPwrPumpSpecEnergyMain"
        Me.tbPwrPumpSpecEnergyMain.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpSpecEnergyMain.PreClickValidationPassed = False
        Me.tbPwrPumpSpecEnergyMain.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpSpecEnergyMain.ResetValueAfterMessage = True
        Me.tbPwrPumpSpecEnergyMain.ReverseMax = False
        Me.tbPwrPumpSpecEnergyMain.ShowMaxError = True
        Me.tbPwrPumpSpecEnergyMain.ShowMinError = True
        Me.tbPwrPumpSpecEnergyMain.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpSpecEnergyMain.TabIndex = 66
        Me.tbPwrPumpSpecEnergyMain.Text = "0.00"
        Me.tbPwrPumpSpecEnergyMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpSpecEnergyMain.Value = 0.0R
        '
        'pnlPwrErdBoost
        '
        Me.pnlPwrErdBoost.BackColor = System.Drawing.Color.Transparent
        Me.pnlPwrErdBoost.Controls.Add(Me.TableLayoutPanel1)
        Me.pnlPwrErdBoost.Controls.Add(Me.Label28)
        Me.pnlPwrErdBoost.Controls.Add(Me.Panel22)
        Me.pnlPwrErdBoost.Controls.Add(Me.lblERDBoost)
        Me.pnlPwrErdBoost.Location = New System.Drawing.Point(476, 33)
        Me.pnlPwrErdBoost.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPwrErdBoost.Name = "pnlPwrErdBoost"
        Me.pnlPwrErdBoost.Size = New System.Drawing.Size(94, 285)
        Me.pnlPwrErdBoost.TabIndex = 124
        Me.pnlPwrErdBoost.Visible = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.tbPwrPowerStgPassERDBoostBHP, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPwrPowerStgPassERDBoostKw, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPwrFeedPressureERDBoost, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPwrVFDEfficiencyERDBoost, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPwrPumpFeedFlowERDBoost, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPwrPumpEfficiencyErdBoost, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPwrMotorEfficiencyERDBoost, 0, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 43)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 9
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(94, 238)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'tbPwrPowerStgPassERDBoostBHP
        '
        Me.tbPwrPowerStgPassERDBoostBHP.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassERDBoostBHP.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassERDBoostBHP.AllowBlank = False
        Me.tbPwrPowerStgPassERDBoostBHP.AllowDecimal = False
        Me.tbPwrPowerStgPassERDBoostBHP.AllowNegative = False
        Me.tbPwrPowerStgPassERDBoostBHP.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassERDBoostBHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassERDBoostBHP.CommaAsDecimal = False
        Me.tbPwrPowerStgPassERDBoostBHP.DecimalPlaces = 1
        Me.tbPwrPowerStgPassERDBoostBHP.Enabled = False
        Me.tbPwrPowerStgPassERDBoostBHP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassERDBoostBHP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassERDBoostBHP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassERDBoostBHP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassERDBoostBHP.FixedDecimal = True
        Me.tbPwrPowerStgPassERDBoostBHP.Flashing = False
        Me.tbPwrPowerStgPassERDBoostBHP.FlashSecs = 5
        Me.tbPwrPowerStgPassERDBoostBHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassERDBoostBHP.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassERDBoostBHP.frmLeft = Nothing
        Me.tbPwrPowerStgPassERDBoostBHP.frmRight = Nothing
        Me.tbPwrPowerStgPassERDBoostBHP.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassERDBoostBHP.IsCalculated = False
        Me.tbPwrPowerStgPassERDBoostBHP.IsNumeric = True
        Me.tbPwrPowerStgPassERDBoostBHP.IsPermDisabled = False
        Me.tbPwrPowerStgPassERDBoostBHP.IsPrimary = False
        Me.tbPwrPowerStgPassERDBoostBHP.Location = New System.Drawing.Point(4, 212)
        Me.tbPwrPowerStgPassERDBoostBHP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassERDBoostBHP.Max = 999999.0R
        Me.tbPwrPowerStgPassERDBoostBHP.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassERDBoostBHP.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassERDBoostBHP.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassERDBoostBHP.Min = 0.0R
        Me.tbPwrPowerStgPassERDBoostBHP.Name = "tbPwrPowerStgPassERDBoostBHP"
        Me.tbPwrPowerStgPassERDBoostBHP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassERDBoostBHP.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassERDBoostBHP.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassERDBoostBHP.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassERDBoostBHP.ReverseMax = False
        Me.tbPwrPowerStgPassERDBoostBHP.ShowMaxError = True
        Me.tbPwrPowerStgPassERDBoostBHP.ShowMinError = True
        Me.tbPwrPowerStgPassERDBoostBHP.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassERDBoostBHP.TabIndex = 126
        Me.tbPwrPowerStgPassERDBoostBHP.Text = "0.0"
        Me.tbPwrPowerStgPassERDBoostBHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassERDBoostBHP.Value = 0.0R
        '
        'tbPwrPowerStgPassERDBoostKw
        '
        Me.tbPwrPowerStgPassERDBoostKw.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassERDBoostKw.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassERDBoostKw.AllowBlank = False
        Me.tbPwrPowerStgPassERDBoostKw.AllowDecimal = False
        Me.tbPwrPowerStgPassERDBoostKw.AllowNegative = False
        Me.tbPwrPowerStgPassERDBoostKw.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassERDBoostKw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassERDBoostKw.CommaAsDecimal = False
        Me.tbPwrPowerStgPassERDBoostKw.DecimalPlaces = 1
        Me.tbPwrPowerStgPassERDBoostKw.Enabled = False
        Me.tbPwrPowerStgPassERDBoostKw.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassERDBoostKw.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassERDBoostKw.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassERDBoostKw.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassERDBoostKw.FixedDecimal = True
        Me.tbPwrPowerStgPassERDBoostKw.Flashing = False
        Me.tbPwrPowerStgPassERDBoostKw.FlashSecs = 5
        Me.tbPwrPowerStgPassERDBoostKw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassERDBoostKw.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassERDBoostKw.frmLeft = Nothing
        Me.tbPwrPowerStgPassERDBoostKw.frmRight = Nothing
        Me.tbPwrPowerStgPassERDBoostKw.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassERDBoostKw.IsCalculated = False
        Me.tbPwrPowerStgPassERDBoostKw.IsNumeric = True
        Me.tbPwrPowerStgPassERDBoostKw.IsPermDisabled = False
        Me.tbPwrPowerStgPassERDBoostKw.IsPrimary = False
        Me.tbPwrPowerStgPassERDBoostKw.Location = New System.Drawing.Point(4, 186)
        Me.tbPwrPowerStgPassERDBoostKw.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassERDBoostKw.Max = 999999.0R
        Me.tbPwrPowerStgPassERDBoostKw.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassERDBoostKw.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassERDBoostKw.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassERDBoostKw.Min = 0.0R
        Me.tbPwrPowerStgPassERDBoostKw.Name = "tbPwrPowerStgPassERDBoostKw"
        Me.tbPwrPowerStgPassERDBoostKw.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassERDBoostKw.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassERDBoostKw.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassERDBoostKw.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassERDBoostKw.ReverseMax = False
        Me.tbPwrPowerStgPassERDBoostKw.ShowMaxError = True
        Me.tbPwrPowerStgPassERDBoostKw.ShowMinError = True
        Me.tbPwrPowerStgPassERDBoostKw.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassERDBoostKw.TabIndex = 65
        Me.tbPwrPowerStgPassERDBoostKw.Text = "0.0"
        Me.tbPwrPowerStgPassERDBoostKw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassERDBoostKw.Value = 0.0R
        '
        'tbPwrFeedPressureERDBoost
        '
        Me.tbPwrFeedPressureERDBoost.AllowAboveMaximum = False
        Me.tbPwrFeedPressureERDBoost.AllowBelowMinimum = False
        Me.tbPwrFeedPressureERDBoost.AllowBlank = False
        Me.tbPwrFeedPressureERDBoost.AllowDecimal = False
        Me.tbPwrFeedPressureERDBoost.AllowNegative = False
        Me.tbPwrFeedPressureERDBoost.BackColor = System.Drawing.Color.White
        Me.tbPwrFeedPressureERDBoost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrFeedPressureERDBoost.CommaAsDecimal = False
        Me.tbPwrFeedPressureERDBoost.DecimalPlaces = 1
        Me.tbPwrFeedPressureERDBoost.Enabled = False
        Me.tbPwrFeedPressureERDBoost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrFeedPressureERDBoost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrFeedPressureERDBoost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrFeedPressureERDBoost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrFeedPressureERDBoost.FixedDecimal = True
        Me.tbPwrFeedPressureERDBoost.Flashing = False
        Me.tbPwrFeedPressureERDBoost.FlashSecs = 5
        Me.tbPwrFeedPressureERDBoost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrFeedPressureERDBoost.ForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureERDBoost.frmLeft = Nothing
        Me.tbPwrFeedPressureERDBoost.frmRight = Nothing
        Me.tbPwrFeedPressureERDBoost.gbCalcResult = Nothing
        Me.tbPwrFeedPressureERDBoost.IsCalculated = False
        Me.tbPwrFeedPressureERDBoost.IsNumeric = True
        Me.tbPwrFeedPressureERDBoost.IsPermDisabled = False
        Me.tbPwrFeedPressureERDBoost.IsPrimary = False
        Me.tbPwrFeedPressureERDBoost.Location = New System.Drawing.Point(4, 4)
        Me.tbPwrFeedPressureERDBoost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrFeedPressureERDBoost.Max = 999999.0R
        Me.tbPwrFeedPressureERDBoost.Max2 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureERDBoost.Max3 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureERDBoost.mcMonthCalender = Nothing
        Me.tbPwrFeedPressureERDBoost.Min = 0.0R
        Me.tbPwrFeedPressureERDBoost.Name = "tbPwrFeedPressureERDBoost"
        Me.tbPwrFeedPressureERDBoost.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureERDBoost.PreClickValidationPassed = False
        Me.tbPwrFeedPressureERDBoost.ReferenceTextBoxes = Nothing
        Me.tbPwrFeedPressureERDBoost.ResetValueAfterMessage = True
        Me.tbPwrFeedPressureERDBoost.ReverseMax = False
        Me.tbPwrFeedPressureERDBoost.ShowMaxError = True
        Me.tbPwrFeedPressureERDBoost.ShowMinError = True
        Me.tbPwrFeedPressureERDBoost.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrFeedPressureERDBoost.TabIndex = 82
        Me.tbPwrFeedPressureERDBoost.Text = "0.0"
        Me.tbPwrFeedPressureERDBoost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrFeedPressureERDBoost.Value = 0.0R
        '
        'tbPwrVFDEfficiencyERDBoost
        '
        Me.tbPwrVFDEfficiencyERDBoost.AllowAboveMaximum = False
        Me.tbPwrVFDEfficiencyERDBoost.AllowBelowMinimum = False
        Me.tbPwrVFDEfficiencyERDBoost.AllowBlank = False
        Me.tbPwrVFDEfficiencyERDBoost.AllowDecimal = False
        Me.tbPwrVFDEfficiencyERDBoost.AllowNegative = False
        Me.tbPwrVFDEfficiencyERDBoost.BackColor = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyERDBoost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrVFDEfficiencyERDBoost.CommaAsDecimal = False
        Me.tbPwrVFDEfficiencyERDBoost.DecimalPlaces = 1
        Me.tbPwrVFDEfficiencyERDBoost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrVFDEfficiencyERDBoost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyERDBoost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrVFDEfficiencyERDBoost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrVFDEfficiencyERDBoost.FixedDecimal = True
        Me.tbPwrVFDEfficiencyERDBoost.Flashing = False
        Me.tbPwrVFDEfficiencyERDBoost.FlashSecs = 5
        Me.tbPwrVFDEfficiencyERDBoost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrVFDEfficiencyERDBoost.ForeColor = System.Drawing.Color.White
        Me.tbPwrVFDEfficiencyERDBoost.frmLeft = Nothing
        Me.tbPwrVFDEfficiencyERDBoost.frmRight = Nothing
        Me.tbPwrVFDEfficiencyERDBoost.gbCalcResult = Nothing
        Me.tbPwrVFDEfficiencyERDBoost.IsCalculated = False
        Me.tbPwrVFDEfficiencyERDBoost.IsNumeric = True
        Me.tbPwrVFDEfficiencyERDBoost.IsPermDisabled = False
        Me.tbPwrVFDEfficiencyERDBoost.IsPrimary = False
        Me.tbPwrVFDEfficiencyERDBoost.Location = New System.Drawing.Point(4, 160)
        Me.tbPwrVFDEfficiencyERDBoost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrVFDEfficiencyERDBoost.Max = 100.0R
        Me.tbPwrVFDEfficiencyERDBoost.Max2 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyERDBoost.Max3 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyERDBoost.mcMonthCalender = Nothing
        Me.tbPwrVFDEfficiencyERDBoost.Min = 90.0R
        Me.tbPwrVFDEfficiencyERDBoost.Name = "tbPwrVFDEfficiencyERDBoost"
        Me.tbPwrVFDEfficiencyERDBoost.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrVFDEfficiencyERDBoost.PreClickValidationPassed = False
        Me.tbPwrVFDEfficiencyERDBoost.ReferenceTextBoxes = Nothing
        Me.tbPwrVFDEfficiencyERDBoost.ResetValueAfterMessage = True
        Me.tbPwrVFDEfficiencyERDBoost.ReverseMax = False
        Me.tbPwrVFDEfficiencyERDBoost.ShowMaxError = True
        Me.tbPwrVFDEfficiencyERDBoost.ShowMinError = True
        Me.tbPwrVFDEfficiencyERDBoost.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrVFDEfficiencyERDBoost.TabIndex = 127
        Me.tbPwrVFDEfficiencyERDBoost.Text = "0.0"
        Me.tbPwrVFDEfficiencyERDBoost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrVFDEfficiencyERDBoost.Value = 0.0R
        '
        'tbPwrPumpFeedFlowERDBoost
        '
        Me.tbPwrPumpFeedFlowERDBoost.AllowAboveMaximum = False
        Me.tbPwrPumpFeedFlowERDBoost.AllowBelowMinimum = False
        Me.tbPwrPumpFeedFlowERDBoost.AllowBlank = False
        Me.tbPwrPumpFeedFlowERDBoost.AllowDecimal = False
        Me.tbPwrPumpFeedFlowERDBoost.AllowNegative = False
        Me.tbPwrPumpFeedFlowERDBoost.BackColor = System.Drawing.Color.White
        Me.tbPwrPumpFeedFlowERDBoost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpFeedFlowERDBoost.CommaAsDecimal = False
        Me.tbPwrPumpFeedFlowERDBoost.DecimalPlaces = 1
        Me.tbPwrPumpFeedFlowERDBoost.Enabled = False
        Me.tbPwrPumpFeedFlowERDBoost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpFeedFlowERDBoost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpFeedFlowERDBoost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpFeedFlowERDBoost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpFeedFlowERDBoost.FixedDecimal = True
        Me.tbPwrPumpFeedFlowERDBoost.Flashing = False
        Me.tbPwrPumpFeedFlowERDBoost.FlashSecs = 5
        Me.tbPwrPumpFeedFlowERDBoost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpFeedFlowERDBoost.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowERDBoost.frmLeft = Nothing
        Me.tbPwrPumpFeedFlowERDBoost.frmRight = Nothing
        Me.tbPwrPumpFeedFlowERDBoost.gbCalcResult = Nothing
        Me.tbPwrPumpFeedFlowERDBoost.IsCalculated = False
        Me.tbPwrPumpFeedFlowERDBoost.IsNumeric = True
        Me.tbPwrPumpFeedFlowERDBoost.IsPermDisabled = False
        Me.tbPwrPumpFeedFlowERDBoost.IsPrimary = False
        Me.tbPwrPumpFeedFlowERDBoost.Location = New System.Drawing.Point(4, 56)
        Me.tbPwrPumpFeedFlowERDBoost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpFeedFlowERDBoost.Max = 720000000.0R
        Me.tbPwrPumpFeedFlowERDBoost.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowERDBoost.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowERDBoost.mcMonthCalender = Nothing
        Me.tbPwrPumpFeedFlowERDBoost.Min = 0.0R
        Me.tbPwrPumpFeedFlowERDBoost.Name = "tbPwrPumpFeedFlowERDBoost"
        Me.tbPwrPumpFeedFlowERDBoost.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowERDBoost.PreClickValidationPassed = False
        Me.tbPwrPumpFeedFlowERDBoost.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpFeedFlowERDBoost.ResetValueAfterMessage = True
        Me.tbPwrPumpFeedFlowERDBoost.ReverseMax = False
        Me.tbPwrPumpFeedFlowERDBoost.ShowMaxError = True
        Me.tbPwrPumpFeedFlowERDBoost.ShowMinError = True
        Me.tbPwrPumpFeedFlowERDBoost.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpFeedFlowERDBoost.TabIndex = 87
        Me.tbPwrPumpFeedFlowERDBoost.Text = "0.0"
        Me.tbPwrPumpFeedFlowERDBoost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpFeedFlowERDBoost.Value = 0.0R
        '
        'tbPwrPumpEfficiencyErdBoost
        '
        Me.tbPwrPumpEfficiencyErdBoost.AllowAboveMaximum = False
        Me.tbPwrPumpEfficiencyErdBoost.AllowBelowMinimum = False
    End Sub

End Class
