Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart26()
        Me.tbPwrConsumption.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstPowerConsumption", True))
        Me.tbPwrConsumption.DecimalPlaces = 2
        Me.tbPwrConsumption.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPwrConsumption.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPwrConsumption.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPwrConsumption.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPwrConsumption.FixedDecimal = True
        Me.tbPwrConsumption.Flashing = False
        Me.tbPwrConsumption.FlashSecs = 5
        Me.tbPwrConsumption.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPwrConsumption.ForeColor = System.Drawing.Color.Black
        Me.tbPwrConsumption.frmLeft = Nothing
        Me.tbPwrConsumption.frmRight = Nothing
        Me.tbPwrConsumption.gbCalcResult = Nothing
        Me.tbPwrConsumption.IsCalculated = False
        Me.tbPwrConsumption.IsNumeric = True
        Me.tbPwrConsumption.IsPermDisabled = False
        Me.tbPwrConsumption.IsPrimary = False
        Me.tbPwrConsumption.Location = New System.Drawing.Point(326, 160)
        Me.tbPwrConsumption.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPwrConsumption.Max = 99.99R
        Me.tbPwrConsumption.Max2 = Double.MaxValue
        Me.tbPwrConsumption.Max3 = Double.MaxValue
        Me.tbPwrConsumption.mcMonthCalender = Nothing
        Me.tbPwrConsumption.Min = 0R
        Me.tbPwrConsumption.Name = "tbPwrConsumption"
        Me.tbPwrConsumption.NormalForeColor = System.Drawing.Color.Black
        Me.tbPwrConsumption.PreClickValidationPassed = False
        Me.tbPwrConsumption.ReferenceTextBoxes = Nothing
        Me.tbPwrConsumption.ResetValueAfterMessage = True
        Me.tbPwrConsumption.ReverseMax = False
        Me.tbPwrConsumption.ShowMaxError = True
        Me.tbPwrConsumption.ShowMinError = True
        Me.tbPwrConsumption.Size = New System.Drawing.Size(84, 21)
        Me.tbPwrConsumption.TabIndex = 5006
        Me.tbPwrConsumption.Text = "0.00"
        Me.tbPwrConsumption.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPwrConsumption.Value = 0R
        '
        'tbPowerCost
        '
        Me.tbPowerCost.AllowAboveMaximum = False
        Me.tbPowerCost.AllowBelowMinimum = False
        Me.tbPowerCost.AllowBlank = False
        Me.tbPowerCost.AllowDecimal = False
        Me.tbPowerCost.AllowNegative = False
        Me.tbPowerCost.BackColor = System.Drawing.Color.White
        Me.tbPowerCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPowerCost.CommaAsDecimal = False
        Me.tbPowerCost.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstPowerCost", True))
        Me.tbPowerCost.DecimalPlaces = 3
        Me.tbPowerCost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPowerCost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPowerCost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPowerCost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPowerCost.FixedDecimal = True
        Me.tbPowerCost.Flashing = False
        Me.tbPowerCost.FlashSecs = 5
        Me.tbPowerCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPowerCost.ForeColor = System.Drawing.Color.Black
        Me.tbPowerCost.frmLeft = Nothing
        Me.tbPowerCost.frmRight = Nothing
        Me.tbPowerCost.gbCalcResult = Nothing
        Me.tbPowerCost.IsCalculated = False
        Me.tbPowerCost.IsNumeric = True
        Me.tbPowerCost.IsPermDisabled = False
        Me.tbPowerCost.IsPrimary = False
        Me.tbPowerCost.Location = New System.Drawing.Point(326, 134)
        Me.tbPowerCost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPowerCost.Max = 9.999R
        Me.tbPowerCost.Max2 = Double.MaxValue
        Me.tbPowerCost.Max3 = Double.MaxValue
        Me.tbPowerCost.mcMonthCalender = Nothing
        Me.tbPowerCost.Min = 0R
        Me.tbPowerCost.Name = "tbPowerCost"
        Me.tbPowerCost.NormalForeColor = System.Drawing.Color.Black
        Me.tbPowerCost.PreClickValidationPassed = False
        Me.tbPowerCost.ReferenceTextBoxes = Nothing
        Me.tbPowerCost.ResetValueAfterMessage = True
        Me.tbPowerCost.ReverseMax = False
        Me.tbPowerCost.ShowMaxError = True
        Me.tbPowerCost.ShowMinError = True
        Me.tbPowerCost.Size = New System.Drawing.Size(84, 21)
        Me.tbPowerCost.TabIndex = 5004
        Me.tbPowerCost.Text = "0.000"
        Me.tbPowerCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPowerCost.Value = 0R
        '
        'tbPlantFactor
        '
        Me.tbPlantFactor.AllowAboveMaximum = False
        Me.tbPlantFactor.AllowBelowMinimum = False
        Me.tbPlantFactor.AllowBlank = False
        Me.tbPlantFactor.AllowDecimal = False
        Me.tbPlantFactor.AllowNegative = False
        Me.tbPlantFactor.BackColor = System.Drawing.Color.White
        Me.tbPlantFactor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPlantFactor.CommaAsDecimal = False
        Me.tbPlantFactor.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstPlantFactor", True))
        Me.tbPlantFactor.DecimalPlaces = 1
        Me.tbPlantFactor.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPlantFactor.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPlantFactor.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPlantFactor.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPlantFactor.FixedDecimal = True
        Me.tbPlantFactor.Flashing = False
        Me.tbPlantFactor.FlashSecs = 5
        Me.tbPlantFactor.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPlantFactor.ForeColor = System.Drawing.Color.Black
        Me.tbPlantFactor.frmLeft = Nothing
        Me.tbPlantFactor.frmRight = Nothing
        Me.tbPlantFactor.gbCalcResult = Nothing
        Me.tbPlantFactor.IsCalculated = False
        Me.tbPlantFactor.IsNumeric = True
        Me.tbPlantFactor.IsPermDisabled = False
        Me.tbPlantFactor.IsPrimary = False
        Me.tbPlantFactor.Location = New System.Drawing.Point(326, 108)
        Me.tbPlantFactor.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPlantFactor.Max = 99.9R
        Me.tbPlantFactor.Max2 = Double.MaxValue
        Me.tbPlantFactor.Max3 = Double.MaxValue
        Me.tbPlantFactor.mcMonthCalender = Nothing
        Me.tbPlantFactor.Min = 0R
        Me.tbPlantFactor.Name = "tbPlantFactor"
        Me.tbPlantFactor.NormalForeColor = System.Drawing.Color.Black
        Me.tbPlantFactor.PreClickValidationPassed = False
        Me.tbPlantFactor.ReferenceTextBoxes = Nothing
        Me.tbPlantFactor.ResetValueAfterMessage = True
        Me.tbPlantFactor.ReverseMax = False
        Me.tbPlantFactor.ShowMaxError = True
        Me.tbPlantFactor.ShowMinError = True
        Me.tbPlantFactor.Size = New System.Drawing.Size(84, 21)
        Me.tbPlantFactor.TabIndex = 5003
        Me.tbPlantFactor.Text = "0.0"
        Me.tbPlantFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPlantFactor.Value = 0R
        '
        'tbInterestRate
        '
        Me.tbInterestRate.AllowAboveMaximum = False
        Me.tbInterestRate.AllowBelowMinimum = False
        Me.tbInterestRate.AllowBlank = False
        Me.tbInterestRate.AllowDecimal = False
        Me.tbInterestRate.AllowNegative = False
        Me.tbInterestRate.BackColor = System.Drawing.Color.White
        Me.tbInterestRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbInterestRate.CommaAsDecimal = False
        Me.tbInterestRate.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstInterestRate", True))
        Me.tbInterestRate.DecimalPlaces = 1
        Me.tbInterestRate.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbInterestRate.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbInterestRate.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbInterestRate.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbInterestRate.FixedDecimal = True
        Me.tbInterestRate.Flashing = False
        Me.tbInterestRate.FlashSecs = 5
        Me.tbInterestRate.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbInterestRate.ForeColor = System.Drawing.Color.Black
        Me.tbInterestRate.frmLeft = Nothing
        Me.tbInterestRate.frmRight = Nothing
        Me.tbInterestRate.gbCalcResult = Nothing
        Me.tbInterestRate.IsCalculated = False
        Me.tbInterestRate.IsNumeric = True
        Me.tbInterestRate.IsPermDisabled = False
        Me.tbInterestRate.IsPrimary = False
        Me.tbInterestRate.Location = New System.Drawing.Point(326, 82)
        Me.tbInterestRate.Margin = New System.Windows.Forms.Padding(4)
        Me.tbInterestRate.Max = 99.9R
        Me.tbInterestRate.Max2 = Double.MaxValue
        Me.tbInterestRate.Max3 = Double.MaxValue
        Me.tbInterestRate.mcMonthCalender = Nothing
        Me.tbInterestRate.Min = 0R
        Me.tbInterestRate.Name = "tbInterestRate"
        Me.tbInterestRate.NormalForeColor = System.Drawing.Color.Black
        Me.tbInterestRate.PreClickValidationPassed = False
        Me.tbInterestRate.ReferenceTextBoxes = Nothing
        Me.tbInterestRate.ResetValueAfterMessage = True
        Me.tbInterestRate.ReverseMax = False
        Me.tbInterestRate.ShowMaxError = True
        Me.tbInterestRate.ShowMinError = True
        Me.tbInterestRate.Size = New System.Drawing.Size(84, 21)
        Me.tbInterestRate.TabIndex = 5002
        Me.tbInterestRate.Text = "0.0"
        Me.tbInterestRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbInterestRate.Value = 0R
        '
        'tbInvestment
        '
        Me.tbInvestment.AllowAboveMaximum = False
        Me.tbInvestment.AllowBelowMinimum = False
        Me.tbInvestment.AllowBlank = False
        Me.tbInvestment.AllowDecimal = False
        Me.tbInvestment.AllowNegative = False
        Me.tbInvestment.BackColor = System.Drawing.Color.White
        Me.tbInvestment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbInvestment.CommaAsDecimal = False
        Me.tbInvestment.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstInvestment", True))
        Me.tbInvestment.DecimalPlaces = 0
        Me.tbInvestment.Enabled = False
        Me.tbInvestment.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbInvestment.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbInvestment.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbInvestment.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbInvestment.FixedDecimal = True
        Me.tbInvestment.Flashing = False
        Me.tbInvestment.FlashSecs = 5
        Me.tbInvestment.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbInvestment.ForeColor = System.Drawing.Color.Black
        Me.tbInvestment.frmLeft = Nothing
        Me.tbInvestment.frmRight = Nothing
        Me.tbInvestment.gbCalcResult = Nothing
        Me.tbInvestment.IsCalculated = False
        Me.tbInvestment.IsNumeric = True
        Me.tbInvestment.IsPermDisabled = False
        Me.tbInvestment.IsPrimary = False
        Me.tbInvestment.Location = New System.Drawing.Point(326, 56)
        Me.tbInvestment.Margin = New System.Windows.Forms.Padding(4)
        Me.tbInvestment.Max = 9999999999.0R
        Me.tbInvestment.Max2 = Double.MaxValue
        Me.tbInvestment.Max3 = Double.MaxValue
        Me.tbInvestment.mcMonthCalender = Nothing
        Me.tbInvestment.Min = 0R
        Me.tbInvestment.Name = "tbInvestment"
        Me.tbInvestment.NormalForeColor = System.Drawing.Color.Black
        Me.tbInvestment.PreClickValidationPassed = False
        Me.tbInvestment.ReferenceTextBoxes = Nothing
        Me.tbInvestment.ResetValueAfterMessage = True
        Me.tbInvestment.ReverseMax = False
        Me.tbInvestment.ShowMaxError = True
        Me.tbInvestment.ShowMinError = True
        Me.tbInvestment.Size = New System.Drawing.Size(84, 21)
        Me.tbInvestment.TabIndex = 2
        Me.tbInvestment.TabStop = False
        Me.tbInvestment.Text = "0"
        Me.tbInvestment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbInvestment.Value = 0R
        '
        'lblSpecificInvestment
        '
        Me.lblSpecificInvestment.AutoSize = True
        Me.lblSpecificInvestment.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSpecificInvestment.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpecificInvestment.Location = New System.Drawing.Point(4, 26)
        Me.lblSpecificInvestment.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSpecificInvestment.Name = "lblSpecificInvestment"
        Me.lblSpecificInvestment.Size = New System.Drawing.Size(143, 26)
        Me.lblSpecificInvestment.TabIndex = 73
        Me.lblSpecificInvestment.Text = "Specific investment, $"
        Me.lblSpecificInvestment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbSpecificInvestment
        '
        Me.tbSpecificInvestment.AllowAboveMaximum = False
        Me.tbSpecificInvestment.AllowBelowMinimum = False
        Me.tbSpecificInvestment.AllowBlank = False
        Me.tbSpecificInvestment.AllowDecimal = False
        Me.tbSpecificInvestment.AllowNegative = False
        Me.tbSpecificInvestment.BackColor = System.Drawing.Color.White
        Me.tbSpecificInvestment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSpecificInvestment.CommaAsDecimal = False
        Me.tbSpecificInvestment.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstSpecificInvestment", True))
        Me.tbSpecificInvestment.DecimalPlaces = 2
        Me.tbSpecificInvestment.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSpecificInvestment.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSpecificInvestment.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbSpecificInvestment.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbSpecificInvestment.FixedDecimal = True
        Me.tbSpecificInvestment.Flashing = False
        Me.tbSpecificInvestment.FlashSecs = 5
        Me.tbSpecificInvestment.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSpecificInvestment.ForeColor = System.Drawing.Color.Black
        Me.tbSpecificInvestment.frmLeft = Nothing
        Me.tbSpecificInvestment.frmRight = Nothing
        Me.tbSpecificInvestment.gbCalcResult = Nothing
        Me.tbSpecificInvestment.IsCalculated = False
        Me.tbSpecificInvestment.IsNumeric = True
        Me.tbSpecificInvestment.IsPermDisabled = False
        Me.tbSpecificInvestment.IsPrimary = False
        Me.tbSpecificInvestment.Location = New System.Drawing.Point(326, 30)
        Me.tbSpecificInvestment.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSpecificInvestment.Max = 99999999.0R
        Me.tbSpecificInvestment.Max2 = Double.MaxValue
        Me.tbSpecificInvestment.Max3 = Double.MaxValue
        Me.tbSpecificInvestment.mcMonthCalender = Nothing
        Me.tbSpecificInvestment.Min = 0R
        Me.tbSpecificInvestment.Name = "tbSpecificInvestment"
        Me.tbSpecificInvestment.NormalForeColor = System.Drawing.Color.Black
        Me.tbSpecificInvestment.PreClickValidationPassed = False
        Me.tbSpecificInvestment.ReferenceTextBoxes = Nothing
        Me.tbSpecificInvestment.ResetValueAfterMessage = True
        Me.tbSpecificInvestment.ReverseMax = False
        Me.tbSpecificInvestment.ShowMaxError = True
        Me.tbSpecificInvestment.ShowMinError = True
        Me.tbSpecificInvestment.Size = New System.Drawing.Size(84, 21)
        Me.tbSpecificInvestment.TabIndex = 5001
        Me.tbSpecificInvestment.Text = "0.00"
        Me.tbSpecificInvestment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSpecificInvestment.Value = 0R
        '
        'tpClosePage
        '
        Me.tpClosePage.BackColor = System.Drawing.Color.Transparent
        Me.tpClosePage.BackgroundImage = My.Resources.Resources.BG2560_x_1440_px_Final
        Me.tpClosePage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpClosePage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpClosePage.Controls.Add(Me.PictureBox14)
        Me.tpClosePage.Location = New System.Drawing.Point(4, 29)
        Me.tpClosePage.Margin = New System.Windows.Forms.Padding(4)
        Me.tpClosePage.Name = "tpClosePage"
        Me.tpClosePage.Size = New System.Drawing.Size(1288, 716)
        Me.tpClosePage.TabIndex = 7
        Me.tpClosePage.Text = "Close page"
        '
        'PictureBox14
        '
        Me.PictureBox14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox14.BackgroundImage = My.Resources.Resources.WatermarkFinal2015
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox14.Location = New System.Drawing.Point(905, 624)
        Me.PictureBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(373, 65)
        Me.PictureBox14.TabIndex = 17052
        Me.PictureBox14.TabStop = False
        '
        'tpPostTreatment
        '
        Me.tpPostTreatment.BackColor = System.Drawing.Color.Transparent
        Me.tpPostTreatment.BackgroundImage = My.Resources.Resources.BG2560_x_1440_px_Final
        Me.tpPostTreatment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpPostTreatment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpPostTreatment.Controls.Add(Me.lblDegasserOutletPH)
        Me.tpPostTreatment.Controls.Add(Me.tbPTIonicStrength)
        Me.tpPostTreatment.Controls.Add(Me.tbPTAlklinity)
        Me.tpPostTreatment.Controls.Add(Me.tbDegasserOutletPH)
        Me.tpPostTreatment.Controls.Add(Me.lblDegasserOutletCO2)
        Me.tpPostTreatment.Controls.Add(Me.tbDegasserOutletCO2)
        Me.tpPostTreatment.Controls.Add(Me.gbPTChemicalConsumption)
        Me.tpPostTreatment.Controls.Add(Me.Panel14)
        Me.tpPostTreatment.Controls.Add(Me.lblPTAlkalinity)
        Me.tpPostTreatment.Controls.Add(Me.gbTreatment)
        Me.tpPostTreatment.Controls.Add(Me.pnlPTCO2)
        Me.tpPostTreatment.Controls.Add(Me.pnlPTNa2CO3)
        Me.tpPostTreatment.Controls.Add(Me.gbPTSaturations)
        Me.tpPostTreatment.Controls.Add(Me.Label102)
        Me.tpPostTreatment.Controls.Add(Me.LsLabel55)
        Me.tpPostTreatment.Controls.Add(Me.pnlPTHCl)
        Me.tpPostTreatment.Controls.Add(Me.gbPTAnions)
        Me.tpPostTreatment.Controls.Add(Me.gbPTCations)
        Me.tpPostTreatment.Controls.Add(Me.tbPTCO3ppmCaCO3)
        Me.tpPostTreatment.Controls.Add(Me.TableLayoutPanel11)
        Me.tpPostTreatment.Controls.Add(Me.PictureBox16)
        Me.tpPostTreatment.Location = New System.Drawing.Point(4, 29)
        Me.tpPostTreatment.Margin = New System.Windows.Forms.Padding(4)
        Me.tpPostTreatment.Name = "tpPostTreatment"
        Me.tpPostTreatment.Size = New System.Drawing.Size(1288, 716)
        Me.tpPostTreatment.TabIndex = 9
        '
        'lblDegasserOutletPH
        '
        Me.lblDegasserOutletPH.AutoSize = True
        Me.lblDegasserOutletPH.Location = New System.Drawing.Point(945, 408)
        Me.lblDegasserOutletPH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDegasserOutletPH.Name = "lblDegasserOutletPH"
        Me.lblDegasserOutletPH.Size = New System.Drawing.Size(146, 17)
        Me.lblDegasserOutletPH.TabIndex = 17056
        Me.lblDegasserOutletPH.Text = "Degasser Outlet pH"
        Me.lblDegasserOutletPH.Visible = False
        '
        'tbPTIonicStrength
        '
        Me.tbPTIonicStrength.AllowAboveMaximum = False
        Me.tbPTIonicStrength.AllowBelowMinimum = False
        Me.tbPTIonicStrength.AllowBlank = False
        Me.tbPTIonicStrength.AllowDecimal = False
        Me.tbPTIonicStrength.AllowNegative = False
        Me.tbPTIonicStrength.BackColor = System.Drawing.Color.White
        Me.tbPTIonicStrength.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTIonicStrength.CommaAsDecimal = False
        Me.tbPTIonicStrength.DecimalPlaces = 4
        Me.tbPTIonicStrength.Enabled = False
        Me.tbPTIonicStrength.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTIonicStrength.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTIonicStrength.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTIonicStrength.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTIonicStrength.FixedDecimal = True
        Me.tbPTIonicStrength.Flashing = False
        Me.tbPTIonicStrength.FlashSecs = 5
        Me.tbPTIonicStrength.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTIonicStrength.ForeColor = System.Drawing.Color.Black
        Me.tbPTIonicStrength.frmLeft = Nothing
        Me.tbPTIonicStrength.frmRight = Nothing
        Me.tbPTIonicStrength.gbCalcResult = Nothing
        Me.tbPTIonicStrength.IsCalculated = False
        Me.tbPTIonicStrength.IsNumeric = True
        Me.tbPTIonicStrength.IsPermDisabled = False
        Me.tbPTIonicStrength.IsPrimary = False
        Me.tbPTIonicStrength.Location = New System.Drawing.Point(138, 671)
        Me.tbPTIonicStrength.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTIonicStrength.Max = 999999.0R
        Me.tbPTIonicStrength.Max2 = Double.MaxValue
        Me.tbPTIonicStrength.Max3 = Double.MaxValue
        Me.tbPTIonicStrength.mcMonthCalender = Nothing
        Me.tbPTIonicStrength.Min = -9999.0R
        Me.tbPTIonicStrength.Name = "tbPTIonicStrength"
        Me.tbPTIonicStrength.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTIonicStrength.PreClickValidationPassed = False
        Me.tbPTIonicStrength.ReferenceTextBoxes = Nothing
        Me.tbPTIonicStrength.ResetValueAfterMessage = True
        Me.tbPTIonicStrength.ReverseMax = False
        Me.tbPTIonicStrength.ShowMaxError = True
        Me.tbPTIonicStrength.ShowMinError = True
        Me.tbPTIonicStrength.Size = New System.Drawing.Size(73, 21)
        Me.tbPTIonicStrength.TabIndex = 107
        Me.tbPTIonicStrength.TabStop = False
        Me.tbPTIonicStrength.Text = "0.0000"
        Me.tbPTIonicStrength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTIonicStrength.Value = 0R
        Me.tbPTIonicStrength.Visible = False
        '
        'tbPTAlklinity
        '
        Me.tbPTAlklinity.AllowAboveMaximum = False
        Me.tbPTAlklinity.AllowBelowMinimum = False
        Me.tbPTAlklinity.AllowBlank = False
        Me.tbPTAlklinity.AllowDecimal = False
        Me.tbPTAlklinity.AllowNegative = False
        Me.tbPTAlklinity.BackColor = System.Drawing.Color.White
        Me.tbPTAlklinity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTAlklinity.CommaAsDecimal = False
        Me.tbPTAlklinity.DecimalPlaces = 1
        Me.tbPTAlklinity.Enabled = False
        Me.tbPTAlklinity.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTAlklinity.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTAlklinity.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTAlklinity.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTAlklinity.FixedDecimal = True
        Me.tbPTAlklinity.Flashing = False
        Me.tbPTAlklinity.FlashSecs = 5
        Me.tbPTAlklinity.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTAlklinity.ForeColor = System.Drawing.Color.Black
        Me.tbPTAlklinity.frmLeft = Nothing
        Me.tbPTAlklinity.frmRight = Nothing
        Me.tbPTAlklinity.gbCalcResult = Nothing
        Me.tbPTAlklinity.IsCalculated = False
        Me.tbPTAlklinity.IsNumeric = True
        Me.tbPTAlklinity.IsPermDisabled = False
        Me.tbPTAlklinity.IsPrimary = False
        Me.tbPTAlklinity.Location = New System.Drawing.Point(993, 514)
        Me.tbPTAlklinity.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTAlklinity.Max = 999999.0R
        Me.tbPTAlklinity.Max2 = Double.MaxValue
        Me.tbPTAlklinity.Max3 = Double.MaxValue
        Me.tbPTAlklinity.mcMonthCalender = Nothing
        Me.tbPTAlklinity.Min = 0R
        Me.tbPTAlklinity.Name = "tbPTAlklinity"
        Me.tbPTAlklinity.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTAlklinity.PreClickValidationPassed = False
        Me.tbPTAlklinity.ReferenceTextBoxes = Nothing
        Me.tbPTAlklinity.ResetValueAfterMessage = True
        Me.tbPTAlklinity.ReverseMax = False
        Me.tbPTAlklinity.ShowMaxError = True
        Me.tbPTAlklinity.ShowMinError = True
        Me.tbPTAlklinity.Size = New System.Drawing.Size(71, 21)
        Me.tbPTAlklinity.TabIndex = 6
        Me.tbPTAlklinity.TabStop = False
        Me.tbPTAlklinity.Text = "0.0"
        Me.tbPTAlklinity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTAlklinity.Value = 0R
        Me.tbPTAlklinity.Visible = False
        '
        'tbDegasserOutletPH
        '
        Me.tbDegasserOutletPH.AllowAboveMaximum = False
        Me.tbDegasserOutletPH.AllowBelowMinimum = False
        Me.tbDegasserOutletPH.AllowBlank = False
        Me.tbDegasserOutletPH.AllowDecimal = False
        Me.tbDegasserOutletPH.AllowNegative = False
        Me.tbDegasserOutletPH.BackColor = System.Drawing.Color.Blue
        Me.tbDegasserOutletPH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDegasserOutletPH.CommaAsDecimal = False
        Me.tbDegasserOutletPH.DecimalPlaces = 2
        Me.tbDegasserOutletPH.Enabled = False
        Me.tbDegasserOutletPH.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbDegasserOutletPH.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbDegasserOutletPH.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbDegasserOutletPH.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbDegasserOutletPH.FixedDecimal = True
        Me.tbDegasserOutletPH.Flashing = False
        Me.tbDegasserOutletPH.FlashSecs = 5
        Me.tbDegasserOutletPH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDegasserOutletPH.ForeColor = System.Drawing.Color.White
        Me.tbDegasserOutletPH.frmLeft = Nothing
        Me.tbDegasserOutletPH.frmRight = Nothing
        Me.tbDegasserOutletPH.gbCalcResult = Nothing
        Me.tbDegasserOutletPH.IsCalculated = False
        Me.tbDegasserOutletPH.IsNumeric = True
        Me.tbDegasserOutletPH.IsPermDisabled = False
        Me.tbDegasserOutletPH.IsPrimary = False
        Me.tbDegasserOutletPH.Location = New System.Drawing.Point(1142, 407)
        Me.tbDegasserOutletPH.Margin = New System.Windows.Forms.Padding(4)
        Me.tbDegasserOutletPH.Max = 8.3R
        Me.tbDegasserOutletPH.Max2 = Double.MaxValue
        Me.tbDegasserOutletPH.Max3 = Double.MaxValue
        Me.tbDegasserOutletPH.MaxLength = 5
        Me.tbDegasserOutletPH.mcMonthCalender = Nothing
        Me.tbDegasserOutletPH.Min = 2.0R
        Me.tbDegasserOutletPH.Name = "tbDegasserOutletPH"
        Me.tbDegasserOutletPH.NormalForeColor = System.Drawing.Color.Black
        Me.tbDegasserOutletPH.PreClickValidationPassed = False
        Me.tbDegasserOutletPH.ReferenceTextBoxes = Nothing
        Me.tbDegasserOutletPH.ResetValueAfterMessage = True
        Me.tbDegasserOutletPH.ReverseMax = False
        Me.tbDegasserOutletPH.ShowMaxError = True
        Me.tbDegasserOutletPH.ShowMinError = True
        Me.tbDegasserOutletPH.Size = New System.Drawing.Size(69, 21)
        Me.tbDegasserOutletPH.TabIndex = 17055
        Me.tbDegasserOutletPH.Tag = "Temp_Val"
        Me.tbDegasserOutletPH.Text = "0.00"
        Me.tbDegasserOutletPH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbDegasserOutletPH.Value = 0R
        Me.tbDegasserOutletPH.Visible = False
        '
        'lblDegasserOutletCO2
        '
        Me.lblDegasserOutletCO2.AutoSize = True
        Me.lblDegasserOutletCO2.Location = New System.Drawing.Point(572, 408)
        Me.lblDegasserOutletCO2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDegasserOutletCO2.Name = "lblDegasserOutletCO2"
        Me.lblDegasserOutletCO2.Size = New System.Drawing.Size(198, 17)
        Me.lblDegasserOutletCO2.TabIndex = 17054
        Me.lblDegasserOutletCO2.Text = "Degasser Outlet CO2, mg/l"
        Me.lblDegasserOutletCO2.Visible = False
        '
        'tbDegasserOutletCO2
        '
        Me.tbDegasserOutletCO2.AllowAboveMaximum = False
        Me.tbDegasserOutletCO2.AllowBelowMinimum = False
        Me.tbDegasserOutletCO2.AllowBlank = False
        Me.tbDegasserOutletCO2.AllowDecimal = False
        Me.tbDegasserOutletCO2.AllowNegative = False
        Me.tbDegasserOutletCO2.BackColor = System.Drawing.Color.Blue
        Me.tbDegasserOutletCO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDegasserOutletCO2.CommaAsDecimal = False
        Me.tbDegasserOutletCO2.DecimalPlaces = 1
        Me.tbDegasserOutletCO2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbDegasserOutletCO2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbDegasserOutletCO2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbDegasserOutletCO2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbDegasserOutletCO2.FixedDecimal = True
        Me.tbDegasserOutletCO2.Flashing = False
        Me.tbDegasserOutletCO2.FlashSecs = 5
        Me.tbDegasserOutletCO2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDegasserOutletCO2.ForeColor = System.Drawing.Color.White
        Me.tbDegasserOutletCO2.frmLeft = Nothing
        Me.tbDegasserOutletCO2.frmRight = Nothing
        Me.tbDegasserOutletCO2.gbCalcResult = Nothing
        Me.tbDegasserOutletCO2.IsCalculated = False
        Me.tbDegasserOutletCO2.IsNumeric = True
        Me.tbDegasserOutletCO2.IsPermDisabled = False
        Me.tbDegasserOutletCO2.IsPrimary = False
        Me.tbDegasserOutletCO2.Location = New System.Drawing.Point(828, 407)
        Me.tbDegasserOutletCO2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbDegasserOutletCO2.Max = 199.9R
        Me.tbDegasserOutletCO2.Max2 = Double.MaxValue
        Me.tbDegasserOutletCO2.Max3 = Double.MaxValue
        Me.tbDegasserOutletCO2.MaxLength = 5
        Me.tbDegasserOutletCO2.mcMonthCalender = Nothing
        Me.tbDegasserOutletCO2.Min = 5.0R
        Me.tbDegasserOutletCO2.Name = "tbDegasserOutletCO2"
        Me.tbDegasserOutletCO2.NormalForeColor = System.Drawing.Color.Black
        Me.tbDegasserOutletCO2.PreClickValidationPassed = False
        Me.tbDegasserOutletCO2.ReferenceTextBoxes = Nothing
        Me.tbDegasserOutletCO2.ResetValueAfterMessage = True
        Me.tbDegasserOutletCO2.ReverseMax = False
        Me.tbDegasserOutletCO2.ShowMaxError = True
        Me.tbDegasserOutletCO2.ShowMinError = True
        Me.tbDegasserOutletCO2.Size = New System.Drawing.Size(70, 21)
        Me.tbDegasserOutletCO2.TabIndex = 17053
        Me.tbDegasserOutletCO2.Tag = "Temp_Val"
        Me.tbDegasserOutletCO2.Text = "0.0"
        Me.tbDegasserOutletCO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbDegasserOutletCO2.Value = 0R
        Me.tbDegasserOutletCO2.Visible = False
        '
        'gbPTChemicalConsumption
        '
        Me.gbPTChemicalConsumption.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbPTChemicalConsumption.BackgroundImage = My.Resources.Resources.Chemical_Consumption
        Me.gbPTChemicalConsumption.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbPTChemicalConsumption.Controls.Add(Me.pnlPTH2SO4)
        Me.gbPTChemicalConsumption.Controls.Add(Me.pnlPTNaOCl)
        Me.gbPTChemicalConsumption.Controls.Add(Me.pnlPTCaOH2)
        Me.gbPTChemicalConsumption.Controls.Add(Me.pnlPTNaHCO3)
        Me.gbPTChemicalConsumption.Controls.Add(Me.pnlPTNaOH)
        Me.gbPTChemicalConsumption.Controls.Add(Me.tlpPostTreatmentCC)
        Me.gbPTChemicalConsumption.Controls.Add(Me.LsLabel37)
        Me.gbPTChemicalConsumption.ForeColor = System.Drawing.Color.White
        Me.gbPTChemicalConsumption.Location = New System.Drawing.Point(576, 63)
        Me.gbPTChemicalConsumption.Margin = New System.Windows.Forms.Padding(4)
        Me.gbPTChemicalConsumption.Name = "gbPTChemicalConsumption"
        Me.gbPTChemicalConsumption.Size = New System.Drawing.Size(696, 207)
        Me.gbPTChemicalConsumption.TabIndex = 1058
        '
        'pnlPTH2SO4
        '
        Me.pnlPTH2SO4.Controls.Add(Me.tbPTChem_SolCost_H2SO4)
        Me.pnlPTH2SO4.Controls.Add(Me.tbPTChem_SolConc_H2SO4)
        Me.pnlPTH2SO4.Controls.Add(Me.lblPT_CC_H2SO4_HCl)
        Me.pnlPTH2SO4.Controls.Add(Me.tbPTChem_SpecGravity_H2SO4)
        Me.pnlPTH2SO4.Controls.Add(Me.tbPTChemConsumption_H2SO4)
        Me.pnlPTH2SO4.Controls.Add(Me.tbPTChemDose_H2SO4)
        Me.pnlPTH2SO4.Location = New System.Drawing.Point(486, 29)
        Me.pnlPTH2SO4.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPTH2SO4.Name = "pnlPTH2SO4"
        Me.pnlPTH2SO4.Size = New System.Drawing.Size(95, 169)
        Me.pnlPTH2SO4.TabIndex = 1070
        Me.pnlPTH2SO4.Visible = False
        '
        'tbPTChem_SolCost_H2SO4
        '
        Me.tbPTChem_SolCost_H2SO4.AllowAboveMaximum = False
        Me.tbPTChem_SolCost_H2SO4.AllowBelowMinimum = False
        Me.tbPTChem_SolCost_H2SO4.AllowBlank = False
        Me.tbPTChem_SolCost_H2SO4.AllowDecimal = False
        Me.tbPTChem_SolCost_H2SO4.AllowNegative = False
        Me.tbPTChem_SolCost_H2SO4.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolCost_H2SO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolCost_H2SO4.CommaAsDecimal = False
        Me.tbPTChem_SolCost_H2SO4.DecimalPlaces = 1
        Me.tbPTChem_SolCost_H2SO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolCost_H2SO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolCost_H2SO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolCost_H2SO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolCost_H2SO4.FixedDecimal = True
        Me.tbPTChem_SolCost_H2SO4.Flashing = False
        Me.tbPTChem_SolCost_H2SO4.FlashSecs = 5
        Me.tbPTChem_SolCost_H2SO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolCost_H2SO4.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_H2SO4.frmLeft = Nothing
        Me.tbPTChem_SolCost_H2SO4.frmRight = Nothing
        Me.tbPTChem_SolCost_H2SO4.gbCalcResult = Nothing
        Me.tbPTChem_SolCost_H2SO4.IsCalculated = False
        Me.tbPTChem_SolCost_H2SO4.IsNumeric = True
        Me.tbPTChem_SolCost_H2SO4.IsPermDisabled = False
        Me.tbPTChem_SolCost_H2SO4.IsPrimary = False
        Me.tbPTChem_SolCost_H2SO4.Location = New System.Drawing.Point(5, 84)
        Me.tbPTChem_SolCost_H2SO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolCost_H2SO4.Max = 10000000000000000000000.0R
        Me.tbPTChem_SolCost_H2SO4.Max2 = Double.MaxValue
        Me.tbPTChem_SolCost_H2SO4.Max3 = Double.MaxValue
        Me.tbPTChem_SolCost_H2SO4.mcMonthCalender = Nothing
        Me.tbPTChem_SolCost_H2SO4.Min = 0R
        Me.tbPTChem_SolCost_H2SO4.Name = "tbPTChem_SolCost_H2SO4"
        Me.tbPTChem_SolCost_H2SO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_H2SO4.PreClickValidationPassed = False
        Me.tbPTChem_SolCost_H2SO4.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolCost_H2SO4.ResetValueAfterMessage = True
        Me.tbPTChem_SolCost_H2SO4.ReverseMax = False
        Me.tbPTChem_SolCost_H2SO4.ShowMaxError = True
        Me.tbPTChem_SolCost_H2SO4.ShowMinError = True
        Me.tbPTChem_SolCost_H2SO4.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolCost_H2SO4.TabIndex = 1016
        Me.tbPTChem_SolCost_H2SO4.Text = "0.0"
        Me.tbPTChem_SolCost_H2SO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolCost_H2SO4.Value = 0R
        '
        'tbPTChem_SolConc_H2SO4
        '
        Me.tbPTChem_SolConc_H2SO4.AllowAboveMaximum = False
        Me.tbPTChem_SolConc_H2SO4.AllowBelowMinimum = False
        Me.tbPTChem_SolConc_H2SO4.AllowBlank = False
        Me.tbPTChem_SolConc_H2SO4.AllowDecimal = False
        Me.tbPTChem_SolConc_H2SO4.AllowNegative = False
        Me.tbPTChem_SolConc_H2SO4.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolConc_H2SO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolConc_H2SO4.CommaAsDecimal = False
        Me.tbPTChem_SolConc_H2SO4.DecimalPlaces = 1
        Me.tbPTChem_SolConc_H2SO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolConc_H2SO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolConc_H2SO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolConc_H2SO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolConc_H2SO4.FixedDecimal = True
        Me.tbPTChem_SolConc_H2SO4.Flashing = False
        Me.tbPTChem_SolConc_H2SO4.FlashSecs = 5
        Me.tbPTChem_SolConc_H2SO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolConc_H2SO4.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_H2SO4.frmLeft = Nothing
        Me.tbPTChem_SolConc_H2SO4.frmRight = Nothing
        Me.tbPTChem_SolConc_H2SO4.gbCalcResult = Nothing
        Me.tbPTChem_SolConc_H2SO4.IsCalculated = False
        Me.tbPTChem_SolConc_H2SO4.IsNumeric = True
        Me.tbPTChem_SolConc_H2SO4.IsPermDisabled = False
        Me.tbPTChem_SolConc_H2SO4.IsPrimary = False
        Me.tbPTChem_SolConc_H2SO4.Location = New System.Drawing.Point(5, 31)
        Me.tbPTChem_SolConc_H2SO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolConc_H2SO4.Max = 98.0R
        Me.tbPTChem_SolConc_H2SO4.Max2 = Double.MaxValue
        Me.tbPTChem_SolConc_H2SO4.Max3 = Double.MaxValue
        Me.tbPTChem_SolConc_H2SO4.mcMonthCalender = Nothing
        Me.tbPTChem_SolConc_H2SO4.Min = 1.0R
        Me.tbPTChem_SolConc_H2SO4.Name = "tbPTChem_SolConc_H2SO4"
        Me.tbPTChem_SolConc_H2SO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_H2SO4.PreClickValidationPassed = False
        Me.tbPTChem_SolConc_H2SO4.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolConc_H2SO4.ResetValueAfterMessage = True
        Me.tbPTChem_SolConc_H2SO4.ReverseMax = False
        Me.tbPTChem_SolConc_H2SO4.ShowMaxError = True
        Me.tbPTChem_SolConc_H2SO4.ShowMinError = True
        Me.tbPTChem_SolConc_H2SO4.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolConc_H2SO4.TabIndex = 1014
        Me.tbPTChem_SolConc_H2SO4.Text = "10.0"
        Me.tbPTChem_SolConc_H2SO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolConc_H2SO4.Value = 10.0R
        '
        'lblPT_CC_H2SO4_HCl
        '
        Me.lblPT_CC_H2SO4_HCl.AutoSize = True
        Me.lblPT_CC_H2SO4_HCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPT_CC_H2SO4_HCl.ForeColor = System.Drawing.Color.Black
        Me.lblPT_CC_H2SO4_HCl.Location = New System.Drawing.Point(23, 5)
        Me.lblPT_CC_H2SO4_HCl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPT_CC_H2SO4_HCl.Name = "lblPT_CC_H2SO4_HCl"
        Me.lblPT_CC_H2SO4_HCl.Size = New System.Drawing.Size(55, 14)
        Me.lblPT_CC_H2SO4_HCl.TabIndex = 1076
        Me.lblPT_CC_H2SO4_HCl.Text = "H2SO4"
        Me.lblPT_CC_H2SO4_HCl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPTChem_SpecGravity_H2SO4
        '
        Me.tbPTChem_SpecGravity_H2SO4.AllowAboveMaximum = False
        Me.tbPTChem_SpecGravity_H2SO4.AllowBelowMinimum = False
        Me.tbPTChem_SpecGravity_H2SO4.AllowBlank = False
        Me.tbPTChem_SpecGravity_H2SO4.AllowDecimal = False
        Me.tbPTChem_SpecGravity_H2SO4.AllowNegative = False
        Me.tbPTChem_SpecGravity_H2SO4.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SpecGravity_H2SO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SpecGravity_H2SO4.CommaAsDecimal = False
        Me.tbPTChem_SpecGravity_H2SO4.DecimalPlaces = 2
        Me.tbPTChem_SpecGravity_H2SO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SpecGravity_H2SO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SpecGravity_H2SO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SpecGravity_H2SO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SpecGravity_H2SO4.FixedDecimal = True
        Me.tbPTChem_SpecGravity_H2SO4.Flashing = False
        Me.tbPTChem_SpecGravity_H2SO4.FlashSecs = 5
        Me.tbPTChem_SpecGravity_H2SO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SpecGravity_H2SO4.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_H2SO4.frmLeft = Nothing
        Me.tbPTChem_SpecGravity_H2SO4.frmRight = Nothing
        Me.tbPTChem_SpecGravity_H2SO4.gbCalcResult = Nothing
        Me.tbPTChem_SpecGravity_H2SO4.IsCalculated = False
        Me.tbPTChem_SpecGravity_H2SO4.IsNumeric = True
        Me.tbPTChem_SpecGravity_H2SO4.IsPermDisabled = False
        Me.tbPTChem_SpecGravity_H2SO4.IsPrimary = False
        Me.tbPTChem_SpecGravity_H2SO4.Location = New System.Drawing.Point(5, 58)
        Me.tbPTChem_SpecGravity_H2SO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SpecGravity_H2SO4.Max = 2.0R
        Me.tbPTChem_SpecGravity_H2SO4.Max2 = Double.MaxValue
        Me.tbPTChem_SpecGravity_H2SO4.Max3 = Double.MaxValue
        Me.tbPTChem_SpecGravity_H2SO4.mcMonthCalender = Nothing
        Me.tbPTChem_SpecGravity_H2SO4.Min = 1.0R
        Me.tbPTChem_SpecGravity_H2SO4.Name = "tbPTChem_SpecGravity_H2SO4"
        Me.tbPTChem_SpecGravity_H2SO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_H2SO4.PreClickValidationPassed = False
        Me.tbPTChem_SpecGravity_H2SO4.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SpecGravity_H2SO4.ResetValueAfterMessage = True
        Me.tbPTChem_SpecGravity_H2SO4.ReverseMax = False
        Me.tbPTChem_SpecGravity_H2SO4.ShowMaxError = True
        Me.tbPTChem_SpecGravity_H2SO4.ShowMinError = True
        Me.tbPTChem_SpecGravity_H2SO4.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SpecGravity_H2SO4.TabIndex = 1015
        Me.tbPTChem_SpecGravity_H2SO4.Text = "1.08"
        Me.tbPTChem_SpecGravity_H2SO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SpecGravity_H2SO4.Value = 1.08R
        '
        'tbPTChemConsumption_H2SO4
        '
        Me.tbPTChemConsumption_H2SO4.AllowAboveMaximum = False
        Me.tbPTChemConsumption_H2SO4.AllowBelowMinimum = False
        Me.tbPTChemConsumption_H2SO4.AllowBlank = False
        Me.tbPTChemConsumption_H2SO4.AllowDecimal = False
        Me.tbPTChemConsumption_H2SO4.AllowNegative = False
        Me.tbPTChemConsumption_H2SO4.BackColor = System.Drawing.Color.White
        Me.tbPTChemConsumption_H2SO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemConsumption_H2SO4.CommaAsDecimal = False
        Me.tbPTChemConsumption_H2SO4.DecimalPlaces = 1
        Me.tbPTChemConsumption_H2SO4.Enabled = False
        Me.tbPTChemConsumption_H2SO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemConsumption_H2SO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemConsumption_H2SO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemConsumption_H2SO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemConsumption_H2SO4.FixedDecimal = True
        Me.tbPTChemConsumption_H2SO4.Flashing = False
        Me.tbPTChemConsumption_H2SO4.FlashSecs = 5
        Me.tbPTChemConsumption_H2SO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemConsumption_H2SO4.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_H2SO4.frmLeft = Nothing
        Me.tbPTChemConsumption_H2SO4.frmRight = Nothing
        Me.tbPTChemConsumption_H2SO4.gbCalcResult = Nothing
        Me.tbPTChemConsumption_H2SO4.IsCalculated = False
        Me.tbPTChemConsumption_H2SO4.IsNumeric = True
        Me.tbPTChemConsumption_H2SO4.IsPermDisabled = False
        Me.tbPTChemConsumption_H2SO4.IsPrimary = False
        Me.tbPTChemConsumption_H2SO4.Location = New System.Drawing.Point(5, 136)
        Me.tbPTChemConsumption_H2SO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemConsumption_H2SO4.Max = Double.MaxValue
        Me.tbPTChemConsumption_H2SO4.Max2 = Double.MaxValue
        Me.tbPTChemConsumption_H2SO4.Max3 = Double.MaxValue
        Me.tbPTChemConsumption_H2SO4.mcMonthCalender = Nothing
        Me.tbPTChemConsumption_H2SO4.Min = 0R
        Me.tbPTChemConsumption_H2SO4.Name = "tbPTChemConsumption_H2SO4"
        Me.tbPTChemConsumption_H2SO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_H2SO4.PreClickValidationPassed = False
        Me.tbPTChemConsumption_H2SO4.ReferenceTextBoxes = Nothing
        Me.tbPTChemConsumption_H2SO4.ResetValueAfterMessage = True
        Me.tbPTChemConsumption_H2SO4.ReverseMax = False
        Me.tbPTChemConsumption_H2SO4.ShowMaxError = True
        Me.tbPTChemConsumption_H2SO4.ShowMinError = True
        Me.tbPTChemConsumption_H2SO4.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemConsumption_H2SO4.TabIndex = 1072
        Me.tbPTChemConsumption_H2SO4.Text = "0.0"
        Me.tbPTChemConsumption_H2SO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemConsumption_H2SO4.Value = 0R
        '
        'tbPTChemDose_H2SO4
        '
        Me.tbPTChemDose_H2SO4.AllowAboveMaximum = False
        Me.tbPTChemDose_H2SO4.AllowBelowMinimum = False
        Me.tbPTChemDose_H2SO4.AllowBlank = False
        Me.tbPTChemDose_H2SO4.AllowDecimal = False
    End Sub

End Class
