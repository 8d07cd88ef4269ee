Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart19()
        Me.tbTrainsCountPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTrainsCountPass2.Value = CType(1, Double)
        Me.tbTrainsCountPass2.Visible = False
        '
        'tbTrainsCountPass1
        '
        Me.tbTrainsCountPass1.AllowAboveMaximum = False
        Me.tbTrainsCountPass1.AllowBelowMinimum = False
        Me.tbTrainsCountPass1.AllowBlank = False
        Me.tbTrainsCountPass1.AllowDecimal = False
        Me.tbTrainsCountPass1.AllowNegative = False
        Me.tbTrainsCountPass1.BackColor = System.Drawing.Color.White
        Me.tbTrainsCountPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTrainsCountPass1.CommaAsDecimal = False
        Me.tbTrainsCountPass1.DecimalPlaces = 0
        Me.tbTrainsCountPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTrainsCountPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTrainsCountPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbTrainsCountPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbTrainsCountPass1.FixedDecimal = True
        Me.tbTrainsCountPass1.Flashing = False
        Me.tbTrainsCountPass1.FlashSecs = 5
        Me.tbTrainsCountPass1.ForeColor = System.Drawing.Color.Black
        Me.tbTrainsCountPass1.frmLeft = Nothing
        Me.tbTrainsCountPass1.frmRight = Nothing
        Me.tbTrainsCountPass1.gbCalcResult = Nothing
        Me.tbTrainsCountPass1.IsCalculated = False
        Me.tbTrainsCountPass1.IsNumeric = True
        Me.tbTrainsCountPass1.IsPermDisabled = False
        Me.tbTrainsCountPass1.IsPrimary = False
        Me.tbTrainsCountPass1.Location = New System.Drawing.Point(311, 679)
        Me.tbTrainsCountPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbTrainsCountPass1.Max = 99.0R
        Me.tbTrainsCountPass1.Max2 = 1.7976931348623157E+308R
        Me.tbTrainsCountPass1.Max3 = 1.7976931348623157E+308R
        Me.tbTrainsCountPass1.mcMonthCalender = Nothing
        Me.tbTrainsCountPass1.Min = 1.0R
        Me.tbTrainsCountPass1.Name = "tbTrainsCountPass1"
        Me.tbTrainsCountPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbTrainsCountPass1.PreClickValidationPassed = False
        Me.tbTrainsCountPass1.ReferenceTextBoxes = Nothing
        Me.tbTrainsCountPass1.ResetValueAfterMessage = True
        Me.tbTrainsCountPass1.ReverseMax = False
        Me.tbTrainsCountPass1.ShowMaxError = True
        Me.tbTrainsCountPass1.ShowMinError = True
        Me.tbTrainsCountPass1.Size = New System.Drawing.Size(41, 21)
        Me.tbTrainsCountPass1.TabIndex = 164
        Me.tbTrainsCountPass1.Text = "1"
        Me.tbTrainsCountPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTrainsCountPass1.Value = CType(1, Double)
        Me.tbTrainsCountPass1.Visible = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.WatermarkFinal2015
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox7.Location = New System.Drawing.Point(905, 624)
        Me.PictureBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(373, 65)
        Me.PictureBox7.TabIndex = 17050
        Me.PictureBox7.TabStop = False
        '
        'lblCalcResultPressureUnit
        '
        Me.lblCalcResultPressureUnit.AutoSize = True
        Me.lblCalcResultPressureUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCalcResultPressureUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcResultPressureUnit.Location = New System.Drawing.Point(138, 681)
        Me.lblCalcResultPressureUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcResultPressureUnit.Name = "lblCalcResultPressureUnit"
        Me.lblCalcResultPressureUnit.Size = New System.Drawing.Size(25, 14)
        Me.lblCalcResultPressureUnit.TabIndex = 2036
        Me.lblCalcResultPressureUnit.Text = "psi"
        Me.lblCalcResultPressureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalcResultPressureUnit.Visible = False
        '
        'tpPowerRequirement
        '
        Me.tpPowerRequirement.BackColor = System.Drawing.Color.Transparent
        Me.tpPowerRequirement.BackgroundImage = My.Resources.Resources.BG2560_x_1440_px_Final
        Me.tpPowerRequirement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpPowerRequirement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPowerRequirement.Controls.Add(Me.PictureBox17)
        Me.tpPowerRequirement.Controls.Add(Me.plPwrReq)
        Me.tpPowerRequirement.Location = New System.Drawing.Point(4, 29)
        Me.tpPowerRequirement.Margin = New System.Windows.Forms.Padding(4)
        Me.tpPowerRequirement.Name = "tpPowerRequirement"
        Me.tpPowerRequirement.Size = New System.Drawing.Size(1288, 716)
        Me.tpPowerRequirement.TabIndex = 5
        Me.tpPowerRequirement.Text = "%"
        '
        'PictureBox17
        '
        Me.PictureBox17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox17.BackgroundImage = My.Resources.Resources.WatermarkFinal2015
        Me.PictureBox17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox17.Location = New System.Drawing.Point(905, 624)
        Me.PictureBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(373, 65)
        Me.PictureBox17.TabIndex = 17051
        Me.PictureBox17.TabStop = False
        '
        'plPwrReq
        '
        Me.plPwrReq.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.plPwrReq.BackgroundImage = My.Resources.Resources.Power_Calculation
        Me.plPwrReq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.plPwrReq.Controls.Add(Me.pnlPwrBoosterstage6)
        Me.plPwrReq.Controls.Add(Me.lblPowerCalculation)
        Me.plPwrReq.Controls.Add(Me.pnlPwrBoosterstage5)
        Me.plPwrReq.Controls.Add(Me.TableLayoutPanel21)
        Me.plPwrReq.Controls.Add(Me.pnlPwrErdBoost)
        Me.plPwrReq.Controls.Add(Me.pnlPwrBoosterstage2)
        Me.plPwrReq.Controls.Add(Me.pnlPwrBoosterstage4)
        Me.plPwrReq.Controls.Add(Me.pnlPwrBoosterstage3)
        Me.plPwrReq.Controls.Add(Me.pnlPwrPass2)
        Me.plPwrReq.Controls.Add(Me.lblMain)
        Me.plPwrReq.Controls.Add(Me.tlpPwrReq1)
        Me.plPwrReq.Location = New System.Drawing.Point(10, 10)
        Me.plPwrReq.Margin = New System.Windows.Forms.Padding(4)
        Me.plPwrReq.Name = "plPwrReq"
        Me.plPwrReq.Size = New System.Drawing.Size(1066, 429)
        Me.plPwrReq.TabIndex = 4
        Me.plPwrReq.Visible = False
        '
        'pnlPwrBoosterstage6
        '
        Me.pnlPwrBoosterstage6.BackColor = System.Drawing.Color.Transparent
        Me.pnlPwrBoosterstage6.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlPwrBoosterstage6.Controls.Add(Me.LsLabel33)
        Me.pnlPwrBoosterstage6.Controls.Add(Me.Panel4)
        Me.pnlPwrBoosterstage6.Controls.Add(Me.LsLabel34)
        Me.pnlPwrBoosterstage6.Location = New System.Drawing.Point(962, 33)
        Me.pnlPwrBoosterstage6.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPwrBoosterstage6.Name = "pnlPwrBoosterstage6"
        Me.pnlPwrBoosterstage6.Size = New System.Drawing.Size(94, 285)
        Me.pnlPwrBoosterstage6.TabIndex = 125
        Me.pnlPwrBoosterstage6.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.tbPwrPowerStgPassBoosterStage6BHP, 0, 8)
        Me.TableLayoutPanel2.Controls.Add(Me.tbPwrVFDEfficiencyBoosterStage6, 0, 6)
        Me.TableLayoutPanel2.Controls.Add(Me.tbPwrFeedPressureBoosterStage6, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tbPwrPumpFeedFlowBoosterStage6, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.tbPwrPowerStgPassBoosterStage6Kw, 0, 7)
        Me.TableLayoutPanel2.Controls.Add(Me.tbPwrPumpEfficiencyBoosterStage6, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.tbPwrMotorEfficiencyBoosterstage6, 0, 5)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 43)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 9
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(94, 238)
        Me.TableLayoutPanel2.TabIndex = 8
        '
        'tbPwrPowerStgPassBoosterStage6BHP
        '
        Me.tbPwrPowerStgPassBoosterStage6BHP.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage6BHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage6BHP.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage6BHP.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage6BHP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage6BHP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage6BHP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage6BHP.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage6BHP.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage6BHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage6BHP.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage6BHP.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage6BHP.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage6BHP.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage6BHP.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage6BHP.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.Location = New System.Drawing.Point(4, 212)
        Me.tbPwrPowerStgPassBoosterStage6BHP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage6BHP.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage6BHP.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage6BHP.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage6BHP.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage6BHP.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage6BHP.Name = "tbPwrPowerStgPassBoosterStage6BHP"
        Me.tbPwrPowerStgPassBoosterStage6BHP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage6BHP.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage6BHP.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage6BHP.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage6BHP.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage6BHP.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage6BHP.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassBoosterStage6BHP.TabIndex = 130
        Me.tbPwrPowerStgPassBoosterStage6BHP.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage6BHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage6BHP.Value = CType(0, Double)
        '
        'tbPwrVFDEfficiencyBoosterStage6
        '
        Me.tbPwrVFDEfficiencyBoosterStage6.AllowAboveMaximum = False
        Me.tbPwrVFDEfficiencyBoosterStage6.AllowBelowMinimum = False
        Me.tbPwrVFDEfficiencyBoosterStage6.AllowBlank = False
        Me.tbPwrVFDEfficiencyBoosterStage6.AllowDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage6.AllowNegative = False
        Me.tbPwrVFDEfficiencyBoosterStage6.BackColor = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrVFDEfficiencyBoosterStage6.CommaAsDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage6.DecimalPlaces = 1
        Me.tbPwrVFDEfficiencyBoosterStage6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrVFDEfficiencyBoosterStage6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrVFDEfficiencyBoosterStage6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrVFDEfficiencyBoosterStage6.FixedDecimal = True
        Me.tbPwrVFDEfficiencyBoosterStage6.Flashing = False
        Me.tbPwrVFDEfficiencyBoosterStage6.FlashSecs = 5
        Me.tbPwrVFDEfficiencyBoosterStage6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrVFDEfficiencyBoosterStage6.ForeColor = System.Drawing.Color.White
        Me.tbPwrVFDEfficiencyBoosterStage6.frmLeft = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage6.frmRight = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage6.gbCalcResult = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage6.IsCalculated = False
        Me.tbPwrVFDEfficiencyBoosterStage6.IsNumeric = True
        Me.tbPwrVFDEfficiencyBoosterStage6.IsPermDisabled = False
        Me.tbPwrVFDEfficiencyBoosterStage6.IsPrimary = False
        Me.tbPwrVFDEfficiencyBoosterStage6.Location = New System.Drawing.Point(4, 160)
        Me.tbPwrVFDEfficiencyBoosterStage6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrVFDEfficiencyBoosterStage6.Max = 100.0R
        Me.tbPwrVFDEfficiencyBoosterStage6.Max2 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage6.Max3 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage6.mcMonthCalender = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage6.Min = 90.0R
        Me.tbPwrVFDEfficiencyBoosterStage6.Name = "tbPwrVFDEfficiencyBoosterStage6"
        Me.tbPwrVFDEfficiencyBoosterStage6.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrVFDEfficiencyBoosterStage6.PreClickValidationPassed = False
        Me.tbPwrVFDEfficiencyBoosterStage6.ReferenceTextBoxes = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage6.ResetValueAfterMessage = True
        Me.tbPwrVFDEfficiencyBoosterStage6.ReverseMax = False
        Me.tbPwrVFDEfficiencyBoosterStage6.ShowMaxError = True
        Me.tbPwrVFDEfficiencyBoosterStage6.ShowMinError = True
        Me.tbPwrVFDEfficiencyBoosterStage6.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrVFDEfficiencyBoosterStage6.TabIndex = 130
        Me.tbPwrVFDEfficiencyBoosterStage6.Text = "0.0"
        Me.tbPwrVFDEfficiencyBoosterStage6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrVFDEfficiencyBoosterStage6.Value = CType(0, Double)
        '
        'tbPwrFeedPressureBoosterStage6
        '
        Me.tbPwrFeedPressureBoosterStage6.AllowAboveMaximum = False
        Me.tbPwrFeedPressureBoosterStage6.AllowBelowMinimum = False
        Me.tbPwrFeedPressureBoosterStage6.AllowBlank = False
        Me.tbPwrFeedPressureBoosterStage6.AllowDecimal = False
        Me.tbPwrFeedPressureBoosterStage6.AllowNegative = False
        Me.tbPwrFeedPressureBoosterStage6.BackColor = System.Drawing.Color.White
        Me.tbPwrFeedPressureBoosterStage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrFeedPressureBoosterStage6.CommaAsDecimal = False
        Me.tbPwrFeedPressureBoosterStage6.DecimalPlaces = 1
        Me.tbPwrFeedPressureBoosterStage6.Enabled = False
        Me.tbPwrFeedPressureBoosterStage6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrFeedPressureBoosterStage6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrFeedPressureBoosterStage6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrFeedPressureBoosterStage6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrFeedPressureBoosterStage6.FixedDecimal = True
        Me.tbPwrFeedPressureBoosterStage6.Flashing = False
        Me.tbPwrFeedPressureBoosterStage6.FlashSecs = 5
        Me.tbPwrFeedPressureBoosterStage6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrFeedPressureBoosterStage6.ForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage6.frmLeft = Nothing
        Me.tbPwrFeedPressureBoosterStage6.frmRight = Nothing
        Me.tbPwrFeedPressureBoosterStage6.gbCalcResult = Nothing
        Me.tbPwrFeedPressureBoosterStage6.IsCalculated = False
        Me.tbPwrFeedPressureBoosterStage6.IsNumeric = True
        Me.tbPwrFeedPressureBoosterStage6.IsPermDisabled = False
        Me.tbPwrFeedPressureBoosterStage6.IsPrimary = False
        Me.tbPwrFeedPressureBoosterStage6.Location = New System.Drawing.Point(4, 4)
        Me.tbPwrFeedPressureBoosterStage6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrFeedPressureBoosterStage6.Max = 999999.0R
        Me.tbPwrFeedPressureBoosterStage6.Max2 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage6.Max3 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage6.mcMonthCalender = Nothing
        Me.tbPwrFeedPressureBoosterStage6.Min = 0.0R
        Me.tbPwrFeedPressureBoosterStage6.Name = "tbPwrFeedPressureBoosterStage6"
        Me.tbPwrFeedPressureBoosterStage6.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage6.PreClickValidationPassed = False
        Me.tbPwrFeedPressureBoosterStage6.ReferenceTextBoxes = Nothing
        Me.tbPwrFeedPressureBoosterStage6.ResetValueAfterMessage = True
        Me.tbPwrFeedPressureBoosterStage6.ReverseMax = False
        Me.tbPwrFeedPressureBoosterStage6.ShowMaxError = True
        Me.tbPwrFeedPressureBoosterStage6.ShowMinError = True
        Me.tbPwrFeedPressureBoosterStage6.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrFeedPressureBoosterStage6.TabIndex = 114
        Me.tbPwrFeedPressureBoosterStage6.Text = "0.0"
        Me.tbPwrFeedPressureBoosterStage6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrFeedPressureBoosterStage6.Value = CType(0, Double)
        '
        'tbPwrPumpFeedFlowBoosterStage6
        '
        Me.tbPwrPumpFeedFlowBoosterStage6.AllowAboveMaximum = False
        Me.tbPwrPumpFeedFlowBoosterStage6.AllowBelowMinimum = False
        Me.tbPwrPumpFeedFlowBoosterStage6.AllowBlank = False
        Me.tbPwrPumpFeedFlowBoosterStage6.AllowDecimal = False
        Me.tbPwrPumpFeedFlowBoosterStage6.AllowNegative = False
        Me.tbPwrPumpFeedFlowBoosterStage6.BackColor = System.Drawing.Color.White
        Me.tbPwrPumpFeedFlowBoosterStage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpFeedFlowBoosterStage6.CommaAsDecimal = False
        Me.tbPwrPumpFeedFlowBoosterStage6.DecimalPlaces = 1
        Me.tbPwrPumpFeedFlowBoosterStage6.Enabled = False
        Me.tbPwrPumpFeedFlowBoosterStage6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpFeedFlowBoosterStage6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpFeedFlowBoosterStage6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpFeedFlowBoosterStage6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpFeedFlowBoosterStage6.FixedDecimal = True
        Me.tbPwrPumpFeedFlowBoosterStage6.Flashing = False
        Me.tbPwrPumpFeedFlowBoosterStage6.FlashSecs = 5
        Me.tbPwrPumpFeedFlowBoosterStage6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpFeedFlowBoosterStage6.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage6.frmLeft = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage6.frmRight = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage6.gbCalcResult = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage6.IsCalculated = False
        Me.tbPwrPumpFeedFlowBoosterStage6.IsNumeric = True
        Me.tbPwrPumpFeedFlowBoosterStage6.IsPermDisabled = False
        Me.tbPwrPumpFeedFlowBoosterStage6.IsPrimary = False
        Me.tbPwrPumpFeedFlowBoosterStage6.Location = New System.Drawing.Point(4, 56)
        Me.tbPwrPumpFeedFlowBoosterStage6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpFeedFlowBoosterStage6.Max = 720000000.0R
        Me.tbPwrPumpFeedFlowBoosterStage6.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage6.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpFeedFlowBoosterStage6.mcMonthCalender = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage6.Min = 0.0R
        Me.tbPwrPumpFeedFlowBoosterStage6.Name = "tbPwrPumpFeedFlowBoosterStage6"
        Me.tbPwrPumpFeedFlowBoosterStage6.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowBoosterStage6.PreClickValidationPassed = False
        Me.tbPwrPumpFeedFlowBoosterStage6.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpFeedFlowBoosterStage6.ResetValueAfterMessage = True
        Me.tbPwrPumpFeedFlowBoosterStage6.ReverseMax = False
        Me.tbPwrPumpFeedFlowBoosterStage6.ShowMaxError = True
        Me.tbPwrPumpFeedFlowBoosterStage6.ShowMinError = True
        Me.tbPwrPumpFeedFlowBoosterStage6.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpFeedFlowBoosterStage6.TabIndex = 118
        Me.tbPwrPumpFeedFlowBoosterStage6.Text = "0.0"
        Me.tbPwrPumpFeedFlowBoosterStage6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpFeedFlowBoosterStage6.Value = CType(0, Double)
        '
        'tbPwrPowerStgPassBoosterStage6Kw
        '
        Me.tbPwrPowerStgPassBoosterStage6Kw.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage6Kw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage6Kw.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage6Kw.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage6Kw.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage6Kw.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage6Kw.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage6Kw.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage6Kw.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage6Kw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage6Kw.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage6Kw.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage6Kw.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage6Kw.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage6Kw.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage6Kw.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.Location = New System.Drawing.Point(4, 186)
        Me.tbPwrPowerStgPassBoosterStage6Kw.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage6Kw.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage6Kw.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage6Kw.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage6Kw.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage6Kw.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage6Kw.Name = "tbPwrPowerStgPassBoosterStage6Kw"
        Me.tbPwrPowerStgPassBoosterStage6Kw.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage6Kw.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage6Kw.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage6Kw.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage6Kw.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage6Kw.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage6Kw.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassBoosterStage6Kw.TabIndex = 120
        Me.tbPwrPowerStgPassBoosterStage6Kw.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage6Kw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage6Kw.Value = CType(0, Double)
        '
        'tbPwrPumpEfficiencyBoosterStage6
        '
        Me.tbPwrPumpEfficiencyBoosterStage6.AllowAboveMaximum = False
        Me.tbPwrPumpEfficiencyBoosterStage6.AllowBelowMinimum = False
        Me.tbPwrPumpEfficiencyBoosterStage6.AllowBlank = False
        Me.tbPwrPumpEfficiencyBoosterStage6.AllowDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage6.AllowNegative = False
        Me.tbPwrPumpEfficiencyBoosterStage6.BackColor = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpEfficiencyBoosterStage6.CommaAsDecimal = False
        Me.tbPwrPumpEfficiencyBoosterStage6.DecimalPlaces = 1
        Me.tbPwrPumpEfficiencyBoosterStage6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpEfficiencyBoosterStage6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpEfficiencyBoosterStage6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpEfficiencyBoosterStage6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpEfficiencyBoosterStage6.FixedDecimal = True
        Me.tbPwrPumpEfficiencyBoosterStage6.Flashing = False
        Me.tbPwrPumpEfficiencyBoosterStage6.FlashSecs = 5
        Me.tbPwrPumpEfficiencyBoosterStage6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpEfficiencyBoosterStage6.ForeColor = System.Drawing.Color.White
        Me.tbPwrPumpEfficiencyBoosterStage6.frmLeft = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage6.frmRight = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage6.gbCalcResult = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage6.IsCalculated = False
        Me.tbPwrPumpEfficiencyBoosterStage6.IsNumeric = True
        Me.tbPwrPumpEfficiencyBoosterStage6.IsPermDisabled = False
        Me.tbPwrPumpEfficiencyBoosterStage6.IsPrimary = False
        Me.tbPwrPumpEfficiencyBoosterStage6.Location = New System.Drawing.Point(4, 108)
        Me.tbPwrPumpEfficiencyBoosterStage6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpEfficiencyBoosterStage6.Max = 98.0R
        Me.tbPwrPumpEfficiencyBoosterStage6.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage6.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPumpEfficiencyBoosterStage6.mcMonthCalender = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage6.Min = 40.0R
        Me.tbPwrPumpEfficiencyBoosterStage6.Name = "tbPwrPumpEfficiencyBoosterStage6"
        Me.tbPwrPumpEfficiencyBoosterStage6.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpEfficiencyBoosterStage6.PreClickValidationPassed = False
        Me.tbPwrPumpEfficiencyBoosterStage6.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpEfficiencyBoosterStage6.ResetValueAfterMessage = True
        Me.tbPwrPumpEfficiencyBoosterStage6.ReverseMax = False
        Me.tbPwrPumpEfficiencyBoosterStage6.ShowMaxError = True
        Me.tbPwrPumpEfficiencyBoosterStage6.ShowMinError = True
        Me.tbPwrPumpEfficiencyBoosterStage6.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpEfficiencyBoosterStage6.TabIndex = 116
        Me.tbPwrPumpEfficiencyBoosterStage6.Text = "0.0"
        Me.tbPwrPumpEfficiencyBoosterStage6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpEfficiencyBoosterStage6.Value = CType(0, Double)
        '
        'tbPwrMotorEfficiencyBoosterstage6
        '
        Me.tbPwrMotorEfficiencyBoosterstage6.AllowAboveMaximum = False
        Me.tbPwrMotorEfficiencyBoosterstage6.AllowBelowMinimum = False
        Me.tbPwrMotorEfficiencyBoosterstage6.AllowBlank = False
        Me.tbPwrMotorEfficiencyBoosterstage6.AllowDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage6.AllowNegative = False
        Me.tbPwrMotorEfficiencyBoosterstage6.BackColor = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrMotorEfficiencyBoosterstage6.CommaAsDecimal = False
        Me.tbPwrMotorEfficiencyBoosterstage6.DecimalPlaces = 1
        Me.tbPwrMotorEfficiencyBoosterstage6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrMotorEfficiencyBoosterstage6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyBoosterstage6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrMotorEfficiencyBoosterstage6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrMotorEfficiencyBoosterstage6.FixedDecimal = True
        Me.tbPwrMotorEfficiencyBoosterstage6.Flashing = False
        Me.tbPwrMotorEfficiencyBoosterstage6.FlashSecs = 5
        Me.tbPwrMotorEfficiencyBoosterstage6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrMotorEfficiencyBoosterstage6.ForeColor = System.Drawing.Color.White
        Me.tbPwrMotorEfficiencyBoosterstage6.frmLeft = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage6.frmRight = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage6.gbCalcResult = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage6.IsCalculated = False
        Me.tbPwrMotorEfficiencyBoosterstage6.IsNumeric = True
        Me.tbPwrMotorEfficiencyBoosterstage6.IsPermDisabled = False
        Me.tbPwrMotorEfficiencyBoosterstage6.IsPrimary = False
        Me.tbPwrMotorEfficiencyBoosterstage6.Location = New System.Drawing.Point(4, 134)
        Me.tbPwrMotorEfficiencyBoosterstage6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrMotorEfficiencyBoosterstage6.Max = 98.0R
        Me.tbPwrMotorEfficiencyBoosterstage6.Max2 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage6.Max3 = 1.7976931348623157E+308R
        Me.tbPwrMotorEfficiencyBoosterstage6.mcMonthCalender = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage6.Min = 40.0R
        Me.tbPwrMotorEfficiencyBoosterstage6.Name = "tbPwrMotorEfficiencyBoosterstage6"
        Me.tbPwrMotorEfficiencyBoosterstage6.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrMotorEfficiencyBoosterstage6.PreClickValidationPassed = False
        Me.tbPwrMotorEfficiencyBoosterstage6.ReferenceTextBoxes = Nothing
        Me.tbPwrMotorEfficiencyBoosterstage6.ResetValueAfterMessage = True
        Me.tbPwrMotorEfficiencyBoosterstage6.ReverseMax = False
        Me.tbPwrMotorEfficiencyBoosterstage6.ShowMaxError = True
        Me.tbPwrMotorEfficiencyBoosterstage6.ShowMinError = True
        Me.tbPwrMotorEfficiencyBoosterstage6.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrMotorEfficiencyBoosterstage6.TabIndex = 119
        Me.tbPwrMotorEfficiencyBoosterstage6.Text = "0.0"
        Me.tbPwrMotorEfficiencyBoosterstage6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrMotorEfficiencyBoosterstage6.Value = CType(0, Double)
        '
        'LsLabel33
        '
        Me.LsLabel33.AutoSize = True
        Me.LsLabel33.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel33.Location = New System.Drawing.Point(21, 18)
        Me.LsLabel33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel33.Name = "LsLabel33"
        Me.LsLabel33.Size = New System.Drawing.Size(56, 14)
        Me.LsLabel33.TabIndex = 123
        Me.LsLabel33.Text = "stage 6"
        '
        'Panel4
        '
        Me.Panel4.Location = New System.Drawing.Point(93, 5)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(86, 362)
        Me.Panel4.TabIndex = 123
        Me.Panel4.Visible = False
        '
        'LsLabel34
        '
        Me.LsLabel34.AutoSize = True
        Me.LsLabel34.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel34.Location = New System.Drawing.Point(19, 1)
        Me.LsLabel34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel34.Name = "LsLabel34"
        Me.LsLabel34.Size = New System.Drawing.Size(58, 14)
        Me.LsLabel34.TabIndex = 10
        Me.LsLabel34.Text = "Booster"
        '
        'lblPowerCalculation
        '
        Me.lblPowerCalculation.AutoSize = True
        Me.lblPowerCalculation.BackColor = System.Drawing.Color.Transparent
        Me.lblPowerCalculation.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerCalculation.ForeColor = System.Drawing.Color.White
        Me.lblPowerCalculation.Location = New System.Drawing.Point(13, 5)
        Me.lblPowerCalculation.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPowerCalculation.Name = "lblPowerCalculation"
        Me.lblPowerCalculation.Size = New System.Drawing.Size(153, 18)
        Me.lblPowerCalculation.TabIndex = 5
        Me.lblPowerCalculation.Text = "Power Calculation"
        '
        'pnlPwrBoosterstage5
        '
        Me.pnlPwrBoosterstage5.BackColor = System.Drawing.Color.Transparent
        Me.pnlPwrBoosterstage5.Controls.Add(Me.TableLayoutPanel8)
        Me.pnlPwrBoosterstage5.Controls.Add(Me.LsLabel46)
        Me.pnlPwrBoosterstage5.Controls.Add(Me.LsLabel50)
        Me.pnlPwrBoosterstage5.Location = New System.Drawing.Point(865, 33)
        Me.pnlPwrBoosterstage5.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPwrBoosterstage5.Name = "pnlPwrBoosterstage5"
        Me.pnlPwrBoosterstage5.Size = New System.Drawing.Size(94, 285)
        Me.pnlPwrBoosterstage5.TabIndex = 124
        Me.pnlPwrBoosterstage5.Visible = False
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel8.ColumnCount = 1
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.tbPwrPowerStgPassBoosterStage5BHP, 0, 8)
        Me.TableLayoutPanel8.Controls.Add(Me.tbPwrVFDEfficiencyBoosterStage5, 0, 6)
        Me.TableLayoutPanel8.Controls.Add(Me.tbPwrFeedPressureBoosterStage5, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.tbPwrPowerStgPassBoosterStage5Kw, 0, 7)
        Me.TableLayoutPanel8.Controls.Add(Me.tbPwrPumpFeedFlowBoosterStage5, 0, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.tbPwrPumpEfficiencyBoosterStage5, 0, 4)
        Me.TableLayoutPanel8.Controls.Add(Me.tbPwrMotorEfficiencyBoosterstage5, 0, 5)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 43)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 9
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(94, 238)
        Me.TableLayoutPanel8.TabIndex = 7
        '
        'tbPwrPowerStgPassBoosterStage5BHP
        '
        Me.tbPwrPowerStgPassBoosterStage5BHP.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.AllowBlank = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.AllowDecimal = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.AllowNegative = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassBoosterStage5BHP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassBoosterStage5BHP.CommaAsDecimal = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.DecimalPlaces = 1
        Me.tbPwrPowerStgPassBoosterStage5BHP.Enabled = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassBoosterStage5BHP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassBoosterStage5BHP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassBoosterStage5BHP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassBoosterStage5BHP.FixedDecimal = True
        Me.tbPwrPowerStgPassBoosterStage5BHP.Flashing = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.FlashSecs = 5
        Me.tbPwrPowerStgPassBoosterStage5BHP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassBoosterStage5BHP.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage5BHP.frmLeft = Nothing
        Me.tbPwrPowerStgPassBoosterStage5BHP.frmRight = Nothing
        Me.tbPwrPowerStgPassBoosterStage5BHP.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassBoosterStage5BHP.IsCalculated = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.IsNumeric = True
        Me.tbPwrPowerStgPassBoosterStage5BHP.IsPermDisabled = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.IsPrimary = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.Location = New System.Drawing.Point(4, 212)
        Me.tbPwrPowerStgPassBoosterStage5BHP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassBoosterStage5BHP.Max = 999999.0R
        Me.tbPwrPowerStgPassBoosterStage5BHP.Max2 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage5BHP.Max3 = 1.7976931348623157E+308R
        Me.tbPwrPowerStgPassBoosterStage5BHP.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassBoosterStage5BHP.Min = 0.0R
        Me.tbPwrPowerStgPassBoosterStage5BHP.Name = "tbPwrPowerStgPassBoosterStage5BHP"
        Me.tbPwrPowerStgPassBoosterStage5BHP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassBoosterStage5BHP.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassBoosterStage5BHP.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassBoosterStage5BHP.ReverseMax = False
        Me.tbPwrPowerStgPassBoosterStage5BHP.ShowMaxError = True
        Me.tbPwrPowerStgPassBoosterStage5BHP.ShowMinError = True
        Me.tbPwrPowerStgPassBoosterStage5BHP.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassBoosterStage5BHP.TabIndex = 129
        Me.tbPwrPowerStgPassBoosterStage5BHP.Text = "0.0"
        Me.tbPwrPowerStgPassBoosterStage5BHP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassBoosterStage5BHP.Value = CType(0, Double)
        '
        'tbPwrVFDEfficiencyBoosterStage5
        '
        Me.tbPwrVFDEfficiencyBoosterStage5.AllowAboveMaximum = False
        Me.tbPwrVFDEfficiencyBoosterStage5.AllowBelowMinimum = False
        Me.tbPwrVFDEfficiencyBoosterStage5.AllowBlank = False
        Me.tbPwrVFDEfficiencyBoosterStage5.AllowDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage5.AllowNegative = False
        Me.tbPwrVFDEfficiencyBoosterStage5.BackColor = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrVFDEfficiencyBoosterStage5.CommaAsDecimal = False
        Me.tbPwrVFDEfficiencyBoosterStage5.DecimalPlaces = 1
        Me.tbPwrVFDEfficiencyBoosterStage5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrVFDEfficiencyBoosterStage5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyBoosterStage5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrVFDEfficiencyBoosterStage5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrVFDEfficiencyBoosterStage5.FixedDecimal = True
        Me.tbPwrVFDEfficiencyBoosterStage5.Flashing = False
        Me.tbPwrVFDEfficiencyBoosterStage5.FlashSecs = 5
        Me.tbPwrVFDEfficiencyBoosterStage5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrVFDEfficiencyBoosterStage5.ForeColor = System.Drawing.Color.White
        Me.tbPwrVFDEfficiencyBoosterStage5.frmLeft = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage5.frmRight = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage5.gbCalcResult = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage5.IsCalculated = False
        Me.tbPwrVFDEfficiencyBoosterStage5.IsNumeric = True
        Me.tbPwrVFDEfficiencyBoosterStage5.IsPermDisabled = False
        Me.tbPwrVFDEfficiencyBoosterStage5.IsPrimary = False
        Me.tbPwrVFDEfficiencyBoosterStage5.Location = New System.Drawing.Point(4, 160)
        Me.tbPwrVFDEfficiencyBoosterStage5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrVFDEfficiencyBoosterStage5.Max = 100.0R
        Me.tbPwrVFDEfficiencyBoosterStage5.Max2 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage5.Max3 = 1.7976931348623157E+308R
        Me.tbPwrVFDEfficiencyBoosterStage5.mcMonthCalender = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage5.Min = 90.0R
        Me.tbPwrVFDEfficiencyBoosterStage5.Name = "tbPwrVFDEfficiencyBoosterStage5"
        Me.tbPwrVFDEfficiencyBoosterStage5.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrVFDEfficiencyBoosterStage5.PreClickValidationPassed = False
        Me.tbPwrVFDEfficiencyBoosterStage5.ReferenceTextBoxes = Nothing
        Me.tbPwrVFDEfficiencyBoosterStage5.ResetValueAfterMessage = True
        Me.tbPwrVFDEfficiencyBoosterStage5.ReverseMax = False
        Me.tbPwrVFDEfficiencyBoosterStage5.ShowMaxError = True
        Me.tbPwrVFDEfficiencyBoosterStage5.ShowMinError = True
        Me.tbPwrVFDEfficiencyBoosterStage5.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrVFDEfficiencyBoosterStage5.TabIndex = 129
        Me.tbPwrVFDEfficiencyBoosterStage5.Text = "0.0"
        Me.tbPwrVFDEfficiencyBoosterStage5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrVFDEfficiencyBoosterStage5.Value = CType(0, Double)
        '
        'tbPwrFeedPressureBoosterStage5
        '
        Me.tbPwrFeedPressureBoosterStage5.AllowAboveMaximum = False
        Me.tbPwrFeedPressureBoosterStage5.AllowBelowMinimum = False
        Me.tbPwrFeedPressureBoosterStage5.AllowBlank = False
        Me.tbPwrFeedPressureBoosterStage5.AllowDecimal = False
        Me.tbPwrFeedPressureBoosterStage5.AllowNegative = False
        Me.tbPwrFeedPressureBoosterStage5.BackColor = System.Drawing.Color.White
        Me.tbPwrFeedPressureBoosterStage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrFeedPressureBoosterStage5.CommaAsDecimal = False
        Me.tbPwrFeedPressureBoosterStage5.DecimalPlaces = 1
        Me.tbPwrFeedPressureBoosterStage5.Enabled = False
        Me.tbPwrFeedPressureBoosterStage5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrFeedPressureBoosterStage5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrFeedPressureBoosterStage5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrFeedPressureBoosterStage5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrFeedPressureBoosterStage5.FixedDecimal = True
        Me.tbPwrFeedPressureBoosterStage5.Flashing = False
        Me.tbPwrFeedPressureBoosterStage5.FlashSecs = 5
        Me.tbPwrFeedPressureBoosterStage5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrFeedPressureBoosterStage5.ForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage5.frmLeft = Nothing
        Me.tbPwrFeedPressureBoosterStage5.frmRight = Nothing
        Me.tbPwrFeedPressureBoosterStage5.gbCalcResult = Nothing
        Me.tbPwrFeedPressureBoosterStage5.IsCalculated = False
        Me.tbPwrFeedPressureBoosterStage5.IsNumeric = True
        Me.tbPwrFeedPressureBoosterStage5.IsPermDisabled = False
        Me.tbPwrFeedPressureBoosterStage5.IsPrimary = False
        Me.tbPwrFeedPressureBoosterStage5.Location = New System.Drawing.Point(4, 4)
        Me.tbPwrFeedPressureBoosterStage5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrFeedPressureBoosterStage5.Max = 999999.0R
        Me.tbPwrFeedPressureBoosterStage5.Max2 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage5.Max3 = 1.7976931348623157E+308R
        Me.tbPwrFeedPressureBoosterStage5.mcMonthCalender = Nothing
        Me.tbPwrFeedPressureBoosterStage5.Min = 0.0R
        Me.tbPwrFeedPressureBoosterStage5.Name = "tbPwrFeedPressureBoosterStage5"
        Me.tbPwrFeedPressureBoosterStage5.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrFeedPressureBoosterStage5.PreClickValidationPassed = False
        Me.tbPwrFeedPressureBoosterStage5.ReferenceTextBoxes = Nothing
        Me.tbPwrFeedPressureBoosterStage5.ResetValueAfterMessage = True
        Me.tbPwrFeedPressureBoosterStage5.ReverseMax = False
        Me.tbPwrFeedPressureBoosterStage5.ShowMaxError = True
        Me.tbPwrFeedPressureBoosterStage5.ShowMinError = True
        Me.tbPwrFeedPressureBoosterStage5.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrFeedPressureBoosterStage5.TabIndex = 106
        Me.tbPwrFeedPressureBoosterStage5.Text = "0.0"
    End Sub

End Class
