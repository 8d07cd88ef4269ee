Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.tbElementpVesselsPass1Stg3.frmLeft = Nothing
        Me.tbElementpVesselsPass1Stg3.frmRight = Nothing
        Me.tbElementpVesselsPass1Stg3.gbCalcResult = Nothing
        Me.tbElementpVesselsPass1Stg3.IsCalculated = False
        Me.tbElementpVesselsPass1Stg3.IsNumeric = True
        Me.tbElementpVesselsPass1Stg3.IsPermDisabled = False
        Me.tbElementpVesselsPass1Stg3.IsPrimary = False
        Me.tbElementpVesselsPass1Stg3.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass1Stg3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass1Stg3.Max = 8
        Me.tbElementpVesselsPass1Stg3.Max2 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass1Stg3.Max3 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass1Stg3.MaxLength = 1
        Me.tbElementpVesselsPass1Stg3.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass1Stg3.Min = 0
        Me.tbElementpVesselsPass1Stg3.Name = "tbElementpVesselsPass1Stg3"
        Me.tbElementpVesselsPass1Stg3.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg3.PreClickValidationPassed = False
        Me.tbElementpVesselsPass1Stg3.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass1Stg3.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass1Stg3.ReverseMax = False
        Me.tbElementpVesselsPass1Stg3.ShowMaxError = True
        Me.tbElementpVesselsPass1Stg3.ShowMinError = True
        Me.tbElementpVesselsPass1Stg3.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass1Stg3.TabIndex = 1036
        Me.tbElementpVesselsPass1Stg3.Text = "0"
        Me.tbElementpVesselsPass1Stg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass1Stg3.Value = 0.0R
        '
        'pnlPass1Stage2
        '
        Me.pnlPass1Stage2.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass1Stage2.Controls.Add(Me.tbVesselsPass1Stg2)
        Me.pnlPass1Stage2.Controls.Add(Me.tbEleTypeStg2Pass1)
        Me.pnlPass1Stage2.Controls.Add(Me.lblStageDisplay2)
        Me.pnlPass1Stage2.Controls.Add(Me.tbElementpVesselsPass1Stg2)
        Me.pnlPass1Stage2.Location = New System.Drawing.Point(147, 4)
        Me.pnlPass1Stage2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass1Stage2.Name = "pnlPass1Stage2"
        Me.pnlPass1Stage2.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass1Stage2.TabIndex = 15019
        Me.pnlPass1Stage2.TabStop = True
        '
        'tbVesselsPass1Stg2
        '
        Me.tbVesselsPass1Stg2.AllowAboveMaximum = False
        Me.tbVesselsPass1Stg2.AllowBelowMinimum = False
        Me.tbVesselsPass1Stg2.AllowBlank = False
        Me.tbVesselsPass1Stg2.AllowDecimal = False
        Me.tbVesselsPass1Stg2.AllowNegative = False
        Me.tbVesselsPass1Stg2.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass1Stg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass1Stg2.CommaAsDecimal = False
        Me.tbVesselsPass1Stg2.DecimalPlaces = 0
        Me.tbVesselsPass1Stg2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass1Stg2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass1Stg2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass1Stg2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass1Stg2.FixedDecimal = True
        Me.tbVesselsPass1Stg2.Flashing = False
        Me.tbVesselsPass1Stg2.FlashSecs = 5
        Me.tbVesselsPass1Stg2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass1Stg2.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg2.frmLeft = Nothing
        Me.tbVesselsPass1Stg2.frmRight = Nothing
        Me.tbVesselsPass1Stg2.gbCalcResult = Nothing
        Me.tbVesselsPass1Stg2.IsCalculated = False
        Me.tbVesselsPass1Stg2.IsNumeric = True
        Me.tbVesselsPass1Stg2.IsPermDisabled = False
        Me.tbVesselsPass1Stg2.IsPrimary = False
        Me.tbVesselsPass1Stg2.Location = New System.Drawing.Point(4, 73)
        Me.tbVesselsPass1Stg2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass1Stg2.Max = 9999
        Me.tbVesselsPass1Stg2.Max2 = 1.7976931348623157E+308
        Me.tbVesselsPass1Stg2.Max3 = 1.7976931348623157E+308
        Me.tbVesselsPass1Stg2.MaxLength = 4
        Me.tbVesselsPass1Stg2.mcMonthCalender = Nothing
        Me.tbVesselsPass1Stg2.Min = 0
        Me.tbVesselsPass1Stg2.Name = "tbVesselsPass1Stg2"
        Me.tbVesselsPass1Stg2.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass1Stg2.PreClickValidationPassed = False
        Me.tbVesselsPass1Stg2.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass1Stg2.ResetValueAfterMessage = True
        Me.tbVesselsPass1Stg2.ReverseMax = False
        Me.tbVesselsPass1Stg2.ShowMaxError = True
        Me.tbVesselsPass1Stg2.ShowMinError = True
        Me.tbVesselsPass1Stg2.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass1Stg2.TabIndex = 1031
        Me.tbVesselsPass1Stg2.Text = "0"
        Me.tbVesselsPass1Stg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass1Stg2.Value = 0.0R
        '
        'tbEleTypeStg2Pass1
        '
        Me.tbEleTypeStg2Pass1.BackColor = System.Drawing.Color.Yellow
        Me.tbEleTypeStg2Pass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEleTypeStg2Pass1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbEleTypeStg2Pass1.ElementsList = CType(resources.GetObject("tbEleTypeStg2Pass1.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbEleTypeStg2Pass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEleTypeStg2Pass1.frmLeft = Nothing
        Me.tbEleTypeStg2Pass1.frmRight = Nothing
        Me.tbEleTypeStg2Pass1.ImsdData = Nothing
        Me.tbEleTypeStg2Pass1.IsHybrid = False
        Me.tbEleTypeStg2Pass1.Location = New System.Drawing.Point(4, 24)
        Me.tbEleTypeStg2Pass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbEleTypeStg2Pass1.MaxDiffElements = 3
        Me.tbEleTypeStg2Pass1.Name = "tbEleTypeStg2Pass1"
        Me.tbEleTypeStg2Pass1.NoElements = 0
        Me.tbEleTypeStg2Pass1.PassNo = 1
        Me.tbEleTypeStg2Pass1.PermeateFlowGPM = CType(0, Single)
        Me.tbEleTypeStg2Pass1.PreClickValidationPassed = False
        Me.tbEleTypeStg2Pass1.ReadOnly = True
        Me.tbEleTypeStg2Pass1.Size = New System.Drawing.Size(118, 21)
        Me.tbEleTypeStg2Pass1.StageNo = 1
        Me.tbEleTypeStg2Pass1.TabIndex = 1029
        Me.tbEleTypeStg2Pass1.Tds = CType(0, Single)
        Me.tbEleTypeStg2Pass1.WaterType = 0
        '
        'lblStageDisplay2
        '
        Me.lblStageDisplay2.AutoSize = True
        Me.lblStageDisplay2.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplay2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplay2.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplay2.Location = New System.Drawing.Point(33, 4)
        Me.lblStageDisplay2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplay2.Name = "lblStageDisplay2"
        Me.lblStageDisplay2.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplay2.TabIndex = 17056
        Me.lblStageDisplay2.Text = "Stage 2"
        '
        'tbElementpVesselsPass1Stg2
        '
        Me.tbElementpVesselsPass1Stg2.AllowAboveMaximum = False
        Me.tbElementpVesselsPass1Stg2.AllowBelowMinimum = False
        Me.tbElementpVesselsPass1Stg2.AllowBlank = False
        Me.tbElementpVesselsPass1Stg2.AllowDecimal = False
        Me.tbElementpVesselsPass1Stg2.AllowNegative = False
        Me.tbElementpVesselsPass1Stg2.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass1Stg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass1Stg2.CommaAsDecimal = False
        Me.tbElementpVesselsPass1Stg2.DecimalPlaces = 0
        Me.tbElementpVesselsPass1Stg2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass1Stg2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass1Stg2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass1Stg2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass1Stg2.FixedDecimal = True
        Me.tbElementpVesselsPass1Stg2.Flashing = False
        Me.tbElementpVesselsPass1Stg2.FlashSecs = 5
        Me.tbElementpVesselsPass1Stg2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass1Stg2.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg2.frmLeft = Nothing
        Me.tbElementpVesselsPass1Stg2.frmRight = Nothing
        Me.tbElementpVesselsPass1Stg2.gbCalcResult = Nothing
        Me.tbElementpVesselsPass1Stg2.IsCalculated = False
        Me.tbElementpVesselsPass1Stg2.IsNumeric = True
        Me.tbElementpVesselsPass1Stg2.IsPermDisabled = False
        Me.tbElementpVesselsPass1Stg2.IsPrimary = False
        Me.tbElementpVesselsPass1Stg2.Location = New System.Drawing.Point(4, 48)
        Me.tbElementpVesselsPass1Stg2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass1Stg2.Max = 8
        Me.tbElementpVesselsPass1Stg2.Max2 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass1Stg2.Max3 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass1Stg2.MaxLength = 1
        Me.tbElementpVesselsPass1Stg2.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass1Stg2.Min = 0
        Me.tbElementpVesselsPass1Stg2.Name = "tbElementpVesselsPass1Stg2"
        Me.tbElementpVesselsPass1Stg2.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass1Stg2.PreClickValidationPassed = False
        Me.tbElementpVesselsPass1Stg2.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass1Stg2.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass1Stg2.ReverseMax = False
        Me.tbElementpVesselsPass1Stg2.ShowMaxError = True
        Me.tbElementpVesselsPass1Stg2.ShowMinError = True
        Me.tbElementpVesselsPass1Stg2.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass1Stg2.TabIndex = 1030
        Me.tbElementpVesselsPass1Stg2.Text = "0"
        Me.tbElementpVesselsPass1Stg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass1Stg2.Value = 0.0R
        '
        'tbBoosterPrePass1stage3
        '
        Me.tbBoosterPrePass1stage3.AllowAboveMaximum = False
        Me.tbBoosterPrePass1stage3.AllowBelowMinimum = False
        Me.tbBoosterPrePass1stage3.AllowBlank = False
        Me.tbBoosterPrePass1stage3.AllowDecimal = False
        Me.tbBoosterPrePass1stage3.AllowNegative = False
        Me.tbBoosterPrePass1stage3.BackColor = System.Drawing.Color.White
        Me.tbBoosterPrePass1stage3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBoosterPrePass1stage3.CommaAsDecimal = False
        Me.tbBoosterPrePass1stage3.DecimalPlaces = 2
        Me.tbBoosterPrePass1stage3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBoosterPrePass1stage3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBoosterPrePass1stage3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbBoosterPrePass1stage3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbBoosterPrePass1stage3.FixedDecimal = True
        Me.tbBoosterPrePass1stage3.Flashing = False
        Me.tbBoosterPrePass1stage3.FlashSecs = 5
        Me.tbBoosterPrePass1stage3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBoosterPrePass1stage3.ForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage3.frmLeft = Nothing
        Me.tbBoosterPrePass1stage3.frmRight = Nothing
        Me.tbBoosterPrePass1stage3.gbCalcResult = Nothing
        Me.tbBoosterPrePass1stage3.IsCalculated = False
        Me.tbBoosterPrePass1stage3.IsNumeric = True
        Me.tbBoosterPrePass1stage3.IsPermDisabled = False
        Me.tbBoosterPrePass1stage3.IsPrimary = False
        Me.tbBoosterPrePass1stage3.Location = New System.Drawing.Point(298, 128)
        Me.tbBoosterPrePass1stage3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBoosterPrePass1stage3.Max = 999
        Me.tbBoosterPrePass1stage3.Max2 = 1.7976931348623157E+308
        Me.tbBoosterPrePass1stage3.Max3 = 1.7976931348623157E+308
        Me.tbBoosterPrePass1stage3.MaxLength = 6
        Me.tbBoosterPrePass1stage3.mcMonthCalender = Nothing
        Me.tbBoosterPrePass1stage3.Min = 0
        Me.tbBoosterPrePass1stage3.Name = "tbBoosterPrePass1stage3"
        Me.tbBoosterPrePass1stage3.NormalForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage3.PreClickValidationPassed = False
        Me.tbBoosterPrePass1stage3.ReferenceTextBoxes = Nothing
        Me.tbBoosterPrePass1stage3.ResetValueAfterMessage = True
        Me.tbBoosterPrePass1stage3.ReverseMax = False
        Me.tbBoosterPrePass1stage3.ShowMaxError = True
        Me.tbBoosterPrePass1stage3.ShowMinError = True
        Me.tbBoosterPrePass1stage3.Size = New System.Drawing.Size(83, 21)
        Me.tbBoosterPrePass1stage3.TabIndex = 1039
        Me.tbBoosterPrePass1stage3.Text = "0.00"
        Me.tbBoosterPrePass1stage3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBoosterPrePass1stage3.Value = 0.0R
        '
        'tbPermeatePressPass1Stg1
        '
        Me.tbPermeatePressPass1Stg1.AllowAboveMaximum = False
        Me.tbPermeatePressPass1Stg1.AllowBelowMinimum = False
        Me.tbPermeatePressPass1Stg1.AllowBlank = False
        Me.tbPermeatePressPass1Stg1.AllowDecimal = False
        Me.tbPermeatePressPass1Stg1.AllowNegative = False
        Me.tbPermeatePressPass1Stg1.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass1Stg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass1Stg1.CommaAsDecimal = False
        Me.tbPermeatePressPass1Stg1.DecimalPlaces = 1
        Me.tbPermeatePressPass1Stg1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass1Stg1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass1Stg1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass1Stg1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass1Stg1.FixedDecimal = True
        Me.tbPermeatePressPass1Stg1.Flashing = False
        Me.tbPermeatePressPass1Stg1.FlashSecs = 5
        Me.tbPermeatePressPass1Stg1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass1Stg1.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg1.frmLeft = Nothing
        Me.tbPermeatePressPass1Stg1.frmRight = Nothing
        Me.tbPermeatePressPass1Stg1.gbCalcResult = Nothing
        Me.tbPermeatePressPass1Stg1.IsCalculated = False
        Me.tbPermeatePressPass1Stg1.IsNumeric = True
        Me.tbPermeatePressPass1Stg1.IsPermDisabled = False
        Me.tbPermeatePressPass1Stg1.IsPrimary = False
        Me.tbPermeatePressPass1Stg1.Location = New System.Drawing.Point(6, 103)
        Me.tbPermeatePressPass1Stg1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass1Stg1.Max = 200
        Me.tbPermeatePressPass1Stg1.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg1.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg1.MaxLength = 5
        Me.tbPermeatePressPass1Stg1.mcMonthCalender = Nothing
        Me.tbPermeatePressPass1Stg1.Min = 0
        Me.tbPermeatePressPass1Stg1.Name = "tbPermeatePressPass1Stg1"
        Me.tbPermeatePressPass1Stg1.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg1.PreClickValidationPassed = False
        Me.tbPermeatePressPass1Stg1.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass1Stg1.ResetValueAfterMessage = True
        Me.tbPermeatePressPass1Stg1.ReverseMax = False
        Me.tbPermeatePressPass1Stg1.ShowMaxError = True
        Me.tbPermeatePressPass1Stg1.ShowMinError = True
        Me.tbPermeatePressPass1Stg1.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass1Stg1.TabIndex = 1028
        Me.tbPermeatePressPass1Stg1.Text = "0.0"
        Me.tbPermeatePressPass1Stg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass1Stg1.Value = 0.0R
        '
        'tbBoosterPrePass1stage4
        '
        Me.tbBoosterPrePass1stage4.AllowAboveMaximum = False
        Me.tbBoosterPrePass1stage4.AllowBelowMinimum = False
        Me.tbBoosterPrePass1stage4.AllowBlank = False
        Me.tbBoosterPrePass1stage4.AllowDecimal = False
        Me.tbBoosterPrePass1stage4.AllowNegative = False
        Me.tbBoosterPrePass1stage4.BackColor = System.Drawing.Color.White
        Me.tbBoosterPrePass1stage4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBoosterPrePass1stage4.CommaAsDecimal = False
        Me.tbBoosterPrePass1stage4.DecimalPlaces = 2
        Me.tbBoosterPrePass1stage4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBoosterPrePass1stage4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBoosterPrePass1stage4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbBoosterPrePass1stage4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbBoosterPrePass1stage4.FixedDecimal = True
        Me.tbBoosterPrePass1stage4.Flashing = False
        Me.tbBoosterPrePass1stage4.FlashSecs = 5
        Me.tbBoosterPrePass1stage4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBoosterPrePass1stage4.ForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage4.frmLeft = Nothing
        Me.tbBoosterPrePass1stage4.frmRight = Nothing
        Me.tbBoosterPrePass1stage4.gbCalcResult = Nothing
        Me.tbBoosterPrePass1stage4.IsCalculated = False
        Me.tbBoosterPrePass1stage4.IsNumeric = True
        Me.tbBoosterPrePass1stage4.IsPermDisabled = False
        Me.tbBoosterPrePass1stage4.IsPrimary = False
        Me.tbBoosterPrePass1stage4.Location = New System.Drawing.Point(447, 128)
        Me.tbBoosterPrePass1stage4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBoosterPrePass1stage4.Max = 999
        Me.tbBoosterPrePass1stage4.Max2 = 1.7976931348623157E+308
        Me.tbBoosterPrePass1stage4.Max3 = 1.7976931348623157E+308
        Me.tbBoosterPrePass1stage4.MaxLength = 6
        Me.tbBoosterPrePass1stage4.mcMonthCalender = Nothing
        Me.tbBoosterPrePass1stage4.Min = 0
        Me.tbBoosterPrePass1stage4.Name = "tbBoosterPrePass1stage4"
        Me.tbBoosterPrePass1stage4.NormalForeColor = System.Drawing.Color.Black
        Me.tbBoosterPrePass1stage4.PreClickValidationPassed = False
        Me.tbBoosterPrePass1stage4.ReferenceTextBoxes = Nothing
        Me.tbBoosterPrePass1stage4.ResetValueAfterMessage = True
        Me.tbBoosterPrePass1stage4.ReverseMax = False
        Me.tbBoosterPrePass1stage4.ShowMaxError = True
        Me.tbBoosterPrePass1stage4.ShowMinError = True
        Me.tbBoosterPrePass1stage4.Size = New System.Drawing.Size(83, 21)
        Me.tbBoosterPrePass1stage4.TabIndex = 1044
        Me.tbBoosterPrePass1stage4.Text = "0.00"
        Me.tbBoosterPrePass1stage4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBoosterPrePass1stage4.Value = 0.0R
        '
        'tbPermeatePressPass1Stg2
        '
        Me.tbPermeatePressPass1Stg2.AllowAboveMaximum = False
        Me.tbPermeatePressPass1Stg2.AllowBelowMinimum = False
        Me.tbPermeatePressPass1Stg2.AllowBlank = False
        Me.tbPermeatePressPass1Stg2.AllowDecimal = False
        Me.tbPermeatePressPass1Stg2.AllowNegative = False
        Me.tbPermeatePressPass1Stg2.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass1Stg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass1Stg2.CommaAsDecimal = False
        Me.tbPermeatePressPass1Stg2.DecimalPlaces = 1
        Me.tbPermeatePressPass1Stg2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass1Stg2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass1Stg2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass1Stg2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass1Stg2.FixedDecimal = True
        Me.tbPermeatePressPass1Stg2.Flashing = False
        Me.tbPermeatePressPass1Stg2.FlashSecs = 5
        Me.tbPermeatePressPass1Stg2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass1Stg2.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg2.frmLeft = Nothing
        Me.tbPermeatePressPass1Stg2.frmRight = Nothing
        Me.tbPermeatePressPass1Stg2.gbCalcResult = Nothing
        Me.tbPermeatePressPass1Stg2.IsCalculated = False
        Me.tbPermeatePressPass1Stg2.IsNumeric = True
        Me.tbPermeatePressPass1Stg2.IsPermDisabled = False
        Me.tbPermeatePressPass1Stg2.IsPrimary = False
        Me.tbPermeatePressPass1Stg2.Location = New System.Drawing.Point(150, 103)
        Me.tbPermeatePressPass1Stg2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass1Stg2.Max = 200
        Me.tbPermeatePressPass1Stg2.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg2.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg2.MaxLength = 6
        Me.tbPermeatePressPass1Stg2.mcMonthCalender = Nothing
        Me.tbPermeatePressPass1Stg2.Min = 0
        Me.tbPermeatePressPass1Stg2.Name = "tbPermeatePressPass1Stg2"
        Me.tbPermeatePressPass1Stg2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg2.PreClickValidationPassed = False
        Me.tbPermeatePressPass1Stg2.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass1Stg2.ResetValueAfterMessage = True
        Me.tbPermeatePressPass1Stg2.ReverseMax = False
        Me.tbPermeatePressPass1Stg2.ShowMaxError = True
        Me.tbPermeatePressPass1Stg2.ShowMinError = True
        Me.tbPermeatePressPass1Stg2.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass1Stg2.TabIndex = 1032
        Me.tbPermeatePressPass1Stg2.Text = "0.0"
        Me.tbPermeatePressPass1Stg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass1Stg2.Value = 0.0R
        '
        'tbPermeatePressPass1Stg3
        '
        Me.tbPermeatePressPass1Stg3.AllowAboveMaximum = False
        Me.tbPermeatePressPass1Stg3.AllowBelowMinimum = False
        Me.tbPermeatePressPass1Stg3.AllowBlank = False
        Me.tbPermeatePressPass1Stg3.AllowDecimal = False
        Me.tbPermeatePressPass1Stg3.AllowNegative = False
        Me.tbPermeatePressPass1Stg3.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass1Stg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass1Stg3.CommaAsDecimal = False
        Me.tbPermeatePressPass1Stg3.DecimalPlaces = 1
        Me.tbPermeatePressPass1Stg3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass1Stg3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass1Stg3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass1Stg3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass1Stg3.FixedDecimal = True
        Me.tbPermeatePressPass1Stg3.Flashing = False
        Me.tbPermeatePressPass1Stg3.FlashSecs = 5
        Me.tbPermeatePressPass1Stg3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass1Stg3.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg3.frmLeft = Nothing
        Me.tbPermeatePressPass1Stg3.frmRight = Nothing
        Me.tbPermeatePressPass1Stg3.gbCalcResult = Nothing
        Me.tbPermeatePressPass1Stg3.IsCalculated = False
        Me.tbPermeatePressPass1Stg3.IsNumeric = True
        Me.tbPermeatePressPass1Stg3.IsPermDisabled = False
        Me.tbPermeatePressPass1Stg3.IsPrimary = False
        Me.tbPermeatePressPass1Stg3.Location = New System.Drawing.Point(298, 103)
        Me.tbPermeatePressPass1Stg3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass1Stg3.Max = 200
        Me.tbPermeatePressPass1Stg3.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg3.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg3.MaxLength = 6
        Me.tbPermeatePressPass1Stg3.mcMonthCalender = Nothing
        Me.tbPermeatePressPass1Stg3.Min = 0
        Me.tbPermeatePressPass1Stg3.Name = "tbPermeatePressPass1Stg3"
        Me.tbPermeatePressPass1Stg3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg3.PreClickValidationPassed = False
        Me.tbPermeatePressPass1Stg3.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass1Stg3.ResetValueAfterMessage = True
        Me.tbPermeatePressPass1Stg3.ReverseMax = False
        Me.tbPermeatePressPass1Stg3.ShowMaxError = True
        Me.tbPermeatePressPass1Stg3.ShowMinError = True
        Me.tbPermeatePressPass1Stg3.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass1Stg3.TabIndex = 1038
        Me.tbPermeatePressPass1Stg3.Text = "0.0"
        Me.tbPermeatePressPass1Stg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass1Stg3.Value = 0.0R
        '
        'tbPermeatePressPass1Stg4
        '
        Me.tbPermeatePressPass1Stg4.AllowAboveMaximum = False
        Me.tbPermeatePressPass1Stg4.AllowBelowMinimum = False
        Me.tbPermeatePressPass1Stg4.AllowBlank = False
        Me.tbPermeatePressPass1Stg4.AllowDecimal = False
        Me.tbPermeatePressPass1Stg4.AllowNegative = False
        Me.tbPermeatePressPass1Stg4.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass1Stg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass1Stg4.CommaAsDecimal = False
        Me.tbPermeatePressPass1Stg4.DecimalPlaces = 1
        Me.tbPermeatePressPass1Stg4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass1Stg4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass1Stg4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass1Stg4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass1Stg4.FixedDecimal = True
        Me.tbPermeatePressPass1Stg4.Flashing = False
        Me.tbPermeatePressPass1Stg4.FlashSecs = 5
        Me.tbPermeatePressPass1Stg4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass1Stg4.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg4.frmLeft = Nothing
        Me.tbPermeatePressPass1Stg4.frmRight = Nothing
        Me.tbPermeatePressPass1Stg4.gbCalcResult = Nothing
        Me.tbPermeatePressPass1Stg4.IsCalculated = False
        Me.tbPermeatePressPass1Stg4.IsNumeric = True
        Me.tbPermeatePressPass1Stg4.IsPermDisabled = False
        Me.tbPermeatePressPass1Stg4.IsPrimary = False
        Me.tbPermeatePressPass1Stg4.Location = New System.Drawing.Point(447, 103)
        Me.tbPermeatePressPass1Stg4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass1Stg4.Max = 200
        Me.tbPermeatePressPass1Stg4.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg4.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass1Stg4.MaxLength = 6
        Me.tbPermeatePressPass1Stg4.mcMonthCalender = Nothing
        Me.tbPermeatePressPass1Stg4.Min = 0
        Me.tbPermeatePressPass1Stg4.Name = "tbPermeatePressPass1Stg4"
        Me.tbPermeatePressPass1Stg4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass1Stg4.PreClickValidationPassed = False
        Me.tbPermeatePressPass1Stg4.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass1Stg4.ResetValueAfterMessage = True
        Me.tbPermeatePressPass1Stg4.ReverseMax = False
        Me.tbPermeatePressPass1Stg4.ShowMaxError = True
        Me.tbPermeatePressPass1Stg4.ShowMinError = True
        Me.tbPermeatePressPass1Stg4.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass1Stg4.TabIndex = 1043
        Me.tbPermeatePressPass1Stg4.Text = "0.0"
        Me.tbPermeatePressPass1Stg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass1Stg4.Value = 0.0R
        '
        'pnlPass2Stage1
        '
        Me.pnlPass2Stage1.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass2Stage1.Controls.Add(Me.lblStageDisplayPass21)
        Me.pnlPass2Stage1.Controls.Add(Me.tbElementpVesselsPass2Stg1)
        Me.pnlPass2Stage1.Controls.Add(Me.tbVesselsPass2Stg1)
        Me.pnlPass2Stage1.Controls.Add(Me.tbElementTypeStg1Pass2)
        Me.pnlPass2Stage1.Location = New System.Drawing.Point(3, 196)
        Me.pnlPass2Stage1.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass2Stage1.Name = "pnlPass2Stage1"
        Me.pnlPass2Stage1.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass2Stage1.TabIndex = 15022
        Me.pnlPass2Stage1.TabStop = True
        '
        'lblStageDisplayPass21
        '
        Me.lblStageDisplayPass21.AutoSize = True
        Me.lblStageDisplayPass21.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplayPass21.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplayPass21.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplayPass21.Location = New System.Drawing.Point(33, 4)
        Me.lblStageDisplayPass21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplayPass21.Name = "lblStageDisplayPass21"
        Me.lblStageDisplayPass21.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplayPass21.TabIndex = 17056
        Me.lblStageDisplayPass21.Text = "Stage 1"
        '
        'tbElementpVesselsPass2Stg1
        '
        Me.tbElementpVesselsPass2Stg1.AllowAboveMaximum = False
        Me.tbElementpVesselsPass2Stg1.AllowBelowMinimum = False
        Me.tbElementpVesselsPass2Stg1.AllowBlank = False
        Me.tbElementpVesselsPass2Stg1.AllowDecimal = False
        Me.tbElementpVesselsPass2Stg1.AllowNegative = False
        Me.tbElementpVesselsPass2Stg1.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass2Stg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass2Stg1.CommaAsDecimal = False
        Me.tbElementpVesselsPass2Stg1.DecimalPlaces = 0
        Me.tbElementpVesselsPass2Stg1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass2Stg1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass2Stg1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass2Stg1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass2Stg1.FixedDecimal = True
        Me.tbElementpVesselsPass2Stg1.Flashing = False
        Me.tbElementpVesselsPass2Stg1.FlashSecs = 5
        Me.tbElementpVesselsPass2Stg1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass2Stg1.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg1.frmLeft = Nothing
        Me.tbElementpVesselsPass2Stg1.frmRight = Nothing
        Me.tbElementpVesselsPass2Stg1.gbCalcResult = Nothing
        Me.tbElementpVesselsPass2Stg1.IsCalculated = False
        Me.tbElementpVesselsPass2Stg1.IsNumeric = True
        Me.tbElementpVesselsPass2Stg1.IsPermDisabled = False
        Me.tbElementpVesselsPass2Stg1.IsPrimary = False
        Me.tbElementpVesselsPass2Stg1.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass2Stg1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass2Stg1.Max = 8
        Me.tbElementpVesselsPass2Stg1.Max2 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg1.Max3 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg1.MaxLength = 1
        Me.tbElementpVesselsPass2Stg1.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass2Stg1.Min = 0
        Me.tbElementpVesselsPass2Stg1.Name = "tbElementpVesselsPass2Stg1"
        Me.tbElementpVesselsPass2Stg1.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg1.PreClickValidationPassed = False
        Me.tbElementpVesselsPass2Stg1.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass2Stg1.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass2Stg1.ReverseMax = False
        Me.tbElementpVesselsPass2Stg1.ShowMaxError = True
        Me.tbElementpVesselsPass2Stg1.ShowMinError = True
        Me.tbElementpVesselsPass2Stg1.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass2Stg1.TabIndex = 1048
        Me.tbElementpVesselsPass2Stg1.Text = "0"
        Me.tbElementpVesselsPass2Stg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass2Stg1.Value = 0.0R
        '
        'tbVesselsPass2Stg1
        '
        Me.tbVesselsPass2Stg1.AllowAboveMaximum = False
        Me.tbVesselsPass2Stg1.AllowBelowMinimum = False
        Me.tbVesselsPass2Stg1.AllowBlank = False
        Me.tbVesselsPass2Stg1.AllowDecimal = False
        Me.tbVesselsPass2Stg1.AllowNegative = False
        Me.tbVesselsPass2Stg1.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass2Stg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass2Stg1.CommaAsDecimal = False
        Me.tbVesselsPass2Stg1.DecimalPlaces = 0
        Me.tbVesselsPass2Stg1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass2Stg1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass2Stg1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass2Stg1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass2Stg1.FixedDecimal = True
        Me.tbVesselsPass2Stg1.Flashing = False
        Me.tbVesselsPass2Stg1.FlashSecs = 5
        Me.tbVesselsPass2Stg1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass2Stg1.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg1.frmLeft = Nothing
        Me.tbVesselsPass2Stg1.frmRight = Nothing
        Me.tbVesselsPass2Stg1.gbCalcResult = Nothing
        Me.tbVesselsPass2Stg1.IsCalculated = False
        Me.tbVesselsPass2Stg1.IsNumeric = True
        Me.tbVesselsPass2Stg1.IsPermDisabled = False
        Me.tbVesselsPass2Stg1.IsPrimary = False
        Me.tbVesselsPass2Stg1.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass2Stg1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass2Stg1.Max = 9999
        Me.tbVesselsPass2Stg1.Max2 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg1.Max3 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg1.MaxLength = 4
        Me.tbVesselsPass2Stg1.mcMonthCalender = Nothing
        Me.tbVesselsPass2Stg1.Min = 0
        Me.tbVesselsPass2Stg1.Name = "tbVesselsPass2Stg1"
        Me.tbVesselsPass2Stg1.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg1.PreClickValidationPassed = False
        Me.tbVesselsPass2Stg1.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass2Stg1.ResetValueAfterMessage = True
        Me.tbVesselsPass2Stg1.ReverseMax = False
        Me.tbVesselsPass2Stg1.ShowMaxError = True
        Me.tbVesselsPass2Stg1.ShowMinError = True
        Me.tbVesselsPass2Stg1.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass2Stg1.TabIndex = 1049
        Me.tbVesselsPass2Stg1.Text = "0"
        Me.tbVesselsPass2Stg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass2Stg1.Value = 0.0R
        '
        'tbElementTypeStg1Pass2
        '
        Me.tbElementTypeStg1Pass2.BackColor = System.Drawing.Color.Yellow
        Me.tbElementTypeStg1Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementTypeStg1Pass2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbElementTypeStg1Pass2.ElementsList = CType(resources.GetObject("tbElementTypeStg1Pass2.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbElementTypeStg1Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementTypeStg1Pass2.frmLeft = Nothing
        Me.tbElementTypeStg1Pass2.frmRight = Nothing
        Me.tbElementTypeStg1Pass2.ImsdData = Nothing
        Me.tbElementTypeStg1Pass2.IsHybrid = False
        Me.tbElementTypeStg1Pass2.Location = New System.Drawing.Point(4, 25)
        Me.tbElementTypeStg1Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementTypeStg1Pass2.MaxDiffElements = 3
        Me.tbElementTypeStg1Pass2.Name = "tbElementTypeStg1Pass2"
        Me.tbElementTypeStg1Pass2.NoElements = 0
        Me.tbElementTypeStg1Pass2.PassNo = 1
        Me.tbElementTypeStg1Pass2.PermeateFlowGPM = CType(0, Single)
        Me.tbElementTypeStg1Pass2.PreClickValidationPassed = False
        Me.tbElementTypeStg1Pass2.ReadOnly = True
        Me.tbElementTypeStg1Pass2.Size = New System.Drawing.Size(118, 21)
        Me.tbElementTypeStg1Pass2.StageNo = 1
        Me.tbElementTypeStg1Pass2.TabIndex = 1047
        Me.tbElementTypeStg1Pass2.Tds = CType(0, Single)
        Me.tbElementTypeStg1Pass2.WaterType = 0
        '
        'tbPermeatePressPass2Stg1
        '
        Me.tbPermeatePressPass2Stg1.AllowAboveMaximum = False
        Me.tbPermeatePressPass2Stg1.AllowBelowMinimum = False
        Me.tbPermeatePressPass2Stg1.AllowBlank = False
        Me.tbPermeatePressPass2Stg1.AllowDecimal = False
        Me.tbPermeatePressPass2Stg1.AllowNegative = False
        Me.tbPermeatePressPass2Stg1.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass2Stg1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass2Stg1.CommaAsDecimal = False
        Me.tbPermeatePressPass2Stg1.DecimalPlaces = 1
        Me.tbPermeatePressPass2Stg1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass2Stg1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass2Stg1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass2Stg1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass2Stg1.FixedDecimal = True
        Me.tbPermeatePressPass2Stg1.Flashing = False
        Me.tbPermeatePressPass2Stg1.FlashSecs = 5
        Me.tbPermeatePressPass2Stg1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass2Stg1.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg1.frmLeft = Nothing
        Me.tbPermeatePressPass2Stg1.frmRight = Nothing
        Me.tbPermeatePressPass2Stg1.gbCalcResult = Nothing
        Me.tbPermeatePressPass2Stg1.IsCalculated = False
        Me.tbPermeatePressPass2Stg1.IsNumeric = True
        Me.tbPermeatePressPass2Stg1.IsPermDisabled = False
        Me.tbPermeatePressPass2Stg1.IsPrimary = False
        Me.tbPermeatePressPass2Stg1.Location = New System.Drawing.Point(6, 296)
        Me.tbPermeatePressPass2Stg1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass2Stg1.Max = 200
        Me.tbPermeatePressPass2Stg1.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg1.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg1.MaxLength = 6
        Me.tbPermeatePressPass2Stg1.mcMonthCalender = Nothing
        Me.tbPermeatePressPass2Stg1.Min = 0
        Me.tbPermeatePressPass2Stg1.Name = "tbPermeatePressPass2Stg1"
        Me.tbPermeatePressPass2Stg1.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg1.PreClickValidationPassed = False
        Me.tbPermeatePressPass2Stg1.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass2Stg1.ResetValueAfterMessage = True
        Me.tbPermeatePressPass2Stg1.ReverseMax = False
        Me.tbPermeatePressPass2Stg1.ShowMaxError = True
        Me.tbPermeatePressPass2Stg1.ShowMinError = True
        Me.tbPermeatePressPass2Stg1.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass2Stg1.TabIndex = 1050
        Me.tbPermeatePressPass2Stg1.Text = "0.0"
        Me.tbPermeatePressPass2Stg1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass2Stg1.Value = 0.0R
        '
        'tbPermeatePressPass2Stg4
        '
        Me.tbPermeatePressPass2Stg4.AllowAboveMaximum = False
        Me.tbPermeatePressPass2Stg4.AllowBelowMinimum = False
        Me.tbPermeatePressPass2Stg4.AllowBlank = False
        Me.tbPermeatePressPass2Stg4.AllowDecimal = False
        Me.tbPermeatePressPass2Stg4.AllowNegative = False
        Me.tbPermeatePressPass2Stg4.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass2Stg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass2Stg4.CommaAsDecimal = False
        Me.tbPermeatePressPass2Stg4.DecimalPlaces = 1
        Me.tbPermeatePressPass2Stg4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass2Stg4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass2Stg4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass2Stg4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass2Stg4.FixedDecimal = True
        Me.tbPermeatePressPass2Stg4.Flashing = False
        Me.tbPermeatePressPass2Stg4.FlashSecs = 5
        Me.tbPermeatePressPass2Stg4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass2Stg4.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg4.frmLeft = Nothing
        Me.tbPermeatePressPass2Stg4.frmRight = Nothing
        Me.tbPermeatePressPass2Stg4.gbCalcResult = Nothing
        Me.tbPermeatePressPass2Stg4.IsCalculated = False
        Me.tbPermeatePressPass2Stg4.IsNumeric = True
        Me.tbPermeatePressPass2Stg4.IsPermDisabled = False
        Me.tbPermeatePressPass2Stg4.IsPrimary = False
        Me.tbPermeatePressPass2Stg4.Location = New System.Drawing.Point(447, 296)
        Me.tbPermeatePressPass2Stg4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass2Stg4.Max = 200
        Me.tbPermeatePressPass2Stg4.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg4.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg4.MaxLength = 6
        Me.tbPermeatePressPass2Stg4.mcMonthCalender = Nothing
        Me.tbPermeatePressPass2Stg4.Min = 0
        Me.tbPermeatePressPass2Stg4.Name = "tbPermeatePressPass2Stg4"
        Me.tbPermeatePressPass2Stg4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg4.PreClickValidationPassed = False
        Me.tbPermeatePressPass2Stg4.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass2Stg4.ResetValueAfterMessage = True
        Me.tbPermeatePressPass2Stg4.ReverseMax = False
        Me.tbPermeatePressPass2Stg4.ShowMaxError = True
        Me.tbPermeatePressPass2Stg4.ShowMinError = True
        Me.tbPermeatePressPass2Stg4.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass2Stg4.TabIndex = 1062
        Me.tbPermeatePressPass2Stg4.Text = "0.0"
        Me.tbPermeatePressPass2Stg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass2Stg4.Value = 0.0R
        '
        'tbPermeatePressPass2Stg2
        '
        Me.tbPermeatePressPass2Stg2.AllowAboveMaximum = False
        Me.tbPermeatePressPass2Stg2.AllowBelowMinimum = False
        Me.tbPermeatePressPass2Stg2.AllowBlank = False
        Me.tbPermeatePressPass2Stg2.AllowDecimal = False
        Me.tbPermeatePressPass2Stg2.AllowNegative = False
        Me.tbPermeatePressPass2Stg2.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass2Stg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass2Stg2.CommaAsDecimal = False
        Me.tbPermeatePressPass2Stg2.DecimalPlaces = 1
        Me.tbPermeatePressPass2Stg2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass2Stg2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass2Stg2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass2Stg2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass2Stg2.FixedDecimal = True
        Me.tbPermeatePressPass2Stg2.Flashing = False
        Me.tbPermeatePressPass2Stg2.FlashSecs = 5
        Me.tbPermeatePressPass2Stg2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass2Stg2.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg2.frmLeft = Nothing
        Me.tbPermeatePressPass2Stg2.frmRight = Nothing
        Me.tbPermeatePressPass2Stg2.gbCalcResult = Nothing
        Me.tbPermeatePressPass2Stg2.IsCalculated = False
        Me.tbPermeatePressPass2Stg2.IsNumeric = True
        Me.tbPermeatePressPass2Stg2.IsPermDisabled = False
        Me.tbPermeatePressPass2Stg2.IsPrimary = False
        Me.tbPermeatePressPass2Stg2.Location = New System.Drawing.Point(150, 296)
        Me.tbPermeatePressPass2Stg2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass2Stg2.Max = 200
        Me.tbPermeatePressPass2Stg2.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg2.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg2.MaxLength = 6
        Me.tbPermeatePressPass2Stg2.mcMonthCalender = Nothing
        Me.tbPermeatePressPass2Stg2.Min = 0
        Me.tbPermeatePressPass2Stg2.Name = "tbPermeatePressPass2Stg2"
        Me.tbPermeatePressPass2Stg2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg2.PreClickValidationPassed = False
        Me.tbPermeatePressPass2Stg2.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass2Stg2.ResetValueAfterMessage = True
        Me.tbPermeatePressPass2Stg2.ReverseMax = False
        Me.tbPermeatePressPass2Stg2.ShowMaxError = True
        Me.tbPermeatePressPass2Stg2.ShowMinError = True
        Me.tbPermeatePressPass2Stg2.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass2Stg2.TabIndex = 1054
        Me.tbPermeatePressPass2Stg2.Text = "0.0"
        Me.tbPermeatePressPass2Stg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass2Stg2.Value = 0.0R
        '
        'pnlPass2Stage4
        '
        Me.pnlPass2Stage4.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass2Stage4.Controls.Add(Me.lblStageDisplayPass24)
        Me.pnlPass2Stage4.Controls.Add(Me.tbVesselsPass2Stg4)
        Me.pnlPass2Stage4.Controls.Add(Me.tbElementTypeStg4Pass2)
        Me.pnlPass2Stage4.Controls.Add(Me.tbElementpVesselsPass2Stg4)
    End Sub

End Class
