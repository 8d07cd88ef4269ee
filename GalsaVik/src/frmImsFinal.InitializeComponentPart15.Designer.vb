Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.lblRecirculationFlowUnitToPass1.TabIndex = 2021
        Me.lblRecirculationFlowUnitToPass1.Text = "gpm"
        Me.lblRecirculationFlowUnitToPass1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRecirculationFlowUnitToPass1.Visible = False
        '
        'tbCalcIonicStrength
        '
        Me.tbCalcIonicStrength.AllowAboveMaximum = False
        Me.tbCalcIonicStrength.AllowBelowMinimum = False
        Me.tbCalcIonicStrength.AllowBlank = False
        Me.tbCalcIonicStrength.AllowDecimal = False
        Me.tbCalcIonicStrength.AllowNegative = False
        Me.tbCalcIonicStrength.BackColor = System.Drawing.Color.White
        Me.tbCalcIonicStrength.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcIonicStrength.CommaAsDecimal = False
        Me.tbCalcIonicStrength.DecimalPlaces = 4
        Me.tbCalcIonicStrength.Enabled = False
        Me.tbCalcIonicStrength.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcIonicStrength.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcIonicStrength.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcIonicStrength.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcIonicStrength.FixedDecimal = False
        Me.tbCalcIonicStrength.Flashing = False
        Me.tbCalcIonicStrength.FlashSecs = 5
        Me.tbCalcIonicStrength.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalcIonicStrength.ForeColor = System.Drawing.Color.Black
        Me.tbCalcIonicStrength.frmLeft = Nothing
        Me.tbCalcIonicStrength.frmRight = Nothing
        Me.tbCalcIonicStrength.gbCalcResult = Nothing
        Me.tbCalcIonicStrength.IsCalculated = False
        Me.tbCalcIonicStrength.IsNumeric = True
        Me.tbCalcIonicStrength.IsPermDisabled = False
        Me.tbCalcIonicStrength.IsPrimary = False
        Me.tbCalcIonicStrength.Location = New System.Drawing.Point(575, 681)
        Me.tbCalcIonicStrength.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcIonicStrength.Max = 999999.0R
        Me.tbCalcIonicStrength.Max2 = 1.7976931348623157E+308R
        Me.tbCalcIonicStrength.Max3 = 1.7976931348623157E+308R
        Me.tbCalcIonicStrength.mcMonthCalender = Nothing
        Me.tbCalcIonicStrength.Min = 0.0R
        Me.tbCalcIonicStrength.Name = "tbCalcIonicStrength"
        Me.tbCalcIonicStrength.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcIonicStrength.PreClickValidationPassed = False
        Me.tbCalcIonicStrength.ReferenceTextBoxes = Nothing
        Me.tbCalcIonicStrength.ResetValueAfterMessage = True
        Me.tbCalcIonicStrength.ReverseMax = False
        Me.tbCalcIonicStrength.ShowMaxError = True
        Me.tbCalcIonicStrength.ShowMinError = True
        Me.tbCalcIonicStrength.Size = New System.Drawing.Size(73, 21)
        Me.tbCalcIonicStrength.TabIndex = 99
        Me.tbCalcIonicStrength.TabStop = False
        Me.tbCalcIonicStrength.Text = "0.0000"
        Me.tbCalcIonicStrength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcIonicStrength.Value = 0.0R
        Me.tbCalcIonicStrength.Visible = False
        '
        'lblCalcResultFluxUnit
        '
        Me.lblCalcResultFluxUnit.AutoSize = True
        Me.lblCalcResultFluxUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCalcResultFluxUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcResultFluxUnit.Location = New System.Drawing.Point(20, 681)
        Me.lblCalcResultFluxUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcResultFluxUnit.Name = "lblCalcResultFluxUnit"
        Me.lblCalcResultFluxUnit.Size = New System.Drawing.Size(27, 14)
        Me.lblCalcResultFluxUnit.TabIndex = 2037
        Me.lblCalcResultFluxUnit.Text = "gfd"
        Me.lblCalcResultFluxUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalcResultFluxUnit.Visible = False
        '
        'lblNumberOfTrainsPass2
        '
        Me.lblNumberOfTrainsPass2.AutoSize = True
        Me.lblNumberOfTrainsPass2.BackColor = System.Drawing.Color.Transparent
        Me.lblNumberOfTrainsPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfTrainsPass2.ForeColor = System.Drawing.Color.Black
        Me.lblNumberOfTrainsPass2.Location = New System.Drawing.Point(360, 683)
        Me.lblNumberOfTrainsPass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNumberOfTrainsPass2.Name = "lblNumberOfTrainsPass2"
        Me.lblNumberOfTrainsPass2.Size = New System.Drawing.Size(49, 14)
        Me.lblNumberOfTrainsPass2.TabIndex = 2039
        Me.lblNumberOfTrainsPass2.Text = "Pass 2"
        Me.lblNumberOfTrainsPass2.Visible = False
        '
        'lblNumberOfTrainsPass1
        '
        Me.lblNumberOfTrainsPass1.AutoSize = True
        Me.lblNumberOfTrainsPass1.BackColor = System.Drawing.Color.Transparent
        Me.lblNumberOfTrainsPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfTrainsPass1.ForeColor = System.Drawing.Color.Black
        Me.lblNumberOfTrainsPass1.Location = New System.Drawing.Point(255, 683)
        Me.lblNumberOfTrainsPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNumberOfTrainsPass1.Name = "lblNumberOfTrainsPass1"
        Me.lblNumberOfTrainsPass1.Size = New System.Drawing.Size(49, 14)
        Me.lblNumberOfTrainsPass1.TabIndex = 2038
        Me.lblNumberOfTrainsPass1.Text = "Pass 1"
        Me.lblNumberOfTrainsPass1.Visible = False
        '
        'gbSystemSpecs
        '
        Me.gbSystemSpecs.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbSystemSpecs.BackgroundImage = My.Resources.Resources.System_Specs
        Me.gbSystemSpecs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbSystemSpecs.Controls.Add(Me.pnlSixStageDesign)
        Me.gbSystemSpecs.Controls.Add(Me.LsLabel38)
        Me.gbSystemSpecs.Controls.Add(Me.lblElementTypePass1)
        Me.gbSystemSpecs.Controls.Add(Me.lblElementVesselsPass1)
        Me.gbSystemSpecs.Controls.Add(Me.lblVesselsPass1)
        Me.gbSystemSpecs.Controls.Add(Me.lblPermeatePressPass1)
        Me.gbSystemSpecs.Controls.Add(Me.lblPermeatePressUnitPass1)
        Me.gbSystemSpecs.Controls.Add(Me.lblBoosterPressurePass1)
        Me.gbSystemSpecs.Controls.Add(Me.lblBoosterPreUnit1)
        Me.gbSystemSpecs.Controls.Add(Me.lblStage2BypassFlow)
        Me.gbSystemSpecs.Controls.Add(Me.lblStage2BypassFlowUnit)
        Me.gbSystemSpecs.Controls.Add(Me.lblElementTypePass2)
        Me.gbSystemSpecs.Controls.Add(Me.lblElementVesselsPass2)
        Me.gbSystemSpecs.Controls.Add(Me.lblVesselsPass2)
        Me.gbSystemSpecs.Controls.Add(Me.lblPermeatePressPass2)
        Me.gbSystemSpecs.Controls.Add(Me.lblPermeatePressUnitPass2)
        Me.gbSystemSpecs.Controls.Add(Me.lblStagesPass1)
        Me.gbSystemSpecs.Controls.Add(Me.lblStages1)
        Me.gbSystemSpecs.Controls.Add(Me.nudStagesPass1)
        Me.gbSystemSpecs.Controls.Add(Me.btnRecalcArray1)
        Me.gbSystemSpecs.Controls.Add(Me.lblStagesPass2)
        Me.gbSystemSpecs.Controls.Add(Me.lblStages2)
        Me.gbSystemSpecs.Controls.Add(Me.nudStagesPass2)
        Me.gbSystemSpecs.Controls.Add(Me.btnRecalcArray2)
        Me.gbSystemSpecs.Location = New System.Drawing.Point(10, 277)
        Me.gbSystemSpecs.Margin = New System.Windows.Forms.Padding(4)
        Me.gbSystemSpecs.Name = "gbSystemSpecs"
        Me.gbSystemSpecs.Size = New System.Drawing.Size(886, 392)
        Me.gbSystemSpecs.TabIndex = 17046
        '
        'pnlSixStageDesign
        '
        Me.pnlSixStageDesign.AutoScroll = True
        Me.pnlSixStageDesign.BackColor = System.Drawing.Color.Transparent
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass1Stage1)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass1Stage2)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass1Stage3)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass1Stage4)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass1Stage5)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass1Stage6)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass1Stg1)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass1Stg2)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass1Stg3)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass1Stg4)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass1Stg5)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass1Stg6)
        Me.pnlSixStageDesign.Controls.Add(Me.tbBoosterPrePass1stage2)
        Me.pnlSixStageDesign.Controls.Add(Me.tbBoosterPrePass1stage3)
        Me.pnlSixStageDesign.Controls.Add(Me.tbBoosterPrePass1stage4)
        Me.pnlSixStageDesign.Controls.Add(Me.tbBoosterPrePass1stage5)
        Me.pnlSixStageDesign.Controls.Add(Me.tbBoosterPrePass1stage6)
        Me.pnlSixStageDesign.Controls.Add(Me.tbStage2BypassFlow)
        Me.pnlSixStageDesign.Controls.Add(Me.pbSeperatorSystemSpecs)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass2Stage1)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass2Stage2)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass2Stage3)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass2Stage4)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass2Stage5)
        Me.pnlSixStageDesign.Controls.Add(Me.pnlPass2Stage6)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass2Stg1)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass2Stg2)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass2Stg3)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass2Stg4)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass2Stg5)
        Me.pnlSixStageDesign.Controls.Add(Me.tbPermeatePressPass2Stg6)
        Me.pnlSixStageDesign.Location = New System.Drawing.Point(170, 24)
        Me.pnlSixStageDesign.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSixStageDesign.Name = "pnlSixStageDesign"
        Me.pnlSixStageDesign.Size = New System.Drawing.Size(706, 338)
        Me.pnlSixStageDesign.TabIndex = 17047
        '
        'tbPermeatePressPass2Stg6
        '
        Me.tbPermeatePressPass2Stg6.AllowAboveMaximum = False
        Me.tbPermeatePressPass2Stg6.AllowBelowMinimum = False
        Me.tbPermeatePressPass2Stg6.AllowBlank = False
        Me.tbPermeatePressPass2Stg6.AllowDecimal = False
        Me.tbPermeatePressPass2Stg6.AllowNegative = False
        Me.tbPermeatePressPass2Stg6.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass2Stg6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass2Stg6.CommaAsDecimal = False
        Me.tbPermeatePressPass2Stg6.DecimalPlaces = 1
        Me.tbPermeatePressPass2Stg6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass2Stg6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass2Stg6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass2Stg6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass2Stg6.FixedDecimal = True
        Me.tbPermeatePressPass2Stg6.Flashing = False
        Me.tbPermeatePressPass2Stg6.FlashSecs = 5
        Me.tbPermeatePressPass2Stg6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass2Stg6.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg6.frmLeft = Nothing
        Me.tbPermeatePressPass2Stg6.frmRight = Nothing
        Me.tbPermeatePressPass2Stg6.gbCalcResult = Nothing
        Me.tbPermeatePressPass2Stg6.IsCalculated = False
        Me.tbPermeatePressPass2Stg6.IsNumeric = True
        Me.tbPermeatePressPass2Stg6.IsPermDisabled = False
        Me.tbPermeatePressPass2Stg6.IsPrimary = False
        Me.tbPermeatePressPass2Stg6.Location = New System.Drawing.Point(747, 296)
        Me.tbPermeatePressPass2Stg6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass2Stg6.Max = 200
        Me.tbPermeatePressPass2Stg6.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg6.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg6.MaxLength = 6
        Me.tbPermeatePressPass2Stg6.mcMonthCalender = Nothing
        Me.tbPermeatePressPass2Stg6.Min = 0
        Me.tbPermeatePressPass2Stg6.Name = "tbPermeatePressPass2Stg6"
        Me.tbPermeatePressPass2Stg6.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg6.PreClickValidationPassed = False
        Me.tbPermeatePressPass2Stg6.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass2Stg6.ResetValueAfterMessage = True
        Me.tbPermeatePressPass2Stg6.ReverseMax = False
        Me.tbPermeatePressPass2Stg6.ShowMaxError = True
        Me.tbPermeatePressPass2Stg6.ShowMinError = True
        Me.tbPermeatePressPass2Stg6.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass2Stg6.TabIndex = 1070
        Me.tbPermeatePressPass2Stg6.Text = "0.0"
        Me.tbPermeatePressPass2Stg6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass2Stg6.Value = 0.0R
        '
        'pnlPass2Stage5
        '
        Me.pnlPass2Stage5.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass2Stage5.Controls.Add(Me.lblStageDisplayPass25)
        Me.pnlPass2Stage5.Controls.Add(Me.tbVesselsPass2Stg5)
        Me.pnlPass2Stage5.Controls.Add(Me.tbElementTypeStg5Pass2)
        Me.pnlPass2Stage5.Controls.Add(Me.tbElementpVesselsPass2Stg5)
        Me.pnlPass2Stage5.Location = New System.Drawing.Point(594, 196)
        Me.pnlPass2Stage5.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass2Stage5.Name = "pnlPass2Stage5"
        Me.pnlPass2Stage5.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass2Stage5.TabIndex = 17054
        Me.pnlPass2Stage5.TabStop = True
        '
        'lblStageDisplayPass25
        '
        Me.lblStageDisplayPass25.AutoSize = True
        Me.lblStageDisplayPass25.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplayPass25.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplayPass25.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplayPass25.Location = New System.Drawing.Point(33, 4)
        Me.lblStageDisplayPass25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplayPass25.Name = "lblStageDisplayPass25"
        Me.lblStageDisplayPass25.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplayPass25.TabIndex = 17061
        Me.lblStageDisplayPass25.Text = "Stage 5"
        '
        'tbVesselsPass2Stg5
        '
        Me.tbVesselsPass2Stg5.AllowAboveMaximum = False
        Me.tbVesselsPass2Stg5.AllowBelowMinimum = False
        Me.tbVesselsPass2Stg5.AllowBlank = False
        Me.tbVesselsPass2Stg5.AllowDecimal = False
        Me.tbVesselsPass2Stg5.AllowNegative = False
        Me.tbVesselsPass2Stg5.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass2Stg5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass2Stg5.CommaAsDecimal = False
        Me.tbVesselsPass2Stg5.DecimalPlaces = 0
        Me.tbVesselsPass2Stg5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass2Stg5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass2Stg5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass2Stg5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass2Stg5.FixedDecimal = True
        Me.tbVesselsPass2Stg5.Flashing = False
        Me.tbVesselsPass2Stg5.FlashSecs = 5
        Me.tbVesselsPass2Stg5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass2Stg5.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg5.frmLeft = Nothing
        Me.tbVesselsPass2Stg5.frmRight = Nothing
        Me.tbVesselsPass2Stg5.gbCalcResult = Nothing
        Me.tbVesselsPass2Stg5.IsCalculated = False
        Me.tbVesselsPass2Stg5.IsNumeric = True
        Me.tbVesselsPass2Stg5.IsPermDisabled = False
        Me.tbVesselsPass2Stg5.IsPrimary = False
        Me.tbVesselsPass2Stg5.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass2Stg5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass2Stg5.Max = 9999
        Me.tbVesselsPass2Stg5.Max2 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg5.Max3 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg5.MaxLength = 4
        Me.tbVesselsPass2Stg5.mcMonthCalender = Nothing
        Me.tbVesselsPass2Stg5.Min = 0
        Me.tbVesselsPass2Stg5.Name = "tbVesselsPass2Stg5"
        Me.tbVesselsPass2Stg5.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg5.PreClickValidationPassed = False
        Me.tbVesselsPass2Stg5.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass2Stg5.ResetValueAfterMessage = True
        Me.tbVesselsPass2Stg5.ReverseMax = False
        Me.tbVesselsPass2Stg5.ShowMaxError = True
        Me.tbVesselsPass2Stg5.ShowMinError = True
        Me.tbVesselsPass2Stg5.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass2Stg5.TabIndex = 1065
        Me.tbVesselsPass2Stg5.Text = "0"
        Me.tbVesselsPass2Stg5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass2Stg5.Value = 0.0R
        '
        'tbElementTypeStg5Pass2
        '
        Me.tbElementTypeStg5Pass2.BackColor = System.Drawing.Color.Yellow
        Me.tbElementTypeStg5Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementTypeStg5Pass2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbElementTypeStg5Pass2.ElementsList = CType(resources.GetObject("tbElementTypeStg5Pass2.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbElementTypeStg5Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementTypeStg5Pass2.frmLeft = Nothing
        Me.tbElementTypeStg5Pass2.frmRight = Nothing
        Me.tbElementTypeStg5Pass2.ImsdData = Nothing
        Me.tbElementTypeStg5Pass2.IsHybrid = False
        Me.tbElementTypeStg5Pass2.Location = New System.Drawing.Point(4, 25)
        Me.tbElementTypeStg5Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementTypeStg5Pass2.MaxDiffElements = 3
        Me.tbElementTypeStg5Pass2.Name = "tbElementTypeStg5Pass2"
        Me.tbElementTypeStg5Pass2.NoElements = 0
        Me.tbElementTypeStg5Pass2.PassNo = 1
        Me.tbElementTypeStg5Pass2.PermeateFlowGPM = CType(0, Single)
        Me.tbElementTypeStg5Pass2.PreClickValidationPassed = False
        Me.tbElementTypeStg5Pass2.ReadOnly = True
        Me.tbElementTypeStg5Pass2.Size = New System.Drawing.Size(118, 21)
        Me.tbElementTypeStg5Pass2.StageNo = 1
        Me.tbElementTypeStg5Pass2.TabIndex = 1063
        Me.tbElementTypeStg5Pass2.Tds = CType(0, Single)
        Me.tbElementTypeStg5Pass2.WaterType = 0
        '
        'tbElementpVesselsPass2Stg5
        '
        Me.tbElementpVesselsPass2Stg5.AllowAboveMaximum = False
        Me.tbElementpVesselsPass2Stg5.AllowBelowMinimum = False
        Me.tbElementpVesselsPass2Stg5.AllowBlank = False
        Me.tbElementpVesselsPass2Stg5.AllowDecimal = False
        Me.tbElementpVesselsPass2Stg5.AllowNegative = False
        Me.tbElementpVesselsPass2Stg5.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass2Stg5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass2Stg5.CommaAsDecimal = False
        Me.tbElementpVesselsPass2Stg5.DecimalPlaces = 0
        Me.tbElementpVesselsPass2Stg5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass2Stg5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass2Stg5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass2Stg5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass2Stg5.FixedDecimal = True
        Me.tbElementpVesselsPass2Stg5.Flashing = False
        Me.tbElementpVesselsPass2Stg5.FlashSecs = 5
        Me.tbElementpVesselsPass2Stg5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass2Stg5.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg5.frmLeft = Nothing
        Me.tbElementpVesselsPass2Stg5.frmRight = Nothing
        Me.tbElementpVesselsPass2Stg5.gbCalcResult = Nothing
        Me.tbElementpVesselsPass2Stg5.IsCalculated = False
        Me.tbElementpVesselsPass2Stg5.IsNumeric = True
        Me.tbElementpVesselsPass2Stg5.IsPermDisabled = False
        Me.tbElementpVesselsPass2Stg5.IsPrimary = False
        Me.tbElementpVesselsPass2Stg5.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass2Stg5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass2Stg5.Max = 8
        Me.tbElementpVesselsPass2Stg5.Max2 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg5.Max3 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg5.MaxLength = 1
        Me.tbElementpVesselsPass2Stg5.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass2Stg5.Min = 0
        Me.tbElementpVesselsPass2Stg5.Name = "tbElementpVesselsPass2Stg5"
        Me.tbElementpVesselsPass2Stg5.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg5.PreClickValidationPassed = False
        Me.tbElementpVesselsPass2Stg5.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass2Stg5.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass2Stg5.ReverseMax = False
        Me.tbElementpVesselsPass2Stg5.ShowMaxError = True
        Me.tbElementpVesselsPass2Stg5.ShowMinError = True
        Me.tbElementpVesselsPass2Stg5.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass2Stg5.TabIndex = 1064
        Me.tbElementpVesselsPass2Stg5.Text = "0"
        Me.tbElementpVesselsPass2Stg5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass2Stg5.Value = 0.0R
        '
        'tbPermeatePressPass2Stg5
        '
        Me.tbPermeatePressPass2Stg5.AllowAboveMaximum = False
        Me.tbPermeatePressPass2Stg5.AllowBelowMinimum = False
        Me.tbPermeatePressPass2Stg5.AllowBlank = False
        Me.tbPermeatePressPass2Stg5.AllowDecimal = False
        Me.tbPermeatePressPass2Stg5.AllowNegative = False
        Me.tbPermeatePressPass2Stg5.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass2Stg5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass2Stg5.CommaAsDecimal = False
        Me.tbPermeatePressPass2Stg5.DecimalPlaces = 1
        Me.tbPermeatePressPass2Stg5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass2Stg5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass2Stg5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass2Stg5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass2Stg5.FixedDecimal = True
        Me.tbPermeatePressPass2Stg5.Flashing = False
        Me.tbPermeatePressPass2Stg5.FlashSecs = 5
        Me.tbPermeatePressPass2Stg5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass2Stg5.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg5.frmLeft = Nothing
        Me.tbPermeatePressPass2Stg5.frmRight = Nothing
        Me.tbPermeatePressPass2Stg5.gbCalcResult = Nothing
        Me.tbPermeatePressPass2Stg5.IsCalculated = False
        Me.tbPermeatePressPass2Stg5.IsNumeric = True
        Me.tbPermeatePressPass2Stg5.IsPermDisabled = False
        Me.tbPermeatePressPass2Stg5.IsPrimary = False
        Me.tbPermeatePressPass2Stg5.Location = New System.Drawing.Point(598, 296)
        Me.tbPermeatePressPass2Stg5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass2Stg5.Max = 200
        Me.tbPermeatePressPass2Stg5.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg5.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg5.MaxLength = 6
        Me.tbPermeatePressPass2Stg5.mcMonthCalender = Nothing
        Me.tbPermeatePressPass2Stg5.Min = 0
        Me.tbPermeatePressPass2Stg5.Name = "tbPermeatePressPass2Stg5"
        Me.tbPermeatePressPass2Stg5.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg5.PreClickValidationPassed = False
        Me.tbPermeatePressPass2Stg5.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass2Stg5.ResetValueAfterMessage = True
        Me.tbPermeatePressPass2Stg5.ReverseMax = False
        Me.tbPermeatePressPass2Stg5.ShowMaxError = True
        Me.tbPermeatePressPass2Stg5.ShowMinError = True
        Me.tbPermeatePressPass2Stg5.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass2Stg5.TabIndex = 1066
        Me.tbPermeatePressPass2Stg5.Text = "0.0"
        Me.tbPermeatePressPass2Stg5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass2Stg5.Value = 0.0R
        '
        'pnlPass2Stage6
        '
        Me.pnlPass2Stage6.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass2Stage6.Controls.Add(Me.lblStageDisplayPass26)
        Me.pnlPass2Stage6.Controls.Add(Me.tbVesselsPass2Stg6)
        Me.pnlPass2Stage6.Controls.Add(Me.tbElementTypeStg6Pass2)
        Me.pnlPass2Stage6.Controls.Add(Me.tbElementpVesselsPass2Stg6)
        Me.pnlPass2Stage6.Location = New System.Drawing.Point(743, 196)
        Me.pnlPass2Stage6.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass2Stage6.Name = "pnlPass2Stage6"
        Me.pnlPass2Stage6.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass2Stage6.TabIndex = 17055
        Me.pnlPass2Stage6.TabStop = True
        '
        'lblStageDisplayPass26
        '
        Me.lblStageDisplayPass26.AutoSize = True
        Me.lblStageDisplayPass26.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplayPass26.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplayPass26.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplayPass26.Location = New System.Drawing.Point(36, 4)
        Me.lblStageDisplayPass26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplayPass26.Name = "lblStageDisplayPass26"
        Me.lblStageDisplayPass26.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplayPass26.TabIndex = 17062
        Me.lblStageDisplayPass26.Text = "Stage 6"
        '
        'tbVesselsPass2Stg6
        '
        Me.tbVesselsPass2Stg6.AllowAboveMaximum = False
        Me.tbVesselsPass2Stg6.AllowBelowMinimum = False
        Me.tbVesselsPass2Stg6.AllowBlank = False
        Me.tbVesselsPass2Stg6.AllowDecimal = False
        Me.tbVesselsPass2Stg6.AllowNegative = False
        Me.tbVesselsPass2Stg6.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass2Stg6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass2Stg6.CommaAsDecimal = False
        Me.tbVesselsPass2Stg6.DecimalPlaces = 0
        Me.tbVesselsPass2Stg6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass2Stg6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass2Stg6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass2Stg6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass2Stg6.FixedDecimal = True
        Me.tbVesselsPass2Stg6.Flashing = False
        Me.tbVesselsPass2Stg6.FlashSecs = 5
        Me.tbVesselsPass2Stg6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass2Stg6.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg6.frmLeft = Nothing
        Me.tbVesselsPass2Stg6.frmRight = Nothing
        Me.tbVesselsPass2Stg6.gbCalcResult = Nothing
        Me.tbVesselsPass2Stg6.IsCalculated = False
        Me.tbVesselsPass2Stg6.IsNumeric = True
        Me.tbVesselsPass2Stg6.IsPermDisabled = False
        Me.tbVesselsPass2Stg6.IsPrimary = False
        Me.tbVesselsPass2Stg6.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass2Stg6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass2Stg6.Max = 9999
        Me.tbVesselsPass2Stg6.Max2 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg6.Max3 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg6.MaxLength = 4
        Me.tbVesselsPass2Stg6.mcMonthCalender = Nothing
        Me.tbVesselsPass2Stg6.Min = 0
        Me.tbVesselsPass2Stg6.Name = "tbVesselsPass2Stg6"
        Me.tbVesselsPass2Stg6.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg6.PreClickValidationPassed = False
        Me.tbVesselsPass2Stg6.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass2Stg6.ResetValueAfterMessage = True
        Me.tbVesselsPass2Stg6.ReverseMax = False
        Me.tbVesselsPass2Stg6.ShowMaxError = True
        Me.tbVesselsPass2Stg6.ShowMinError = True
        Me.tbVesselsPass2Stg6.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass2Stg6.TabIndex = 1069
        Me.tbVesselsPass2Stg6.Text = "0"
        Me.tbVesselsPass2Stg6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass2Stg6.Value = 0.0R
        '
        'tbElementTypeStg6Pass2
        '
        Me.tbElementTypeStg6Pass2.BackColor = System.Drawing.Color.Yellow
        Me.tbElementTypeStg6Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementTypeStg6Pass2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbElementTypeStg6Pass2.ElementsList = CType(resources.GetObject("tbElementTypeStg6Pass2.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbElementTypeStg6Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementTypeStg6Pass2.frmLeft = Nothing
        Me.tbElementTypeStg6Pass2.frmRight = Nothing
        Me.tbElementTypeStg6Pass2.ImsdData = Nothing
        Me.tbElementTypeStg6Pass2.IsHybrid = False
        Me.tbElementTypeStg6Pass2.Location = New System.Drawing.Point(4, 25)
        Me.tbElementTypeStg6Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementTypeStg6Pass2.MaxDiffElements = 3
        Me.tbElementTypeStg6Pass2.Name = "tbElementTypeStg6Pass2"
        Me.tbElementTypeStg6Pass2.NoElements = 0
        Me.tbElementTypeStg6Pass2.PassNo = 1
        Me.tbElementTypeStg6Pass2.PermeateFlowGPM = CType(0, Single)
        Me.tbElementTypeStg6Pass2.PreClickValidationPassed = False
        Me.tbElementTypeStg6Pass2.ReadOnly = True
        Me.tbElementTypeStg6Pass2.Size = New System.Drawing.Size(118, 21)
        Me.tbElementTypeStg6Pass2.StageNo = 1
        Me.tbElementTypeStg6Pass2.TabIndex = 1067
        Me.tbElementTypeStg6Pass2.Tds = CType(0, Single)
        Me.tbElementTypeStg6Pass2.WaterType = 0
        '
        'tbElementpVesselsPass2Stg6
        '
        Me.tbElementpVesselsPass2Stg6.AllowAboveMaximum = False
        Me.tbElementpVesselsPass2Stg6.AllowBelowMinimum = False
        Me.tbElementpVesselsPass2Stg6.AllowBlank = False
        Me.tbElementpVesselsPass2Stg6.AllowDecimal = False
        Me.tbElementpVesselsPass2Stg6.AllowNegative = False
        Me.tbElementpVesselsPass2Stg6.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass2Stg6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass2Stg6.CommaAsDecimal = False
        Me.tbElementpVesselsPass2Stg6.DecimalPlaces = 0
        Me.tbElementpVesselsPass2Stg6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass2Stg6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass2Stg6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass2Stg6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass2Stg6.FixedDecimal = True
        Me.tbElementpVesselsPass2Stg6.Flashing = False
        Me.tbElementpVesselsPass2Stg6.FlashSecs = 5
        Me.tbElementpVesselsPass2Stg6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass2Stg6.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg6.frmLeft = Nothing
        Me.tbElementpVesselsPass2Stg6.frmRight = Nothing
        Me.tbElementpVesselsPass2Stg6.gbCalcResult = Nothing
        Me.tbElementpVesselsPass2Stg6.IsCalculated = False
        Me.tbElementpVesselsPass2Stg6.IsNumeric = True
        Me.tbElementpVesselsPass2Stg6.IsPermDisabled = False
        Me.tbElementpVesselsPass2Stg6.IsPrimary = False
        Me.tbElementpVesselsPass2Stg6.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass2Stg6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass2Stg6.Max = 8
        Me.tbElementpVesselsPass2Stg6.Max2 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg6.Max3 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg6.MaxLength = 1
        Me.tbElementpVesselsPass2Stg6.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass2Stg6.Min = 0
        Me.tbElementpVesselsPass2Stg6.Name = "tbElementpVesselsPass2Stg6"
        Me.tbElementpVesselsPass2Stg6.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg6.PreClickValidationPassed = False
        Me.tbElementpVesselsPass2Stg6.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass2Stg6.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass2Stg6.ReverseMax = False
        Me.tbElementpVesselsPass2Stg6.ShowMaxError = True
        Me.tbElementpVesselsPass2Stg6.ShowMinError = True
        Me.tbElementpVesselsPass2Stg6.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass2Stg6.TabIndex = 1068
        Me.tbElementpVesselsPass2Stg6.Text = "0"
        Me.tbElementpVesselsPass2Stg6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass2Stg6.Value = 0.0R
        '
        'tbBoosterPrePass1stage6
        '
        Me.tbBoosterPrePass1stage6.AllowAboveMaximum = False
        Me.tbBoosterPrePass1stage6.AllowBelowMinimum = False
        Me.tbBoosterPrePass1stage6.AllowBlank = False
        Me.tbBoosterPrePass1stage6.AllowDecimal = False
        Me.tbBoosterPrePass1stage6.AllowNegative = False
        Me.tbBoosterPrePass1stage6.BackColor = System.Drawing.Color.White
        Me.tbBoosterPrePass1stage6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBoosterPrePass1stage6.CommaAsDecimal = False
        Me.tbBoosterPrePass1stage6.DecimalPlaces = 2
        Me.tbBoosterPrePass1stage6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBoosterPrePass1stage6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBoosterPrePass1stage6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbBoosterPrePass1stage6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbBoosterPrePass1stage6.FixedDecimal = True
        Me.tbBoosterPrePass1stage6.Flashing = False
        Me.tbBoosterPrePass1stage6.FlashSecs = 5
        Me.tbBoosterPrePass1stage6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBoosterPrePass1stage6.ForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage6.frmLeft = Nothing
        Me.tbBoosterPrePass1stage6.frmRight = Nothing
        Me.tbBoosterPrePass1stage6.gbCalcResult = Nothing
        Me.tbBoosterPrePass1stage6.IsCalculated = False
        Me.tbBoosterPrePass1stage6.IsNumeric = True
        Me.tbBoosterPrePass1stage6.IsPermDisabled = False
        Me.tbBoosterPrePass1stage6.IsPrimary = False
        Me.tbBoosterPrePass1stage6.Location = New System.Drawing.Point(747, 128)
        Me.tbBoosterPrePass1stage6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBoosterPrePass1stage6.Max = 999
        Me.tbBoosterPrePass1stage6.Max2 = 1.7976931348623157E+308
        Me.tbBoosterPrePass1stage6.Max3 = 1.7976931348623157E+308
        Me.tbBoosterPrePass1stage6.MaxLength = 6
        Me.tbBoosterPrePass1stage6.mcMonthCalender = Nothing
        Me.tbBoosterPrePass1stage6.Min = 0
        Me.tbBoosterPrePass1stage6.Name = "tbBoosterPrePass1stage6"
        Me.tbBoosterPrePass1stage6.NormalForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage6.PreClickValidationPassed = False
        Me.tbBoosterPrePass1stage6.ReferenceTextBoxes = Nothing
        Me.tbBoosterPrePass1stage6.ResetValueAfterMessage = True
        Me.tbBoosterPrePass1stage6.ReverseMax = False
        Me.tbBoosterPrePass1stage6.ShowMaxError = True
        Me.tbBoosterPrePass1stage6.ShowMinError = True
        Me.tbBoosterPrePass1stage6.Size = New System.Drawing.Size(83, 21)
        Me.tbBoosterPrePass1stage6.TabIndex = 17058
        Me.tbBoosterPrePass1stage6.Text = "0.00"
        Me.tbBoosterPrePass1stage6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBoosterPrePass1stage6.Value = 0.0R
        '
        'tbStage2BypassFlow
        '
        Me.tbStage2BypassFlow.AllowAboveMaximum = False
        Me.tbStage2BypassFlow.AllowBelowMinimum = False
        Me.tbStage2BypassFlow.AllowBlank = False
        Me.tbStage2BypassFlow.AllowDecimal = False
        Me.tbStage2BypassFlow.AllowNegative = False
        Me.tbStage2BypassFlow.BackColor = System.Drawing.Color.White
        Me.tbStage2BypassFlow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbStage2BypassFlow.CommaAsDecimal = False
        Me.tbStage2BypassFlow.DecimalPlaces = 1
        Me.tbStage2BypassFlow.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbStage2BypassFlow.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbStage2BypassFlow.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbStage2BypassFlow.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbStage2BypassFlow.FixedDecimal = True
        Me.tbStage2BypassFlow.Flashing = False
        Me.tbStage2BypassFlow.FlashSecs = 5
        Me.tbStage2BypassFlow.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbStage2BypassFlow.ForeColor = System.Drawing.Color.Black
        Me.tbStage2BypassFlow.frmLeft = Nothing
        Me.tbStage2BypassFlow.frmRight = Nothing
        Me.tbStage2BypassFlow.gbCalcResult = Nothing
        Me.tbStage2BypassFlow.IsCalculated = False
        Me.tbStage2BypassFlow.IsNumeric = True
        Me.tbStage2BypassFlow.IsPermDisabled = False
        Me.tbStage2BypassFlow.IsPrimary = False
        Me.tbStage2BypassFlow.Location = New System.Drawing.Point(150, 153)
        Me.tbStage2BypassFlow.Margin = New System.Windows.Forms.Padding(4)
        Me.tbStage2BypassFlow.Max = 999999.0R
        Me.tbStage2BypassFlow.Max2 = 1.7976931348623157E+308
        Me.tbStage2BypassFlow.Max3 = 1.7976931348623157E+308
        Me.tbStage2BypassFlow.MaxLength = 9
        Me.tbStage2BypassFlow.mcMonthCalender = Nothing
        Me.tbStage2BypassFlow.Min = 0
        Me.tbStage2BypassFlow.Name = "tbStage2BypassFlow"
        Me.tbStage2BypassFlow.NormalForeColor = System.Drawing.Color.Black
        Me.tbStage2BypassFlow.PreClickValidationPassed = False
        Me.tbStage2BypassFlow.ReferenceTextBoxes = Nothing
        Me.tbStage2BypassFlow.ResetValueAfterMessage = True
        Me.tbStage2BypassFlow.ReverseMax = False
        Me.tbStage2BypassFlow.ShowMaxError = True
        Me.tbStage2BypassFlow.ShowMinError = True
        Me.tbStage2BypassFlow.Size = New System.Drawing.Size(83, 21)
        Me.tbStage2BypassFlow.TabIndex = 1034
        Me.tbStage2BypassFlow.Text = "0.0"
        Me.tbStage2BypassFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbStage2BypassFlow.Value = 0.0R
        Me.tbStage2BypassFlow.Visible = False
        '
        'tbPermeatePressPass1Stg6
        '
        Me.tbPermeatePressPass1Stg6.AllowAboveMaximum = False
        Me.tbPermeatePressPass1Stg6.AllowBelowMinimum = False
        Me.tbPermeatePressPass1Stg6.AllowBlank = False
        Me.tbPermeatePressPass1Stg6.AllowDecimal = False
        Me.tbPermeatePressPass1Stg6.AllowNegative = False
        Me.tbPermeatePressPass1Stg6.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass1Stg6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass1Stg6.CommaAsDecimal = False
        Me.tbPermeatePressPass1Stg6.DecimalPlaces = 1
        Me.tbPermeatePressPass1Stg6.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass1Stg6.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass1Stg6.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass1Stg6.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass1Stg6.FixedDecimal = True
        Me.tbPermeatePressPass1Stg6.Flashing = False
        Me.tbPermeatePressPass1Stg6.FlashSecs = 5
        Me.tbPermeatePressPass1Stg6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass1Stg6.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg6.frmLeft = Nothing
        Me.tbPermeatePressPass1Stg6.frmRight = Nothing
        Me.tbPermeatePressPass1Stg6.gbCalcResult = Nothing
        Me.tbPermeatePressPass1Stg6.IsCalculated = False
        Me.tbPermeatePressPass1Stg6.IsNumeric = True
        Me.tbPermeatePressPass1Stg6.IsPermDisabled = False
        Me.tbPermeatePressPass1Stg6.IsPrimary = False
        Me.tbPermeatePressPass1Stg6.Location = New System.Drawing.Point(747, 103)
        Me.tbPermeatePressPass1Stg6.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass1Stg6.Max = 200
        Me.tbPermeatePressPass1Stg6.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg6.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg6.MaxLength = 6
        Me.tbPermeatePressPass1Stg6.mcMonthCalender = Nothing
        Me.tbPermeatePressPass1Stg6.Min = 0
        Me.tbPermeatePressPass1Stg6.Name = "tbPermeatePressPass1Stg6"
        Me.tbPermeatePressPass1Stg6.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg6.PreClickValidationPassed = False
        Me.tbPermeatePressPass1Stg6.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass1Stg6.ResetValueAfterMessage = True
        Me.tbPermeatePressPass1Stg6.ReverseMax = False
        Me.tbPermeatePressPass1Stg6.ShowMaxError = True
        Me.tbPermeatePressPass1Stg6.ShowMinError = True
        Me.tbPermeatePressPass1Stg6.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass1Stg6.TabIndex = 17057
        Me.tbPermeatePressPass1Stg6.Text = "0.0"
        Me.tbPermeatePressPass1Stg6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass1Stg6.Value = 0.0R
        '
        'tbBoosterPrePass1stage5
        '
        Me.tbBoosterPrePass1stage5.AllowAboveMaximum = False
        Me.tbBoosterPrePass1stage5.AllowBelowMinimum = False
        Me.tbBoosterPrePass1stage5.AllowBlank = False
        Me.tbBoosterPrePass1stage5.AllowDecimal = False
        Me.tbBoosterPrePass1stage5.AllowNegative = False
        Me.tbBoosterPrePass1stage5.BackColor = System.Drawing.Color.White
        Me.tbBoosterPrePass1stage5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBoosterPrePass1stage5.CommaAsDecimal = False
        Me.tbBoosterPrePass1stage5.DecimalPlaces = 2
        Me.tbBoosterPrePass1stage5.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBoosterPrePass1stage5.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBoosterPrePass1stage5.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbBoosterPrePass1stage5.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbBoosterPrePass1stage5.FixedDecimal = True
        Me.tbBoosterPrePass1stage5.Flashing = False
        Me.tbBoosterPrePass1stage5.FlashSecs = 5
        Me.tbBoosterPrePass1stage5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBoosterPrePass1stage5.ForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage5.frmLeft = Nothing
        Me.tbBoosterPrePass1stage5.frmRight = Nothing
        Me.tbBoosterPrePass1stage5.gbCalcResult = Nothing
        Me.tbBoosterPrePass1stage5.IsCalculated = False
        Me.tbBoosterPrePass1stage5.IsNumeric = True
        Me.tbBoosterPrePass1stage5.IsPermDisabled = False
        Me.tbBoosterPrePass1stage5.IsPrimary = False
        Me.tbBoosterPrePass1stage5.Location = New System.Drawing.Point(598, 128)
        Me.tbBoosterPrePass1stage5.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBoosterPrePass1stage5.Max = 999
        Me.tbBoosterPrePass1stage5.Max2 = 1.7976931348623157E+308
        Me.tbBoosterPrePass1stage5.Max3 = 1.7976931348623157E+308
        Me.tbBoosterPrePass1stage5.MaxLength = 6
        Me.tbBoosterPrePass1stage5.mcMonthCalender = Nothing
        Me.tbBoosterPrePass1stage5.Min = 0
        Me.tbBoosterPrePass1stage5.Name = "tbBoosterPrePass1stage5"
        Me.tbBoosterPrePass1stage5.NormalForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage5.PreClickValidationPassed = False
        Me.tbBoosterPrePass1stage5.ReferenceTextBoxes = Nothing
        Me.tbBoosterPrePass1stage5.ResetValueAfterMessage = True
        Me.tbBoosterPrePass1stage5.ReverseMax = False
        Me.tbBoosterPrePass1stage5.ShowMaxError = True
        Me.tbBoosterPrePass1stage5.ShowMinError = True
        Me.tbBoosterPrePass1stage5.Size = New System.Drawing.Size(83, 21)
        Me.tbBoosterPrePass1stage5.TabIndex = 17054
        Me.tbBoosterPrePass1stage5.Text = "0.00"
        Me.tbBoosterPrePass1stage5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBoosterPrePass1stage5.Value = 0.0R
        '
        'pnlPass1Stage5
        '
        Me.pnlPass1Stage5.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass1Stage5.Controls.Add(Me.lblStageDisplay5)
        Me.pnlPass1Stage5.Controls.Add(Me.tbVesselsPass1Stg5)
        Me.pnlPass1Stage5.Controls.Add(Me.tbEleTypeStg5Pass1)
        Me.pnlPass1Stage5.Controls.Add(Me.tbElementpVesselsPass1Stg5)
        Me.pnlPass1Stage5.Location = New System.Drawing.Point(594, 4)
        Me.pnlPass1Stage5.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass1Stage5.Name = "pnlPass1Stage5"
        Me.pnlPass1Stage5.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass1Stage5.TabIndex = 17053
        Me.pnlPass1Stage5.TabStop = True
        '
        'lblStageDisplay5
        '
        Me.lblStageDisplay5.AutoSize = True
        Me.lblStageDisplay5.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplay5.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplay5.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplay5.Location = New System.Drawing.Point(36, 4)
        Me.lblStageDisplay5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplay5.Name = "lblStageDisplay5"
        Me.lblStageDisplay5.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplay5.TabIndex = 17065
    End Sub

End Class
