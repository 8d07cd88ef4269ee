Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart24()
        Me.tbPwrPermeateFlowMain.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPermeateFlowMain.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPermeateFlowMain.frmLeft = Nothing
        Me.tbPwrPermeateFlowMain.frmRight = Nothing
        Me.tbPwrPermeateFlowMain.gbCalcResult = Nothing
        Me.tbPwrPermeateFlowMain.IsCalculated = False
        Me.tbPwrPermeateFlowMain.IsNumeric = True
        Me.tbPwrPermeateFlowMain.IsPermDisabled = False
        Me.tbPwrPermeateFlowMain.IsPrimary = False
        Me.tbPwrPermeateFlowMain.Location = New System.Drawing.Point(269, 30)
        Me.tbPwrPermeateFlowMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPermeateFlowMain.Max = 720000000.0R
        Me.tbPwrPermeateFlowMain.Max2 = System.Double.MaxValue
        Me.tbPwrPermeateFlowMain.Max3 = System.Double.MaxValue
        Me.tbPwrPermeateFlowMain.mcMonthCalender = Nothing
        Me.tbPwrPermeateFlowMain.Min = 0.0R
        Me.tbPwrPermeateFlowMain.Name = "tbPwrPermeateFlowMain"
        Me.tbPwrPermeateFlowMain.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPermeateFlowMain.PreClickValidationPassed = False
        Me.tbPwrPermeateFlowMain.ReferenceTextBoxes = Nothing
        Me.tbPwrPermeateFlowMain.ResetValueAfterMessage = True
        Me.tbPwrPermeateFlowMain.ReverseMax = False
        Me.tbPwrPermeateFlowMain.ShowMaxError = True
        Me.tbPwrPermeateFlowMain.ShowMinError = True
        Me.tbPwrPermeateFlowMain.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPermeateFlowMain.TabIndex = 66
        Me.tbPwrPermeateFlowMain.Text = "0.0"
        Me.tbPwrPermeateFlowMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPermeateFlowMain.Value = 0.0R
        '
        'tbPwrPumpFeedFlowMain
        '
        Me.tbPwrPumpFeedFlowMain.AllowAboveMaximum = False
        Me.tbPwrPumpFeedFlowMain.AllowBelowMinimum = False
        Me.tbPwrPumpFeedFlowMain.AllowBlank = False
        Me.tbPwrPumpFeedFlowMain.AllowDecimal = False
        Me.tbPwrPumpFeedFlowMain.AllowNegative = False
        Me.tbPwrPumpFeedFlowMain.BackColor = System.Drawing.Color.White
        Me.tbPwrPumpFeedFlowMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPumpFeedFlowMain.CommaAsDecimal = False
        Me.tbPwrPumpFeedFlowMain.DecimalPlaces = 1
        Me.tbPwrPumpFeedFlowMain.Enabled = False
        Me.tbPwrPumpFeedFlowMain.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPumpFeedFlowMain.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPumpFeedFlowMain.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPumpFeedFlowMain.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPumpFeedFlowMain.FixedDecimal = True
        Me.tbPwrPumpFeedFlowMain.Flashing = False
        Me.tbPwrPumpFeedFlowMain.FlashSecs = 5
        Me.tbPwrPumpFeedFlowMain.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPumpFeedFlowMain.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowMain.frmLeft = Nothing
        Me.tbPwrPumpFeedFlowMain.frmRight = Nothing
        Me.tbPwrPumpFeedFlowMain.gbCalcResult = Nothing
        Me.tbPwrPumpFeedFlowMain.IsCalculated = False
        Me.tbPwrPumpFeedFlowMain.IsNumeric = True
        Me.tbPwrPumpFeedFlowMain.IsPermDisabled = False
        Me.tbPwrPumpFeedFlowMain.IsPrimary = False
        Me.tbPwrPumpFeedFlowMain.Location = New System.Drawing.Point(269, 56)
        Me.tbPwrPumpFeedFlowMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPumpFeedFlowMain.Max = 720000000.0R
        Me.tbPwrPumpFeedFlowMain.Max2 = System.Double.MaxValue
        Me.tbPwrPumpFeedFlowMain.Max3 = System.Double.MaxValue
        Me.tbPwrPumpFeedFlowMain.mcMonthCalender = Nothing
        Me.tbPwrPumpFeedFlowMain.Min = 0.0R
        Me.tbPwrPumpFeedFlowMain.Name = "tbPwrPumpFeedFlowMain"
        Me.tbPwrPumpFeedFlowMain.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPumpFeedFlowMain.PreClickValidationPassed = False
        Me.tbPwrPumpFeedFlowMain.ReferenceTextBoxes = Nothing
        Me.tbPwrPumpFeedFlowMain.ResetValueAfterMessage = True
        Me.tbPwrPumpFeedFlowMain.ReverseMax = False
        Me.tbPwrPumpFeedFlowMain.ShowMaxError = True
        Me.tbPwrPumpFeedFlowMain.ShowMinError = True
        Me.tbPwrPumpFeedFlowMain.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPumpFeedFlowMain.TabIndex = 67
        Me.tbPwrPumpFeedFlowMain.Text = "0.0"
        Me.tbPwrPumpFeedFlowMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPumpFeedFlowMain.Value = 0.0R
        '
        'tbPwrMotorEfficiencyMain
        '
        Me.tbPwrMotorEfficiencyMain.AllowAboveMaximum = False
        Me.tbPwrMotorEfficiencyMain.AllowBelowMinimum = False
        Me.tbPwrMotorEfficiencyMain.AllowBlank = False
        Me.tbPwrMotorEfficiencyMain.AllowDecimal = False
        Me.tbPwrMotorEfficiencyMain.AllowNegative = False
        Me.tbPwrMotorEfficiencyMain.BackColor = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrMotorEfficiencyMain.CommaAsDecimal = False
        Me.tbPwrMotorEfficiencyMain.DecimalPlaces = 1
        Me.tbPwrMotorEfficiencyMain.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrMotorEfficiencyMain.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrMotorEfficiencyMain.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrMotorEfficiencyMain.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrMotorEfficiencyMain.FixedDecimal = True
        Me.tbPwrMotorEfficiencyMain.Flashing = False
        Me.tbPwrMotorEfficiencyMain.FlashSecs = 5
        Me.tbPwrMotorEfficiencyMain.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrMotorEfficiencyMain.ForeColor = System.Drawing.Color.White
        Me.tbPwrMotorEfficiencyMain.frmLeft = Nothing
        Me.tbPwrMotorEfficiencyMain.frmRight = Nothing
        Me.tbPwrMotorEfficiencyMain.gbCalcResult = Nothing
        Me.tbPwrMotorEfficiencyMain.IsCalculated = False
        Me.tbPwrMotorEfficiencyMain.IsNumeric = True
        Me.tbPwrMotorEfficiencyMain.IsPermDisabled = False
        Me.tbPwrMotorEfficiencyMain.IsPrimary = False
        Me.tbPwrMotorEfficiencyMain.Location = New System.Drawing.Point(269, 134)
        Me.tbPwrMotorEfficiencyMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrMotorEfficiencyMain.Max = 98.0R
        Me.tbPwrMotorEfficiencyMain.Max2 = System.Double.MaxValue
        Me.tbPwrMotorEfficiencyMain.Max3 = System.Double.MaxValue
        Me.tbPwrMotorEfficiencyMain.mcMonthCalender = Nothing
        Me.tbPwrMotorEfficiencyMain.Min = 40.0R
        Me.tbPwrMotorEfficiencyMain.Name = "tbPwrMotorEfficiencyMain"
        Me.tbPwrMotorEfficiencyMain.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrMotorEfficiencyMain.PreClickValidationPassed = False
        Me.tbPwrMotorEfficiencyMain.ReferenceTextBoxes = Nothing
        Me.tbPwrMotorEfficiencyMain.ResetValueAfterMessage = True
        Me.tbPwrMotorEfficiencyMain.ReverseMax = False
        Me.tbPwrMotorEfficiencyMain.ShowMaxError = True
        Me.tbPwrMotorEfficiencyMain.ShowMinError = True
        Me.tbPwrMotorEfficiencyMain.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrMotorEfficiencyMain.TabIndex = 81
        Me.tbPwrMotorEfficiencyMain.Text = "0.0"
        Me.tbPwrMotorEfficiencyMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrMotorEfficiencyMain.Value = 0.0R
        '
        'lblMotorEfficiency
        '
        Me.lblMotorEfficiency.AutoSize = True
        Me.lblMotorEfficiency.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMotorEfficiency.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotorEfficiency.Location = New System.Drawing.Point(4, 104)
        Me.lblMotorEfficiency.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMotorEfficiency.Name = "lblMotorEfficiency"
        Me.lblMotorEfficiency.Size = New System.Drawing.Size(103, 26)
        Me.lblMotorEfficiency.TabIndex = 2
        Me.lblMotorEfficiency.Text = "Pump efficiency"
        Me.lblMotorEfficiency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPumpEfficiency
        '
        Me.lblPumpEfficiency.AutoSize = True
        Me.lblPumpEfficiency.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPumpEfficiency.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPumpEfficiency.Location = New System.Drawing.Point(4, 130)
        Me.lblPumpEfficiency.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPumpEfficiency.Name = "lblPumpEfficiency"
        Me.lblPumpEfficiency.Size = New System.Drawing.Size(104, 26)
        Me.lblPumpEfficiency.TabIndex = 1
        Me.lblPumpEfficiency.Text = "Motor efficiency"
        Me.lblPumpEfficiency.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPwrPumpFeedFlow
        '
        Me.lblPwrPumpFeedFlow.AutoSize = True
        Me.lblPwrPumpFeedFlow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPwrPumpFeedFlow.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwrPumpFeedFlow.Location = New System.Drawing.Point(183, 52)
        Me.lblPwrPumpFeedFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPwrPumpFeedFlow.Name = "lblPwrPumpFeedFlow"
        Me.lblPwrPumpFeedFlow.Size = New System.Drawing.Size(49, 26)
        Me.lblPwrPumpFeedFlow.TabIndex = 124
        Me.lblPwrPumpFeedFlow.Text = "Label9"
        Me.lblPwrPumpFeedFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(183, 78)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(20, 26)
        Me.Label9.TabIndex = 125
        Me.Label9.Text = "%"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Visible = False
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label158.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(183, 130)
        Me.Label158.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(20, 26)
        Me.Label158.TabIndex = 127
        Me.Label158.Text = "%"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPwrStgPass
        '
        Me.lblPwrStgPass.AutoSize = True
        Me.lblPwrStgPass.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPwrStgPass.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwrStgPass.Location = New System.Drawing.Point(4, 182)
        Me.lblPwrStgPass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPwrStgPass.Name = "lblPwrStgPass"
        Me.lblPwrStgPass.Size = New System.Drawing.Size(124, 26)
        Me.lblPwrStgPass.TabIndex = 0
        Me.lblPwrStgPass.Text = "Power/Stage/Pass"
        Me.lblPwrStgPass.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPowerStagePassUnitkw
        '
        Me.lblPowerStagePassUnitkw.AutoSize = True
        Me.lblPowerStagePassUnitkw.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPowerStagePassUnitkw.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPowerStagePassUnitkw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerStagePassUnitkw.Location = New System.Drawing.Point(183, 182)
        Me.lblPowerStagePassUnitkw.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPowerStagePassUnitkw.Name = "lblPowerStagePassUnitkw"
        Me.lblPowerStagePassUnitkw.Size = New System.Drawing.Size(25, 26)
        Me.lblPowerStagePassUnitkw.TabIndex = 128
        Me.lblPowerStagePassUnitkw.Text = "kw"
        Me.lblPowerStagePassUnitkw.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPwrVFDEfficiencyMain
        '
        Me.tbPwrVFDEfficiencyMain.AllowAboveMaximum = False
        Me.tbPwrVFDEfficiencyMain.AllowBelowMinimum = False
        Me.tbPwrVFDEfficiencyMain.AllowBlank = False
        Me.tbPwrVFDEfficiencyMain.AllowDecimal = False
        Me.tbPwrVFDEfficiencyMain.AllowNegative = False
        Me.tbPwrVFDEfficiencyMain.BackColor = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrVFDEfficiencyMain.CommaAsDecimal = False
        Me.tbPwrVFDEfficiencyMain.DecimalPlaces = 1
        Me.tbPwrVFDEfficiencyMain.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrVFDEfficiencyMain.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrVFDEfficiencyMain.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrVFDEfficiencyMain.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrVFDEfficiencyMain.FixedDecimal = True
        Me.tbPwrVFDEfficiencyMain.Flashing = False
        Me.tbPwrVFDEfficiencyMain.FlashSecs = 5
        Me.tbPwrVFDEfficiencyMain.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrVFDEfficiencyMain.ForeColor = System.Drawing.Color.White
        Me.tbPwrVFDEfficiencyMain.frmLeft = Nothing
        Me.tbPwrVFDEfficiencyMain.frmRight = Nothing
        Me.tbPwrVFDEfficiencyMain.gbCalcResult = Nothing
        Me.tbPwrVFDEfficiencyMain.IsCalculated = False
        Me.tbPwrVFDEfficiencyMain.IsNumeric = True
        Me.tbPwrVFDEfficiencyMain.IsPermDisabled = False
        Me.tbPwrVFDEfficiencyMain.IsPrimary = False
        Me.tbPwrVFDEfficiencyMain.Location = New System.Drawing.Point(269, 160)
        Me.tbPwrVFDEfficiencyMain.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrVFDEfficiencyMain.Max = 100.0R
        Me.tbPwrVFDEfficiencyMain.Max2 = System.Double.MaxValue
        Me.tbPwrVFDEfficiencyMain.Max3 = System.Double.MaxValue
        Me.tbPwrVFDEfficiencyMain.mcMonthCalender = Nothing
        Me.tbPwrVFDEfficiencyMain.Min = 90.0R
        Me.tbPwrVFDEfficiencyMain.Name = "tbPwrVFDEfficiencyMain"
        Me.tbPwrVFDEfficiencyMain.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrVFDEfficiencyMain.PreClickValidationPassed = False
        Me.tbPwrVFDEfficiencyMain.ReferenceTextBoxes = Nothing
        Me.tbPwrVFDEfficiencyMain.ResetValueAfterMessage = True
        Me.tbPwrVFDEfficiencyMain.ReverseMax = False
        Me.tbPwrVFDEfficiencyMain.ShowMaxError = True
        Me.tbPwrVFDEfficiencyMain.ShowMinError = True
        Me.tbPwrVFDEfficiencyMain.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrVFDEfficiencyMain.TabIndex = 126
        Me.tbPwrVFDEfficiencyMain.Text = "0.0"
        Me.tbPwrVFDEfficiencyMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrVFDEfficiencyMain.Value = 0.0R
        '
        'tbPwrPowerStgPassMainKw
        '
        Me.tbPwrPowerStgPassMainKw.AllowAboveMaximum = False
        Me.tbPwrPowerStgPassMainKw.AllowBelowMinimum = False
        Me.tbPwrPowerStgPassMainKw.AllowBlank = False
        Me.tbPwrPowerStgPassMainKw.AllowDecimal = False
        Me.tbPwrPowerStgPassMainKw.AllowNegative = False
        Me.tbPwrPowerStgPassMainKw.BackColor = System.Drawing.Color.White
        Me.tbPwrPowerStgPassMainKw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrPowerStgPassMainKw.CommaAsDecimal = False
        Me.tbPwrPowerStgPassMainKw.DecimalPlaces = 1
        Me.tbPwrPowerStgPassMainKw.Enabled = False
        Me.tbPwrPowerStgPassMainKw.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrPowerStgPassMainKw.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrPowerStgPassMainKw.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrPowerStgPassMainKw.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrPowerStgPassMainKw.FixedDecimal = True
        Me.tbPwrPowerStgPassMainKw.Flashing = False
        Me.tbPwrPowerStgPassMainKw.FlashSecs = 5
        Me.tbPwrPowerStgPassMainKw.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrPowerStgPassMainKw.ForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassMainKw.frmLeft = Nothing
        Me.tbPwrPowerStgPassMainKw.frmRight = Nothing
        Me.tbPwrPowerStgPassMainKw.gbCalcResult = Nothing
        Me.tbPwrPowerStgPassMainKw.IsCalculated = False
        Me.tbPwrPowerStgPassMainKw.IsNumeric = True
        Me.tbPwrPowerStgPassMainKw.IsPermDisabled = False
        Me.tbPwrPowerStgPassMainKw.IsPrimary = False
        Me.tbPwrPowerStgPassMainKw.Location = New System.Drawing.Point(269, 186)
        Me.tbPwrPowerStgPassMainKw.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrPowerStgPassMainKw.Max = 999999.0R
        Me.tbPwrPowerStgPassMainKw.Max2 = System.Double.MaxValue
        Me.tbPwrPowerStgPassMainKw.Max3 = System.Double.MaxValue
        Me.tbPwrPowerStgPassMainKw.mcMonthCalender = Nothing
        Me.tbPwrPowerStgPassMainKw.Min = 0.0R
        Me.tbPwrPowerStgPassMainKw.Name = "tbPwrPowerStgPassMainKw"
        Me.tbPwrPowerStgPassMainKw.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrPowerStgPassMainKw.PreClickValidationPassed = False
        Me.tbPwrPowerStgPassMainKw.ReferenceTextBoxes = Nothing
        Me.tbPwrPowerStgPassMainKw.ResetValueAfterMessage = True
        Me.tbPwrPowerStgPassMainKw.ReverseMax = False
        Me.tbPwrPowerStgPassMainKw.ShowMaxError = True
        Me.tbPwrPowerStgPassMainKw.ShowMinError = True
        Me.tbPwrPowerStgPassMainKw.Size = New System.Drawing.Size(88, 21)
        Me.tbPwrPowerStgPassMainKw.TabIndex = 64
        Me.tbPwrPowerStgPassMainKw.Text = "0.0"
        Me.tbPwrPowerStgPassMainKw.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrPowerStgPassMainKw.Value = 0.0R
        '
        'tpCost
        '
        Me.tpCost.BackColor = System.Drawing.Color.Transparent
        Me.tpCost.BackgroundImage = My.Resources.Resources.BG2560_x_1440_px_Final
        Me.tpCost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpCost.Controls.Add(Me.PictureBox15)
        Me.tpCost.Controls.Add(Me.pnlCostCalculationResuls)
        Me.tpCost.Controls.Add(Me.pnlCost)
        Me.tpCost.Location = New System.Drawing.Point(4, 29)
        Me.tpCost.Margin = New System.Windows.Forms.Padding(4)
        Me.tpCost.Name = "tpCost"
        Me.tpCost.Size = New System.Drawing.Size(1288, 716)
        Me.tpCost.TabIndex = 6
        '
        'PictureBox15
        '
        Me.PictureBox15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox15.BackgroundImage = My.Resources.Resources.WatermarkFinal2015
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox15.Location = New System.Drawing.Point(905, 624)
        Me.PictureBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(373, 65)
        Me.PictureBox15.TabIndex = 17052
        Me.PictureBox15.TabStop = False
        '
        'pnlCostCalculationResuls
        '
        Me.pnlCostCalculationResuls.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlCostCalculationResuls.BackgroundImage = My.Resources.Resources.Cost_Calculation_Results
        Me.pnlCostCalculationResuls.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlCostCalculationResuls.Controls.Add(Me.tlpCostCalculation)
        Me.pnlCostCalculationResuls.Controls.Add(Me.LsLabel39)
        Me.pnlCostCalculationResuls.Location = New System.Drawing.Point(10, 282)
        Me.pnlCostCalculationResuls.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCostCalculationResuls.Name = "pnlCostCalculationResuls"
        Me.pnlCostCalculationResuls.Size = New System.Drawing.Size(417, 207)
        Me.pnlCostCalculationResuls.TabIndex = 7
        '
        'tlpCostCalculation
        '
        Me.tlpCostCalculation.BackColor = System.Drawing.Color.Transparent
        Me.tlpCostCalculation.ColumnCount = 3
        Me.tlpCostCalculation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 212.0!))
        Me.tlpCostCalculation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.tlpCostCalculation.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.tlpCostCalculation.Controls.Add(Me.cmbCapitalCostUnit, 1, 0)
        Me.tlpCostCalculation.Controls.Add(Me.Label20, 1, 5)
        Me.tlpCostCalculation.Controls.Add(Me.Label19, 1, 4)
        Me.tlpCostCalculation.Controls.Add(Me.Label18, 1, 3)
        Me.tlpCostCalculation.Controls.Add(Me.Label17, 1, 2)
        Me.tlpCostCalculation.Controls.Add(Me.tbCapitalCost, 2, 0)
        Me.tlpCostCalculation.Controls.Add(Me.lblCapitalCost, 0, 0)
        Me.tlpCostCalculation.Controls.Add(Me.lblPwrCost, 0, 1)
        Me.tlpCostCalculation.Controls.Add(Me.lblMembraneReplacement, 0, 3)
        Me.tlpCostCalculation.Controls.Add(Me.lblChemicalCost, 0, 2)
        Me.tlpCostCalculation.Controls.Add(Me.tbCalculatePowerCost, 2, 1)
        Me.tlpCostCalculation.Controls.Add(Me.tbChemCost, 2, 2)
        Me.tlpCostCalculation.Controls.Add(Me.tbMembraneReplacement, 2, 3)
        Me.tlpCostCalculation.Controls.Add(Me.lblCalcMaintenance, 0, 4)
        Me.tlpCostCalculation.Controls.Add(Me.lblTotWaterCost, 0, 5)
        Me.tlpCostCalculation.Controls.Add(Me.tbCalcMaintenance, 2, 4)
        Me.tlpCostCalculation.Controls.Add(Me.tbTotWtrCost, 2, 5)
        Me.tlpCostCalculation.Controls.Add(Me.Label11, 1, 1)
        Me.tlpCostCalculation.Location = New System.Drawing.Point(13, 34)
        Me.tlpCostCalculation.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpCostCalculation.Name = "tlpCostCalculation"
        Me.tlpCostCalculation.RowCount = 6
        Me.tlpCostCalculation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCostCalculation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCostCalculation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCostCalculation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCostCalculation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCostCalculation.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCostCalculation.Size = New System.Drawing.Size(387, 163)
        Me.tlpCostCalculation.TabIndex = 3
        '
        'cmbCapitalCostUnit
        '
        Me.cmbCapitalCostUnit.AutoSize = True
        Me.cmbCapitalCostUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmbCapitalCostUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmbCapitalCostUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCapitalCostUnit.Location = New System.Drawing.Point(216, 0)
        Me.cmbCapitalCostUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.cmbCapitalCostUnit.Name = "cmbCapitalCostUnit"
        Me.cmbCapitalCostUnit.Size = New System.Drawing.Size(71, 26)
        Me.cmbCapitalCostUnit.TabIndex = 17054
        Me.cmbCapitalCostUnit.Text = "LsLabel65"
        Me.cmbCapitalCostUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label20.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(216, 130)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(61, 33)
        Me.Label20.TabIndex = 89
        Me.Label20.Text = "Label20"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label19.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(216, 104)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 26)
        Me.Label19.TabIndex = 88
        Me.Label19.Text = "Label19"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label18.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(216, 78)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 26)
        Me.Label18.TabIndex = 87
        Me.Label18.Text = "Label18"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(216, 52)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(57, 26)
        Me.Label17.TabIndex = 86
        Me.Label17.Text = "Label17"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCapitalCost
        '
        Me.tbCapitalCost.AllowAboveMaximum = False
        Me.tbCapitalCost.AllowBelowMinimum = False
        Me.tbCapitalCost.AllowBlank = False
        Me.tbCapitalCost.AllowDecimal = False
        Me.tbCapitalCost.AllowNegative = False
        Me.tbCapitalCost.BackColor = System.Drawing.Color.White
        Me.tbCapitalCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCapitalCost.CommaAsDecimal = False
        Me.tbCapitalCost.DecimalPlaces = 2
        Me.tbCapitalCost.Enabled = False
        Me.tbCapitalCost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCapitalCost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCapitalCost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCapitalCost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCapitalCost.FixedDecimal = True
        Me.tbCapitalCost.Flashing = False
        Me.tbCapitalCost.FlashSecs = 5
        Me.tbCapitalCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCapitalCost.ForeColor = System.Drawing.Color.Black
        Me.tbCapitalCost.frmLeft = Nothing
        Me.tbCapitalCost.frmRight = Nothing
        Me.tbCapitalCost.gbCalcResult = Nothing
        Me.tbCapitalCost.IsCalculated = False
        Me.tbCapitalCost.IsNumeric = True
        Me.tbCapitalCost.IsPermDisabled = False
        Me.tbCapitalCost.IsPrimary = False
        Me.tbCapitalCost.Location = New System.Drawing.Point(305, 4)
        Me.tbCapitalCost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCapitalCost.Max = 999999.0R
        Me.tbCapitalCost.Max2 = System.Double.MaxValue
        Me.tbCapitalCost.Max3 = System.Double.MaxValue
        Me.tbCapitalCost.mcMonthCalender = Nothing
        Me.tbCapitalCost.Min = 0.0R
        Me.tbCapitalCost.Name = "tbCapitalCost"
        Me.tbCapitalCost.NormalForeColor = System.Drawing.Color.Black
        Me.tbCapitalCost.PreClickValidationPassed = False
        Me.tbCapitalCost.ReferenceTextBoxes = Nothing
        Me.tbCapitalCost.ResetValueAfterMessage = True
        Me.tbCapitalCost.ReverseMax = False
        Me.tbCapitalCost.ShowMaxError = True
        Me.tbCapitalCost.ShowMinError = True
        Me.tbCapitalCost.Size = New System.Drawing.Size(78, 21)
        Me.tbCapitalCost.TabIndex = 84
        Me.tbCapitalCost.Text = "0.00"
        Me.tbCapitalCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCapitalCost.Value = 0.0R
        '
        'lblCapitalCost
        '
        Me.lblCapitalCost.AutoSize = True
        Me.lblCapitalCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCapitalCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapitalCost.Location = New System.Drawing.Point(4, 0)
        Me.lblCapitalCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCapitalCost.Name = "lblCapitalCost"
        Me.lblCapitalCost.Size = New System.Drawing.Size(81, 26)
        Me.lblCapitalCost.TabIndex = 0
        Me.lblCapitalCost.Text = "Capital cost"
        Me.lblCapitalCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPwrCost
        '
        Me.lblPwrCost.AutoSize = True
        Me.lblPwrCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPwrCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwrCost.Location = New System.Drawing.Point(4, 26)
        Me.lblPwrCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPwrCost.Name = "lblPwrCost"
        Me.lblPwrCost.Size = New System.Drawing.Size(77, 26)
        Me.lblPwrCost.TabIndex = 1
        Me.lblPwrCost.Text = "Power cost"
        Me.lblPwrCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMembraneReplacement
        '
        Me.lblMembraneReplacement.AutoSize = True
        Me.lblMembraneReplacement.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMembraneReplacement.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMembraneReplacement.Location = New System.Drawing.Point(4, 78)
        Me.lblMembraneReplacement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMembraneReplacement.Name = "lblMembraneReplacement"
        Me.lblMembraneReplacement.Size = New System.Drawing.Size(185, 26)
        Me.lblMembraneReplacement.TabIndex = 3
        Me.lblMembraneReplacement.Text = "Membrane replacement cost"
        Me.lblMembraneReplacement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChemicalCost
        '
        Me.lblChemicalCost.AutoSize = True
        Me.lblChemicalCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemicalCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChemicalCost.Location = New System.Drawing.Point(4, 52)
        Me.lblChemicalCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemicalCost.Name = "lblChemicalCost"
        Me.lblChemicalCost.Size = New System.Drawing.Size(100, 26)
        Me.lblChemicalCost.TabIndex = 2
        Me.lblChemicalCost.Text = "Chemicals cost"
        Me.lblChemicalCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalculatePowerCost
        '
        Me.tbCalculatePowerCost.AllowAboveMaximum = False
        Me.tbCalculatePowerCost.AllowBelowMinimum = False
        Me.tbCalculatePowerCost.AllowBlank = False
        Me.tbCalculatePowerCost.AllowDecimal = False
        Me.tbCalculatePowerCost.AllowNegative = False
        Me.tbCalculatePowerCost.BackColor = System.Drawing.Color.White
        Me.tbCalculatePowerCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalculatePowerCost.CommaAsDecimal = False
        Me.tbCalculatePowerCost.DecimalPlaces = 2
        Me.tbCalculatePowerCost.Enabled = False
        Me.tbCalculatePowerCost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalculatePowerCost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalculatePowerCost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalculatePowerCost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalculatePowerCost.FixedDecimal = True
        Me.tbCalculatePowerCost.Flashing = False
        Me.tbCalculatePowerCost.FlashSecs = 5
        Me.tbCalculatePowerCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalculatePowerCost.ForeColor = System.Drawing.Color.Black
        Me.tbCalculatePowerCost.frmLeft = Nothing
        Me.tbCalculatePowerCost.frmRight = Nothing
        Me.tbCalculatePowerCost.gbCalcResult = Nothing
        Me.tbCalculatePowerCost.IsCalculated = False
        Me.tbCalculatePowerCost.IsNumeric = True
        Me.tbCalculatePowerCost.IsPermDisabled = False
        Me.tbCalculatePowerCost.IsPrimary = False
        Me.tbCalculatePowerCost.Location = New System.Drawing.Point(305, 30)
        Me.tbCalculatePowerCost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalculatePowerCost.Max = 999999.0R
        Me.tbCalculatePowerCost.Max2 = System.Double.MaxValue
        Me.tbCalculatePowerCost.Max3 = System.Double.MaxValue
        Me.tbCalculatePowerCost.mcMonthCalender = Nothing
        Me.tbCalculatePowerCost.Min = 0.0R
        Me.tbCalculatePowerCost.Name = "tbCalculatePowerCost"
        Me.tbCalculatePowerCost.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalculatePowerCost.PreClickValidationPassed = False
        Me.tbCalculatePowerCost.ReferenceTextBoxes = Nothing
        Me.tbCalculatePowerCost.ResetValueAfterMessage = True
        Me.tbCalculatePowerCost.ReverseMax = False
        Me.tbCalculatePowerCost.ShowMaxError = True
        Me.tbCalculatePowerCost.ShowMinError = True
        Me.tbCalculatePowerCost.Size = New System.Drawing.Size(78, 21)
        Me.tbCalculatePowerCost.TabIndex = 65
        Me.tbCalculatePowerCost.Text = "0.00"
        Me.tbCalculatePowerCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalculatePowerCost.Value = 0.0R
        '
        'tbChemCost
        '
        Me.tbChemCost.AllowAboveMaximum = False
        Me.tbChemCost.AllowBelowMinimum = False
        Me.tbChemCost.AllowBlank = False
        Me.tbChemCost.AllowDecimal = False
        Me.tbChemCost.AllowNegative = False
        Me.tbChemCost.BackColor = System.Drawing.Color.White
        Me.tbChemCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemCost.CommaAsDecimal = False
        Me.tbChemCost.DecimalPlaces = 2
        Me.tbChemCost.Enabled = False
        Me.tbChemCost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemCost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemCost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemCost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemCost.FixedDecimal = True
        Me.tbChemCost.Flashing = False
        Me.tbChemCost.FlashSecs = 5
        Me.tbChemCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemCost.ForeColor = System.Drawing.Color.Black
        Me.tbChemCost.frmLeft = Nothing
        Me.tbChemCost.frmRight = Nothing
        Me.tbChemCost.gbCalcResult = Nothing
        Me.tbChemCost.IsCalculated = False
        Me.tbChemCost.IsNumeric = True
        Me.tbChemCost.IsPermDisabled = False
        Me.tbChemCost.IsPrimary = False
        Me.tbChemCost.Location = New System.Drawing.Point(305, 56)
        Me.tbChemCost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemCost.Max = 999999.0R
        Me.tbChemCost.Max2 = System.Double.MaxValue
        Me.tbChemCost.Max3 = System.Double.MaxValue
        Me.tbChemCost.mcMonthCalender = Nothing
        Me.tbChemCost.Min = 0.0R
        Me.tbChemCost.Name = "tbChemCost"
        Me.tbChemCost.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemCost.PreClickValidationPassed = False
        Me.tbChemCost.ReferenceTextBoxes = Nothing
        Me.tbChemCost.ResetValueAfterMessage = True
        Me.tbChemCost.ReverseMax = False
        Me.tbChemCost.ShowMaxError = True
        Me.tbChemCost.ShowMinError = True
        Me.tbChemCost.Size = New System.Drawing.Size(78, 21)
        Me.tbChemCost.TabIndex = 66
        Me.tbChemCost.Text = "0.00"
        Me.tbChemCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemCost.Value = 0.0R
        '
        'tbMembraneReplacement
        '
        Me.tbMembraneReplacement.AllowAboveMaximum = False
        Me.tbMembraneReplacement.AllowBelowMinimum = False
        Me.tbMembraneReplacement.AllowBlank = False
        Me.tbMembraneReplacement.AllowDecimal = False
        Me.tbMembraneReplacement.AllowNegative = False
        Me.tbMembraneReplacement.BackColor = System.Drawing.Color.White
        Me.tbMembraneReplacement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbMembraneReplacement.CommaAsDecimal = False
        Me.tbMembraneReplacement.DecimalPlaces = 2
        Me.tbMembraneReplacement.Enabled = False
        Me.tbMembraneReplacement.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbMembraneReplacement.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbMembraneReplacement.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbMembraneReplacement.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbMembraneReplacement.FixedDecimal = True
        Me.tbMembraneReplacement.Flashing = False
        Me.tbMembraneReplacement.FlashSecs = 5
        Me.tbMembraneReplacement.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMembraneReplacement.ForeColor = System.Drawing.Color.Black
        Me.tbMembraneReplacement.frmLeft = Nothing
        Me.tbMembraneReplacement.frmRight = Nothing
        Me.tbMembraneReplacement.gbCalcResult = Nothing
        Me.tbMembraneReplacement.IsCalculated = False
        Me.tbMembraneReplacement.IsNumeric = True
        Me.tbMembraneReplacement.IsPermDisabled = False
        Me.tbMembraneReplacement.IsPrimary = False
        Me.tbMembraneReplacement.Location = New System.Drawing.Point(305, 82)
        Me.tbMembraneReplacement.Margin = New System.Windows.Forms.Padding(4)
        Me.tbMembraneReplacement.Max = 999999.0R
        Me.tbMembraneReplacement.Max2 = System.Double.MaxValue
        Me.tbMembraneReplacement.Max3 = System.Double.MaxValue
        Me.tbMembraneReplacement.mcMonthCalender = Nothing
        Me.tbMembraneReplacement.Min = 0.0R
        Me.tbMembraneReplacement.Name = "tbMembraneReplacement"
        Me.tbMembraneReplacement.NormalForeColor = System.Drawing.Color.Black
        Me.tbMembraneReplacement.PreClickValidationPassed = False
        Me.tbMembraneReplacement.ReferenceTextBoxes = Nothing
        Me.tbMembraneReplacement.ResetValueAfterMessage = True
        Me.tbMembraneReplacement.ReverseMax = False
        Me.tbMembraneReplacement.ShowMaxError = True
        Me.tbMembraneReplacement.ShowMinError = True
        Me.tbMembraneReplacement.Size = New System.Drawing.Size(78, 21)
        Me.tbMembraneReplacement.TabIndex = 67
        Me.tbMembraneReplacement.Text = "0.00"
        Me.tbMembraneReplacement.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbMembraneReplacement.Value = 0.0R
        '
        'lblCalcMaintenance
        '
        Me.lblCalcMaintenance.AutoSize = True
        Me.lblCalcMaintenance.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCalcMaintenance.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcMaintenance.Location = New System.Drawing.Point(4, 104)
        Me.lblCalcMaintenance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcMaintenance.Name = "lblCalcMaintenance"
        Me.lblCalcMaintenance.Size = New System.Drawing.Size(117, 26)
        Me.lblCalcMaintenance.TabIndex = 71
        Me.lblCalcMaintenance.Text = "Maintenance cost"
        Me.lblCalcMaintenance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotWaterCost
        '
        Me.lblTotWaterCost.AutoSize = True
        Me.lblTotWaterCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTotWaterCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotWaterCost.Location = New System.Drawing.Point(4, 130)
        Me.lblTotWaterCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotWaterCost.Name = "lblTotWaterCost"
        Me.lblTotWaterCost.Size = New System.Drawing.Size(114, 33)
        Me.lblTotWaterCost.TabIndex = 72
        Me.lblTotWaterCost.Tag = ""
        Me.lblTotWaterCost.Text = "Total water cost"
        Me.lblTotWaterCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcMaintenance
        '
        Me.tbCalcMaintenance.AllowAboveMaximum = False
        Me.tbCalcMaintenance.AllowBelowMinimum = False
        Me.tbCalcMaintenance.AllowBlank = False
        Me.tbCalcMaintenance.AllowDecimal = False
        Me.tbCalcMaintenance.AllowNegative = False
        Me.tbCalcMaintenance.BackColor = System.Drawing.Color.White
        Me.tbCalcMaintenance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcMaintenance.CommaAsDecimal = False
        Me.tbCalcMaintenance.DecimalPlaces = 2
        Me.tbCalcMaintenance.Enabled = False
        Me.tbCalcMaintenance.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcMaintenance.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcMaintenance.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcMaintenance.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcMaintenance.FixedDecimal = True
        Me.tbCalcMaintenance.Flashing = False
        Me.tbCalcMaintenance.FlashSecs = 5
        Me.tbCalcMaintenance.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalcMaintenance.ForeColor = System.Drawing.Color.Black
        Me.tbCalcMaintenance.frmLeft = Nothing
        Me.tbCalcMaintenance.frmRight = Nothing
        Me.tbCalcMaintenance.gbCalcResult = Nothing
        Me.tbCalcMaintenance.IsCalculated = False
        Me.tbCalcMaintenance.IsNumeric = True
        Me.tbCalcMaintenance.IsPermDisabled = False
        Me.tbCalcMaintenance.IsPrimary = False
        Me.tbCalcMaintenance.Location = New System.Drawing.Point(305, 108)
        Me.tbCalcMaintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcMaintenance.Max = 999999.0R
        Me.tbCalcMaintenance.Max2 = System.Double.MaxValue
        Me.tbCalcMaintenance.Max3 = System.Double.MaxValue
        Me.tbCalcMaintenance.mcMonthCalender = Nothing
        Me.tbCalcMaintenance.Min = 0.0R
        Me.tbCalcMaintenance.Name = "tbCalcMaintenance"
        Me.tbCalcMaintenance.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcMaintenance.PreClickValidationPassed = False
        Me.tbCalcMaintenance.ReferenceTextBoxes = Nothing
        Me.tbCalcMaintenance.ResetValueAfterMessage = True
        Me.tbCalcMaintenance.ReverseMax = False
        Me.tbCalcMaintenance.ShowMaxError = True
        Me.tbCalcMaintenance.ShowMinError = True
        Me.tbCalcMaintenance.Size = New System.Drawing.Size(78, 21)
        Me.tbCalcMaintenance.TabIndex = 74
        Me.tbCalcMaintenance.Text = "0.00"
        Me.tbCalcMaintenance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcMaintenance.Value = 0.0R
        '
        'tbTotWtrCost
        '
        Me.tbTotWtrCost.AllowAboveMaximum = False
        Me.tbTotWtrCost.AllowBelowMinimum = False
        Me.tbTotWtrCost.AllowBlank = False
        Me.tbTotWtrCost.AllowDecimal = False
        Me.tbTotWtrCost.AllowNegative = False
        Me.tbTotWtrCost.BackColor = System.Drawing.Color.White
        Me.tbTotWtrCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTotWtrCost.CommaAsDecimal = False
        Me.tbTotWtrCost.DecimalPlaces = 2
        Me.tbTotWtrCost.Enabled = False
        Me.tbTotWtrCost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTotWtrCost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTotWtrCost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbTotWtrCost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbTotWtrCost.FixedDecimal = True
        Me.tbTotWtrCost.Flashing = False
        Me.tbTotWtrCost.FlashSecs = 5
        Me.tbTotWtrCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotWtrCost.ForeColor = System.Drawing.Color.Black
        Me.tbTotWtrCost.frmLeft = Nothing
        Me.tbTotWtrCost.frmRight = Nothing
        Me.tbTotWtrCost.gbCalcResult = Nothing
        Me.tbTotWtrCost.IsCalculated = False
        Me.tbTotWtrCost.IsNumeric = True
        Me.tbTotWtrCost.IsPermDisabled = False
        Me.tbTotWtrCost.IsPrimary = False
        Me.tbTotWtrCost.Location = New System.Drawing.Point(305, 134)
        Me.tbTotWtrCost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbTotWtrCost.Max = 999999.0R
        Me.tbTotWtrCost.Max2 = System.Double.MaxValue
        Me.tbTotWtrCost.Max3 = System.Double.MaxValue
        Me.tbTotWtrCost.mcMonthCalender = Nothing
        Me.tbTotWtrCost.Min = 0.0R
        Me.tbTotWtrCost.Name = "tbTotWtrCost"
        Me.tbTotWtrCost.NormalForeColor = System.Drawing.Color.Black
        Me.tbTotWtrCost.PreClickValidationPassed = False
        Me.tbTotWtrCost.ReferenceTextBoxes = Nothing
        Me.tbTotWtrCost.ResetValueAfterMessage = True
        Me.tbTotWtrCost.ReverseMax = False
        Me.tbTotWtrCost.ShowMaxError = True
        Me.tbTotWtrCost.ShowMinError = True
        Me.tbTotWtrCost.Size = New System.Drawing.Size(78, 21)
        Me.tbTotWtrCost.TabIndex = 75
        Me.tbTotWtrCost.Text = "0.00"
        Me.tbTotWtrCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTotWtrCost.Value = 0.0R
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label11.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(216, 26)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(57, 26)
        Me.Label11.TabIndex = 85
        Me.Label11.Text = "Label11"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel39
        '
        Me.LsLabel39.AutoSize = True
        Me.LsLabel39.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel39.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel39.ForeColor = System.Drawing.Color.White
        Me.LsLabel39.Location = New System.Drawing.Point(13, 4)
        Me.LsLabel39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel39.Name = "LsLabel39"
        Me.LsLabel39.Size = New System.Drawing.Size(204, 18)
        Me.LsLabel39.TabIndex = 9
        Me.LsLabel39.Text = "Cost Calculation Results"
        '
        'pnlCost
        '
        Me.pnlCost.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.pnlCost.BackgroundImage = My.Resources.Resources.Cost_Calculation
        Me.pnlCost.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlCost.Controls.Add(Me.lblCostInputs)
        Me.pnlCost.Controls.Add(Me.tlpCost2)
        Me.pnlCost.Controls.Add(Me.tlpCost1)
        Me.pnlCost.Location = New System.Drawing.Point(10, 10)
        Me.pnlCost.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCost.Name = "pnlCost"
        Me.pnlCost.Size = New System.Drawing.Size(838, 255)
        Me.pnlCost.TabIndex = 6
        Me.pnlCost.Visible = False
    End Sub

End Class
