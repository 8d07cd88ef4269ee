Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        'tbNO3PpmCaCO3
        Me.tbNO3PpmCaCO3.Name = "tbNO3PpmCaCO3"
        Me.tbNO3PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbNO3PpmCaCO3.PreClickValidationPassed = False
        Me.tbNO3PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbNO3PpmCaCO3.ResetValueAfterMessage = True
        Me.tbNO3PpmCaCO3.ReverseMax = False
        Me.tbNO3PpmCaCO3.ShowMaxError = True
        Me.tbNO3PpmCaCO3.ShowMinError = True
        Me.tbNO3PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbNO3PpmCaCO3.TabIndex = 42
        Me.tbNO3PpmCaCO3.TabStop = False
        Me.tbNO3PpmCaCO3.Text = "0.00"
        Me.tbNO3PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbNO3PpmCaCO3.Value = 0.0R
        'tbAnCIon1Ppm
        Me.tbAnCIon1Ppm.AllowAboveMaximum = False
        Me.tbAnCIon1Ppm.AllowBelowMinimum = False
        Me.tbAnCIon1Ppm.AllowBlank = False
        Me.tbAnCIon1Ppm.AllowDecimal = False
        Me.tbAnCIon1Ppm.AllowNegative = False
        Me.tbAnCIon1Ppm.BackColor = System.Drawing.Color.White
        Me.tbAnCIon1Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAnCIon1Ppm.CommaAsDecimal = False
        Me.tbAnCIon1Ppm.DecimalPlaces = 3
        Me.tbAnCIon1Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAnCIon1Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAnCIon1Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAnCIon1Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAnCIon1Ppm.FixedDecimal = True
        Me.tbAnCIon1Ppm.Flashing = False
        Me.tbAnCIon1Ppm.FlashSecs = 5
        Me.tbAnCIon1Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnCIon1Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbAnCIon1Ppm.frmLeft = Nothing
        Me.tbAnCIon1Ppm.frmRight = Nothing
        Me.tbAnCIon1Ppm.gbCalcResult = Nothing
        Me.tbAnCIon1Ppm.IsCalculated = False
        Me.tbAnCIon1Ppm.IsNumeric = True
        Me.tbAnCIon1Ppm.IsPermDisabled = False
        Me.tbAnCIon1Ppm.IsPrimary = False
        Me.tbAnCIon1Ppm.Location = New System.Drawing.Point(80, 237)
        Me.tbAnCIon1Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAnCIon1Ppm.Max = 9999999.0R
        Me.tbAnCIon1Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbAnCIon1Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbAnCIon1Ppm.MaxLength = 9
        Me.tbAnCIon1Ppm.mcMonthCalender = Nothing
        Me.tbAnCIon1Ppm.Min = 0.0R
        Me.tbAnCIon1Ppm.Name = "tbAnCIon1Ppm"
        Me.tbAnCIon1Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbAnCIon1Ppm.PreClickValidationPassed = False
        Me.tbAnCIon1Ppm.ReferenceTextBoxes = Nothing
        Me.tbAnCIon1Ppm.ResetValueAfterMessage = True
        Me.tbAnCIon1Ppm.ReverseMax = False
        Me.tbAnCIon1Ppm.ShowMaxError = True
        Me.tbAnCIon1Ppm.ShowMinError = True
        Me.tbAnCIon1Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbAnCIon1Ppm.TabIndex = 48
        Me.tbAnCIon1Ppm.Tag = "-1"
        Me.tbAnCIon1Ppm.Text = "0.000"
        Me.tbAnCIon1Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAnCIon1Ppm.Value = 0.0R
        Me.tbAnCIon1Ppm.Visible = False
        'tbAnCIon1PpmCaCO3
        Me.tbAnCIon1PpmCaCO3.AllowAboveMaximum = False
        Me.tbAnCIon1PpmCaCO3.AllowBelowMinimum = False
        Me.tbAnCIon1PpmCaCO3.AllowBlank = False
        Me.tbAnCIon1PpmCaCO3.AllowDecimal = False
        Me.tbAnCIon1PpmCaCO3.AllowNegative = False
        Me.tbAnCIon1PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbAnCIon1PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAnCIon1PpmCaCO3.CommaAsDecimal = False
        Me.tbAnCIon1PpmCaCO3.DecimalPlaces = 2
        Me.tbAnCIon1PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAnCIon1PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAnCIon1PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAnCIon1PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAnCIon1PpmCaCO3.FixedDecimal = True
        Me.tbAnCIon1PpmCaCO3.Flashing = False
        Me.tbAnCIon1PpmCaCO3.FlashSecs = 5
        Me.tbAnCIon1PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnCIon1PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbAnCIon1PpmCaCO3.frmLeft = Nothing
        Me.tbAnCIon1PpmCaCO3.frmRight = Nothing
        Me.tbAnCIon1PpmCaCO3.gbCalcResult = Nothing
        Me.tbAnCIon1PpmCaCO3.IsCalculated = False
        Me.tbAnCIon1PpmCaCO3.IsNumeric = True
        Me.tbAnCIon1PpmCaCO3.IsPermDisabled = False
        Me.tbAnCIon1PpmCaCO3.IsPrimary = False
        Me.tbAnCIon1PpmCaCO3.Location = New System.Drawing.Point(169, 237)
        Me.tbAnCIon1PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAnCIon1PpmCaCO3.Max = 9999999.0R
        Me.tbAnCIon1PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbAnCIon1PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbAnCIon1PpmCaCO3.MaxLength = 37627
        Me.tbAnCIon1PpmCaCO3.mcMonthCalender = Nothing
        Me.tbAnCIon1PpmCaCO3.Min = 0.0R
        Me.tbAnCIon1PpmCaCO3.Name = "tbAnCIon1PpmCaCO3"
        Me.tbAnCIon1PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbAnCIon1PpmCaCO3.PreClickValidationPassed = False
        Me.tbAnCIon1PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbAnCIon1PpmCaCO3.ResetValueAfterMessage = True
        Me.tbAnCIon1PpmCaCO3.ReverseMax = False
        Me.tbAnCIon1PpmCaCO3.ShowMaxError = True
        Me.tbAnCIon1PpmCaCO3.ShowMinError = True
        Me.tbAnCIon1PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbAnCIon1PpmCaCO3.TabIndex = 49
        Me.tbAnCIon1PpmCaCO3.TabStop = False
        Me.tbAnCIon1PpmCaCO3.Text = "0.00"
        Me.tbAnCIon1PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAnCIon1PpmCaCO3.Value = 0.0R
        Me.tbAnCIon1PpmCaCO3.Visible = False
        'cmbAnion1
        Me.cmbAnion1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnion1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAnion1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAnion1.FormattingEnabled = True
        Me.cmbAnion1.Location = New System.Drawing.Point(4, 237)
        Me.cmbAnion1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAnion1.Name = "cmbAnion1"
        Me.cmbAnion1.PreviousText = Nothing
        Me.cmbAnion1.Size = New System.Drawing.Size(68, 21)
        Me.cmbAnion1.TabIndex = 47
        Me.cmbAnion1.Visible = False
        'tbTotalAnions
        Me.tbTotalAnions.AllowAboveMaximum = False
        Me.tbTotalAnions.AllowBelowMinimum = False
        Me.tbTotalAnions.AllowBlank = False
        Me.tbTotalAnions.AllowDecimal = False
        Me.tbTotalAnions.AllowNegative = False
        Me.tbTotalAnions.BackColor = System.Drawing.Color.White
        Me.tbTotalAnions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTotalAnions.CommaAsDecimal = False
        Me.tbTotalAnions.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "Totals", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.tbTotalAnions.DecimalPlaces = 2
        Me.tbTotalAnions.Enabled = False
        Me.tbTotalAnions.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTotalAnions.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTotalAnions.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbTotalAnions.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbTotalAnions.FixedDecimal = True
        Me.tbTotalAnions.Flashing = False
        Me.tbTotalAnions.FlashSecs = 5
        Me.tbTotalAnions.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalAnions.ForeColor = System.Drawing.Color.Black
        Me.tbTotalAnions.frmLeft = Nothing
        Me.tbTotalAnions.frmRight = Nothing
        Me.tbTotalAnions.gbCalcResult = Nothing
        Me.tbTotalAnions.IsCalculated = False
        Me.tbTotalAnions.IsNumeric = True
        Me.tbTotalAnions.IsPermDisabled = False
        Me.tbTotalAnions.IsPrimary = False
        Me.tbTotalAnions.Location = New System.Drawing.Point(169, 295)
        Me.tbTotalAnions.Margin = New System.Windows.Forms.Padding(4)
        Me.tbTotalAnions.Max = 9999999.0R
        Me.tbTotalAnions.Max2 = 1.7976931348623157E+308R
        Me.tbTotalAnions.Max3 = 1.7976931348623157E+308R
        Me.tbTotalAnions.MaxLength = 37627
        Me.tbTotalAnions.mcMonthCalender = Nothing
        Me.tbTotalAnions.Min = 0.0R
        Me.tbTotalAnions.Name = "tbTotalAnions"
        Me.tbTotalAnions.NormalForeColor = System.Drawing.Color.Black
        Me.tbTotalAnions.PreClickValidationPassed = False
        Me.tbTotalAnions.ReferenceTextBoxes = Nothing
        Me.tbTotalAnions.ResetValueAfterMessage = True
        Me.tbTotalAnions.ReverseMax = False
        Me.tbTotalAnions.ShowMaxError = True
        Me.tbTotalAnions.ShowMinError = True
        Me.tbTotalAnions.Size = New System.Drawing.Size(73, 21)
        Me.tbTotalAnions.TabIndex = 102
        Me.tbTotalAnions.TabStop = False
        Me.tbTotalAnions.Text = "0.00"
        Me.tbTotalAnions.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTotalAnions.Value = 0.0R
        'cmbAnion2
        Me.cmbAnion2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAnion2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAnion2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAnion2.FormattingEnabled = True
        Me.cmbAnion2.Location = New System.Drawing.Point(4, 264)
        Me.cmbAnion2.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAnion2.Name = "cmbAnion2"
        Me.cmbAnion2.PreviousText = Nothing
        Me.cmbAnion2.Size = New System.Drawing.Size(68, 21)
        Me.cmbAnion2.TabIndex = 49
        Me.cmbAnion2.Visible = False
        'tbAnCIon2Ppm
        Me.tbAnCIon2Ppm.AllowAboveMaximum = False
        Me.tbAnCIon2Ppm.AllowBelowMinimum = False
        Me.tbAnCIon2Ppm.AllowBlank = False
        Me.tbAnCIon2Ppm.AllowDecimal = False
        Me.tbAnCIon2Ppm.AllowNegative = False
        Me.tbAnCIon2Ppm.BackColor = System.Drawing.Color.White
        Me.tbAnCIon2Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAnCIon2Ppm.CommaAsDecimal = False
        Me.tbAnCIon2Ppm.DecimalPlaces = 3
        Me.tbAnCIon2Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAnCIon2Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAnCIon2Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAnCIon2Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAnCIon2Ppm.FixedDecimal = True
        Me.tbAnCIon2Ppm.Flashing = False
        Me.tbAnCIon2Ppm.FlashSecs = 5
        Me.tbAnCIon2Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnCIon2Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbAnCIon2Ppm.frmLeft = Nothing
        Me.tbAnCIon2Ppm.frmRight = Nothing
        Me.tbAnCIon2Ppm.gbCalcResult = Nothing
        Me.tbAnCIon2Ppm.IsCalculated = False
        Me.tbAnCIon2Ppm.IsNumeric = True
        Me.tbAnCIon2Ppm.IsPermDisabled = False
        Me.tbAnCIon2Ppm.IsPrimary = False
        Me.tbAnCIon2Ppm.Location = New System.Drawing.Point(80, 264)
        Me.tbAnCIon2Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAnCIon2Ppm.Max = 9999999.0R
        Me.tbAnCIon2Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbAnCIon2Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbAnCIon2Ppm.MaxLength = 9
        Me.tbAnCIon2Ppm.mcMonthCalender = Nothing
        Me.tbAnCIon2Ppm.Min = 0.0R
        Me.tbAnCIon2Ppm.Name = "tbAnCIon2Ppm"
        Me.tbAnCIon2Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbAnCIon2Ppm.PreClickValidationPassed = False
        Me.tbAnCIon2Ppm.ReferenceTextBoxes = Nothing
        Me.tbAnCIon2Ppm.ResetValueAfterMessage = True
        Me.tbAnCIon2Ppm.ReverseMax = False
        Me.tbAnCIon2Ppm.ShowMaxError = True
        Me.tbAnCIon2Ppm.ShowMinError = True
        Me.tbAnCIon2Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbAnCIon2Ppm.TabIndex = 50
        Me.tbAnCIon2Ppm.Tag = "-1"
        Me.tbAnCIon2Ppm.Text = "0.000"
        Me.tbAnCIon2Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAnCIon2Ppm.Value = 0.0R
        Me.tbAnCIon2Ppm.Visible = False
        'tbAnCIon2PpmCaCO3
        Me.tbAnCIon2PpmCaCO3.AllowAboveMaximum = False
        Me.tbAnCIon2PpmCaCO3.AllowBelowMinimum = False
        Me.tbAnCIon2PpmCaCO3.AllowBlank = False
        Me.tbAnCIon2PpmCaCO3.AllowDecimal = False
        Me.tbAnCIon2PpmCaCO3.AllowNegative = False
        Me.tbAnCIon2PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbAnCIon2PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAnCIon2PpmCaCO3.CommaAsDecimal = False
        Me.tbAnCIon2PpmCaCO3.DecimalPlaces = 2
        Me.tbAnCIon2PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAnCIon2PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAnCIon2PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAnCIon2PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAnCIon2PpmCaCO3.FixedDecimal = True
        Me.tbAnCIon2PpmCaCO3.Flashing = False
        Me.tbAnCIon2PpmCaCO3.FlashSecs = 5
        Me.tbAnCIon2PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnCIon2PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbAnCIon2PpmCaCO3.frmLeft = Nothing
        Me.tbAnCIon2PpmCaCO3.frmRight = Nothing
        Me.tbAnCIon2PpmCaCO3.gbCalcResult = Nothing
        Me.tbAnCIon2PpmCaCO3.IsCalculated = False
        Me.tbAnCIon2PpmCaCO3.IsNumeric = True
        Me.tbAnCIon2PpmCaCO3.IsPermDisabled = False
        Me.tbAnCIon2PpmCaCO3.IsPrimary = False
        Me.tbAnCIon2PpmCaCO3.Location = New System.Drawing.Point(169, 264)
        Me.tbAnCIon2PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAnCIon2PpmCaCO3.Max = 9999999.0R
        Me.tbAnCIon2PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbAnCIon2PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbAnCIon2PpmCaCO3.MaxLength = 37627
        Me.tbAnCIon2PpmCaCO3.mcMonthCalender = Nothing
        Me.tbAnCIon2PpmCaCO3.Min = 0.0R
        Me.tbAnCIon2PpmCaCO3.Name = "tbAnCIon2PpmCaCO3"
        Me.tbAnCIon2PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbAnCIon2PpmCaCO3.PreClickValidationPassed = False
        Me.tbAnCIon2PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbAnCIon2PpmCaCO3.ResetValueAfterMessage = True
        Me.tbAnCIon2PpmCaCO3.ReverseMax = False
        Me.tbAnCIon2PpmCaCO3.ShowMaxError = True
        Me.tbAnCIon2PpmCaCO3.ShowMinError = True
        Me.tbAnCIon2PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbAnCIon2PpmCaCO3.TabIndex = 52
        Me.tbAnCIon2PpmCaCO3.TabStop = False
        Me.tbAnCIon2PpmCaCO3.Text = "0.00"
        Me.tbAnCIon2PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAnCIon2PpmCaCO3.Value = 0.0R
        Me.tbAnCIon2PpmCaCO3.Visible = False
        'lblAnionTotalUnit
        Me.lblAnionTotalUnit.AutoSize = True
        Me.lblAnionTotalUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAnionTotalUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAnionTotalUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnionTotalUnit.ForeColor = System.Drawing.Color.Black
        Me.lblAnionTotalUnit.Location = New System.Drawing.Point(80, 291)
        Me.lblAnionTotalUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnionTotalUnit.Name = "lblAnionTotalUnit"
        Me.lblAnionTotalUnit.Size = New System.Drawing.Size(42, 36)
        Me.lblAnionTotalUnit.TabIndex = 1053
        Me.lblAnionTotalUnit.Text = "meq/l"
        Me.lblAnionTotalUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'gbCation
        Me.gbCation.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbCation.BackgroundImage = My.Resources.Resources.Cations
        Me.gbCation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbCation.Controls.Add(Me.lblCationHeader)
        Me.gbCation.Controls.Add(Me.tlpCations)
        Me.gbCation.ForeColor = System.Drawing.Color.White
        Me.gbCation.Location = New System.Drawing.Point(10, 63)
        Me.gbCation.Margin = New System.Windows.Forms.Padding(4)
        Me.gbCation.Name = "gbCation"
        Me.gbCation.Size = New System.Drawing.Size(266, 370)
        Me.gbCation.TabIndex = 1052
        'lblCationHeader
        Me.lblCationHeader.AutoSize = True
        Me.lblCationHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCationHeader.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCationHeader.Location = New System.Drawing.Point(13, 4)
        Me.lblCationHeader.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCationHeader.Name = "lblCationHeader"
        Me.lblCationHeader.Size = New System.Drawing.Size(69, 18)
        Me.lblCationHeader.TabIndex = 1063
        Me.lblCationHeader.Text = "Cations"
        'tlpCations
        Me.tlpCations.BackColor = System.Drawing.Color.Transparent
        Me.tlpCations.ColumnCount = 3
        Me.tlpCations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.tlpCations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.tlpCations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 116.0!))
        Me.tlpCations.Controls.Add(Me.lblCationTotalUnit, 1, 11)
        Me.tlpCations.Controls.Add(Me.tbSrPpmCaCO3, 2, 7)
        Me.tlpCations.Controls.Add(Me.tbBaPpmCaCO3, 2, 6)
        Me.tlpCations.Controls.Add(Me.lblMg, 0, 2)
        Me.tlpCations.Controls.Add(Me.lblNa, 0, 3)
        Me.tlpCations.Controls.Add(Me.lblK, 0, 4)
        Me.tlpCations.Controls.Add(Me.lblNH4, 0, 5)
        Me.tlpCations.Controls.Add(Me.lblBa, 0, 6)
        Me.tlpCations.Controls.Add(Me.lblSr, 0, 7)
        Me.tlpCations.Controls.Add(Me.lblCat, 1, 0)
        Me.tlpCations.Controls.Add(Me.lblCatCO3, 2, 0)
        Me.tlpCations.Controls.Add(Me.tbCaPpmCaCO3, 2, 1)
        Me.tlpCations.Controls.Add(Me.tbMgPpm, 1, 2)
        Me.tlpCations.Controls.Add(Me.tbMgPpmCaCO3, 2, 2)
        Me.tlpCations.Controls.Add(Me.tbNaPpm, 1, 3)
        Me.tlpCations.Controls.Add(Me.tbKPpm, 1, 4)
        Me.tlpCations.Controls.Add(Me.tbNaPpmCaCO3, 2, 3)
        Me.tlpCations.Controls.Add(Me.tbKPpmCaCO3, 2, 4)
        Me.tlpCations.Controls.Add(Me.tbNH4Ppm, 1, 5)
        Me.tlpCations.Controls.Add(Me.tbNH4PpmCaCO3, 2, 5)
        Me.tlpCations.Controls.Add(Me.tbBaPpm, 1, 6)
        Me.tlpCations.Controls.Add(Me.tbSrPpm, 1, 7)
        Me.tlpCations.Controls.Add(Me.lblCa, 0, 1)
        Me.tlpCations.Controls.Add(Me.tbCaPpm, 1, 1)
        Me.tlpCations.Controls.Add(Me.cmbCation1, 0, 8)
        Me.tlpCations.Controls.Add(Me.cmbCation2, 0, 9)
        Me.tlpCations.Controls.Add(Me.cmbCation3, 0, 10)
        Me.tlpCations.Controls.Add(Me.tbCIon1Ppm, 1, 8)
        Me.tlpCations.Controls.Add(Me.tbCIon1PpmCaCO3, 2, 8)
        Me.tlpCations.Controls.Add(Me.tbCIon2Ppm, 1, 9)
        Me.tlpCations.Controls.Add(Me.tbCIon2PpmCaCO3, 2, 9)
        Me.tlpCations.Controls.Add(Me.tbCIon3Ppm, 1, 10)
        Me.tlpCations.Controls.Add(Me.tbCIon3PpmCaCO3, 2, 10)
        Me.tlpCations.Controls.Add(Me.tbTotalCations, 2, 11)
        Me.tlpCations.Controls.Add(Me.lblCationTotal, 0, 11)
        Me.tlpCations.Location = New System.Drawing.Point(13, 34)
        Me.tlpCations.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpCations.Name = "tlpCations"
        Me.tlpCations.RowCount = 12
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.tlpCations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.tlpCations.Size = New System.Drawing.Size(248, 327)
        Me.tlpCations.TabIndex = 30
        'lblCationTotalUnit
        Me.lblCationTotalUnit.AutoSize = True
        Me.lblCationTotalUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCationTotalUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCationTotalUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCationTotalUnit.ForeColor = System.Drawing.Color.Black
        Me.lblCationTotalUnit.Location = New System.Drawing.Point(80, 292)
        Me.lblCationTotalUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCationTotalUnit.Name = "lblCationTotalUnit"
        Me.lblCationTotalUnit.Size = New System.Drawing.Size(42, 35)
        Me.lblCationTotalUnit.TabIndex = 1051
        Me.lblCationTotalUnit.Text = "meq/l"
        Me.lblCationTotalUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'tbSrPpmCaCO3
        Me.tbSrPpmCaCO3.AllowAboveMaximum = False
        Me.tbSrPpmCaCO3.AllowBelowMinimum = False
        Me.tbSrPpmCaCO3.AllowBlank = False
        Me.tbSrPpmCaCO3.AllowDecimal = False
        Me.tbSrPpmCaCO3.AllowNegative = False
        Me.tbSrPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbSrPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSrPpmCaCO3.CommaAsDecimal = False
        Me.tbSrPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseCationsBindingSource, "SrAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbSrPpmCaCO3.DecimalPlaces = 2
        Me.tbSrPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSrPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSrPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbSrPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbSrPpmCaCO3.FixedDecimal = True
        Me.tbSrPpmCaCO3.Flashing = False
        Me.tbSrPpmCaCO3.FlashSecs = 5
        Me.tbSrPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSrPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbSrPpmCaCO3.frmLeft = Nothing
        Me.tbSrPpmCaCO3.frmRight = Nothing
        Me.tbSrPpmCaCO3.gbCalcResult = Nothing
        Me.tbSrPpmCaCO3.IsCalculated = False
        Me.tbSrPpmCaCO3.IsNumeric = True
        Me.tbSrPpmCaCO3.IsPermDisabled = False
        Me.tbSrPpmCaCO3.IsPrimary = False
        Me.tbSrPpmCaCO3.Location = New System.Drawing.Point(167, 182)
        Me.tbSrPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSrPpmCaCO3.Max = 9999999.0R
        Me.tbSrPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbSrPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbSrPpmCaCO3.MaxLength = 37627
        Me.tbSrPpmCaCO3.mcMonthCalender = Nothing
        Me.tbSrPpmCaCO3.Min = 0.0R
        Me.tbSrPpmCaCO3.Name = "tbSrPpmCaCO3"
        Me.tbSrPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbSrPpmCaCO3.PreClickValidationPassed = False
        Me.tbSrPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbSrPpmCaCO3.ResetValueAfterMessage = True
        Me.tbSrPpmCaCO3.ReverseMax = False
        Me.tbSrPpmCaCO3.ShowMaxError = True
        Me.tbSrPpmCaCO3.ShowMinError = True
        Me.tbSrPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbSrPpmCaCO3.TabIndex = 23
        Me.tbSrPpmCaCO3.TabStop = False
        Me.tbSrPpmCaCO3.Text = "0.00"
        Me.tbSrPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSrPpmCaCO3.Value = 0.0R
        'tbBaPpmCaCO3
        Me.tbBaPpmCaCO3.AllowAboveMaximum = False
        Me.tbBaPpmCaCO3.AllowBelowMinimum = False
        Me.tbBaPpmCaCO3.AllowBlank = False
        Me.tbBaPpmCaCO3.AllowDecimal = False
        Me.tbBaPpmCaCO3.AllowNegative = False
        Me.tbBaPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbBaPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBaPpmCaCO3.CommaAsDecimal = False
        Me.tbBaPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseCationsBindingSource, "BaAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbBaPpmCaCO3.DecimalPlaces = 2
        Me.tbBaPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBaPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBaPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbBaPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbBaPpmCaCO3.FixedDecimal = True
        Me.tbBaPpmCaCO3.Flashing = False
        Me.tbBaPpmCaCO3.FlashSecs = 5
        Me.tbBaPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBaPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbBaPpmCaCO3.frmLeft = Nothing
        Me.tbBaPpmCaCO3.frmRight = Nothing
        Me.tbBaPpmCaCO3.gbCalcResult = Nothing
        Me.tbBaPpmCaCO3.IsCalculated = False
        Me.tbBaPpmCaCO3.IsNumeric = True
        Me.tbBaPpmCaCO3.IsPermDisabled = False
        Me.tbBaPpmCaCO3.IsPrimary = False
        Me.tbBaPpmCaCO3.Location = New System.Drawing.Point(167, 155)
        Me.tbBaPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBaPpmCaCO3.Max = 9999999.0R
        Me.tbBaPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbBaPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbBaPpmCaCO3.MaxLength = 37627
        Me.tbBaPpmCaCO3.mcMonthCalender = Nothing
        Me.tbBaPpmCaCO3.Min = 0.0R
        Me.tbBaPpmCaCO3.Name = "tbBaPpmCaCO3"
        Me.tbBaPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbBaPpmCaCO3.PreClickValidationPassed = False
        Me.tbBaPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbBaPpmCaCO3.ResetValueAfterMessage = True
        Me.tbBaPpmCaCO3.ReverseMax = False
        Me.tbBaPpmCaCO3.ShowMaxError = True
        Me.tbBaPpmCaCO3.ShowMinError = True
        Me.tbBaPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbBaPpmCaCO3.TabIndex = 21
        Me.tbBaPpmCaCO3.TabStop = False
        Me.tbBaPpmCaCO3.Text = "0.00"
        Me.tbBaPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBaPpmCaCO3.Value = 0.0R
        'lblMg
        Me.lblMg.AutoSize = True
        Me.lblMg.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMg.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMg.ForeColor = System.Drawing.Color.Black
        Me.lblMg.Location = New System.Drawing.Point(4, 43)
        Me.lblMg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMg.Name = "lblMg"
        Me.lblMg.Size = New System.Drawing.Size(25, 27)
        Me.lblMg.TabIndex = 1008
        Me.lblMg.Text = "Mg"
        Me.lblMg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNa
        Me.lblNa.AutoSize = True
        Me.lblNa.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNa.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNa.ForeColor = System.Drawing.Color.Black
        Me.lblNa.Location = New System.Drawing.Point(4, 70)
        Me.lblNa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNa.Name = "lblNa"
        Me.lblNa.Size = New System.Drawing.Size(24, 27)
        Me.lblNa.TabIndex = 1009
        Me.lblNa.Text = "Na"
        Me.lblNa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblK
        Me.lblK.AutoSize = True
        Me.lblK.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblK.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblK.ForeColor = System.Drawing.Color.Black
        Me.lblK.Location = New System.Drawing.Point(4, 97)
        Me.lblK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblK.Name = "lblK"
        Me.lblK.Size = New System.Drawing.Size(15, 27)
        Me.lblK.TabIndex = 1010
        Me.lblK.Text = "K"
        Me.lblK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNH4
        Me.lblNH4.AutoSize = True
        Me.lblNH4.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNH4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNH4.ForeColor = System.Drawing.Color.Black
        Me.lblNH4.Location = New System.Drawing.Point(4, 124)
        Me.lblNH4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNH4.Name = "lblNH4"
        Me.lblNH4.Size = New System.Drawing.Size(33, 27)
        Me.lblNH4.TabIndex = 1011
        Me.lblNH4.Text = "NH4"
        Me.lblNH4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblBa
        Me.lblBa.AutoSize = True
        Me.lblBa.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBa.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBa.ForeColor = System.Drawing.Color.Black
        Me.lblBa.Location = New System.Drawing.Point(4, 151)
        Me.lblBa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBa.Name = "lblBa"
        Me.lblBa.Size = New System.Drawing.Size(23, 27)
        Me.lblBa.TabIndex = 1012
        Me.lblBa.Text = "Ba"
        Me.lblBa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblSr
        Me.lblSr.AutoSize = True
        Me.lblSr.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSr.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSr.ForeColor = System.Drawing.Color.Black
        Me.lblSr.Location = New System.Drawing.Point(4, 178)
        Me.lblSr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSr.Name = "lblSr"
        Me.lblSr.Size = New System.Drawing.Size(20, 27)
        Me.lblSr.TabIndex = 53
        Me.lblSr.Text = "Sr"
        Me.lblSr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblCat
        Me.lblCat.AutoSize = True
        Me.lblCat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCat.ForeColor = System.Drawing.Color.Black
        Me.lblCat.Location = New System.Drawing.Point(80, 0)
        Me.lblCat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCat.Name = "lblCat"
        Me.lblCat.Size = New System.Drawing.Size(79, 16)
        Me.lblCat.TabIndex = 1025
        Me.lblCat.Text = "mg/l"
        Me.lblCat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblCatCO3
        Me.lblCatCO3.AutoSize = True
        Me.lblCatCO3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCatCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatCO3.ForeColor = System.Drawing.Color.Black
        Me.lblCatCO3.Location = New System.Drawing.Point(167, 0)
        Me.lblCatCO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCatCO3.Name = "lblCatCO3"
        Me.lblCatCO3.Size = New System.Drawing.Size(82, 16)
        Me.lblCatCO3.TabIndex = 1024
        Me.lblCatCO3.Text = "mg/l CaCO3"
        Me.lblCatCO3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'tbCaPpmCaCO3
        Me.tbCaPpmCaCO3.AllowAboveMaximum = False
        Me.tbCaPpmCaCO3.AllowBelowMinimum = False
        Me.tbCaPpmCaCO3.AllowBlank = False
        Me.tbCaPpmCaCO3.AllowDecimal = False
        Me.tbCaPpmCaCO3.AllowNegative = False
        Me.tbCaPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbCaPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCaPpmCaCO3.CommaAsDecimal = False
        Me.tbCaPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseCationsBindingSource, "CaAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbCaPpmCaCO3.DecimalPlaces = 2
        Me.tbCaPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCaPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCaPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCaPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCaPpmCaCO3.FixedDecimal = True
        Me.tbCaPpmCaCO3.Flashing = False
        Me.tbCaPpmCaCO3.FlashSecs = 5
        Me.tbCaPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCaPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbCaPpmCaCO3.frmLeft = Nothing
        Me.tbCaPpmCaCO3.frmRight = Nothing
        Me.tbCaPpmCaCO3.gbCalcResult = Nothing
        Me.tbCaPpmCaCO3.IsCalculated = False
        Me.tbCaPpmCaCO3.IsNumeric = True
        Me.tbCaPpmCaCO3.IsPermDisabled = False
        Me.tbCaPpmCaCO3.IsPrimary = False
        Me.tbCaPpmCaCO3.Location = New System.Drawing.Point(167, 20)
        Me.tbCaPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCaPpmCaCO3.Max = 9999999.0R
        Me.tbCaPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbCaPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbCaPpmCaCO3.MaxLength = 37627
        Me.tbCaPpmCaCO3.mcMonthCalender = Nothing
        Me.tbCaPpmCaCO3.Min = 0.0R
        Me.tbCaPpmCaCO3.Name = "tbCaPpmCaCO3"
        Me.tbCaPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbCaPpmCaCO3.PreClickValidationPassed = False
        Me.tbCaPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbCaPpmCaCO3.ResetValueAfterMessage = True
        Me.tbCaPpmCaCO3.ReverseMax = False
        Me.tbCaPpmCaCO3.ShowMaxError = True
        Me.tbCaPpmCaCO3.ShowMinError = True
        Me.tbCaPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbCaPpmCaCO3.TabIndex = 11
        Me.tbCaPpmCaCO3.TabStop = False
        Me.tbCaPpmCaCO3.Text = "0.00"
        Me.tbCaPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCaPpmCaCO3.Value = 0.0R
        'tbMgPpm
        Me.tbMgPpm.AllowAboveMaximum = False
        Me.tbMgPpm.AllowBelowMinimum = False
        Me.tbMgPpm.AllowBlank = False
        Me.tbMgPpm.AllowDecimal = False
        Me.tbMgPpm.AllowNegative = False
        Me.tbMgPpm.BackColor = System.Drawing.Color.White
        Me.tbMgPpm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbMgPpm.CommaAsDecimal = False
        Me.tbMgPpm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseCationsBindingSource, "MgPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbMgPpm.DecimalPlaces = 2
        Me.tbMgPpm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbMgPpm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbMgPpm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbMgPpm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbMgPpm.FixedDecimal = True
        Me.tbMgPpm.Flashing = False
        Me.tbMgPpm.FlashSecs = 5
        Me.tbMgPpm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMgPpm.ForeColor = System.Drawing.Color.Black
        Me.tbMgPpm.frmLeft = Nothing
        Me.tbMgPpm.frmRight = Nothing
        Me.tbMgPpm.gbCalcResult = Nothing
        Me.tbMgPpm.IsCalculated = False
        Me.tbMgPpm.IsNumeric = True
        Me.tbMgPpm.IsPermDisabled = False
        Me.tbMgPpm.IsPrimary = False
        Me.tbMgPpm.Location = New System.Drawing.Point(80, 47)
        Me.tbMgPpm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbMgPpm.Max = 9999999.0R
        Me.tbMgPpm.Max2 = 1.7976931348623157E+308R
        Me.tbMgPpm.Max3 = 1.7976931348623157E+308R
        Me.tbMgPpm.MaxLength = 9
        Me.tbMgPpm.mcMonthCalender = Nothing
        Me.tbMgPpm.Min = 0.0R
        Me.tbMgPpm.Name = "tbMgPpm"
        Me.tbMgPpm.NormalForeColor = System.Drawing.Color.Black
        Me.tbMgPpm.PreClickValidationPassed = False
        Me.tbMgPpm.ReferenceTextBoxes = Nothing
        Me.tbMgPpm.ResetValueAfterMessage = True
        Me.tbMgPpm.ReverseMax = False
        Me.tbMgPpm.ShowMaxError = True
        Me.tbMgPpm.ShowMinError = True
        Me.tbMgPpm.Size = New System.Drawing.Size(73, 21)
        Me.tbMgPpm.TabIndex = 12
        Me.tbMgPpm.Tag = "1"
        Me.tbMgPpm.Text = "0.00"
        Me.tbMgPpm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbMgPpm.Value = 0.0R
        'tbMgPpmCaCO3
        Me.tbMgPpmCaCO3.AllowAboveMaximum = False
        Me.tbMgPpmCaCO3.AllowBelowMinimum = False
        Me.tbMgPpmCaCO3.AllowBlank = False
        Me.tbMgPpmCaCO3.AllowDecimal = False
        Me.tbMgPpmCaCO3.AllowNegative = False
        Me.tbMgPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbMgPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbMgPpmCaCO3.CommaAsDecimal = False
        Me.tbMgPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseCationsBindingSource, "MgAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbMgPpmCaCO3.DecimalPlaces = 2
        Me.tbMgPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbMgPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbMgPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbMgPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbMgPpmCaCO3.FixedDecimal = True
        Me.tbMgPpmCaCO3.Flashing = False
        Me.tbMgPpmCaCO3.FlashSecs = 5
        Me.tbMgPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMgPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbMgPpmCaCO3.frmLeft = Nothing
        Me.tbMgPpmCaCO3.frmRight = Nothing
        Me.tbMgPpmCaCO3.gbCalcResult = Nothing
        Me.tbMgPpmCaCO3.IsCalculated = False
        Me.tbMgPpmCaCO3.IsNumeric = True
        Me.tbMgPpmCaCO3.IsPermDisabled = False
        Me.tbMgPpmCaCO3.IsPrimary = False
        Me.tbMgPpmCaCO3.Location = New System.Drawing.Point(167, 47)
        Me.tbMgPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbMgPpmCaCO3.Max = 9999999.0R
        Me.tbMgPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbMgPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbMgPpmCaCO3.MaxLength = 37627
        Me.tbMgPpmCaCO3.mcMonthCalender = Nothing
        Me.tbMgPpmCaCO3.Min = 0.0R
        Me.tbMgPpmCaCO3.Name = "tbMgPpmCaCO3"
        Me.tbMgPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbMgPpmCaCO3.PreClickValidationPassed = False
        Me.tbMgPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbMgPpmCaCO3.ResetValueAfterMessage = True
        Me.tbMgPpmCaCO3.ReverseMax = False
        Me.tbMgPpmCaCO3.ShowMaxError = True
        Me.tbMgPpmCaCO3.ShowMinError = True
        Me.tbMgPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbMgPpmCaCO3.TabIndex = 13
        Me.tbMgPpmCaCO3.TabStop = False
        Me.tbMgPpmCaCO3.Text = "0.00"
        Me.tbMgPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbMgPpmCaCO3.Value = 0.0R
        'tbNaPpm
        Me.tbNaPpm.AllowAboveMaximum = False
        Me.tbNaPpm.AllowBelowMinimum = False
        Me.tbNaPpm.AllowBlank = False
        Me.tbNaPpm.AllowDecimal = False
        Me.tbNaPpm.AllowNegative = False
        Me.tbNaPpm.BackColor = System.Drawing.Color.White
        Me.tbNaPpm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNaPpm.CommaAsDecimal = False
        Me.tbNaPpm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseCationsBindingSource, "NaPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbNaPpm.DecimalPlaces = 2
        Me.tbNaPpm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbNaPpm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbNaPpm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbNaPpm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbNaPpm.FixedDecimal = True
        Me.tbNaPpm.Flashing = False
        Me.tbNaPpm.FlashSecs = 5
        Me.tbNaPpm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNaPpm.ForeColor = System.Drawing.Color.Black
        Me.tbNaPpm.frmLeft = Nothing
        Me.tbNaPpm.frmRight = Nothing
        Me.tbNaPpm.gbCalcResult = Nothing
        Me.tbNaPpm.IsCalculated = False
        Me.tbNaPpm.IsNumeric = True
        Me.tbNaPpm.IsPermDisabled = False
        Me.tbNaPpm.IsPrimary = False
        Me.tbNaPpm.Location = New System.Drawing.Point(80, 74)
        Me.tbNaPpm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbNaPpm.Max = 9999999.0R
        Me.tbNaPpm.Max2 = 1.7976931348623157E+308R
        Me.tbNaPpm.Max3 = 1.7976931348623157E+308R
        Me.tbNaPpm.MaxLength = 9
        Me.tbNaPpm.mcMonthCalender = Nothing
        Me.tbNaPpm.Min = 0.0R
        Me.tbNaPpm.Name = "tbNaPpm"
        Me.tbNaPpm.NormalForeColor = System.Drawing.Color.Black
        Me.tbNaPpm.PreClickValidationPassed = False
        Me.tbNaPpm.ReferenceTextBoxes = Nothing
        Me.tbNaPpm.ResetValueAfterMessage = True
        Me.tbNaPpm.ReverseMax = False
        Me.tbNaPpm.ShowMaxError = True
        Me.tbNaPpm.ShowMinError = True
        Me.tbNaPpm.Size = New System.Drawing.Size(73, 21)
        Me.tbNaPpm.TabIndex = 14
        Me.tbNaPpm.Tag = "2"
        Me.tbNaPpm.Text = "0.00"
        Me.tbNaPpm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbNaPpm.Value = 0.0R
        'tbKPpm
        Me.tbKPpm.AllowAboveMaximum = False
        Me.tbKPpm.AllowBelowMinimum = False
        Me.tbKPpm.AllowBlank = False
        Me.tbKPpm.AllowDecimal = False
        Me.tbKPpm.AllowNegative = False
        Me.tbKPpm.BackColor = System.Drawing.Color.White
        Me.tbKPpm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbKPpm.CommaAsDecimal = False
        Me.tbKPpm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseCationsBindingSource, "KPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbKPpm.DecimalPlaces = 2
        Me.tbKPpm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbKPpm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbKPpm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbKPpm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbKPpm.FixedDecimal = True
        Me.tbKPpm.Flashing = False
        Me.tbKPpm.FlashSecs = 5
        Me.tbKPpm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbKPpm.ForeColor = System.Drawing.Color.Black
        Me.tbKPpm.frmLeft = Nothing
        Me.tbKPpm.frmRight = Nothing
        Me.tbKPpm.gbCalcResult = Nothing
        Me.tbKPpm.IsCalculated = False
        Me.tbKPpm.IsNumeric = True
        Me.tbKPpm.IsPermDisabled = False
        Me.tbKPpm.IsPrimary = False
        Me.tbKPpm.Location = New System.Drawing.Point(80, 101)
        Me.tbKPpm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbKPpm.Max = 9999999.0R
        Me.tbKPpm.Max2 = 1.7976931348623157E+308R
        Me.tbKPpm.Max3 = 1.7976931348623157E+308R
        Me.tbKPpm.MaxLength = 9
        Me.tbKPpm.mcMonthCalender = Nothing
        Me.tbKPpm.Min = 0.0R
        Me.tbKPpm.Name = "tbKPpm"
        Me.tbKPpm.NormalForeColor = System.Drawing.Color.Black
        Me.tbKPpm.PreClickValidationPassed = False
        Me.tbKPpm.ReferenceTextBoxes = Nothing
        Me.tbKPpm.ResetValueAfterMessage = True
        Me.tbKPpm.ReverseMax = False
        Me.tbKPpm.ShowMaxError = True
        Me.tbKPpm.ShowMinError = True
        Me.tbKPpm.Size = New System.Drawing.Size(73, 21)
        Me.tbKPpm.TabIndex = 16
        Me.tbKPpm.Tag = "3"
        Me.tbKPpm.Text = "0.00"
        Me.tbKPpm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbKPpm.Value = 0.0R
        'tbNaPpmCaCO3
        Me.tbNaPpmCaCO3.AllowAboveMaximum = False
        Me.tbNaPpmCaCO3.AllowBelowMinimum = False
        Me.tbNaPpmCaCO3.AllowBlank = False
        Me.tbNaPpmCaCO3.AllowDecimal = False
        Me.tbNaPpmCaCO3.AllowNegative = False
        Me.tbNaPpmCaCO3.BackColor = System.Drawing.Color.White
    End Sub

End Class
