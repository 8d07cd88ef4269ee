Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart14()
        Me.tlpDesignInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignInput.Size = New System.Drawing.Size(435, 212)
        Me.tlpDesignInput.TabIndex = 15002
        '
        'lblRecFlowtoPass1
        '
        Me.lblRecFlowtoPass1.AutoSize = True
        Me.lblRecFlowtoPass1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRecFlowtoPass1.Location = New System.Drawing.Point(4, 182)
        Me.lblRecFlowtoPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRecFlowtoPass1.Name = "lblRecFlowtoPass1"
        Me.lblRecFlowtoPass1.Size = New System.Drawing.Size(126, 30)
        Me.lblRecFlowtoPass1.TabIndex = 15009
        Me.lblRecFlowtoPass1.Text = "Rec. flow to Pass 1"
        Me.lblRecFlowtoPass1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRecFlowtoPass1.Visible = False
        '
        'cmbPermeateFlow
        '
        Me.cmbPermeateFlow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPermeateFlow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbPermeateFlow.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPermeateFlow.FormattingEnabled = True
        Me.cmbPermeateFlow.Items.AddRange(New Object() {"gpm", "gpd", "mgd", "migd", "m3/h", "m3/d", "mld"})
        Me.cmbPermeateFlow.Location = New System.Drawing.Point(160, 56)
        Me.cmbPermeateFlow.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbPermeateFlow.Name = "cmbPermeateFlow"
        Me.cmbPermeateFlow.Size = New System.Drawing.Size(76, 21)
        Me.cmbPermeateFlow.TabIndex = 1005
        '
        'lblRecFlow
        '
        Me.lblRecFlow.AutoSize = True
        Me.lblRecFlow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRecFlow.Location = New System.Drawing.Point(4, 156)
        Me.lblRecFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRecFlow.Name = "lblRecFlow"
        Me.lblRecFlow.Size = New System.Drawing.Size(116, 26)
        Me.lblRecFlow.TabIndex = 2018
        Me.lblRecFlow.Text = "Recirculation flow"
        Me.lblRecFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRecFlow.Visible = False
        '
        'lblRejectFlow
        '
        Me.lblRejectFlow.AutoSize = True
        Me.lblRejectFlow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRejectFlow.Location = New System.Drawing.Point(4, 130)
        Me.lblRejectFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRejectFlow.Name = "lblRejectFlow"
        Me.lblRejectFlow.Size = New System.Drawing.Size(76, 26)
        Me.lblRejectFlow.TabIndex = 2016
        Me.lblRejectFlow.Text = "Reject flow"
        Me.lblRejectFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFeedFlow
        '
        Me.lblFeedFlow.AutoSize = True
        Me.lblFeedFlow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFeedFlow.Location = New System.Drawing.Point(4, 104)
        Me.lblFeedFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFeedFlow.Name = "lblFeedFlow"
        Me.lblFeedFlow.Size = New System.Drawing.Size(68, 26)
        Me.lblFeedFlow.TabIndex = 2014
        Me.lblFeedFlow.Text = "Feed flow"
        Me.lblFeedFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAvrageFlux
        '
        Me.lblAvrageFlux.AutoSize = True
        Me.lblAvrageFlux.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAvrageFlux.Location = New System.Drawing.Point(4, 78)
        Me.lblAvrageFlux.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAvrageFlux.Name = "lblAvrageFlux"
        Me.lblAvrageFlux.Size = New System.Drawing.Size(85, 26)
        Me.lblAvrageFlux.TabIndex = 2012
        Me.lblAvrageFlux.Text = "Average flux"
        Me.lblAvrageFlux.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPermeateFlow
        '
        Me.lblPermeateFlow.AutoSize = True
        Me.lblPermeateFlow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPermeateFlow.Location = New System.Drawing.Point(4, 52)
        Me.lblPermeateFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPermeateFlow.Name = "lblPermeateFlow"
        Me.lblPermeateFlow.Size = New System.Drawing.Size(98, 26)
        Me.lblPermeateFlow.TabIndex = 2011
        Me.lblPermeateFlow.Text = "Permeate flow"
        Me.lblPermeateFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPermeateRecovery
        '
        Me.lblPermeateRecovery.AutoSize = True
        Me.lblPermeateRecovery.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPermeateRecovery.Location = New System.Drawing.Point(4, 26)
        Me.lblPermeateRecovery.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPermeateRecovery.Name = "lblPermeateRecovery"
        Me.lblPermeateRecovery.Size = New System.Drawing.Size(126, 26)
        Me.lblPermeateRecovery.TabIndex = 2009
        Me.lblPermeateRecovery.Text = "Permeate recovery"
        Me.lblPermeateRecovery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDesignPH
        '
        Me.lblDesignPH.AutoSize = True
        Me.lblDesignPH.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDesignPH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignPH.ForeColor = System.Drawing.Color.Black
        Me.lblDesignPH.Location = New System.Drawing.Point(4, 0)
        Me.lblDesignPH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDesignPH.Name = "lblDesignPH"
        Me.lblDesignPH.Size = New System.Drawing.Size(59, 26)
        Me.lblDesignPH.TabIndex = 53
        Me.lblDesignPH.Text = "Feed pH"
        Me.lblDesignPH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDesPh1
        '
        Me.tbDesPh1.AllowAboveMaximum = False
        Me.tbDesPh1.AllowBelowMinimum = False
        Me.tbDesPh1.AllowBlank = False
        Me.tbDesPh1.AllowDecimal = False
        Me.tbDesPh1.AllowNegative = False
        Me.tbDesPh1.BackColor = System.Drawing.Color.Blue
        Me.tbDesPh1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDesPh1.CommaAsDecimal = False
        Me.tbDesPh1.DecimalPlaces = 2
        Me.tbDesPh1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbDesPh1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbDesPh1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbDesPh1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbDesPh1.FixedDecimal = True
        Me.tbDesPh1.Flashing = False
        Me.tbDesPh1.FlashSecs = 5
        Me.tbDesPh1.ForeColor = System.Drawing.Color.White
        Me.tbDesPh1.frmLeft = Nothing
        Me.tbDesPh1.frmRight = Nothing
        Me.tbDesPh1.gbCalcResult = Nothing
        Me.tbDesPh1.IsCalculated = False
        Me.tbDesPh1.IsNumeric = True
        Me.tbDesPh1.IsPermDisabled = False
        Me.tbDesPh1.IsPrimary = False
        Me.tbDesPh1.Location = New System.Drawing.Point(245, 4)
        Me.tbDesPh1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbDesPh1.Max = 13.0R
        Me.tbDesPh1.Max2 = 1.7976931348623157E+308R
        Me.tbDesPh1.Max3 = 1.7976931348623157E+308R
        Me.tbDesPh1.MaxLength = 5
        Me.tbDesPh1.mcMonthCalender = Nothing
        Me.tbDesPh1.Min = 2.0R
        Me.tbDesPh1.Name = "tbDesPh1"
        Me.tbDesPh1.NormalForeColor = System.Drawing.Color.Black
        Me.tbDesPh1.PreClickValidationPassed = False
        Me.tbDesPh1.ReferenceTextBoxes = Nothing
        Me.tbDesPh1.ResetValueAfterMessage = True
        Me.tbDesPh1.ReverseMax = False
        Me.tbDesPh1.ShowMaxError = True
        Me.tbDesPh1.ShowMinError = True
        Me.tbDesPh1.Size = New System.Drawing.Size(88, 21)
        Me.tbDesPh1.TabIndex = 1001
        Me.tbDesPh1.Text = "0.00"
        Me.tbDesPh1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbDesPh1.Value = 0.0R
        '
        'tbPermeateRecoveryPass1
        '
        Me.tbPermeateRecoveryPass1.AllowAboveMaximum = False
        Me.tbPermeateRecoveryPass1.AllowBelowMinimum = False
        Me.tbPermeateRecoveryPass1.AllowBlank = False
        Me.tbPermeateRecoveryPass1.AllowDecimal = False
        Me.tbPermeateRecoveryPass1.AllowNegative = False
        Me.tbPermeateRecoveryPass1.BackColor = System.Drawing.Color.White
        Me.tbPermeateRecoveryPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeateRecoveryPass1.CommaAsDecimal = False
        Me.tbPermeateRecoveryPass1.DecimalPlaces = 2
        Me.tbPermeateRecoveryPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeateRecoveryPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeateRecoveryPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeateRecoveryPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeateRecoveryPass1.FixedDecimal = True
        Me.tbPermeateRecoveryPass1.Flashing = False
        Me.tbPermeateRecoveryPass1.FlashSecs = 5
        Me.tbPermeateRecoveryPass1.ForeColor = System.Drawing.Color.Black
        Me.tbPermeateRecoveryPass1.frmLeft = Nothing
        Me.tbPermeateRecoveryPass1.frmRight = Nothing
        Me.tbPermeateRecoveryPass1.gbCalcResult = Nothing
        Me.tbPermeateRecoveryPass1.IsCalculated = False
        Me.tbPermeateRecoveryPass1.IsNumeric = True
        Me.tbPermeateRecoveryPass1.IsPermDisabled = False
        Me.tbPermeateRecoveryPass1.IsPrimary = False
        Me.tbPermeateRecoveryPass1.Location = New System.Drawing.Point(245, 30)
        Me.tbPermeateRecoveryPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeateRecoveryPass1.Max = 95.0R
        Me.tbPermeateRecoveryPass1.Max2 = 1.7976931348623157E+308R
        Me.tbPermeateRecoveryPass1.Max3 = 1.7976931348623157E+308R
        Me.tbPermeateRecoveryPass1.MaxLength = 5
        Me.tbPermeateRecoveryPass1.mcMonthCalender = Nothing
        Me.tbPermeateRecoveryPass1.Min = 0.0R
        Me.tbPermeateRecoveryPass1.Name = "tbPermeateRecoveryPass1"
        Me.tbPermeateRecoveryPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeateRecoveryPass1.PreClickValidationPassed = False
        Me.tbPermeateRecoveryPass1.ReferenceTextBoxes = Nothing
        Me.tbPermeateRecoveryPass1.ResetValueAfterMessage = True
        Me.tbPermeateRecoveryPass1.ReverseMax = False
        Me.tbPermeateRecoveryPass1.ShowMaxError = True
        Me.tbPermeateRecoveryPass1.ShowMinError = True
        Me.tbPermeateRecoveryPass1.Size = New System.Drawing.Size(88, 21)
        Me.tbPermeateRecoveryPass1.TabIndex = 1003
        Me.tbPermeateRecoveryPass1.Text = "0.00"
        Me.tbPermeateRecoveryPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeateRecoveryPass1.Value = 0.0R
        '
        'tbPermeateFlowPass1
        '
        Me.tbPermeateFlowPass1.AllowAboveMaximum = False
        Me.tbPermeateFlowPass1.AllowBelowMinimum = False
        Me.tbPermeateFlowPass1.AllowBlank = False
        Me.tbPermeateFlowPass1.AllowDecimal = False
        Me.tbPermeateFlowPass1.AllowNegative = False
        Me.tbPermeateFlowPass1.BackColor = System.Drawing.Color.White
        Me.tbPermeateFlowPass1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeateFlowPass1.CommaAsDecimal = False
        Me.tbPermeateFlowPass1.DecimalPlaces = 2
        Me.tbPermeateFlowPass1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeateFlowPass1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeateFlowPass1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeateFlowPass1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeateFlowPass1.FixedDecimal = True
        Me.tbPermeateFlowPass1.Flashing = False
        Me.tbPermeateFlowPass1.FlashSecs = 5
        Me.tbPermeateFlowPass1.ForeColor = System.Drawing.Color.Black
        Me.tbPermeateFlowPass1.frmLeft = Nothing
        Me.tbPermeateFlowPass1.frmRight = Nothing
        Me.tbPermeateFlowPass1.gbCalcResult = Nothing
        Me.tbPermeateFlowPass1.IsCalculated = False
        Me.tbPermeateFlowPass1.IsNumeric = True
        Me.tbPermeateFlowPass1.IsPermDisabled = False
        Me.tbPermeateFlowPass1.IsPrimary = False
        Me.tbPermeateFlowPass1.Location = New System.Drawing.Point(245, 56)
        Me.tbPermeateFlowPass1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeateFlowPass1.Max = 7200000.0R
        Me.tbPermeateFlowPass1.Max2 = 1.7976931348623157E+308R
        Me.tbPermeateFlowPass1.Max3 = 1.7976931348623157E+308R
        Me.tbPermeateFlowPass1.MaxLength = 9
        Me.tbPermeateFlowPass1.mcMonthCalender = Nothing
        Me.tbPermeateFlowPass1.Min = 0.0R
        Me.tbPermeateFlowPass1.Name = "tbPermeateFlowPass1"
        Me.tbPermeateFlowPass1.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeateFlowPass1.PreClickValidationPassed = False
        Me.tbPermeateFlowPass1.ReferenceTextBoxes = Nothing
        Me.tbPermeateFlowPass1.ResetValueAfterMessage = True
        Me.tbPermeateFlowPass1.ReverseMax = False
        Me.tbPermeateFlowPass1.ShowMaxError = True
        Me.tbPermeateFlowPass1.ShowMinError = True
        Me.tbPermeateFlowPass1.Size = New System.Drawing.Size(88, 21)
        Me.tbPermeateFlowPass1.TabIndex = 1006
        Me.tbPermeateFlowPass1.Text = "0.00"
        Me.tbPermeateFlowPass1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeateFlowPass1.Value = 0.0R
        '
        'tbAverageFluxRate1
        '
        Me.tbAverageFluxRate1.AllowAboveMaximum = False
        Me.tbAverageFluxRate1.AllowBelowMinimum = False
        Me.tbAverageFluxRate1.AllowBlank = False
        Me.tbAverageFluxRate1.AllowDecimal = False
        Me.tbAverageFluxRate1.AllowNegative = False
        Me.tbAverageFluxRate1.BackColor = System.Drawing.Color.White
        Me.tbAverageFluxRate1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAverageFluxRate1.CommaAsDecimal = False
        Me.tbAverageFluxRate1.DecimalPlaces = 3
        Me.tbAverageFluxRate1.Enabled = False
        Me.tbAverageFluxRate1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAverageFluxRate1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAverageFluxRate1.ErrorMessageMaximumValue = ""
        Me.tbAverageFluxRate1.ErrorMessageMinimumValue = ""
        Me.tbAverageFluxRate1.FixedDecimal = False
        Me.tbAverageFluxRate1.Flashing = False
        Me.tbAverageFluxRate1.FlashSecs = 5
        Me.tbAverageFluxRate1.ForeColor = System.Drawing.Color.Black
        Me.tbAverageFluxRate1.frmLeft = Nothing
        Me.tbAverageFluxRate1.frmRight = Nothing
        Me.tbAverageFluxRate1.gbCalcResult = Nothing
        Me.tbAverageFluxRate1.IsCalculated = False
        Me.tbAverageFluxRate1.IsNumeric = True
        Me.tbAverageFluxRate1.IsPermDisabled = False
        Me.tbAverageFluxRate1.IsPrimary = False
        Me.tbAverageFluxRate1.Location = New System.Drawing.Point(245, 82)
        Me.tbAverageFluxRate1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAverageFluxRate1.Max = 9999999.0R
        Me.tbAverageFluxRate1.Max2 = 1.7976931348623157E+308R
        Me.tbAverageFluxRate1.Max3 = 1.7976931348623157E+308R
        Me.tbAverageFluxRate1.MaxLength = 4
        Me.tbAverageFluxRate1.mcMonthCalender = Nothing
        Me.tbAverageFluxRate1.Min = 0.0R
        Me.tbAverageFluxRate1.Name = "tbAverageFluxRate1"
        Me.tbAverageFluxRate1.NormalForeColor = System.Drawing.Color.Black
        Me.tbAverageFluxRate1.PreClickValidationPassed = False
        Me.tbAverageFluxRate1.ReferenceTextBoxes = Nothing
        Me.tbAverageFluxRate1.ResetValueAfterMessage = True
        Me.tbAverageFluxRate1.ReverseMax = False
        Me.tbAverageFluxRate1.ShowMaxError = True
        Me.tbAverageFluxRate1.ShowMinError = True
        Me.tbAverageFluxRate1.Size = New System.Drawing.Size(88, 21)
        Me.tbAverageFluxRate1.TabIndex = 15003
        Me.tbAverageFluxRate1.TabStop = False
        Me.tbAverageFluxRate1.Text = "0.000"
        Me.tbAverageFluxRate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAverageFluxRate1.Value = 0.0R
        '
        'tbFeedFlow1
        '
        Me.tbFeedFlow1.AllowAboveMaximum = False
        Me.tbFeedFlow1.AllowBelowMinimum = False
        Me.tbFeedFlow1.AllowBlank = False
        Me.tbFeedFlow1.AllowDecimal = False
        Me.tbFeedFlow1.AllowNegative = False
        Me.tbFeedFlow1.BackColor = System.Drawing.Color.White
        Me.tbFeedFlow1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFeedFlow1.CommaAsDecimal = False
        Me.tbFeedFlow1.DecimalPlaces = 1
        Me.tbFeedFlow1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFeedFlow1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFeedFlow1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbFeedFlow1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbFeedFlow1.FixedDecimal = True
        Me.tbFeedFlow1.Flashing = False
        Me.tbFeedFlow1.FlashSecs = 5
        Me.tbFeedFlow1.ForeColor = System.Drawing.Color.Black
        Me.tbFeedFlow1.frmLeft = Nothing
        Me.tbFeedFlow1.frmRight = Nothing
        Me.tbFeedFlow1.gbCalcResult = Nothing
        Me.tbFeedFlow1.IsCalculated = False
        Me.tbFeedFlow1.IsNumeric = True
        Me.tbFeedFlow1.IsPermDisabled = True
        Me.tbFeedFlow1.IsPrimary = False
        Me.tbFeedFlow1.Location = New System.Drawing.Point(245, 108)
        Me.tbFeedFlow1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbFeedFlow1.Max = 99999999.0R
        Me.tbFeedFlow1.Max2 = 1.7976931348623157E+308R
        Me.tbFeedFlow1.Max3 = 1.7976931348623157E+308R
        Me.tbFeedFlow1.MaxLength = 10
        Me.tbFeedFlow1.mcMonthCalender = Nothing
        Me.tbFeedFlow1.Min = 0.0R
        Me.tbFeedFlow1.Name = "tbFeedFlow1"
        Me.tbFeedFlow1.NormalForeColor = System.Drawing.Color.Black
        Me.tbFeedFlow1.PreClickValidationPassed = False
        Me.tbFeedFlow1.ReferenceTextBoxes = Nothing
        Me.tbFeedFlow1.ResetValueAfterMessage = True
        Me.tbFeedFlow1.ReverseMax = False
        Me.tbFeedFlow1.ShowMaxError = True
        Me.tbFeedFlow1.ShowMinError = True
        Me.tbFeedFlow1.Size = New System.Drawing.Size(88, 21)
        Me.tbFeedFlow1.TabIndex = 15005
        Me.tbFeedFlow1.TabStop = False
        Me.tbFeedFlow1.Text = "0.0"
        Me.tbFeedFlow1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFeedFlow1.Value = 0.0R
        '
        'tbRejectFlow1
        '
        Me.tbRejectFlow1.AllowAboveMaximum = False
        Me.tbRejectFlow1.AllowBelowMinimum = False
        Me.tbRejectFlow1.AllowBlank = False
        Me.tbRejectFlow1.AllowDecimal = False
        Me.tbRejectFlow1.AllowNegative = False
        Me.tbRejectFlow1.BackColor = System.Drawing.Color.White
        Me.tbRejectFlow1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRejectFlow1.CommaAsDecimal = False
        Me.tbRejectFlow1.DecimalPlaces = 1
        Me.tbRejectFlow1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbRejectFlow1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbRejectFlow1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbRejectFlow1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbRejectFlow1.FixedDecimal = True
        Me.tbRejectFlow1.Flashing = False
        Me.tbRejectFlow1.FlashSecs = 5
        Me.tbRejectFlow1.ForeColor = System.Drawing.Color.Black
        Me.tbRejectFlow1.frmLeft = Nothing
        Me.tbRejectFlow1.frmRight = Nothing
        Me.tbRejectFlow1.gbCalcResult = Nothing
        Me.tbRejectFlow1.IsCalculated = False
        Me.tbRejectFlow1.IsNumeric = True
        Me.tbRejectFlow1.IsPermDisabled = True
        Me.tbRejectFlow1.IsPrimary = False
        Me.tbRejectFlow1.Location = New System.Drawing.Point(245, 134)
        Me.tbRejectFlow1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbRejectFlow1.Max = 99999999.0R
        Me.tbRejectFlow1.Max2 = 1.7976931348623157E+308R
        Me.tbRejectFlow1.Max3 = 1.7976931348623157E+308R
        Me.tbRejectFlow1.MaxLength = 10
        Me.tbRejectFlow1.mcMonthCalender = Nothing
        Me.tbRejectFlow1.Min = 0.0R
        Me.tbRejectFlow1.Name = "tbRejectFlow1"
        Me.tbRejectFlow1.NormalForeColor = System.Drawing.Color.Black
        Me.tbRejectFlow1.PreClickValidationPassed = False
        Me.tbRejectFlow1.ReferenceTextBoxes = Nothing
        Me.tbRejectFlow1.ResetValueAfterMessage = True
        Me.tbRejectFlow1.ReverseMax = False
        Me.tbRejectFlow1.ShowMaxError = True
        Me.tbRejectFlow1.ShowMinError = True
        Me.tbRejectFlow1.Size = New System.Drawing.Size(88, 21)
        Me.tbRejectFlow1.TabIndex = 15007
        Me.tbRejectFlow1.TabStop = False
        Me.tbRejectFlow1.Text = "0.0"
        Me.tbRejectFlow1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRejectFlow1.Value = 0.0R
        '
        'tbRecFlow1
        '
        Me.tbRecFlow1.AllowAboveMaximum = False
        Me.tbRecFlow1.AllowBelowMinimum = False
        Me.tbRecFlow1.AllowBlank = False
        Me.tbRecFlow1.AllowDecimal = False
        Me.tbRecFlow1.AllowNegative = False
        Me.tbRecFlow1.BackColor = System.Drawing.Color.White
        Me.tbRecFlow1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRecFlow1.CommaAsDecimal = False
        Me.tbRecFlow1.DecimalPlaces = 1
        Me.tbRecFlow1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbRecFlow1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbRecFlow1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbRecFlow1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbRecFlow1.FixedDecimal = True
        Me.tbRecFlow1.Flashing = False
        Me.tbRecFlow1.FlashSecs = 5
        Me.tbRecFlow1.ForeColor = System.Drawing.Color.Black
        Me.tbRecFlow1.frmLeft = Nothing
        Me.tbRecFlow1.frmRight = Nothing
        Me.tbRecFlow1.gbCalcResult = Nothing
        Me.tbRecFlow1.IsCalculated = False
        Me.tbRecFlow1.IsNumeric = True
        Me.tbRecFlow1.IsPermDisabled = False
        Me.tbRecFlow1.IsPrimary = False
        Me.tbRecFlow1.Location = New System.Drawing.Point(245, 160)
        Me.tbRecFlow1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbRecFlow1.Max = 99999999.0R
        Me.tbRecFlow1.Max2 = 1.7976931348623157E+308R
        Me.tbRecFlow1.Max3 = 1.7976931348623157E+308R
        Me.tbRecFlow1.MaxLength = 10
        Me.tbRecFlow1.mcMonthCalender = Nothing
        Me.tbRecFlow1.Min = 0.0R
        Me.tbRecFlow1.Name = "tbRecFlow1"
        Me.tbRecFlow1.NormalForeColor = System.Drawing.Color.Black
        Me.tbRecFlow1.PreClickValidationPassed = False
        Me.tbRecFlow1.ReferenceTextBoxes = Nothing
        Me.tbRecFlow1.ResetValueAfterMessage = True
        Me.tbRecFlow1.ReverseMax = False
        Me.tbRecFlow1.ShowMaxError = True
        Me.tbRecFlow1.ShowMinError = True
        Me.tbRecFlow1.Size = New System.Drawing.Size(88, 21)
        Me.tbRecFlow1.TabIndex = 1008
        Me.tbRecFlow1.Text = "0.0"
        Me.tbRecFlow1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRecFlow1.Value = 0.0R
        Me.tbRecFlow1.Visible = False
        '
        'tbDesPh2
        '
        Me.tbDesPh2.AllowAboveMaximum = False
        Me.tbDesPh2.AllowBelowMinimum = False
        Me.tbDesPh2.AllowBlank = True
        Me.tbDesPh2.AllowDecimal = False
        Me.tbDesPh2.AllowNegative = False
        Me.tbDesPh2.BackColor = System.Drawing.Color.Blue
        Me.tbDesPh2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDesPh2.CommaAsDecimal = False
        Me.tbDesPh2.DecimalPlaces = 2
        Me.tbDesPh2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbDesPh2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbDesPh2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbDesPh2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbDesPh2.FixedDecimal = True
        Me.tbDesPh2.Flashing = False
        Me.tbDesPh2.FlashSecs = 5
        Me.tbDesPh2.ForeColor = System.Drawing.Color.White
        Me.tbDesPh2.frmLeft = Nothing
        Me.tbDesPh2.frmRight = Nothing
        Me.tbDesPh2.gbCalcResult = Nothing
        Me.tbDesPh2.IsCalculated = False
        Me.tbDesPh2.IsNumeric = True
        Me.tbDesPh2.IsPermDisabled = False
        Me.tbDesPh2.IsPrimary = False
        Me.tbDesPh2.Location = New System.Drawing.Point(344, 4)
        Me.tbDesPh2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbDesPh2.Max = 13.0R
        Me.tbDesPh2.Max2 = 1.7976931348623157E+308R
        Me.tbDesPh2.Max3 = 1.7976931348623157E+308R
        Me.tbDesPh2.MaxLength = 5
        Me.tbDesPh2.mcMonthCalender = Nothing
        Me.tbDesPh2.Min = 2.0R
        Me.tbDesPh2.Name = "tbDesPh2"
        Me.tbDesPh2.NormalForeColor = System.Drawing.Color.Black
        Me.tbDesPh2.PreClickValidationPassed = False
        Me.tbDesPh2.ReferenceTextBoxes = Nothing
        Me.tbDesPh2.ResetValueAfterMessage = True
        Me.tbDesPh2.ReverseMax = False
        Me.tbDesPh2.ShowMaxError = True
        Me.tbDesPh2.ShowMinError = True
        Me.tbDesPh2.Size = New System.Drawing.Size(88, 21)
        Me.tbDesPh2.TabIndex = 1002
        Me.tbDesPh2.Text = "0.00"
        Me.tbDesPh2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbDesPh2.Value = 0.0R
        Me.tbDesPh2.Visible = False
        '
        'tbPermeateRecoveryPass2
        '
        Me.tbPermeateRecoveryPass2.AllowAboveMaximum = False
        Me.tbPermeateRecoveryPass2.AllowBelowMinimum = False
        Me.tbPermeateRecoveryPass2.AllowBlank = False
        Me.tbPermeateRecoveryPass2.AllowDecimal = False
        Me.tbPermeateRecoveryPass2.AllowNegative = False
        Me.tbPermeateRecoveryPass2.BackColor = System.Drawing.Color.White
        Me.tbPermeateRecoveryPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeateRecoveryPass2.CommaAsDecimal = False
        Me.tbPermeateRecoveryPass2.DecimalPlaces = 2
        Me.tbPermeateRecoveryPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeateRecoveryPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeateRecoveryPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeateRecoveryPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeateRecoveryPass2.FixedDecimal = True
        Me.tbPermeateRecoveryPass2.Flashing = False
        Me.tbPermeateRecoveryPass2.FlashSecs = 5
        Me.tbPermeateRecoveryPass2.ForeColor = System.Drawing.Color.Black
        Me.tbPermeateRecoveryPass2.frmLeft = Nothing
        Me.tbPermeateRecoveryPass2.frmRight = Nothing
        Me.tbPermeateRecoveryPass2.gbCalcResult = Nothing
        Me.tbPermeateRecoveryPass2.IsCalculated = False
        Me.tbPermeateRecoveryPass2.IsNumeric = True
        Me.tbPermeateRecoveryPass2.IsPermDisabled = False
        Me.tbPermeateRecoveryPass2.IsPrimary = False
        Me.tbPermeateRecoveryPass2.Location = New System.Drawing.Point(344, 30)
        Me.tbPermeateRecoveryPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeateRecoveryPass2.Max = 95.0R
        Me.tbPermeateRecoveryPass2.Max2 = 1.7976931348623157E+308R
        Me.tbPermeateRecoveryPass2.Max3 = 1.7976931348623157E+308R
        Me.tbPermeateRecoveryPass2.MaxLength = 5
        Me.tbPermeateRecoveryPass2.mcMonthCalender = Nothing
        Me.tbPermeateRecoveryPass2.Min = 0.0R
        Me.tbPermeateRecoveryPass2.Name = "tbPermeateRecoveryPass2"
        Me.tbPermeateRecoveryPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeateRecoveryPass2.PreClickValidationPassed = False
        Me.tbPermeateRecoveryPass2.ReferenceTextBoxes = Nothing
        Me.tbPermeateRecoveryPass2.ResetValueAfterMessage = True
        Me.tbPermeateRecoveryPass2.ReverseMax = False
        Me.tbPermeateRecoveryPass2.ShowMaxError = True
        Me.tbPermeateRecoveryPass2.ShowMinError = True
        Me.tbPermeateRecoveryPass2.Size = New System.Drawing.Size(88, 21)
        Me.tbPermeateRecoveryPass2.TabIndex = 1004
        Me.tbPermeateRecoveryPass2.Text = "0.00"
        Me.tbPermeateRecoveryPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeateRecoveryPass2.Value = 0.0R
        Me.tbPermeateRecoveryPass2.Visible = False
        '
        'tbPermeateFlowPass2
        '
        Me.tbPermeateFlowPass2.AllowAboveMaximum = False
        Me.tbPermeateFlowPass2.AllowBelowMinimum = False
        Me.tbPermeateFlowPass2.AllowBlank = False
        Me.tbPermeateFlowPass2.AllowDecimal = False
        Me.tbPermeateFlowPass2.AllowNegative = False
        Me.tbPermeateFlowPass2.BackColor = System.Drawing.Color.White
        Me.tbPermeateFlowPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPermeateFlowPass2.CommaAsDecimal = False
        Me.tbPermeateFlowPass2.DecimalPlaces = 2
        Me.tbPermeateFlowPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPermeateFlowPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPermeateFlowPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPermeateFlowPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPermeateFlowPass2.FixedDecimal = True
        Me.tbPermeateFlowPass2.Flashing = False
        Me.tbPermeateFlowPass2.FlashSecs = 5
        Me.tbPermeateFlowPass2.ForeColor = System.Drawing.Color.Black
        Me.tbPermeateFlowPass2.frmLeft = Nothing
        Me.tbPermeateFlowPass2.frmRight = Nothing
        Me.tbPermeateFlowPass2.gbCalcResult = Nothing
        Me.tbPermeateFlowPass2.IsCalculated = False
        Me.tbPermeateFlowPass2.IsNumeric = True
        Me.tbPermeateFlowPass2.IsPermDisabled = False
        Me.tbPermeateFlowPass2.IsPrimary = False
        Me.tbPermeateFlowPass2.Location = New System.Drawing.Point(344, 56)
        Me.tbPermeateFlowPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPermeateFlowPass2.Max = 7200000.0R
        Me.tbPermeateFlowPass2.Max2 = 1.7976931348623157E+308R
        Me.tbPermeateFlowPass2.Max3 = 1.7976931348623157E+308R
        Me.tbPermeateFlowPass2.MaxLength = 9
        Me.tbPermeateFlowPass2.mcMonthCalender = Nothing
        Me.tbPermeateFlowPass2.Min = 0.0R
        Me.tbPermeateFlowPass2.Name = "tbPermeateFlowPass2"
        Me.tbPermeateFlowPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPermeateFlowPass2.PreClickValidationPassed = False
        Me.tbPermeateFlowPass2.ReferenceTextBoxes = Nothing
        Me.tbPermeateFlowPass2.ResetValueAfterMessage = True
        Me.tbPermeateFlowPass2.ReverseMax = False
        Me.tbPermeateFlowPass2.ShowMaxError = True
        Me.tbPermeateFlowPass2.ShowMinError = True
        Me.tbPermeateFlowPass2.Size = New System.Drawing.Size(88, 21)
        Me.tbPermeateFlowPass2.TabIndex = 1007
        Me.tbPermeateFlowPass2.Text = "0.00"
        Me.tbPermeateFlowPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPermeateFlowPass2.Value = 0.0R
        Me.tbPermeateFlowPass2.Visible = False
        '
        'tbAverageFluxRate2
        '
        Me.tbAverageFluxRate2.AllowAboveMaximum = False
        Me.tbAverageFluxRate2.AllowBelowMinimum = False
        Me.tbAverageFluxRate2.AllowBlank = False
        Me.tbAverageFluxRate2.AllowDecimal = False
        Me.tbAverageFluxRate2.AllowNegative = False
        Me.tbAverageFluxRate2.BackColor = System.Drawing.Color.White
        Me.tbAverageFluxRate2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAverageFluxRate2.CommaAsDecimal = False
        Me.tbAverageFluxRate2.DecimalPlaces = 3
        Me.tbAverageFluxRate2.Enabled = False
        Me.tbAverageFluxRate2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAverageFluxRate2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAverageFluxRate2.ErrorMessageMaximumValue = ""
        Me.tbAverageFluxRate2.ErrorMessageMinimumValue = ""
        Me.tbAverageFluxRate2.FixedDecimal = False
        Me.tbAverageFluxRate2.Flashing = False
        Me.tbAverageFluxRate2.FlashSecs = 5
        Me.tbAverageFluxRate2.ForeColor = System.Drawing.Color.Black
        Me.tbAverageFluxRate2.frmLeft = Nothing
        Me.tbAverageFluxRate2.frmRight = Nothing
        Me.tbAverageFluxRate2.gbCalcResult = Nothing
        Me.tbAverageFluxRate2.IsCalculated = False
        Me.tbAverageFluxRate2.IsNumeric = True
        Me.tbAverageFluxRate2.IsPermDisabled = False
        Me.tbAverageFluxRate2.IsPrimary = False
        Me.tbAverageFluxRate2.Location = New System.Drawing.Point(344, 82)
        Me.tbAverageFluxRate2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAverageFluxRate2.Max = 9999999.0R
        Me.tbAverageFluxRate2.Max2 = 1.7976931348623157E+308R
        Me.tbAverageFluxRate2.Max3 = 1.7976931348623157E+308R
        Me.tbAverageFluxRate2.MaxLength = 4
        Me.tbAverageFluxRate2.mcMonthCalender = Nothing
        Me.tbAverageFluxRate2.Min = 0.0R
        Me.tbAverageFluxRate2.Name = "tbAverageFluxRate2"
        Me.tbAverageFluxRate2.NormalForeColor = System.Drawing.Color.Black
        Me.tbAverageFluxRate2.PreClickValidationPassed = False
        Me.tbAverageFluxRate2.ReferenceTextBoxes = Nothing
        Me.tbAverageFluxRate2.ResetValueAfterMessage = True
        Me.tbAverageFluxRate2.ReverseMax = False
        Me.tbAverageFluxRate2.ShowMaxError = True
        Me.tbAverageFluxRate2.ShowMinError = True
        Me.tbAverageFluxRate2.Size = New System.Drawing.Size(88, 21)
        Me.tbAverageFluxRate2.TabIndex = 15004
        Me.tbAverageFluxRate2.TabStop = False
        Me.tbAverageFluxRate2.Text = "0.000"
        Me.tbAverageFluxRate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAverageFluxRate2.Value = 0.0R
        Me.tbAverageFluxRate2.Visible = False
        '
        'tbFeedFlow2
        '
        Me.tbFeedFlow2.AllowAboveMaximum = False
        Me.tbFeedFlow2.AllowBelowMinimum = False
        Me.tbFeedFlow2.AllowBlank = False
        Me.tbFeedFlow2.AllowDecimal = False
        Me.tbFeedFlow2.AllowNegative = False
        Me.tbFeedFlow2.BackColor = System.Drawing.Color.White
        Me.tbFeedFlow2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFeedFlow2.CommaAsDecimal = False
        Me.tbFeedFlow2.DecimalPlaces = 1
        Me.tbFeedFlow2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFeedFlow2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFeedFlow2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbFeedFlow2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbFeedFlow2.FixedDecimal = True
        Me.tbFeedFlow2.Flashing = False
        Me.tbFeedFlow2.FlashSecs = 5
        Me.tbFeedFlow2.ForeColor = System.Drawing.Color.Black
        Me.tbFeedFlow2.frmLeft = Nothing
        Me.tbFeedFlow2.frmRight = Nothing
        Me.tbFeedFlow2.gbCalcResult = Nothing
        Me.tbFeedFlow2.IsCalculated = False
        Me.tbFeedFlow2.IsNumeric = True
        Me.tbFeedFlow2.IsPermDisabled = True
        Me.tbFeedFlow2.IsPrimary = False
        Me.tbFeedFlow2.Location = New System.Drawing.Point(344, 108)
        Me.tbFeedFlow2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbFeedFlow2.Max = 99999999.0R
        Me.tbFeedFlow2.Max2 = 1.7976931348623157E+308R
        Me.tbFeedFlow2.Max3 = 1.7976931348623157E+308R
        Me.tbFeedFlow2.MaxLength = 10
        Me.tbFeedFlow2.mcMonthCalender = Nothing
        Me.tbFeedFlow2.Min = 0.0R
        Me.tbFeedFlow2.Name = "tbFeedFlow2"
        Me.tbFeedFlow2.NormalForeColor = System.Drawing.Color.Black
        Me.tbFeedFlow2.PreClickValidationPassed = False
        Me.tbFeedFlow2.ReferenceTextBoxes = Nothing
        Me.tbFeedFlow2.ResetValueAfterMessage = True
        Me.tbFeedFlow2.ReverseMax = False
        Me.tbFeedFlow2.ShowMaxError = True
        Me.tbFeedFlow2.ShowMinError = True
        Me.tbFeedFlow2.Size = New System.Drawing.Size(88, 21)
        Me.tbFeedFlow2.TabIndex = 15006
        Me.tbFeedFlow2.TabStop = False
        Me.tbFeedFlow2.Text = "0.0"
        Me.tbFeedFlow2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFeedFlow2.Value = 0.0R
        Me.tbFeedFlow2.Visible = False
        '
        'tbRejectFlow2
        '
        Me.tbRejectFlow2.AllowAboveMaximum = False
        Me.tbRejectFlow2.AllowBelowMinimum = False
        Me.tbRejectFlow2.AllowBlank = False
        Me.tbRejectFlow2.AllowDecimal = False
        Me.tbRejectFlow2.AllowNegative = False
        Me.tbRejectFlow2.BackColor = System.Drawing.Color.White
        Me.tbRejectFlow2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRejectFlow2.CommaAsDecimal = False
        Me.tbRejectFlow2.DecimalPlaces = 1
        Me.tbRejectFlow2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbRejectFlow2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbRejectFlow2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbRejectFlow2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbRejectFlow2.FixedDecimal = True
        Me.tbRejectFlow2.Flashing = False
        Me.tbRejectFlow2.FlashSecs = 5
        Me.tbRejectFlow2.ForeColor = System.Drawing.Color.Black
        Me.tbRejectFlow2.frmLeft = Nothing
        Me.tbRejectFlow2.frmRight = Nothing
        Me.tbRejectFlow2.gbCalcResult = Nothing
        Me.tbRejectFlow2.IsCalculated = False
        Me.tbRejectFlow2.IsNumeric = True
        Me.tbRejectFlow2.IsPermDisabled = True
        Me.tbRejectFlow2.IsPrimary = False
        Me.tbRejectFlow2.Location = New System.Drawing.Point(344, 134)
        Me.tbRejectFlow2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbRejectFlow2.Max = 99999999.0R
        Me.tbRejectFlow2.Max2 = 1.7976931348623157E+308R
        Me.tbRejectFlow2.Max3 = 1.7976931348623157E+308R
        Me.tbRejectFlow2.MaxLength = 10
        Me.tbRejectFlow2.mcMonthCalender = Nothing
        Me.tbRejectFlow2.Min = 0.0R
        Me.tbRejectFlow2.Name = "tbRejectFlow2"
        Me.tbRejectFlow2.NormalForeColor = System.Drawing.Color.Black
        Me.tbRejectFlow2.PreClickValidationPassed = False
        Me.tbRejectFlow2.ReferenceTextBoxes = Nothing
        Me.tbRejectFlow2.ResetValueAfterMessage = True
        Me.tbRejectFlow2.ReverseMax = False
        Me.tbRejectFlow2.ShowMaxError = True
        Me.tbRejectFlow2.ShowMinError = True
        Me.tbRejectFlow2.Size = New System.Drawing.Size(88, 21)
        Me.tbRejectFlow2.TabIndex = 15008
        Me.tbRejectFlow2.TabStop = False
        Me.tbRejectFlow2.Text = "0.0"
        Me.tbRejectFlow2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRejectFlow2.Value = 0.0R
        Me.tbRejectFlow2.Visible = False
        '
        'lblRejectFlowUnit
        '
        Me.lblRejectFlowUnit.AutoSize = True
        Me.lblRejectFlowUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRejectFlowUnit.Location = New System.Drawing.Point(160, 130)
        Me.lblRejectFlowUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRejectFlowUnit.Name = "lblRejectFlowUnit"
        Me.lblRejectFlowUnit.Size = New System.Drawing.Size(57, 26)
        Me.lblRejectFlowUnit.TabIndex = 2017
        Me.lblRejectFlowUnit.Text = "Label10"
        Me.lblRejectFlowUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRejectFlowUnit.Visible = False
        '
        'lblFeedFlowUnit
        '
        Me.lblFeedFlowUnit.AutoSize = True
        Me.lblFeedFlowUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFeedFlowUnit.Location = New System.Drawing.Point(160, 104)
        Me.lblFeedFlowUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFeedFlowUnit.Name = "lblFeedFlowUnit"
        Me.lblFeedFlowUnit.Size = New System.Drawing.Size(49, 26)
        Me.lblFeedFlowUnit.TabIndex = 2015
        Me.lblFeedFlowUnit.Text = "Label9"
        Me.lblFeedFlowUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFeedFlowUnit.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label14.Location = New System.Drawing.Point(160, 26)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(20, 26)
        Me.Label14.TabIndex = 2010
        Me.Label14.Text = "%"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRecirculationFlowUnit
        '
        Me.lblRecirculationFlowUnit.AutoSize = True
        Me.lblRecirculationFlowUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRecirculationFlowUnit.Location = New System.Drawing.Point(160, 156)
        Me.lblRecirculationFlowUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRecirculationFlowUnit.Name = "lblRecirculationFlowUnit"
        Me.lblRecirculationFlowUnit.Size = New System.Drawing.Size(49, 26)
        Me.lblRecirculationFlowUnit.TabIndex = 2019
        Me.lblRecirculationFlowUnit.Text = "Label8"
        Me.lblRecirculationFlowUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRecirculationFlowUnit.Visible = False
        '
        'lblAvgFluxUnit
        '
        Me.lblAvgFluxUnit.AutoSize = True
        Me.lblAvgFluxUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAvgFluxUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAvgFluxUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgFluxUnit.Location = New System.Drawing.Point(160, 78)
        Me.lblAvgFluxUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAvgFluxUnit.Name = "lblAvgFluxUnit"
        Me.lblAvgFluxUnit.Size = New System.Drawing.Size(29, 26)
        Me.lblAvgFluxUnit.TabIndex = 2022
        Me.lblAvgFluxUnit.Text = "lmh"
        Me.lblAvgFluxUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbRecFlow2
        '
        Me.tbRecFlow2.AllowAboveMaximum = False
        Me.tbRecFlow2.AllowBelowMinimum = False
        Me.tbRecFlow2.AllowBlank = False
        Me.tbRecFlow2.AllowDecimal = False
        Me.tbRecFlow2.AllowNegative = False
        Me.tbRecFlow2.BackColor = System.Drawing.Color.White
        Me.tbRecFlow2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRecFlow2.CommaAsDecimal = False
        Me.tbRecFlow2.DecimalPlaces = 1
        Me.tbRecFlow2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbRecFlow2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbRecFlow2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbRecFlow2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbRecFlow2.FixedDecimal = True
        Me.tbRecFlow2.Flashing = False
        Me.tbRecFlow2.FlashSecs = 5
        Me.tbRecFlow2.ForeColor = System.Drawing.Color.Black
        Me.tbRecFlow2.frmLeft = Nothing
        Me.tbRecFlow2.frmRight = Nothing
        Me.tbRecFlow2.gbCalcResult = Nothing
        Me.tbRecFlow2.IsCalculated = False
        Me.tbRecFlow2.IsNumeric = True
        Me.tbRecFlow2.IsPermDisabled = False
        Me.tbRecFlow2.IsPrimary = False
        Me.tbRecFlow2.Location = New System.Drawing.Point(344, 186)
        Me.tbRecFlow2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbRecFlow2.Max = 99999999.0R
        Me.tbRecFlow2.Max2 = 1.7976931348623157E+308R
        Me.tbRecFlow2.Max3 = 1.7976931348623157E+308R
        Me.tbRecFlow2.MaxLength = 10
        Me.tbRecFlow2.mcMonthCalender = Nothing
        Me.tbRecFlow2.Min = 0.0R
        Me.tbRecFlow2.Name = "tbRecFlow2"
        Me.tbRecFlow2.NormalForeColor = System.Drawing.Color.Black
        Me.tbRecFlow2.PreClickValidationPassed = False
        Me.tbRecFlow2.ReferenceTextBoxes = Nothing
        Me.tbRecFlow2.ResetValueAfterMessage = True
        Me.tbRecFlow2.ReverseMax = False
        Me.tbRecFlow2.ShowMaxError = True
        Me.tbRecFlow2.ShowMinError = True
        Me.tbRecFlow2.Size = New System.Drawing.Size(88, 21)
        Me.tbRecFlow2.TabIndex = 1009
        Me.tbRecFlow2.Text = "0.0"
        Me.tbRecFlow2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRecFlow2.Value = 0.0R
        Me.tbRecFlow2.Visible = False
        '
        'tbRecFlowPass2
        '
        Me.tbRecFlowPass2.AllowAboveMaximum = False
        Me.tbRecFlowPass2.AllowBelowMinimum = False
        Me.tbRecFlowPass2.AllowBlank = False
        Me.tbRecFlowPass2.AllowDecimal = False
        Me.tbRecFlowPass2.AllowNegative = False
        Me.tbRecFlowPass2.BackColor = System.Drawing.Color.White
        Me.tbRecFlowPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRecFlowPass2.CommaAsDecimal = False
        Me.tbRecFlowPass2.DecimalPlaces = 1
        Me.tbRecFlowPass2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbRecFlowPass2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbRecFlowPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbRecFlowPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbRecFlowPass2.FixedDecimal = True
        Me.tbRecFlowPass2.Flashing = False
        Me.tbRecFlowPass2.FlashSecs = 5
        Me.tbRecFlowPass2.ForeColor = System.Drawing.Color.Black
        Me.tbRecFlowPass2.frmLeft = Nothing
        Me.tbRecFlowPass2.frmRight = Nothing
        Me.tbRecFlowPass2.gbCalcResult = Nothing
        Me.tbRecFlowPass2.IsCalculated = False
        Me.tbRecFlowPass2.IsNumeric = True
        Me.tbRecFlowPass2.IsPermDisabled = False
        Me.tbRecFlowPass2.IsPrimary = False
        Me.tbRecFlowPass2.Location = New System.Drawing.Point(344, 160)
        Me.tbRecFlowPass2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbRecFlowPass2.Max = 99999999.0R
        Me.tbRecFlowPass2.Max2 = 1.7976931348623157E+308R
        Me.tbRecFlowPass2.Max3 = 1.7976931348623157E+308R
        Me.tbRecFlowPass2.MaxLength = 10
        Me.tbRecFlowPass2.mcMonthCalender = Nothing
        Me.tbRecFlowPass2.Min = 0.0R
        Me.tbRecFlowPass2.Name = "tbRecFlowPass2"
        Me.tbRecFlowPass2.NormalForeColor = System.Drawing.Color.Black
        Me.tbRecFlowPass2.PreClickValidationPassed = False
        Me.tbRecFlowPass2.ReferenceTextBoxes = Nothing
        Me.tbRecFlowPass2.ResetValueAfterMessage = True
        Me.tbRecFlowPass2.ReverseMax = False
        Me.tbRecFlowPass2.ShowMaxError = True
        Me.tbRecFlowPass2.ShowMinError = True
        Me.tbRecFlowPass2.Size = New System.Drawing.Size(88, 21)
        Me.tbRecFlowPass2.TabIndex = 15011
        Me.tbRecFlowPass2.Text = "0.0"
        Me.tbRecFlowPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRecFlowPass2.Value = 0.0R
        Me.tbRecFlowPass2.Visible = False
        '
        'lblRecirculationFlowUnitToPass1
        '
        Me.lblRecirculationFlowUnitToPass1.AutoSize = True
        Me.lblRecirculationFlowUnitToPass1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRecirculationFlowUnitToPass1.Location = New System.Drawing.Point(160, 182)
        Me.lblRecirculationFlowUnitToPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRecirculationFlowUnitToPass1.Name = "lblRecirculationFlowUnitToPass1"
        Me.lblRecirculationFlowUnitToPass1.Size = New System.Drawing.Size(49, 30)
    End Sub
End Class
