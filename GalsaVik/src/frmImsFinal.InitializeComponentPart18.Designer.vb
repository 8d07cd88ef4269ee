Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart18()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.pnlPass2Stage4.Location = New System.Drawing.Point(444, 196)
        Me.pnlPass2Stage4.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass2Stage4.Name = "pnlPass2Stage4"
        Me.pnlPass2Stage4.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass2Stage4.TabIndex = 15025
        Me.pnlPass2Stage4.TabStop = True
        '
        'lblStageDisplayPass24
        '
        Me.lblStageDisplayPass24.AutoSize = True
        Me.lblStageDisplayPass24.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplayPass24.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplayPass24.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplayPass24.Location = New System.Drawing.Point(36, 4)
        Me.lblStageDisplayPass24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplayPass24.Name = "lblStageDisplayPass24"
        Me.lblStageDisplayPass24.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplayPass24.TabIndex = 17060
        Me.lblStageDisplayPass24.Text = "Stage 4"
        '
        'tbVesselsPass2Stg4
        '
        Me.tbVesselsPass2Stg4.AllowAboveMaximum = False
        Me.tbVesselsPass2Stg4.AllowBelowMinimum = False
        Me.tbVesselsPass2Stg4.AllowBlank = False
        Me.tbVesselsPass2Stg4.AllowDecimal = False
        Me.tbVesselsPass2Stg4.AllowNegative = False
        Me.tbVesselsPass2Stg4.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass2Stg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass2Stg4.CommaAsDecimal = False
        Me.tbVesselsPass2Stg4.DecimalPlaces = 0
        Me.tbVesselsPass2Stg4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass2Stg4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass2Stg4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass2Stg4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass2Stg4.FixedDecimal = True
        Me.tbVesselsPass2Stg4.Flashing = False
        Me.tbVesselsPass2Stg4.FlashSecs = 5
        Me.tbVesselsPass2Stg4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass2Stg4.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg4.frmLeft = Nothing
        Me.tbVesselsPass2Stg4.frmRight = Nothing
        Me.tbVesselsPass2Stg4.gbCalcResult = Nothing
        Me.tbVesselsPass2Stg4.IsCalculated = False
        Me.tbVesselsPass2Stg4.IsNumeric = True
        Me.tbVesselsPass2Stg4.IsPermDisabled = False
        Me.tbVesselsPass2Stg4.IsPrimary = False
        Me.tbVesselsPass2Stg4.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass2Stg4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass2Stg4.Max = 9999
        Me.tbVesselsPass2Stg4.Max2 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg4.Max3 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg4.MaxLength = 4
        Me.tbVesselsPass2Stg4.mcMonthCalender = Nothing
        Me.tbVesselsPass2Stg4.Min = 0
        Me.tbVesselsPass2Stg4.Name = "tbVesselsPass2Stg4"
        Me.tbVesselsPass2Stg4.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg4.PreClickValidationPassed = False
        Me.tbVesselsPass2Stg4.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass2Stg4.ResetValueAfterMessage = True
        Me.tbVesselsPass2Stg4.ReverseMax = False
        Me.tbVesselsPass2Stg4.ShowMaxError = True
        Me.tbVesselsPass2Stg4.ShowMinError = True
        Me.tbVesselsPass2Stg4.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass2Stg4.TabIndex = 1061
        Me.tbVesselsPass2Stg4.Text = "0"
        Me.tbVesselsPass2Stg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass2Stg4.Value = 0.0R
        '
        'tbElementTypeStg4Pass2
        '
        Me.tbElementTypeStg4Pass2.BackColor = System.Drawing.Color.Yellow
        Me.tbElementTypeStg4Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementTypeStg4Pass2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbElementTypeStg4Pass2.ElementsList = CType(resources.GetObject("tbElementTypeStg4Pass2.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbElementTypeStg4Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementTypeStg4Pass2.frmLeft = Nothing
        Me.tbElementTypeStg4Pass2.frmRight = Nothing
        Me.tbElementTypeStg4Pass2.ImsdData = Nothing
        Me.tbElementTypeStg4Pass2.IsHybrid = False
        Me.tbElementTypeStg4Pass2.Location = New System.Drawing.Point(4, 25)
        Me.tbElementTypeStg4Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementTypeStg4Pass2.MaxDiffElements = 3
        Me.tbElementTypeStg4Pass2.Name = "tbElementTypeStg4Pass2"
        Me.tbElementTypeStg4Pass2.NoElements = 0
        Me.tbElementTypeStg4Pass2.PassNo = 1
        Me.tbElementTypeStg4Pass2.PermeateFlowGPM = CType(0, Single)
        Me.tbElementTypeStg4Pass2.PreClickValidationPassed = False
        Me.tbElementTypeStg4Pass2.ReadOnly = True
        Me.tbElementTypeStg4Pass2.Size = New System.Drawing.Size(118, 21)
        Me.tbElementTypeStg4Pass2.StageNo = 1
        Me.tbElementTypeStg4Pass2.TabIndex = 1059
        Me.tbElementTypeStg4Pass2.Tds = CType(0, Single)
        Me.tbElementTypeStg4Pass2.WaterType = 0
        '
        'tbElementpVesselsPass2Stg4
        '
        Me.tbElementpVesselsPass2Stg4.AllowAboveMaximum = False
        Me.tbElementpVesselsPass2Stg4.AllowBelowMinimum = False
        Me.tbElementpVesselsPass2Stg4.AllowBlank = False
        Me.tbElementpVesselsPass2Stg4.AllowDecimal = False
        Me.tbElementpVesselsPass2Stg4.AllowNegative = False
        Me.tbElementpVesselsPass2Stg4.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass2Stg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass2Stg4.CommaAsDecimal = False
        Me.tbElementpVesselsPass2Stg4.DecimalPlaces = 0
        Me.tbElementpVesselsPass2Stg4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass2Stg4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass2Stg4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass2Stg4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass2Stg4.FixedDecimal = True
        Me.tbElementpVesselsPass2Stg4.Flashing = False
        Me.tbElementpVesselsPass2Stg4.FlashSecs = 5
        Me.tbElementpVesselsPass2Stg4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass2Stg4.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg4.frmLeft = Nothing
        Me.tbElementpVesselsPass2Stg4.frmRight = Nothing
        Me.tbElementpVesselsPass2Stg4.gbCalcResult = Nothing
        Me.tbElementpVesselsPass2Stg4.IsCalculated = False
        Me.tbElementpVesselsPass2Stg4.IsNumeric = True
        Me.tbElementpVesselsPass2Stg4.IsPermDisabled = False
        Me.tbElementpVesselsPass2Stg4.IsPrimary = False
        Me.tbElementpVesselsPass2Stg4.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass2Stg4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass2Stg4.Max = 8
        Me.tbElementpVesselsPass2Stg4.Max2 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg4.Max3 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg4.MaxLength = 1
        Me.tbElementpVesselsPass2Stg4.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass2Stg4.Min = 0
        Me.tbElementpVesselsPass2Stg4.Name = "tbElementpVesselsPass2Stg4"
        Me.tbElementpVesselsPass2Stg4.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg4.PreClickValidationPassed = False
        Me.tbElementpVesselsPass2Stg4.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass2Stg4.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass2Stg4.ReverseMax = False
        Me.tbElementpVesselsPass2Stg4.ShowMaxError = True
        Me.tbElementpVesselsPass2Stg4.ShowMinError = True
        Me.tbElementpVesselsPass2Stg4.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass2Stg4.TabIndex = 1060
        Me.tbElementpVesselsPass2Stg4.Text = "0"
        Me.tbElementpVesselsPass2Stg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass2Stg4.Value = 0.0R
        '
        'pnlPass2Stage2
        '
        Me.pnlPass2Stage2.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass2Stage2.Controls.Add(Me.lblStageDisplayPass22)
        Me.pnlPass2Stage2.Controls.Add(Me.tbVesselsPass2Stg2)
        Me.pnlPass2Stage2.Controls.Add(Me.tbElementTypeStg2Pass2)
        Me.pnlPass2Stage2.Controls.Add(Me.tbElementpVesselsPass2Stg2)
        Me.pnlPass2Stage2.Location = New System.Drawing.Point(147, 196)
        Me.pnlPass2Stage2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass2Stage2.Name = "pnlPass2Stage2"
        Me.pnlPass2Stage2.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass2Stage2.TabIndex = 15023
        Me.pnlPass2Stage2.TabStop = True
        '
        'lblStageDisplayPass22
        '
        Me.lblStageDisplayPass22.AutoSize = True
        Me.lblStageDisplayPass22.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplayPass22.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplayPass22.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplayPass22.Location = New System.Drawing.Point(33, 4)
        Me.lblStageDisplayPass22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplayPass22.Name = "lblStageDisplayPass22"
        Me.lblStageDisplayPass22.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplayPass22.TabIndex = 17058
        Me.lblStageDisplayPass22.Text = "Stage 2"
        '
        'tbVesselsPass2Stg2
        '
        Me.tbVesselsPass2Stg2.AllowAboveMaximum = False
        Me.tbVesselsPass2Stg2.AllowBelowMinimum = False
        Me.tbVesselsPass2Stg2.AllowBlank = False
        Me.tbVesselsPass2Stg2.AllowDecimal = False
        Me.tbVesselsPass2Stg2.AllowNegative = False
        Me.tbVesselsPass2Stg2.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass2Stg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass2Stg2.CommaAsDecimal = False
        Me.tbVesselsPass2Stg2.DecimalPlaces = 0
        Me.tbVesselsPass2Stg2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass2Stg2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass2Stg2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass2Stg2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass2Stg2.FixedDecimal = True
        Me.tbVesselsPass2Stg2.Flashing = False
        Me.tbVesselsPass2Stg2.FlashSecs = 5
        Me.tbVesselsPass2Stg2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass2Stg2.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg2.frmLeft = Nothing
        Me.tbVesselsPass2Stg2.frmRight = Nothing
        Me.tbVesselsPass2Stg2.gbCalcResult = Nothing
        Me.tbVesselsPass2Stg2.IsCalculated = False
        Me.tbVesselsPass2Stg2.IsNumeric = True
        Me.tbVesselsPass2Stg2.IsPermDisabled = False
        Me.tbVesselsPass2Stg2.IsPrimary = False
        Me.tbVesselsPass2Stg2.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass2Stg2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass2Stg2.Max = 9999
        Me.tbVesselsPass2Stg2.Max2 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg2.Max3 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg2.MaxLength = 4
        Me.tbVesselsPass2Stg2.mcMonthCalender = Nothing
        Me.tbVesselsPass2Stg2.Min = 0
        Me.tbVesselsPass2Stg2.Name = "tbVesselsPass2Stg2"
        Me.tbVesselsPass2Stg2.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg2.PreClickValidationPassed = False
        Me.tbVesselsPass2Stg2.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass2Stg2.ResetValueAfterMessage = True
        Me.tbVesselsPass2Stg2.ReverseMax = False
        Me.tbVesselsPass2Stg2.ShowMaxError = True
        Me.tbVesselsPass2Stg2.ShowMinError = True
        Me.tbVesselsPass2Stg2.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass2Stg2.TabIndex = 1053
        Me.tbVesselsPass2Stg2.Text = "0"
        Me.tbVesselsPass2Stg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass2Stg2.Value = 0.0R
        '
        'tbElementTypeStg2Pass2
        '
        Me.tbElementTypeStg2Pass2.BackColor = System.Drawing.Color.Yellow
        Me.tbElementTypeStg2Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementTypeStg2Pass2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbElementTypeStg2Pass2.ElementsList = CType(resources.GetObject("tbElementTypeStg2Pass2.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbElementTypeStg2Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementTypeStg2Pass2.frmLeft = Nothing
        Me.tbElementTypeStg2Pass2.frmRight = Nothing
        Me.tbElementTypeStg2Pass2.ImsdData = Nothing
        Me.tbElementTypeStg2Pass2.IsHybrid = False
        Me.tbElementTypeStg2Pass2.Location = New System.Drawing.Point(4, 25)
        Me.tbElementTypeStg2Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementTypeStg2Pass2.MaxDiffElements = 3
        Me.tbElementTypeStg2Pass2.Name = "tbElementTypeStg2Pass2"
        Me.tbElementTypeStg2Pass2.NoElements = 0
        Me.tbElementTypeStg2Pass2.PassNo = 1
        Me.tbElementTypeStg2Pass2.PermeateFlowGPM = CType(0, Single)
        Me.tbElementTypeStg2Pass2.PreClickValidationPassed = False
        Me.tbElementTypeStg2Pass2.ReadOnly = True
        Me.tbElementTypeStg2Pass2.Size = New System.Drawing.Size(118, 21)
        Me.tbElementTypeStg2Pass2.StageNo = 1
        Me.tbElementTypeStg2Pass2.TabIndex = 1051
        Me.tbElementTypeStg2Pass2.Tds = CType(0, Single)
        Me.tbElementTypeStg2Pass2.WaterType = 0
        '
        'tbElementpVesselsPass2Stg2
        '
        Me.tbElementpVesselsPass2Stg2.AllowAboveMaximum = False
        Me.tbElementpVesselsPass2Stg2.AllowBelowMinimum = False
        Me.tbElementpVesselsPass2Stg2.AllowBlank = False
        Me.tbElementpVesselsPass2Stg2.AllowDecimal = False
        Me.tbElementpVesselsPass2Stg2.AllowNegative = False
        Me.tbElementpVesselsPass2Stg2.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass2Stg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass2Stg2.CommaAsDecimal = False
        Me.tbElementpVesselsPass2Stg2.DecimalPlaces = 0
        Me.tbElementpVesselsPass2Stg2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass2Stg2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass2Stg2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass2Stg2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass2Stg2.FixedDecimal = True
        Me.tbElementpVesselsPass2Stg2.Flashing = False
        Me.tbElementpVesselsPass2Stg2.FlashSecs = 5
        Me.tbElementpVesselsPass2Stg2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass2Stg2.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg2.frmLeft = Nothing
        Me.tbElementpVesselsPass2Stg2.frmRight = Nothing
        Me.tbElementpVesselsPass2Stg2.gbCalcResult = Nothing
        Me.tbElementpVesselsPass2Stg2.IsCalculated = False
        Me.tbElementpVesselsPass2Stg2.IsNumeric = True
        Me.tbElementpVesselsPass2Stg2.IsPermDisabled = False
        Me.tbElementpVesselsPass2Stg2.IsPrimary = False
        Me.tbElementpVesselsPass2Stg2.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass2Stg2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass2Stg2.Max = 8
        Me.tbElementpVesselsPass2Stg2.Max2 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg2.Max3 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg2.MaxLength = 1
        Me.tbElementpVesselsPass2Stg2.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass2Stg2.Min = 0
        Me.tbElementpVesselsPass2Stg2.Name = "tbElementpVesselsPass2Stg2"
        Me.tbElementpVesselsPass2Stg2.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg2.PreClickValidationPassed = False
        Me.tbElementpVesselsPass2Stg2.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass2Stg2.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass2Stg2.ReverseMax = False
        Me.tbElementpVesselsPass2Stg2.ShowMaxError = True
        Me.tbElementpVesselsPass2Stg2.ShowMinError = True
        Me.tbElementpVesselsPass2Stg2.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass2Stg2.TabIndex = 1052
        Me.tbElementpVesselsPass2Stg2.Text = "0"
        Me.tbElementpVesselsPass2Stg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass2Stg2.Value = 0.0R
        '
        'pnlPass2Stage3
        '
        Me.pnlPass2Stage3.BackColor = System.Drawing.Color.Transparent
        Me.pnlPass2Stage3.Controls.Add(Me.lblStageDisplayPass23)
        Me.pnlPass2Stage3.Controls.Add(Me.tbVesselsPass2Stg3)
        Me.pnlPass2Stage3.Controls.Add(Me.tbElementTypeStg3Pass2)
        Me.pnlPass2Stage3.Controls.Add(Me.tbElementpVesselsPass2Stg3)
        Me.pnlPass2Stage3.Location = New System.Drawing.Point(294, 196)
        Me.pnlPass2Stage3.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPass2Stage3.Name = "pnlPass2Stage3"
        Me.pnlPass2Stage3.Size = New System.Drawing.Size(126, 99)
        Me.pnlPass2Stage3.TabIndex = 15024
        Me.pnlPass2Stage3.TabStop = True
        '
        'lblStageDisplayPass23
        '
        Me.lblStageDisplayPass23.AutoSize = True
        Me.lblStageDisplayPass23.BackColor = System.Drawing.Color.Transparent
        Me.lblStageDisplayPass23.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStageDisplayPass23.ForeColor = System.Drawing.Color.Black
        Me.lblStageDisplayPass23.Location = New System.Drawing.Point(33, 4)
        Me.lblStageDisplayPass23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStageDisplayPass23.Name = "lblStageDisplayPass23"
        Me.lblStageDisplayPass23.Size = New System.Drawing.Size(58, 14)
        Me.lblStageDisplayPass23.TabIndex = 17059
        Me.lblStageDisplayPass23.Text = "Stage 3"
        '
        'tbVesselsPass2Stg3
        '
        Me.tbVesselsPass2Stg3.AllowAboveMaximum = False
        Me.tbVesselsPass2Stg3.AllowBelowMinimum = False
        Me.tbVesselsPass2Stg3.AllowBlank = False
        Me.tbVesselsPass2Stg3.AllowDecimal = False
        Me.tbVesselsPass2Stg3.AllowNegative = False
        Me.tbVesselsPass2Stg3.BackColor = System.Drawing.Color.White
        Me.tbVesselsPass2Stg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVesselsPass2Stg3.CommaAsDecimal = False
        Me.tbVesselsPass2Stg3.DecimalPlaces = 0
        Me.tbVesselsPass2Stg3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbVesselsPass2Stg3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbVesselsPass2Stg3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbVesselsPass2Stg3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbVesselsPass2Stg3.FixedDecimal = True
        Me.tbVesselsPass2Stg3.Flashing = False
        Me.tbVesselsPass2Stg3.FlashSecs = 5
        Me.tbVesselsPass2Stg3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbVesselsPass2Stg3.ForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg3.frmLeft = Nothing
        Me.tbVesselsPass2Stg3.frmRight = Nothing
        Me.tbVesselsPass2Stg3.gbCalcResult = Nothing
        Me.tbVesselsPass2Stg3.IsCalculated = False
        Me.tbVesselsPass2Stg3.IsNumeric = True
        Me.tbVesselsPass2Stg3.IsPermDisabled = False
        Me.tbVesselsPass2Stg3.IsPrimary = False
        Me.tbVesselsPass2Stg3.Location = New System.Drawing.Point(4, 75)
        Me.tbVesselsPass2Stg3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbVesselsPass2Stg3.Max = 9999
        Me.tbVesselsPass2Stg3.Max2 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg3.Max3 = 1.7976931348623157E+308
        Me.tbVesselsPass2Stg3.MaxLength = 4
        Me.tbVesselsPass2Stg3.mcMonthCalender = Nothing
        Me.tbVesselsPass2Stg3.Min = 0
        Me.tbVesselsPass2Stg3.Name = "tbVesselsPass2Stg3"
        Me.tbVesselsPass2Stg3.NormalForeColor = System.Drawing.Color.Black
        Me.tbVesselsPass2Stg3.PreClickValidationPassed = False
        Me.tbVesselsPass2Stg3.ReferenceTextBoxes = Nothing
        Me.tbVesselsPass2Stg3.ResetValueAfterMessage = True
        Me.tbVesselsPass2Stg3.ReverseMax = False
        Me.tbVesselsPass2Stg3.ShowMaxError = True
        Me.tbVesselsPass2Stg3.ShowMinError = True
        Me.tbVesselsPass2Stg3.Size = New System.Drawing.Size(83, 21)
        Me.tbVesselsPass2Stg3.TabIndex = 1057
        Me.tbVesselsPass2Stg3.Text = "0"
        Me.tbVesselsPass2Stg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVesselsPass2Stg3.Value = 0.0R
        '
        'tbElementTypeStg3Pass2
        '
        Me.tbElementTypeStg3Pass2.BackColor = System.Drawing.Color.Yellow
        Me.tbElementTypeStg3Pass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementTypeStg3Pass2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tbElementTypeStg3Pass2.ElementsList = CType(resources.GetObject("tbElementTypeStg3Pass2.ElementsList"), System.Collections.Generic.List(Of ImsdDatabase.clsElements))
        Me.tbElementTypeStg3Pass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementTypeStg3Pass2.frmLeft = Nothing
        Me.tbElementTypeStg3Pass2.frmRight = Nothing
        Me.tbElementTypeStg3Pass2.ImsdData = Nothing
        Me.tbElementTypeStg3Pass2.IsHybrid = False
        Me.tbElementTypeStg3Pass2.Location = New System.Drawing.Point(4, 25)
        Me.tbElementTypeStg3Pass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementTypeStg3Pass2.MaxDiffElements = 3
        Me.tbElementTypeStg3Pass2.Name = "tbElementTypeStg3Pass2"
        Me.tbElementTypeStg3Pass2.NoElements = 0
        Me.tbElementTypeStg3Pass2.PassNo = 1
        Me.tbElementTypeStg3Pass2.PermeateFlowGPM = CType(0, Single)
        Me.tbElementTypeStg3Pass2.PreClickValidationPassed = False
        Me.tbElementTypeStg3Pass2.ReadOnly = True
        Me.tbElementTypeStg3Pass2.Size = New System.Drawing.Size(118, 21)
        Me.tbElementTypeStg3Pass2.StageNo = 1
        Me.tbElementTypeStg3Pass2.TabIndex = 1055
        Me.tbElementTypeStg3Pass2.Tds = CType(0, Single)
        Me.tbElementTypeStg3Pass2.WaterType = 0
        '
        'tbElementpVesselsPass2Stg3
        '
        Me.tbElementpVesselsPass2Stg3.AllowAboveMaximum = False
        Me.tbElementpVesselsPass2Stg3.AllowBelowMinimum = False
        Me.tbElementpVesselsPass2Stg3.AllowBlank = False
        Me.tbElementpVesselsPass2Stg3.AllowDecimal = False
        Me.tbElementpVesselsPass2Stg3.AllowNegative = False
        Me.tbElementpVesselsPass2Stg3.BackColor = System.Drawing.Color.White
        Me.tbElementpVesselsPass2Stg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementpVesselsPass2Stg3.CommaAsDecimal = False
        Me.tbElementpVesselsPass2Stg3.DecimalPlaces = 0
        Me.tbElementpVesselsPass2Stg3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementpVesselsPass2Stg3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementpVesselsPass2Stg3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbElementpVesselsPass2Stg3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbElementpVesselsPass2Stg3.FixedDecimal = True
        Me.tbElementpVesselsPass2Stg3.Flashing = False
        Me.tbElementpVesselsPass2Stg3.FlashSecs = 5
        Me.tbElementpVesselsPass2Stg3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementpVesselsPass2Stg3.ForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg3.frmLeft = Nothing
        Me.tbElementpVesselsPass2Stg3.frmRight = Nothing
        Me.tbElementpVesselsPass2Stg3.gbCalcResult = Nothing
        Me.tbElementpVesselsPass2Stg3.IsCalculated = False
        Me.tbElementpVesselsPass2Stg3.IsNumeric = True
        Me.tbElementpVesselsPass2Stg3.IsPermDisabled = False
        Me.tbElementpVesselsPass2Stg3.IsPrimary = False
        Me.tbElementpVesselsPass2Stg3.Location = New System.Drawing.Point(4, 50)
        Me.tbElementpVesselsPass2Stg3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementpVesselsPass2Stg3.Max = 8
        Me.tbElementpVesselsPass2Stg3.Max2 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg3.Max3 = 1.7976931348623157E+308
        Me.tbElementpVesselsPass2Stg3.MaxLength = 1
        Me.tbElementpVesselsPass2Stg3.mcMonthCalender = Nothing
        Me.tbElementpVesselsPass2Stg3.Min = 0
        Me.tbElementpVesselsPass2Stg3.Name = "tbElementpVesselsPass2Stg3"
        Me.tbElementpVesselsPass2Stg3.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementpVesselsPass2Stg3.PreClickValidationPassed = False
        Me.tbElementpVesselsPass2Stg3.ReferenceTextBoxes = Nothing
        Me.tbElementpVesselsPass2Stg3.ResetValueAfterMessage = True
        Me.tbElementpVesselsPass2Stg3.ReverseMax = False
        Me.tbElementpVesselsPass2Stg3.ShowMaxError = True
        Me.tbElementpVesselsPass2Stg3.ShowMinError = True
        Me.tbElementpVesselsPass2Stg3.Size = New System.Drawing.Size(83, 21)
        Me.tbElementpVesselsPass2Stg3.TabIndex = 1056
        Me.tbElementpVesselsPass2Stg3.Text = "0"
        Me.tbElementpVesselsPass2Stg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementpVesselsPass2Stg3.Value = 0.0R
        '
        'tbPermeatePressPass2Stg3
        '
        Me.tbPermeatePressPass2Stg3.AllowAboveMaximum = False
        Me.tbPermeatePressPass2Stg3.AllowBelowMinimum = False
        Me.tbPermeatePressPass2Stg3.AllowBlank = False
        Me.tbPermeatePressPass2Stg3.AllowDecimal = False
        Me.tbPermeatePressPass2Stg3.AllowNegative = False
        Me.tbPermeatePressPass2Stg3.BackColor = System.Drawing.Color.White
        Me.tbPermeatePressPass2Stg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeatePressPass2Stg3.CommaAsDecimal = False
        Me.tbPermeatePressPass2Stg3.DecimalPlaces = 1
        Me.tbPermeatePressPass2Stg3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeatePressPass2Stg3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeatePressPass2Stg3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeatePressPass2Stg3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeatePressPass2Stg3.FixedDecimal = True
        Me.tbPermeatePressPass2Stg3.Flashing = False
        Me.tbPermeatePressPass2Stg3.FlashSecs = 5
        Me.tbPermeatePressPass2Stg3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPermeatePressPass2Stg3.ForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg3.frmLeft = Nothing
        Me.tbPermeatePressPass2Stg3.frmRight = Nothing
        Me.tbPermeatePressPass2Stg3.gbCalcResult = Nothing
        Me.tbPermeatePressPass2Stg3.IsCalculated = False
        Me.tbPermeatePressPass2Stg3.IsNumeric = True
        Me.tbPermeatePressPass2Stg3.IsPermDisabled = False
        Me.tbPermeatePressPass2Stg3.IsPrimary = False
        Me.tbPermeatePressPass2Stg3.Location = New System.Drawing.Point(298, 296)
        Me.tbPermeatePressPass2Stg3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeatePressPass2Stg3.Max = 200
        Me.tbPermeatePressPass2Stg3.Max2 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg3.Max3 = 1.7976931348623157E+308
        Me.tbPermeatePressPass2Stg3.MaxLength = 6
        Me.tbPermeatePressPass2Stg3.mcMonthCalender = Nothing
        Me.tbPermeatePressPass2Stg3.Min = 0
        Me.tbPermeatePressPass2Stg3.Name = "tbPermeatePressPass2Stg3"
        Me.tbPermeatePressPass2Stg3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeatePressPass2Stg3.PreClickValidationPassed = False
        Me.tbPermeatePressPass2Stg3.ReferenceTextBoxes = Nothing
        Me.tbPermeatePressPass2Stg3.ResetValueAfterMessage = True
        Me.tbPermeatePressPass2Stg3.ReverseMax = False
        Me.tbPermeatePressPass2Stg3.ShowMaxError = True
        Me.tbPermeatePressPass2Stg3.ShowMinError = True
        Me.tbPermeatePressPass2Stg3.Size = New System.Drawing.Size(83, 21)
        Me.tbPermeatePressPass2Stg3.TabIndex = 1058
        Me.tbPermeatePressPass2Stg3.Text = "0.0"
        Me.tbPermeatePressPass2Stg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeatePressPass2Stg3.Value = 0.0R
        '
        'nudStagesPass2
        '
        Me.nudStagesPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStagesPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStagesPass2.Location = New System.Drawing.Point(402, 367)
        Me.nudStagesPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.nudStagesPass2.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudStagesPass2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStagesPass2.Name = "nudStagesPass2"
        Me.nudStagesPass2.Size = New System.Drawing.Size(45, 21)
        Me.nudStagesPass2.TabIndex = 1046
        Me.nudStagesPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudStagesPass2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblStage2BypassFlowUnit
        '
        Me.lblStage2BypassFlowUnit.AutoSize = True
        Me.lblStage2BypassFlowUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblStage2BypassFlowUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStage2BypassFlowUnit.ForeColor = System.Drawing.Color.Black
        Me.lblStage2BypassFlowUnit.Location = New System.Drawing.Point(140, 180)
        Me.lblStage2BypassFlowUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStage2BypassFlowUnit.Name = "lblStage2BypassFlowUnit"
        Me.lblStage2BypassFlowUnit.Size = New System.Drawing.Size(31, 14)
        Me.lblStage2BypassFlowUnit.TabIndex = 2045
        Me.lblStage2BypassFlowUnit.Text = "gpm"
        Me.lblStage2BypassFlowUnit.Visible = False
        '
        'nudStagesPass1
        '
        Me.nudStagesPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudStagesPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudStagesPass1.Location = New System.Drawing.Point(115, 367)
        Me.nudStagesPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.nudStagesPass1.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.nudStagesPass1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStagesPass1.Name = "nudStagesPass1"
        Me.nudStagesPass1.Size = New System.Drawing.Size(45, 21)
        Me.nudStagesPass1.TabIndex = 1024
        Me.nudStagesPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudStagesPass1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LsLabel38
        '
        Me.LsLabel38.AutoSize = True
        Me.LsLabel38.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel38.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel38.ForeColor = System.Drawing.Color.White
        Me.LsLabel38.Location = New System.Drawing.Point(13, 4)
        Me.LsLabel38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel38.Name = "LsLabel38"
        Me.LsLabel38.Size = New System.Drawing.Size(120, 18)
        Me.LsLabel38.TabIndex = 1065
        Me.LsLabel38.Text = "System Specs"
        '
        'lblElementTypePass1
        '
        Me.lblElementTypePass1.AutoSize = True
        Me.lblElementTypePass1.BackColor = System.Drawing.Color.Transparent
        Me.lblElementTypePass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElementTypePass1.ForeColor = System.Drawing.Color.Black
        Me.lblElementTypePass1.Location = New System.Drawing.Point(13, 52)
        Me.lblElementTypePass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElementTypePass1.Name = "lblElementTypePass1"
        Me.lblElementTypePass1.Size = New System.Drawing.Size(82, 14)
        Me.lblElementTypePass1.TabIndex = 2040
        Me.lblElementTypePass1.Text = "Element type"
        '
        'lblStages1
        '
        Me.lblStages1.AutoSize = True
        Me.lblStages1.BackColor = System.Drawing.Color.Transparent
        Me.lblStages1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStages1.ForeColor = System.Drawing.Color.Black
        Me.lblStages1.Location = New System.Drawing.Point(63, 370)
        Me.lblStages1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStages1.Name = "lblStages1"
        Me.lblStages1.Size = New System.Drawing.Size(45, 14)
        Me.lblStages1.TabIndex = 2041
        Me.lblStages1.Text = "Stages"
        '
        'lblStage2BypassFlow
        '
        Me.lblStage2BypassFlow.AutoSize = True
        Me.lblStage2BypassFlow.BackColor = System.Drawing.Color.Transparent
        Me.lblStage2BypassFlow.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStage2BypassFlow.ForeColor = System.Drawing.Color.Black
        Me.lblStage2BypassFlow.Location = New System.Drawing.Point(13, 180)
        Me.lblStage2BypassFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStage2BypassFlow.Name = "lblStage2BypassFlow"
        Me.lblStage2BypassFlow.Size = New System.Drawing.Size(125, 14)
        Me.lblStage2BypassFlow.TabIndex = 2044
        Me.lblStage2BypassFlow.Text = "Stage 2 bypass flow,"
        Me.lblStage2BypassFlow.Visible = False
        '
        'lblStagesPass1
        '
        Me.lblStagesPass1.AutoSize = True
        Me.lblStagesPass1.BackColor = System.Drawing.Color.Transparent
        Me.lblStagesPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStagesPass1.ForeColor = System.Drawing.Color.Black
        Me.lblStagesPass1.Location = New System.Drawing.Point(13, 370)
        Me.lblStagesPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStagesPass1.Name = "lblStagesPass1"
        Me.lblStagesPass1.Size = New System.Drawing.Size(47, 14)
        Me.lblStagesPass1.TabIndex = 2042
        Me.lblStagesPass1.Text = "Pass 1"
        '
        'btnRecalcArray1
        '
        Me.btnRecalcArray1.BackColor = System.Drawing.Color.Transparent
        Me.btnRecalcArray1.BackgroundImage = My.Resources.Resources.Recalc_array_button
        Me.btnRecalcArray1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRecalcArray1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecalcArray1.FlatAppearance.BorderSize = 0
        Me.btnRecalcArray1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecalcArray1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecalcArray1.ForeColor = System.Drawing.Color.Black
        Me.btnRecalcArray1.Location = New System.Drawing.Point(168, 365)
        Me.btnRecalcArray1.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRecalcArray1.Name = "btnRecalcArray1"
        Me.btnRecalcArray1.Size = New System.Drawing.Size(110, 23)
        Me.btnRecalcArray1.TabIndex = 1025
        Me.btnRecalcArray1.Text = " Recalc array"
        Me.btnRecalcArray1.UseVisualStyleBackColor = False
        '
        'lblElementVesselsPass1
        '
        Me.lblElementVesselsPass1.AutoSize = True
        Me.lblElementVesselsPass1.BackColor = System.Drawing.Color.Transparent
        Me.lblElementVesselsPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElementVesselsPass1.ForeColor = System.Drawing.Color.Black
        Me.lblElementVesselsPass1.Location = New System.Drawing.Point(13, 77)
        Me.lblElementVesselsPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElementVesselsPass1.Name = "lblElementVesselsPass1"
        Me.lblElementVesselsPass1.Size = New System.Drawing.Size(97, 14)
        Me.lblElementVesselsPass1.TabIndex = 2043
        Me.lblElementVesselsPass1.Text = "Elements/vessel"
        '
        'lblVesselsPass1
        '
        Me.lblVesselsPass1.AutoSize = True
        Me.lblVesselsPass1.BackColor = System.Drawing.Color.Transparent
        Me.lblVesselsPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVesselsPass1.ForeColor = System.Drawing.Color.Black
        Me.lblVesselsPass1.Location = New System.Drawing.Point(13, 102)
        Me.lblVesselsPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVesselsPass1.Name = "lblVesselsPass1"
        Me.lblVesselsPass1.Size = New System.Drawing.Size(50, 14)
        Me.lblVesselsPass1.TabIndex = 2046
        Me.lblVesselsPass1.Text = "Vessels"
        '
        'lblStages2
        '
        Me.lblStages2.AutoSize = True
        Me.lblStages2.BackColor = System.Drawing.Color.Transparent
        Me.lblStages2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStages2.ForeColor = System.Drawing.Color.Black
        Me.lblStages2.Location = New System.Drawing.Point(350, 370)
        Me.lblStages2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStages2.Name = "lblStages2"
        Me.lblStages2.Size = New System.Drawing.Size(45, 14)
        Me.lblStages2.TabIndex = 2047
        Me.lblStages2.Text = "Stages"
        '
        'lblStagesPass2
        '
        Me.lblStagesPass2.AutoSize = True
        Me.lblStagesPass2.BackColor = System.Drawing.Color.Transparent
        Me.lblStagesPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStagesPass2.ForeColor = System.Drawing.Color.Black
        Me.lblStagesPass2.Location = New System.Drawing.Point(300, 370)
        Me.lblStagesPass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStagesPass2.Name = "lblStagesPass2"
        Me.lblStagesPass2.Size = New System.Drawing.Size(47, 14)
        Me.lblStagesPass2.TabIndex = 2048
        Me.lblStagesPass2.Text = "Pass 2"
        '
        'btnRecalcArray2
        '
        Me.btnRecalcArray2.BackColor = System.Drawing.Color.Transparent
        Me.btnRecalcArray2.BackgroundImage = My.Resources.Resources.Recalc_array_button
        Me.btnRecalcArray2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRecalcArray2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRecalcArray2.FlatAppearance.BorderSize = 0
        Me.btnRecalcArray2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecalcArray2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecalcArray2.ForeColor = System.Drawing.Color.Black
        Me.btnRecalcArray2.Location = New System.Drawing.Point(455, 365)
        Me.btnRecalcArray2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRecalcArray2.Name = "btnRecalcArray2"
        Me.btnRecalcArray2.Size = New System.Drawing.Size(110, 23)
        Me.btnRecalcArray2.TabIndex = 1047
        Me.btnRecalcArray2.Text = " Recalc array"
        Me.btnRecalcArray2.UseVisualStyleBackColor = False
        '
        'lblElementTypePass2
        '
        Me.lblElementTypePass2.AutoSize = True
        Me.lblElementTypePass2.BackColor = System.Drawing.Color.Transparent
        Me.lblElementTypePass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElementTypePass2.ForeColor = System.Drawing.Color.Black
        Me.lblElementTypePass2.Location = New System.Drawing.Point(13, 248)
        Me.lblElementTypePass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElementTypePass2.Name = "lblElementTypePass2"
        Me.lblElementTypePass2.Size = New System.Drawing.Size(82, 14)
        Me.lblElementTypePass2.TabIndex = 2049
        Me.lblElementTypePass2.Text = "Element type"
        '
        'lblElementVesselsPass2
        '
        Me.lblElementVesselsPass2.AutoSize = True
        Me.lblElementVesselsPass2.BackColor = System.Drawing.Color.Transparent
        Me.lblElementVesselsPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElementVesselsPass2.ForeColor = System.Drawing.Color.Black
        Me.lblElementVesselsPass2.Location = New System.Drawing.Point(13, 273)
        Me.lblElementVesselsPass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblElementVesselsPass2.Name = "lblElementVesselsPass2"
        Me.lblElementVesselsPass2.Size = New System.Drawing.Size(97, 14)
        Me.lblElementVesselsPass2.TabIndex = 2050
        Me.lblElementVesselsPass2.Text = "Elements/vessel"
        '
        'lblVesselsPass2
        '
        Me.lblVesselsPass2.AutoSize = True
        Me.lblVesselsPass2.BackColor = System.Drawing.Color.Transparent
        Me.lblVesselsPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVesselsPass2.ForeColor = System.Drawing.Color.Black
        Me.lblVesselsPass2.Location = New System.Drawing.Point(13, 298)
        Me.lblVesselsPass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVesselsPass2.Name = "lblVesselsPass2"
        Me.lblVesselsPass2.Size = New System.Drawing.Size(50, 14)
        Me.lblVesselsPass2.TabIndex = 2051
        Me.lblVesselsPass2.Text = "Vessels"
        '
        'lblPermeatePressPass1
        '
        Me.lblPermeatePressPass1.AutoSize = True
        Me.lblPermeatePressPass1.BackColor = System.Drawing.Color.Transparent
        Me.lblPermeatePressPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermeatePressPass1.ForeColor = System.Drawing.Color.Black
        Me.lblPermeatePressPass1.Location = New System.Drawing.Point(13, 130)
        Me.lblPermeatePressPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPermeatePressPass1.Name = "lblPermeatePressPass1"
        Me.lblPermeatePressPass1.Size = New System.Drawing.Size(118, 14)
        Me.lblPermeatePressPass1.TabIndex = 2052
        Me.lblPermeatePressPass1.Text = "Permeate pressure,"
        '
        'lblPermeatePressUnitPass2
        '
        Me.lblPermeatePressUnitPass2.AutoSize = True
        Me.lblPermeatePressUnitPass2.BackColor = System.Drawing.Color.Transparent
        Me.lblPermeatePressUnitPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermeatePressUnitPass2.ForeColor = System.Drawing.Color.Black
        Me.lblPermeatePressUnitPass2.Location = New System.Drawing.Point(140, 323)
        Me.lblPermeatePressUnitPass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPermeatePressUnitPass2.Name = "lblPermeatePressUnitPass2"
        Me.lblPermeatePressUnitPass2.Size = New System.Drawing.Size(25, 14)
        Me.lblPermeatePressUnitPass2.TabIndex = 2053
        Me.lblPermeatePressUnitPass2.Text = "psi"
        '
        'lblBoosterPressurePass1
        '
        Me.lblBoosterPressurePass1.AutoSize = True
        Me.lblBoosterPressurePass1.BackColor = System.Drawing.Color.Transparent
        Me.lblBoosterPressurePass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoosterPressurePass1.ForeColor = System.Drawing.Color.Black
        Me.lblBoosterPressurePass1.Location = New System.Drawing.Point(13, 155)
        Me.lblBoosterPressurePass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBoosterPressurePass1.Name = "lblBoosterPressurePass1"
        Me.lblBoosterPressurePass1.Size = New System.Drawing.Size(111, 14)
        Me.lblBoosterPressurePass1.TabIndex = 2054
        Me.lblBoosterPressurePass1.Text = "Booster pressure,"
        '
        'lblBoosterPreUnit1
        '
        Me.lblBoosterPreUnit1.AutoSize = True
        Me.lblBoosterPreUnit1.BackColor = System.Drawing.Color.Transparent
        Me.lblBoosterPreUnit1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoosterPreUnit1.ForeColor = System.Drawing.Color.Black
        Me.lblBoosterPreUnit1.Location = New System.Drawing.Point(140, 155)
        Me.lblBoosterPreUnit1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBoosterPreUnit1.Name = "lblBoosterPreUnit1"
        Me.lblBoosterPreUnit1.Size = New System.Drawing.Size(25, 14)
        Me.lblBoosterPreUnit1.TabIndex = 2055
        Me.lblBoosterPreUnit1.Text = "psi"
        '
        'lblPermeatePressPass2
        '
        Me.lblPermeatePressPass2.AutoSize = True
        Me.lblPermeatePressPass2.BackColor = System.Drawing.Color.Transparent
        Me.lblPermeatePressPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermeatePressPass2.ForeColor = System.Drawing.Color.Black
        Me.lblPermeatePressPass2.Location = New System.Drawing.Point(13, 323)
        Me.lblPermeatePressPass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPermeatePressPass2.Name = "lblPermeatePressPass2"
        Me.lblPermeatePressPass2.Size = New System.Drawing.Size(118, 14)
        Me.lblPermeatePressPass2.TabIndex = 2056
        Me.lblPermeatePressPass2.Text = "Permeate pressure,"
        '
        'lblPermeatePressUnitPass1
        '
        Me.lblPermeatePressUnitPass1.AutoSize = True
        Me.lblPermeatePressUnitPass1.BackColor = System.Drawing.Color.Transparent
        Me.lblPermeatePressUnitPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermeatePressUnitPass1.ForeColor = System.Drawing.Color.Black
        Me.lblPermeatePressUnitPass1.Location = New System.Drawing.Point(140, 130)
        Me.lblPermeatePressUnitPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPermeatePressUnitPass1.Name = "lblPermeatePressUnitPass1"
        Me.lblPermeatePressUnitPass1.Size = New System.Drawing.Size(25, 14)
        Me.lblPermeatePressUnitPass1.TabIndex = 2057
        Me.lblPermeatePressUnitPass1.Text = "psi"
        '
        'cmbCalcuResultFlowUnit
        '
        Me.cmbCalcuResultFlowUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCalcuResultFlowUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCalcuResultFlowUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCalcuResultFlowUnit.FormattingEnabled = True
        Me.cmbCalcuResultFlowUnit.Items.AddRange(New Object() {"gpm", "gpd", "mgd", "migd", "m3/h", "m3/d", "mld"})
        Me.cmbCalcuResultFlowUnit.Location = New System.Drawing.Point(180, 679)
        Me.cmbCalcuResultFlowUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCalcuResultFlowUnit.Name = "cmbCalcuResultFlowUnit"
        Me.cmbCalcuResultFlowUnit.Size = New System.Drawing.Size(76, 21)
        Me.cmbCalcuResultFlowUnit.TabIndex = 2058
        Me.cmbCalcuResultFlowUnit.Visible = False
        '
        'tbTrainsCountPass2
        '
        Me.tbTrainsCountPass2.AllowAboveMaximum = False
        Me.tbTrainsCountPass2.AllowBelowMinimum = False
        Me.tbTrainsCountPass2.AllowBlank = False
        Me.tbTrainsCountPass2.AllowDecimal = False
        Me.tbTrainsCountPass2.AllowNegative = False
        Me.tbTrainsCountPass2.BackColor = System.Drawing.Color.White
        Me.tbTrainsCountPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTrainsCountPass2.CommaAsDecimal = False
        Me.tbTrainsCountPass2.DecimalPlaces = 0
        Me.tbTrainsCountPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTrainsCountPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTrainsCountPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbTrainsCountPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbTrainsCountPass2.FixedDecimal = True
        Me.tbTrainsCountPass2.Flashing = False
        Me.tbTrainsCountPass2.FlashSecs = 5
        Me.tbTrainsCountPass2.ForeColor = System.Drawing.Color.Black
        Me.tbTrainsCountPass2.frmLeft = Nothing
        Me.tbTrainsCountPass2.frmRight = Nothing
        Me.tbTrainsCountPass2.gbCalcResult = Nothing
        Me.tbTrainsCountPass2.IsCalculated = False
        Me.tbTrainsCountPass2.IsNumeric = True
        Me.tbTrainsCountPass2.IsPermDisabled = False
        Me.tbTrainsCountPass2.IsPrimary = False
        Me.tbTrainsCountPass2.Location = New System.Drawing.Point(409, 679)
        Me.tbTrainsCountPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbTrainsCountPass2.Max = 99.0R
        Me.tbTrainsCountPass2.Max2 = 1.7976931348623157E+308R
        Me.tbTrainsCountPass2.Max3 = 1.7976931348623157E+308R
        Me.tbTrainsCountPass2.mcMonthCalender = Nothing
        Me.tbTrainsCountPass2.Min = 1.0R
        Me.tbTrainsCountPass2.Name = "tbTrainsCountPass2"
        Me.tbTrainsCountPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbTrainsCountPass2.PreClickValidationPassed = False
        Me.tbTrainsCountPass2.ReferenceTextBoxes = Nothing
        Me.tbTrainsCountPass2.ResetValueAfterMessage = True
        Me.tbTrainsCountPass2.ReverseMax = False
        Me.tbTrainsCountPass2.ShowMaxError = True
        Me.tbTrainsCountPass2.ShowMinError = True
        Me.tbTrainsCountPass2.Size = New System.Drawing.Size(41, 21)
        Me.tbTrainsCountPass2.TabIndex = 165
        Me.tbTrainsCountPass2.Text = "1"
    End Sub

End Class
