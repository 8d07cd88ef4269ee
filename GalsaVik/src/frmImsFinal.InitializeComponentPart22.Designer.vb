Partial Public Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart22()

        'tbPwrPumpFeedFlowBoosterStage4
        '
        Me.tbPwrPumpFeedFlowBoosterStage4.AllowNegative = False
        Me.tbPwrPumpFeedFlowBoosterStage4.BackColor = System.Drawing.Color.White
        Me.tbPwrPumpFeedFlowBoosterStage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpFeedFlowBoosterStage4.CommaAsDecimal = False
        Me.tbPwrPumpFeedFlowBoosterStage4.DecimalPlaces = 1
        Me.tbPwrPumpFeedFlowBoosterStage4.Enabled = False
        Me.tbPwrPumpFeedFlowBoosterStage4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpFeedFlowBoosterStage4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpFeedFlowBoosterStage4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpFeedFlowBoosterStage4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpFeedFlowBoosterStage4.FixedDecimal = True
        Me.tbPwrPumpFeedFlowBoosterStage4.Flashing = False
        Me.tbPwrPumpFeedFlowBoosterStage4.FlashSecs = 5
        Me.tbPwrPumpFeedFlowBoosterStage4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpFeedFlowBoosterStage4.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage4.frmLeft = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage4.frmRight = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage4.gbCalcResult = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage4.IsCalculated = False
        Me.tbPwrPumpFeedFlowBoosterStage4.IsNumeric = True
        Me.tbPwrPumpFeedFlowBoosterStage4.IsPermDisabled = False
        Me.tbPwrPumpFeedFlowBoosterStage4.IsPrimary = False
        Me.tbPwrPumpFeedFlowBoosterStage4.Location = New System.Drawing.Point(4, 56)
        Me.tbPwrPumpFeedFlowBoosterStage4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpFeedFlowBoosterStage4.Max = 720000000.0R
        Me.tbPwrPumpFeedFlowBoosterStage4.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage4.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage4.mcMonthCalender = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage4.Min = 0.0R
        Me.tbPwrPumpFeedFlowBoosterStage4.Name = "tbPwrPumpFeedFlowBoosterStage4"
        Me.tbPwrPumpFeedFlowBoosterStage4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage4.PreClickValidationPassed = False
        Me.tbPwrPumpFeedFlowBoosterStage4.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage4.ResetValueAfterMessage = True
        Me.tbPwrPumpFeedFlowBoosterStage4.ReverseMax = False
        Me.tbPwrPumpFeedFlowBoosterStage4.ShowMaxError = True
        Me.tbPwrPumpFeedFlowBoosterStage4.ShowMinError = True
        Me.tbPwrPumpFeedFlowBoosterStage4.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpFeedFlowBoosterStage4.TabIndex = 118
        Me.tbPwrPumpFeedFlowBoosterStage4.Text = "0.0"
        Me.tbPwrPumpFeedFlowBoosterStage4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpFeedFlowBoosterStage4.Value = 0.0R
        '
        'tbPwrPowerStgPassBoosterStage4Kw
        '
        Me.tbPwrPowerStgPassBoosterStage4Kw.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage4Kw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage4Kw.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage4Kw.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage4Kw.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage4Kw.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage4Kw.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage4Kw.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage4Kw.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage4Kw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage4Kw.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage4Kw.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage4Kw.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage4Kw.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage4Kw.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage4Kw.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.Location = New System.Drawing.Point(4, 186)
        Me.tbPwrPowerStgPassBoosterStage4Kw.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage4Kw.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage4Kw.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage4Kw.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage4Kw.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage4Kw.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage4Kw.Name = "tbPwrPowerStgPassBoosterStage4Kw"
        Me.tbPwrPowerStgPassBoosterStage4Kw.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage4Kw.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage4Kw.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage4Kw.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage4Kw.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage4Kw.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage4Kw.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassBoosterStage4Kw.TabIndex = 120
        Me.tbPwrPowerStgPassBoosterStage4Kw.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage4Kw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage4Kw.Value = 0.0R
        '
        'tbPwrPumpEfficiencyBoosterStage4
        '
        Me.tbPwrPumpEfficiencyBoosterStage4.AllowAboveMaximum = False
        Me.tbPwrPumpEfficiencyBoosterStage4.AllowBelowMinimum = False
        Me.tbPwrPumpEfficiencyBoosterStage4.AllowBlank = False
        Me.tbPwrPumpEfficiencyBoosterStage4.AllowDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage4.AllowNegative = False
        Me.tbPwrPumpEfficiencyBoosterStage4.BackColor = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpEfficiencyBoosterStage4.CommaAsDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage4.DecimalPlaces = 1
        Me.tbPwrPumpEfficiencyBoosterStage4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpEfficiencyBoosterStage4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpEfficiencyBoosterStage4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpEfficiencyBoosterStage4.FixedDecimal = True
        Me.tbPwrPumpEfficiencyBoosterStage4.Flashing = False
        Me.tbPwrPumpEfficiencyBoosterStage4.FlashSecs = 5
        Me.tbPwrPumpEfficiencyBoosterStage4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpEfficiencyBoosterStage4.ForeColor = System.Drawing.Color.White
        Me.tbPwrPumpEfficiencyBoosterStage4.frmLeft = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage4.frmRight = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage4.gbCalcResult = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage4.IsCalculated = False
        Me.tbPwrPumpEfficiencyBoosterStage4.IsNumeric = True
        Me.tbPwrPumpEfficiencyBoosterStage4.IsPermDisabled = False
        Me.tbPwrPumpEfficiencyBoosterStage4.IsPrimary = False
        Me.tbPwrPumpEfficiencyBoosterStage4.Location = New System.Drawing.Point(4, 108)
        Me.tbPwrPumpEfficiencyBoosterStage4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpEfficiencyBoosterStage4.Max = 98.0R
        Me.tbPwrPumpEfficiencyBoosterStage4.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage4.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage4.mcMonthCalender = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage4.Min = 40.0R
        Me.tbPwrPumpEfficiencyBoosterStage4.Name = "tbPwrPumpEfficiencyBoosterStage4"
        Me.tbPwrPumpEfficiencyBoosterStage4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpEfficiencyBoosterStage4.PreClickValidationPassed = False
        Me.tbPwrPumpEfficiencyBoosterStage4.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage4.ResetValueAfterMessage = True
        Me.tbPwrPumpEfficiencyBoosterStage4.ReverseMax = False
        Me.tbPwrPumpEfficiencyBoosterStage4.ShowMaxError = True
        Me.tbPwrPumpEfficiencyBoosterStage4.ShowMinError = True
        Me.tbPwrPumpEfficiencyBoosterStage4.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpEfficiencyBoosterStage4.TabIndex = 116
        Me.tbPwrPumpEfficiencyBoosterStage4.Text = "0.0"
        Me.tbPwrPumpEfficiencyBoosterStage4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpEfficiencyBoosterStage4.Value = 0.0R
        '
        'tbPwrMotorEfficiencyBoosterstage4
        '
        Me.tbPwrMotorEfficiencyBoosterstage4.AllowAboveMaximum = False
        Me.tbPwrMotorEfficiencyBoosterstage4.AllowBelowMinimum = False
        Me.tbPwrMotorEfficiencyBoosterstage4.AllowBlank = False
        Me.tbPwrMotorEfficiencyBoosterstage4.AllowDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage4.AllowNegative = False
        Me.tbPwrMotorEfficiencyBoosterstage4.BackColor = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrMotorEfficiencyBoosterstage4.CommaAsDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage4.DecimalPlaces = 1
        Me.tbPwrMotorEfficiencyBoosterstage4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrMotorEfficiencyBoosterstage4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrMotorEfficiencyBoosterstage4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrMotorEfficiencyBoosterstage4.FixedDecimal = True
        Me.tbPwrMotorEfficiencyBoosterstage4.Flashing = False
        Me.tbPwrMotorEfficiencyBoosterstage4.FlashSecs = 5
        Me.tbPwrMotorEfficiencyBoosterstage4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrMotorEfficiencyBoosterstage4.ForeColor = System.Drawing.Color.White
        Me.tbPwrMotorEfficiencyBoosterstage4.frmLeft = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage4.frmRight = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage4.gbCalcResult = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage4.IsCalculated = False
        Me.tbPwrMotorEfficiencyBoosterstage4.IsNumeric = True
        Me.tbPwrMotorEfficiencyBoosterstage4.IsPermDisabled = False
        Me.tbPwrMotorEfficiencyBoosterstage4.IsPrimary = False
        Me.tbPwrMotorEfficiencyBoosterstage4.Location = New System.Drawing.Point(4, 134)
        Me.tbPwrMotorEfficiencyBoosterstage4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrMotorEfficiencyBoosterstage4.Max = 98.0R
        Me.tbPwrMotorEfficiencyBoosterstage4.Max2 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage4.Max3 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage4.mcMonthCalender = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage4.Min = 40.0R
        Me.tbPwrMotorEfficiencyBoosterstage4.Name = "tbPwrMotorEfficiencyBoosterstage4"
        Me.tbPwrMotorEfficiencyBoosterstage4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrMotorEfficiencyBoosterstage4.PreClickValidationPassed = False
        Me.tbPwrMotorEfficiencyBoosterstage4.ReferenceTextBoxes = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage4.ResetValueAfterMessage = True
        Me.tbPwrMotorEfficiencyBoosterstage4.ReverseMax = False
        Me.tbPwrMotorEfficiencyBoosterstage4.ShowMaxError = True
        Me.tbPwrMotorEfficiencyBoosterstage4.ShowMinError = True
        Me.tbPwrMotorEfficiencyBoosterstage4.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrMotorEfficiencyBoosterstage4.TabIndex = 119
        Me.tbPwrMotorEfficiencyBoosterstage4.Text = "0.0"
        Me.tbPwrMotorEfficiencyBoosterstage4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrMotorEfficiencyBoosterstage4.Value = 0.0R
        '
        'lblStage4
        '
        Me.lblStage4.AutoSize = True
        Me.lblStage4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStage4.Location = New System.Drawing.Point(21, 18)
        Me.lblStage4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStage4.Name = "lblStage4"
        Me.lblStage4.Size = New System.Drawing.Size(56, 14)
        Me.lblStage4.TabIndex = 123
        Me.lblStage4.Text = "stage 4"
        '
        'Panel20
        '
        Me.Panel20.Location = New System.Drawing.Point(93, 5)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(86, 362)
        Me.Panel20.TabIndex = 123
        Me.Panel20.Visible = False
        '
        'lblBooster2
        '
        Me.lblBooster2.AutoSize = True
        Me.lblBooster2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBooster2.Location = New System.Drawing.Point(19, 1)
        Me.lblBooster2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBooster2.Name = "lblBooster2"
        Me.lblBooster2.Size = New System.Drawing.Size(58, 14)
        Me.lblBooster2.TabIndex = 10
        Me.lblBooster2.Text = "Booster"
        '
        'pnlPwrBoosterstage3
        '
        Me.pnlPwrBoosterstage3.BackColor = System.Drawing.Color.Transparent
        Me.pnlPwrBoosterstage3.Controls.Add(Me.TableLayoutPanel5)
        Me.pnlPwrBoosterstage3.Controls.Add(Me.lblStage3)
        Me.pnlPwrBoosterstage3.Controls.Add(Me.lblBooster1)
        Me.pnlPwrBoosterstage3.Location = New System.Drawing.Point(672, 33)
        Me.pnlPwrBoosterstage3.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPwrBoosterstage3.Name = "pnlPwrBoosterstage3"
        Me.pnlPwrBoosterstage3.Size = New System.Drawing.Size(94, 285)
        Me.pnlPwrBoosterstage3.TabIndex = 122
        Me.pnlPwrBoosterstage3.Visible = False
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.tbPwrPowerStgPassBoosterStage3BHP, 0, 8)
        Me.TableLayoutPanel5.Controls.Add(Me.tbPwrVFDEfficiencyBoosterStage3, 0, 6)
        Me.TableLayoutPanel5.Controls.Add(Me.tbPwrFeedPressureBoosterStage3, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.tbPwrPowerStgPassBoosterStage3Kw, 0, 7)
        Me.TableLayoutPanel5.Controls.Add(Me.tbPwrPumpFeedFlowBoosterStage3, 0, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.tbPwrPumpEfficiencyBoosterStage3, 0, 4)
        Me.TableLayoutPanel5.Controls.Add(Me.tbPwrMotorEfficiencyBoosterstage3, 0, 5)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 43)
        Me.TableLayoutPanel5.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 9
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(94, 238)
        Me.TableLayoutPanel5.TabIndex = 7
        '
        'tbPwrPowerStgPassBoosterStage3BHP
        '
        Me.tbPwrPowerStgPassBoosterStage3BHP.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage3BHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage3BHP.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage3BHP.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage3BHP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage3BHP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage3BHP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage3BHP.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage3BHP.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage3BHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage3BHP.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage3BHP.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage3BHP.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage3BHP.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage3BHP.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage3BHP.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.Location = New System.Drawing.Point(4, 212)
        Me.tbPwrPowerStgPassBoosterStage3BHP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage3BHP.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage3BHP.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage3BHP.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage3BHP.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage3BHP.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage3BHP.Name = "tbPwrPowerStgPassBoosterStage3BHP"
        Me.tbPwrPowerStgPassBoosterStage3BHP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage3BHP.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage3BHP.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage3BHP.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage3BHP.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage3BHP.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage3BHP.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassBoosterStage3BHP.TabIndex = 129
        Me.tbPwrPowerStgPassBoosterStage3BHP.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage3BHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage3BHP.Value = 0.0R
        '
        'tbPwrVFDEfficiencyBoosterStage3
        '
        Me.tbPwrVFDEfficiencyBoosterStage3.AllowAboveMaximum = False
        Me.tbPwrVFDEfficiencyBoosterStage3.AllowBelowMinimum = False
        Me.tbPwrVFDEfficiencyBoosterStage3.AllowBlank = False
        Me.tbPwrVFDEfficiencyBoosterStage3.AllowDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage3.AllowNegative = False
        Me.tbPwrVFDEfficiencyBoosterStage3.BackColor = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrVFDEfficiencyBoosterStage3.CommaAsDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage3.DecimalPlaces = 1
        Me.tbPwrVFDEfficiencyBoosterStage3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrVFDEfficiencyBoosterStage3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrVFDEfficiencyBoosterStage3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrVFDEfficiencyBoosterStage3.FixedDecimal = True
        Me.tbPwrVFDEfficiencyBoosterStage3.Flashing = False
        Me.tbPwrVFDEfficiencyBoosterStage3.FlashSecs = 5
        Me.tbPwrVFDEfficiencyBoosterStage3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrVFDEfficiencyBoosterStage3.ForeColor = System.Drawing.Color.White
        Me.tbPwrVFDEfficiencyBoosterStage3.frmLeft = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage3.frmRight = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage3.gbCalcResult = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage3.IsCalculated = False
        Me.tbPwrVFDEfficiencyBoosterStage3.IsNumeric = True
        Me.tbPwrVFDEfficiencyBoosterStage3.IsPermDisabled = False
        Me.tbPwrVFDEfficiencyBoosterStage3.IsPrimary = False
        Me.tbPwrVFDEfficiencyBoosterStage3.Location = New System.Drawing.Point(4, 160)
        Me.tbPwrVFDEfficiencyBoosterStage3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrVFDEfficiencyBoosterStage3.Max = 100.0R
        Me.tbPwrVFDEfficiencyBoosterStage3.Max2 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage3.Max3 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage3.mcMonthCalender = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage3.Min = 90.0R
        Me.tbPwrVFDEfficiencyBoosterStage3.Name = "tbPwrVFDEfficiencyBoosterStage3"
        Me.tbPwrVFDEfficiencyBoosterStage3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrVFDEfficiencyBoosterStage3.PreClickValidationPassed = False
        Me.tbPwrVFDEfficiencyBoosterStage3.ReferenceTextBoxes = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage3.ResetValueAfterMessage = True
        Me.tbPwrVFDEfficiencyBoosterStage3.ReverseMax = False
        Me.tbPwrVFDEfficiencyBoosterStage3.ShowMaxError = True
        Me.tbPwrVFDEfficiencyBoosterStage3.ShowMinError = True
        Me.tbPwrVFDEfficiencyBoosterStage3.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrVFDEfficiencyBoosterStage3.TabIndex = 129
        Me.tbPwrVFDEfficiencyBoosterStage3.Text = "0.0"
        Me.tbPwrVFDEfficiencyBoosterStage3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrVFDEfficiencyBoosterStage3.Value = 0.0R
        '
        'tbPwrFeedPressureBoosterStage3
        '
        Me.tbPwrFeedPressureBoosterStage3.AllowAboveMaximum = False
        Me.tbPwrFeedPressureBoosterStage3.AllowBelowMinimum = False
        Me.tbPwrFeedPressureBoosterStage3.AllowBlank = False
        Me.tbPwrFeedPressureBoosterStage3.AllowDecimal = False
        Me.tbPwrFeedPressureBoosterStage3.AllowNegative = False
        Me.tbPwrFeedPressureBoosterStage3.BackColor = System.Drawing.Color.White
        Me.tbPwrFeedPressureBoosterStage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrFeedPressureBoosterStage3.CommaAsDecimal = False
        Me.tbPwrFeedPressureBoosterStage3.DecimalPlaces = 1
        Me.tbPwrFeedPressureBoosterStage3.Enabled = False
        Me.tbPwrFeedPressureBoosterStage3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrFeedPressureBoosterStage3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrFeedPressureBoosterStage3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrFeedPressureBoosterStage3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrFeedPressureBoosterStage3.FixedDecimal = True
        Me.tbPwrFeedPressureBoosterStage3.Flashing = False
        Me.tbPwrFeedPressureBoosterStage3.FlashSecs = 5
        Me.tbPwrFeedPressureBoosterStage3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrFeedPressureBoosterStage3.ForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage3.frmLeft = Nothing
        Me.tbPwrFeedPressureBoosterStage3.frmRight = Nothing
        Me.tbPwrFeedPressureBoosterStage3.gbCalcResult = Nothing
        Me.tbPwrFeedPressureBoosterStage3.IsCalculated = False
        Me.tbPwrFeedPressureBoosterStage3.IsNumeric = True
        Me.tbPwrFeedPressureBoosterStage3.IsPermDisabled = False
        Me.tbPwrFeedPressureBoosterStage3.IsPrimary = False
        Me.tbPwrFeedPressureBoosterStage3.Location = New System.Drawing.Point(4, 4)
        Me.tbPwrFeedPressureBoosterStage3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrFeedPressureBoosterStage3.Max = 999999.0R
        Me.tbPwrFeedPressureBoosterStage3.Max2 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage3.Max3 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage3.mcMonthCalender = Nothing
        Me.tbPwrFeedPressureBoosterStage3.Min = 0.0R
        Me.tbPwrFeedPressureBoosterStage3.Name = "tbPwrFeedPressureBoosterStage3"
        Me.tbPwrFeedPressureBoosterStage3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage3.PreClickValidationPassed = False
        Me.tbPwrFeedPressureBoosterStage3.ReferenceTextBoxes = Nothing
        Me.tbPwrFeedPressureBoosterStage3.ResetValueAfterMessage = True
        Me.tbPwrFeedPressureBoosterStage3.ReverseMax = False
        Me.tbPwrFeedPressureBoosterStage3.ShowMaxError = True
        Me.tbPwrFeedPressureBoosterStage3.ShowMinError = True
        Me.tbPwrFeedPressureBoosterStage3.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrFeedPressureBoosterStage3.TabIndex = 106
        Me.tbPwrFeedPressureBoosterStage3.Text = "0.0"
        Me.tbPwrFeedPressureBoosterStage3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrFeedPressureBoosterStage3.Value = 0.0R
        '
        'tbPwrPowerStgPassBoosterStage3Kw
        '
        Me.tbPwrPowerStgPassBoosterStage3Kw.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage3Kw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage3Kw.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage3Kw.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage3Kw.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage3Kw.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage3Kw.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage3Kw.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage3Kw.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage3Kw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage3Kw.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage3Kw.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage3Kw.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage3Kw.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage3Kw.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage3Kw.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.Location = New System.Drawing.Point(4, 186)
        Me.tbPwrPowerStgPassBoosterStage3Kw.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage3Kw.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage3Kw.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage3Kw.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage3Kw.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage3Kw.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage3Kw.Name = "tbPwrPowerStgPassBoosterStage3Kw"
        Me.tbPwrPowerStgPassBoosterStage3Kw.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage3Kw.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage3Kw.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage3Kw.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage3Kw.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage3Kw.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage3Kw.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassBoosterStage3Kw.TabIndex = 112
        Me.tbPwrPowerStgPassBoosterStage3Kw.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage3Kw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage3Kw.Value = 0.0R
        '
        'tbPwrPumpFeedFlowBoosterStage3
        '
        Me.tbPwrPumpFeedFlowBoosterStage3.AllowAboveMaximum = False
        Me.tbPwrPumpFeedFlowBoosterStage3.AllowBelowMinimum = False
        Me.tbPwrPumpFeedFlowBoosterStage3.AllowBlank = False
        Me.tbPwrPumpFeedFlowBoosterStage3.AllowDecimal = False
        Me.tbPwrPumpFeedFlowBoosterStage3.AllowNegative = False
        Me.tbPwrPumpFeedFlowBoosterStage3.BackColor = System.Drawing.Color.White
        Me.tbPwrPumpFeedFlowBoosterStage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpFeedFlowBoosterStage3.CommaAsDecimal = False
        Me.tbPwrPumpFeedFlowBoosterStage3.DecimalPlaces = 1
        Me.tbPwrPumpFeedFlowBoosterStage3.Enabled = False
        Me.tbPwrPumpFeedFlowBoosterStage3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpFeedFlowBoosterStage3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpFeedFlowBoosterStage3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpFeedFlowBoosterStage3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpFeedFlowBoosterStage3.FixedDecimal = True
        Me.tbPwrPumpFeedFlowBoosterStage3.Flashing = False
        Me.tbPwrPumpFeedFlowBoosterStage3.FlashSecs = 5
        Me.tbPwrPumpFeedFlowBoosterStage3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpFeedFlowBoosterStage3.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage3.frmLeft = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage3.frmRight = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage3.gbCalcResult = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage3.IsCalculated = False
        Me.tbPwrPumpFeedFlowBoosterStage3.IsNumeric = True
        Me.tbPwrPumpFeedFlowBoosterStage3.IsPermDisabled = False
        Me.tbPwrPumpFeedFlowBoosterStage3.IsPrimary = False
        Me.tbPwrPumpFeedFlowBoosterStage3.Location = New System.Drawing.Point(4, 56)
        Me.tbPwrPumpFeedFlowBoosterStage3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpFeedFlowBoosterStage3.Max = 720000000.0R
        Me.tbPwrPumpFeedFlowBoosterStage3.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage3.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage3.mcMonthCalender = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage3.Min = 0.0R
        Me.tbPwrPumpFeedFlowBoosterStage3.Name = "tbPwrPumpFeedFlowBoosterStage3"
        Me.tbPwrPumpFeedFlowBoosterStage3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage3.PreClickValidationPassed = False
        Me.tbPwrPumpFeedFlowBoosterStage3.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage3.ResetValueAfterMessage = True
        Me.tbPwrPumpFeedFlowBoosterStage3.ReverseMax = False
        Me.tbPwrPumpFeedFlowBoosterStage3.ShowMaxError = True
        Me.tbPwrPumpFeedFlowBoosterStage3.ShowMinError = True
        Me.tbPwrPumpFeedFlowBoosterStage3.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpFeedFlowBoosterStage3.TabIndex = 110
        Me.tbPwrPumpFeedFlowBoosterStage3.Text = "0.0"
        Me.tbPwrPumpFeedFlowBoosterStage3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpFeedFlowBoosterStage3.Value = 0.0R
        '
        'tbPwrPumpEfficiencyBoosterStage3
        '
        Me.tbPwrPumpEfficiencyBoosterStage3.AllowAboveMaximum = False
        Me.tbPwrPumpEfficiencyBoosterStage3.AllowBelowMinimum = False
        Me.tbPwrPumpEfficiencyBoosterStage3.AllowBlank = False
        Me.tbPwrPumpEfficiencyBoosterStage3.AllowDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage3.AllowNegative = False
        Me.tbPwrPumpEfficiencyBoosterStage3.BackColor = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpEfficiencyBoosterStage3.CommaAsDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage3.DecimalPlaces = 1
        Me.tbPwrPumpEfficiencyBoosterStage3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpEfficiencyBoosterStage3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpEfficiencyBoosterStage3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpEfficiencyBoosterStage3.FixedDecimal = True
        Me.tbPwrPumpEfficiencyBoosterStage3.Flashing = False
        Me.tbPwrPumpEfficiencyBoosterStage3.FlashSecs = 5
        Me.tbPwrPumpEfficiencyBoosterStage3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpEfficiencyBoosterStage3.ForeColor = System.Drawing.Color.White
        Me.tbPwrPumpEfficiencyBoosterStage3.frmLeft = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage3.frmRight = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage3.gbCalcResult = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage3.IsCalculated = False
        Me.tbPwrPumpEfficiencyBoosterStage3.IsNumeric = True
        Me.tbPwrPumpEfficiencyBoosterStage3.IsPermDisabled = False
        Me.tbPwrPumpEfficiencyBoosterStage3.IsPrimary = False
        Me.tbPwrPumpEfficiencyBoosterStage3.Location = New System.Drawing.Point(4, 108)
        Me.tbPwrPumpEfficiencyBoosterStage3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpEfficiencyBoosterStage3.Max = 98.0R
        Me.tbPwrPumpEfficiencyBoosterStage3.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage3.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage3.mcMonthCalender = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage3.Min = 40.0R
        Me.tbPwrPumpEfficiencyBoosterStage3.Name = "tbPwrPumpEfficiencyBoosterStage3"
        Me.tbPwrPumpEfficiencyBoosterStage3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpEfficiencyBoosterStage3.PreClickValidationPassed = False
        Me.tbPwrPumpEfficiencyBoosterStage3.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage3.ResetValueAfterMessage = True
        Me.tbPwrPumpEfficiencyBoosterStage3.ReverseMax = False
        Me.tbPwrPumpEfficiencyBoosterStage3.ShowMaxError = True
        Me.tbPwrPumpEfficiencyBoosterStage3.ShowMinError = True
        Me.tbPwrPumpEfficiencyBoosterStage3.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpEfficiencyBoosterStage3.TabIndex = 108
        Me.tbPwrPumpEfficiencyBoosterStage3.Text = "0.0"
        Me.tbPwrPumpEfficiencyBoosterStage3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpEfficiencyBoosterStage3.Value = 0.0R
        '
        'tbPwrMotorEfficiencyBoosterstage3
        '
        Me.tbPwrMotorEfficiencyBoosterstage3.AllowAboveMaximum = False
        Me.tbPwrMotorEfficiencyBoosterstage3.AllowBelowMinimum = False
        Me.tbPwrMotorEfficiencyBoosterstage3.AllowBlank = False
        Me.tbPwrMotorEfficiencyBoosterstage3.AllowDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage3.AllowNegative = False
        Me.tbPwrMotorEfficiencyBoosterstage3.BackColor = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrMotorEfficiencyBoosterstage3.CommaAsDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage3.DecimalPlaces = 1
        Me.tbPwrMotorEfficiencyBoosterstage3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrMotorEfficiencyBoosterstage3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrMotorEfficiencyBoosterstage3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrMotorEfficiencyBoosterstage3.FixedDecimal = True
        Me.tbPwrMotorEfficiencyBoosterstage3.Flashing = False
        Me.tbPwrMotorEfficiencyBoosterstage3.FlashSecs = 5
        Me.tbPwrMotorEfficiencyBoosterstage3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrMotorEfficiencyBoosterstage3.ForeColor = System.Drawing.Color.White
        Me.tbPwrMotorEfficiencyBoosterstage3.frmLeft = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage3.frmRight = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage3.gbCalcResult = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage3.IsCalculated = False
        Me.tbPwrMotorEfficiencyBoosterstage3.IsNumeric = True
        Me.tbPwrMotorEfficiencyBoosterstage3.IsPermDisabled = False
        Me.tbPwrMotorEfficiencyBoosterstage3.IsPrimary = False
        Me.tbPwrMotorEfficiencyBoosterstage3.Location = New System.Drawing.Point(4, 134)
        Me.tbPwrMotorEfficiencyBoosterstage3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrMotorEfficiencyBoosterstage3.Max = 98.0R
        Me.tbPwrMotorEfficiencyBoosterstage3.Max2 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage3.Max3 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage3.mcMonthCalender = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage3.Min = 40.0R
        Me.tbPwrMotorEfficiencyBoosterstage3.Name = "tbPwrMotorEfficiencyBoosterstage3"
        Me.tbPwrMotorEfficiencyBoosterstage3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrMotorEfficiencyBoosterstage3.PreClickValidationPassed = False
        Me.tbPwrMotorEfficiencyBoosterstage3.ReferenceTextBoxes = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage3.ResetValueAfterMessage = True
        Me.tbPwrMotorEfficiencyBoosterstage3.ReverseMax = False
        Me.tbPwrMotorEfficiencyBoosterstage3.ShowMaxError = True
        Me.tbPwrMotorEfficiencyBoosterstage3.ShowMinError = True
        Me.tbPwrMotorEfficiencyBoosterstage3.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrMotorEfficiencyBoosterstage3.TabIndex = 111
        Me.tbPwrMotorEfficiencyBoosterstage3.Text = "0.0"
        Me.tbPwrMotorEfficiencyBoosterstage3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrMotorEfficiencyBoosterstage3.Value = 0.0R
        '
        'lblStage3
        '
        Me.lblStage3.AutoSize = True
        Me.lblStage3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStage3.Location = New System.Drawing.Point(19, 18)
        Me.lblStage3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStage3.Name = "lblStage3"
        Me.lblStage3.Size = New System.Drawing.Size(56, 14)
        Me.lblStage3.TabIndex = 122
        Me.lblStage3.Text = "stage 3"
        '
        'lblBooster1
        '
        Me.lblBooster1.AutoSize = True
        Me.lblBooster1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBooster1.Location = New System.Drawing.Point(18, 1)
        Me.lblBooster1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBooster1.Name = "lblBooster1"
        Me.lblBooster1.Size = New System.Drawing.Size(58, 14)
        Me.lblBooster1.TabIndex = 9
        Me.lblBooster1.Text = "Booster"
        '
        'pnlPwrPass2
        '
        Me.pnlPwrPass2.BackColor = System.Drawing.Color.Transparent
        Me.pnlPwrPass2.Controls.Add(Me.TableLayoutPanel24)
        Me.pnlPwrPass2.Controls.Add(Me.lblPASS2)
        Me.pnlPwrPass2.Location = New System.Drawing.Point(378, 33)
        Me.pnlPwrPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPwrPass2.Name = "pnlPwrPass2"
        Me.pnlPwrPass2.Size = New System.Drawing.Size(94, 285)
        Me.pnlPwrPass2.TabIndex = 121
        Me.pnlPwrPass2.Visible = False
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel24.ColumnCount = 1
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.tbPwrPowerStgPass2BHP, 0, 8)
        Me.TableLayoutPanel24.Controls.Add(Me.tbPwrVFDEfficiencyPass2, 0, 6)
        Me.TableLayoutPanel24.Controls.Add(Me.tbPwrPowerStgPass2Kw, 0, 7)
        Me.TableLayoutPanel24.Controls.Add(Me.tbPwrFeedPressurePass2, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.tbPwrPermeateFlowPass2, 0, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.tbPwrPumpFeedFlowPass2, 0, 2)
        Me.TableLayoutPanel24.Controls.Add(Me.tbPwrMotorEfficiencyPass2, 0, 5)
        Me.TableLayoutPanel24.Controls.Add(Me.tbPwrRecoveryRatioPass2, 0, 3)
        Me.TableLayoutPanel24.Controls.Add(Me.tbPwrPumpEfficiencyPass2, 0, 4)
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(0, 42)
        Me.TableLayoutPanel24.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 9
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(94, 238)
        Me.TableLayoutPanel24.TabIndex = 9
        '
        'tbPwrPowerStgPass2BHP
        '
        Me.tbPwrPowerStgPass2BHP.AllowAboveMaximum = False
        Me.tbPwrPowerStgPass2BHP.AllowBelowMinimum = False
        Me.tbPwrPowerStgPass2BHP.AllowBlank = False
        Me.tbPwrPowerStgPass2BHP.AllowDecimal = False
        Me.tbPwrPowerStgPass2BHP.AllowNegative = False
        Me.tbPwrPowerStgPass2BHP.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPass2BHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPass2BHP.CommaAsDecimal = False
        Me.tbPwrPowerStgPass2BHP.DecimalPlaces = 1
        Me.tbPwrPowerStgPass2BHP.Enabled = False
        Me.tbPwrPowerStgPass2BHP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPass2BHP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPass2BHP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPass2BHP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPass2BHP.FixedDecimal = True
        Me.tbPwrPowerStgPass2BHP.Flashing = False
        Me.tbPwrPowerStgPass2BHP.FlashSecs = 5
        Me.tbPwrPowerStgPass2BHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPass2BHP.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPass2BHP.frmLeft = Nothing
        Me.tbPwrPowerStgPass2BHP.frmRight = Nothing
        Me.tbPwrPowerStgPass2BHP.gbCalcResult = Nothing
        Me.tbPwrPowerStgPass2BHP.IsCalculated = False
        Me.tbPwrPowerStgPass2BHP.IsNumeric = True
        Me.tbPwrPowerStgPass2BHP.IsPermDisabled = False
        Me.tbPwrPowerStgPass2BHP.IsPrimary = False
        Me.tbPwrPowerStgPass2BHP.Location = New System.Drawing.Point(4, 212)
        Me.tbPwrPowerStgPass2BHP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPass2BHP.Max = 999999.0R
        Me.tbPwrPowerStgPass2BHP.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPass2BHP.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPass2BHP.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPass2BHP.Min = 0.0R
        Me.tbPwrPowerStgPass2BHP.Name = "tbPwrPowerStgPass2BHP"
        Me.tbPwrPowerStgPass2BHP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPass2BHP.PreClickValidationPassed = False
        Me.tbPwrPowerStgPass2BHP.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPass2BHP.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPass2BHP.ReverseMax = False
        Me.tbPwrPowerStgPass2BHP.ShowMaxError = True
        Me.tbPwrPowerStgPass2BHP.ShowMinError = True
        Me.tbPwrPowerStgPass2BHP.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPass2BHP.TabIndex = 131
        Me.tbPwrPowerStgPass2BHP.Text = "0.0"
        Me.tbPwrPowerStgPass2BHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPass2BHP.Value = 0.0R
        '
        'tbPwrVFDEfficiencyPass2
        '
        Me.tbPwrVFDEfficiencyPass2.AllowAboveMaximum = False
        Me.tbPwrVFDEfficiencyPass2.AllowBelowMinimum = False
        Me.tbPwrVFDEfficiencyPass2.AllowBlank = False
        Me.tbPwrVFDEfficiencyPass2.AllowDecimal = False
        Me.tbPwrVFDEfficiencyPass2.AllowNegative = False
        Me.tbPwrVFDEfficiencyPass2.BackColor = System.Drawing.Color.Blue
    End Sub

End Class
