Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()


        'Add label controls to Anions table.
        Me.tlpAnions.Controls.Add(Me.lblNO3, 0, 6)
        Me.tlpAnions.Controls.Add(Me.lblPO4, 0, 7)
        Me.tlpAnions.Controls.Add(Me.lblSiO2, 0, 8)
        Me.tlpAnions.Controls.Add(Me.lblB, 0, 9)
        Me.tlpAnions.Controls.Add(Me.lblAnion, 1, 0)
        Me.tlpAnions.Controls.Add(Me.lblAnionCO3, 2, 0)

        'Add textbox controls to Anions table.
        'We use row 2 for HCO3
        Me.tlpAnions.Controls.Add(Me.tbHCO3Ppm, 1, 2)
        Me.tlpAnions.Controls.Add(Me.tbHCO3PpmCaCO3, 2, 2)
        'We use row 3 for SO4
        Me.tlpAnions.Controls.Add(Me.tbSO4Ppm, 1, 3)
        Me.tlpAnions.Controls.Add(Me.tbSO4PpmCaCO3, 2, 3)
        'We use row 4 for Cl
        Me.tlpAnions.Controls.Add(Me.tbClPpmCaCO3, 2, 4)
        'We use row 5 for F
        Me.tlpAnions.Controls.Add(Me.tbFPpmCaCO3, 2, 5)
        'We use row 6 for NO3
        Me.tlpAnions.Controls.Add(Me.tbNO3PpmCaCO3, 2, 6)
        'We use row 10 for other Anion 1
        Me.tlpAnions.Controls.Add(Me.tbAnCIon1Ppm, 1, 10)
        Me.tlpAnions.Controls.Add(Me.tbAnCIon1PpmCaCO3, 2, 10)
        Me.tlpAnions.Controls.Add(Me.cmbAnion1, 0, 10)
        Me.tlpAnions.Controls.Add(Me.tbTotalAnions, 2, 12)
        'We use row 11 for other Anion 2
        Me.tlpAnions.Controls.Add(Me.cmbAnion2, 0, 11)
        Me.tlpAnions.Controls.Add(Me.tbAnCIon2Ppm, 1, 11)
        Me.tlpAnions.Controls.Add(Me.tbAnCIon2PpmCaCO3, 2, 11)
        'We use row 12 for the total
        Me.tlpAnions.Controls.Add(Me.lblAnionTotalUnit, 1, 12)

        '
        'tlpAnions
        '
        Me.tlpAnions.Location = New System.Drawing.Point(13, 37)
        Me.tlpAnions.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpAnions.Name = "tlpAnions"
        Me.tlpAnions.RowCount = 13
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.tlpAnions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.tlpAnions.Size = New System.Drawing.Size(248, 327)
        Me.tlpAnions.TabIndex = 29
        '
        'lblAnionTotal
        '
        Me.lblAnionTotal.AutoSize = True
        Me.lblAnionTotal.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblAnionTotal.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnionTotal.ForeColor = System.Drawing.Color.Black
        Me.lblAnionTotal.Location = New System.Drawing.Point(31, 291)
        Me.lblAnionTotal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnionTotal.Name = "lblAnionTotal"
        Me.lblAnionTotal.Size = New System.Drawing.Size(41, 36)
        Me.lblAnionTotal.TabIndex = 1052
        Me.lblAnionTotal.Text = "Total,"
        Me.lblAnionTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbBPpm
        '
        Me.tbBPpm.AllowAboveMaximum = False
        Me.tbBPpm.AllowBelowMinimum = False
        Me.tbBPpm.AllowBlank = False
        Me.tbBPpm.AllowDecimal = False
        Me.tbBPpm.AllowNegative = False
        Me.tbBPpm.BackColor = System.Drawing.Color.White
        Me.tbBPpm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBPpm.CommaAsDecimal = False
        Me.tbBPpm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "BPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbBPpm.DecimalPlaces = 2
        Me.tbBPpm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBPpm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBPpm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbBPpm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbBPpm.FixedDecimal = True
        Me.tbBPpm.Flashing = False
        Me.tbBPpm.FlashSecs = 5
        Me.tbBPpm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBPpm.ForeColor = System.Drawing.Color.Black
        Me.tbBPpm.frmLeft = Nothing
        Me.tbBPpm.frmRight = Nothing
        Me.tbBPpm.gbCalcResult = Nothing
        Me.tbBPpm.IsCalculated = False
        Me.tbBPpm.IsNumeric = True
        Me.tbBPpm.IsPermDisabled = False
        Me.tbBPpm.IsPrimary = False
        Me.tbBPpm.Location = New System.Drawing.Point(80, 210)
        Me.tbBPpm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBPpm.Max = 9999999.0R
        Me.tbBPpm.Max2 = 1.7976931348623157E+308R
        Me.tbBPpm.Max3 = 1.7976931348623157E+308R
        Me.tbBPpm.MaxLength = 10
        Me.tbBPpm.mcMonthCalender = Nothing
        Me.tbBPpm.Min = 0.0R
        Me.tbBPpm.Name = "tbBPpm"
        Me.tbBPpm.NormalForeColor = System.Drawing.Color.Black
        Me.tbBPpm.PreClickValidationPassed = False
        Me.tbBPpm.ReferenceTextBoxes = Nothing
        Me.tbBPpm.ResetValueAfterMessage = True
        Me.tbBPpm.ReverseMax = False
        Me.tbBPpm.ShowMaxError = True
        Me.tbBPpm.ShowMinError = True
        Me.tbBPpm.Size = New System.Drawing.Size(73, 21)
        Me.tbBPpm.TabIndex = 46
        Me.tbBPpm.Tag = "19"
        Me.tbBPpm.Text = "0.00"
        Me.tbBPpm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBPpm.Value = 0.0R
        '
        'tbSiO2Ppm
        '
        Me.tbSiO2Ppm.AllowAboveMaximum = False
        Me.tbSiO2Ppm.AllowBelowMinimum = False
        Me.tbSiO2Ppm.AllowBlank = False
        Me.tbSiO2Ppm.AllowDecimal = False
        Me.tbSiO2Ppm.AllowNegative = False
        Me.tbSiO2Ppm.BackColor = System.Drawing.Color.White
        Me.tbSiO2Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSiO2Ppm.CommaAsDecimal = False
        Me.tbSiO2Ppm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "SiO2Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbSiO2Ppm.DecimalPlaces = 2
        Me.tbSiO2Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSiO2Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSiO2Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbSiO2Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbSiO2Ppm.FixedDecimal = True
        Me.tbSiO2Ppm.Flashing = False
        Me.tbSiO2Ppm.FlashSecs = 5
        Me.tbSiO2Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSiO2Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbSiO2Ppm.frmLeft = Nothing
        Me.tbSiO2Ppm.frmRight = Nothing
        Me.tbSiO2Ppm.gbCalcResult = Nothing
        Me.tbSiO2Ppm.IsCalculated = False
        Me.tbSiO2Ppm.IsNumeric = True
        Me.tbSiO2Ppm.IsPermDisabled = False
        Me.tbSiO2Ppm.IsPrimary = False
        Me.tbSiO2Ppm.Location = New System.Drawing.Point(80, 183)
        Me.tbSiO2Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSiO2Ppm.Max = 9999999.0R
        Me.tbSiO2Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbSiO2Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbSiO2Ppm.MaxLength = 9
        Me.tbSiO2Ppm.mcMonthCalender = Nothing
        Me.tbSiO2Ppm.Min = 0.0R
        Me.tbSiO2Ppm.Name = "tbSiO2Ppm"
        Me.tbSiO2Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbSiO2Ppm.PreClickValidationPassed = False
        Me.tbSiO2Ppm.ReferenceTextBoxes = Nothing
        Me.tbSiO2Ppm.ResetValueAfterMessage = True
        Me.tbSiO2Ppm.ReverseMax = False
        Me.tbSiO2Ppm.ShowMaxError = True
        Me.tbSiO2Ppm.ShowMinError = True
        Me.tbSiO2Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbSiO2Ppm.TabIndex = 45
        Me.tbSiO2Ppm.Tag = "14"
        Me.tbSiO2Ppm.Text = "0.00"
        Me.tbSiO2Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSiO2Ppm.Value = 0.0R
        '
        'tbPO4PpmCaCO3
        '
        Me.tbPO4PpmCaCO3.AllowAboveMaximum = False
        Me.tbPO4PpmCaCO3.AllowBelowMinimum = False
        Me.tbPO4PpmCaCO3.AllowBlank = False
        Me.tbPO4PpmCaCO3.AllowDecimal = False
        Me.tbPO4PpmCaCO3.AllowNegative = False
        Me.tbPO4PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbPO4PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPO4PpmCaCO3.CommaAsDecimal = False
        Me.tbPO4PpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "PO4AsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbPO4PpmCaCO3.DecimalPlaces = 2
        Me.tbPO4PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPO4PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPO4PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPO4PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPO4PpmCaCO3.FixedDecimal = True
        Me.tbPO4PpmCaCO3.Flashing = False
        Me.tbPO4PpmCaCO3.FlashSecs = 5
        Me.tbPO4PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPO4PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPO4PpmCaCO3.frmLeft = Nothing
        Me.tbPO4PpmCaCO3.frmRight = Nothing
        Me.tbPO4PpmCaCO3.gbCalcResult = Nothing
        Me.tbPO4PpmCaCO3.IsCalculated = False
        Me.tbPO4PpmCaCO3.IsNumeric = True
        Me.tbPO4PpmCaCO3.IsPermDisabled = False
        Me.tbPO4PpmCaCO3.IsPrimary = False
        Me.tbPO4PpmCaCO3.Location = New System.Drawing.Point(169, 156)
        Me.tbPO4PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPO4PpmCaCO3.Max = 9999999.0R
        Me.tbPO4PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPO4PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPO4PpmCaCO3.MaxLength = 37627
        Me.tbPO4PpmCaCO3.mcMonthCalender = Nothing
        Me.tbPO4PpmCaCO3.Min = 0.0R
        Me.tbPO4PpmCaCO3.Name = "tbPO4PpmCaCO3"
        Me.tbPO4PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPO4PpmCaCO3.PreClickValidationPassed = False
        Me.tbPO4PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbPO4PpmCaCO3.ResetValueAfterMessage = True
        Me.tbPO4PpmCaCO3.ReverseMax = False
        Me.tbPO4PpmCaCO3.ShowMaxError = True
        Me.tbPO4PpmCaCO3.ShowMinError = True
        Me.tbPO4PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbPO4PpmCaCO3.TabIndex = 44
        Me.tbPO4PpmCaCO3.TabStop = False
        Me.tbPO4PpmCaCO3.Text = "0.00"
        Me.tbPO4PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPO4PpmCaCO3.Value = 0.0R
        '
        'tbPO4Ppm
        '
        Me.tbPO4Ppm.AllowAboveMaximum = False
        Me.tbPO4Ppm.AllowBelowMinimum = False
        Me.tbPO4Ppm.AllowBlank = False
        Me.tbPO4Ppm.AllowDecimal = False
        Me.tbPO4Ppm.AllowNegative = False
        Me.tbPO4Ppm.BackColor = System.Drawing.Color.White
        Me.tbPO4Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPO4Ppm.CommaAsDecimal = False
        Me.tbPO4Ppm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "PO4Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, "N1", "#0.00"))
        Me.tbPO4Ppm.DecimalPlaces = 2
        Me.tbPO4Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPO4Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPO4Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPO4Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPO4Ppm.FixedDecimal = True
        Me.tbPO4Ppm.Flashing = False
        Me.tbPO4Ppm.FlashSecs = 5
        Me.tbPO4Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPO4Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbPO4Ppm.frmLeft = Nothing
        Me.tbPO4Ppm.frmRight = Nothing
        Me.tbPO4Ppm.gbCalcResult = Nothing
        Me.tbPO4Ppm.IsCalculated = False
        Me.tbPO4Ppm.IsNumeric = True
        Me.tbPO4Ppm.IsPermDisabled = False
        Me.tbPO4Ppm.IsPrimary = False
        Me.tbPO4Ppm.Location = New System.Drawing.Point(80, 156)
        Me.tbPO4Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPO4Ppm.Max = 9999999.0R
        Me.tbPO4Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbPO4Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbPO4Ppm.MaxLength = 9
        Me.tbPO4Ppm.mcMonthCalender = Nothing
        Me.tbPO4Ppm.Min = 0.0R
        Me.tbPO4Ppm.Name = "tbPO4Ppm"
        Me.tbPO4Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbPO4Ppm.PreClickValidationPassed = False
        Me.tbPO4Ppm.ReferenceTextBoxes = Nothing
        Me.tbPO4Ppm.ResetValueAfterMessage = True
        Me.tbPO4Ppm.ReverseMax = False
        Me.tbPO4Ppm.ShowMaxError = True
        Me.tbPO4Ppm.ShowMinError = True
        Me.tbPO4Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbPO4Ppm.TabIndex = 43
        Me.tbPO4Ppm.Tag = "13"
        Me.tbPO4Ppm.Text = "0.00"
        Me.tbPO4Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPO4Ppm.Value = 0.0R
        '
        'tbNO3Ppm
        '
        Me.tbNO3Ppm.AllowAboveMaximum = False
        Me.tbNO3Ppm.AllowBelowMinimum = False
        Me.tbNO3Ppm.AllowBlank = False
        Me.tbNO3Ppm.AllowDecimal = False
        Me.tbNO3Ppm.AllowNegative = False
        Me.tbNO3Ppm.BackColor = System.Drawing.Color.White
        Me.tbNO3Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNO3Ppm.CommaAsDecimal = False
        Me.tbNO3Ppm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "NO3Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbNO3Ppm.DecimalPlaces = 2
        Me.tbNO3Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbNO3Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbNO3Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbNO3Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbNO3Ppm.FixedDecimal = True
        Me.tbNO3Ppm.Flashing = False
        Me.tbNO3Ppm.FlashSecs = 5
        Me.tbNO3Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNO3Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbNO3Ppm.frmLeft = Nothing
        Me.tbNO3Ppm.frmRight = Nothing
        Me.tbNO3Ppm.gbCalcResult = Nothing
        Me.tbNO3Ppm.IsCalculated = False
        Me.tbNO3Ppm.IsNumeric = True
        Me.tbNO3Ppm.IsPermDisabled = False
        Me.tbNO3Ppm.IsPrimary = False
        Me.tbNO3Ppm.Location = New System.Drawing.Point(80, 129)
        Me.tbNO3Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbNO3Ppm.Max = 9999999.0R
        Me.tbNO3Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbNO3Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbNO3Ppm.MaxLength = 9
        Me.tbNO3Ppm.mcMonthCalender = Nothing
        Me.tbNO3Ppm.Min = 0.0R
        Me.tbNO3Ppm.Name = "tbNO3Ppm"
        Me.tbNO3Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbNO3Ppm.PreClickValidationPassed = False
        Me.tbNO3Ppm.ReferenceTextBoxes = Nothing
        Me.tbNO3Ppm.ResetValueAfterMessage = True
        Me.tbNO3Ppm.ReverseMax = False
        Me.tbNO3Ppm.ShowMaxError = True
        Me.tbNO3Ppm.ShowMinError = True
        Me.tbNO3Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbNO3Ppm.TabIndex = 41
        Me.tbNO3Ppm.Tag = "12"
        Me.tbNO3Ppm.Text = "0.00"
        Me.tbNO3Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbNO3Ppm.Value = 0.0R
        '
        'tbFPpm
        '
        Me.tbFPpm.AllowAboveMaximum = False
        Me.tbFPpm.AllowBelowMinimum = False
        Me.tbFPpm.AllowBlank = False
        Me.tbFPpm.AllowDecimal = False
        Me.tbFPpm.AllowNegative = False
        Me.tbFPpm.BackColor = System.Drawing.Color.White
        Me.tbFPpm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFPpm.CommaAsDecimal = False
        Me.tbFPpm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "FPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbFPpm.DecimalPlaces = 2
        Me.tbFPpm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFPpm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFPpm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbFPpm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbFPpm.FixedDecimal = True
        Me.tbFPpm.Flashing = False
        Me.tbFPpm.FlashSecs = 5
        Me.tbFPpm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFPpm.ForeColor = System.Drawing.Color.Black
        Me.tbFPpm.frmLeft = Nothing
        Me.tbFPpm.frmRight = Nothing
        Me.tbFPpm.gbCalcResult = Nothing
        Me.tbFPpm.IsCalculated = False
        Me.tbFPpm.IsNumeric = True
        Me.tbFPpm.IsPermDisabled = False
        Me.tbFPpm.IsPrimary = False
        Me.tbFPpm.Location = New System.Drawing.Point(80, 102)
        Me.tbFPpm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbFPpm.Max = 9999999.0R
        Me.tbFPpm.Max2 = 1.7976931348623157E+308R
        Me.tbFPpm.Max3 = 1.7976931348623157E+308R
        Me.tbFPpm.MaxLength = 9
        Me.tbFPpm.mcMonthCalender = Nothing
        Me.tbFPpm.Min = 0.0R
        Me.tbFPpm.Name = "tbFPpm"
        Me.tbFPpm.NormalForeColor = System.Drawing.Color.Black
        Me.tbFPpm.PreClickValidationPassed = False
        Me.tbFPpm.ReferenceTextBoxes = Nothing
        Me.tbFPpm.ResetValueAfterMessage = True
        Me.tbFPpm.ReverseMax = False
        Me.tbFPpm.ShowMaxError = True
        Me.tbFPpm.ShowMinError = True
        Me.tbFPpm.Size = New System.Drawing.Size(73, 21)
        Me.tbFPpm.TabIndex = 39
        Me.tbFPpm.Tag = "11"
        Me.tbFPpm.Text = "0.00"
        Me.tbFPpm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFPpm.Value = 0.0R
        '
        'tbClPpm
        '
        Me.tbClPpm.AllowAboveMaximum = False
        Me.tbClPpm.AllowBelowMinimum = False
        Me.tbClPpm.AllowBlank = False
        Me.tbClPpm.AllowDecimal = False
        Me.tbClPpm.AllowNegative = False
        Me.tbClPpm.BackColor = System.Drawing.Color.White
        Me.tbClPpm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbClPpm.CommaAsDecimal = False
        Me.tbClPpm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "ClPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbClPpm.DecimalPlaces = 2
        Me.tbClPpm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbClPpm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbClPpm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbClPpm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbClPpm.FixedDecimal = True
        Me.tbClPpm.Flashing = False
        Me.tbClPpm.FlashSecs = 5
        Me.tbClPpm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbClPpm.ForeColor = System.Drawing.Color.Black
        Me.tbClPpm.frmLeft = Nothing
        Me.tbClPpm.frmRight = Nothing
        Me.tbClPpm.gbCalcResult = Nothing
        Me.tbClPpm.IsCalculated = False
        Me.tbClPpm.IsNumeric = True
        Me.tbClPpm.IsPermDisabled = False
        Me.tbClPpm.IsPrimary = False
        Me.tbClPpm.Location = New System.Drawing.Point(80, 75)
        Me.tbClPpm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbClPpm.Max = 9999999.0R
        Me.tbClPpm.Max2 = 1.7976931348623157E+308R
        Me.tbClPpm.Max3 = 1.7976931348623157E+308R
        Me.tbClPpm.MaxLength = 9
        Me.tbClPpm.mcMonthCalender = Nothing
        Me.tbClPpm.Min = 0.0R
        Me.tbClPpm.Name = "tbClPpm"
        Me.tbClPpm.NormalForeColor = System.Drawing.Color.Black
        Me.tbClPpm.PreClickValidationPassed = False
        Me.tbClPpm.ReferenceTextBoxes = Nothing
        Me.tbClPpm.ResetValueAfterMessage = True
        Me.tbClPpm.ReverseMax = False
        Me.tbClPpm.ShowMaxError = True
        Me.tbClPpm.ShowMinError = True
        Me.tbClPpm.Size = New System.Drawing.Size(73, 21)
        Me.tbClPpm.TabIndex = 37
        Me.tbClPpm.Tag = "10"
        Me.tbClPpm.Text = "0.00"
        Me.tbClPpm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbClPpm.Value = 0.0R
        '
        'lblHCO3
        '
        Me.lblHCO3.AutoSize = True
        Me.lblHCO3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblHCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHCO3.ForeColor = System.Drawing.Color.Black
        Me.lblHCO3.Location = New System.Drawing.Point(4, 17)
        Me.lblHCO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHCO3.Name = "lblHCO3"
        Me.lblHCO3.Size = New System.Drawing.Size(43, 27)
        Me.lblHCO3.TabIndex = 1013
        Me.lblHCO3.Text = "HCO3"
        Me.lblHCO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSO4
        '
        Me.lblSO4.AutoSize = True
        Me.lblSO4.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSO4.ForeColor = System.Drawing.Color.Black
        Me.lblSO4.Location = New System.Drawing.Point(4, 44)
        Me.lblSO4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSO4.Name = "lblSO4"
        Me.lblSO4.Size = New System.Drawing.Size(33, 27)
        Me.lblSO4.TabIndex = 1014
        Me.lblSO4.Text = "SO4"
        Me.lblSO4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCl
        '
        Me.lblCl.AutoSize = True
        Me.lblCl.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCl.ForeColor = System.Drawing.Color.Black
        Me.lblCl.Location = New System.Drawing.Point(4, 71)
        Me.lblCl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCl.Name = "lblCl"
        Me.lblCl.Size = New System.Drawing.Size(19, 27)
        Me.lblCl.TabIndex = 1015
        Me.lblCl.Text = "Cl"
        Me.lblCl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblF
        '
        Me.lblF.AutoSize = True
        Me.lblF.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblF.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblF.ForeColor = System.Drawing.Color.Black
        Me.lblF.Location = New System.Drawing.Point(4, 98)
        Me.lblF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblF.Name = "lblF"
        Me.lblF.Size = New System.Drawing.Size(14, 27)
        Me.lblF.TabIndex = 1016
        Me.lblF.Text = "F"
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNO3
        '
        Me.lblNO3.AutoSize = True
        Me.lblNO3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNO3.ForeColor = System.Drawing.Color.Black
        Me.lblNO3.Location = New System.Drawing.Point(4, 125)
        Me.lblNO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNO3.Name = "lblNO3"
        Me.lblNO3.Size = New System.Drawing.Size(34, 27)
        Me.lblNO3.TabIndex = 1017
        Me.lblNO3.Text = "NO3"
        Me.lblNO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPO4
        '
        Me.lblPO4.AutoSize = True
        Me.lblPO4.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPO4.ForeColor = System.Drawing.Color.Black
        Me.lblPO4.Location = New System.Drawing.Point(4, 152)
        Me.lblPO4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPO4.Name = "lblPO4"
        Me.lblPO4.Size = New System.Drawing.Size(33, 27)
        Me.lblPO4.TabIndex = 1018
        Me.lblPO4.Text = "PO4"
        Me.lblPO4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSiO2
        '
        Me.lblSiO2.AutoSize = True
        Me.lblSiO2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSiO2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSiO2.ForeColor = System.Drawing.Color.Black
        Me.lblSiO2.Location = New System.Drawing.Point(4, 179)
        Me.lblSiO2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSiO2.Name = "lblSiO2"
        Me.lblSiO2.Size = New System.Drawing.Size(36, 27)
        Me.lblSiO2.TabIndex = 1019
        Me.lblSiO2.Text = "SiO2"
        Me.lblSiO2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblB
        '
        Me.lblB.AutoSize = True
        Me.lblB.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblB.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblB.ForeColor = System.Drawing.Color.Black
        Me.lblB.Location = New System.Drawing.Point(4, 206)
        Me.lblB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblB.Name = "lblB"
        Me.lblB.Size = New System.Drawing.Size(15, 27)
        Me.lblB.TabIndex = 1019
        Me.lblB.Text = "B"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAnion
        '
        Me.lblAnion.AutoSize = True
        Me.lblAnion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblAnion.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnion.ForeColor = System.Drawing.Color.Black
        Me.lblAnion.Location = New System.Drawing.Point(80, 0)
        Me.lblAnion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnion.Name = "lblAnion"
        Me.lblAnion.Size = New System.Drawing.Size(81, 16)
        Me.lblAnion.TabIndex = 1022
        Me.lblAnion.Text = "mg/l"
        Me.lblAnion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAnionCO3
        '
        Me.lblAnionCO3.AutoSize = True
        Me.lblAnionCO3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAnionCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnionCO3.ForeColor = System.Drawing.Color.Black
        Me.lblAnionCO3.Location = New System.Drawing.Point(169, 0)
        Me.lblAnionCO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnionCO3.Name = "lblAnionCO3"
        Me.lblAnionCO3.Size = New System.Drawing.Size(82, 16)
        Me.lblAnionCO3.TabIndex = 1023
        Me.lblAnionCO3.Text = "mg/l CaCO3"
        Me.lblAnionCO3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbHCO3Ppm
        '
        Me.tbHCO3Ppm.AllowAboveMaximum = False
        Me.tbHCO3Ppm.AllowBelowMinimum = False
        Me.tbHCO3Ppm.AllowBlank = False
        Me.tbHCO3Ppm.AllowDecimal = False
        Me.tbHCO3Ppm.AllowNegative = False
        Me.tbHCO3Ppm.BackColor = System.Drawing.Color.White
        Me.tbHCO3Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbHCO3Ppm.CommaAsDecimal = False
        Me.tbHCO3Ppm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "HCO3Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbHCO3Ppm.DecimalPlaces = 3
        Me.tbHCO3Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbHCO3Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbHCO3Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbHCO3Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbHCO3Ppm.FixedDecimal = True
        Me.tbHCO3Ppm.Flashing = False
        Me.tbHCO3Ppm.FlashSecs = 5
        Me.tbHCO3Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHCO3Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbHCO3Ppm.frmLeft = Nothing
        Me.tbHCO3Ppm.frmRight = Nothing
        Me.tbHCO3Ppm.gbCalcResult = Nothing
        Me.tbHCO3Ppm.IsCalculated = False
        Me.tbHCO3Ppm.IsNumeric = True
        Me.tbHCO3Ppm.IsPermDisabled = False
        Me.tbHCO3Ppm.IsPrimary = False
        Me.tbHCO3Ppm.Location = New System.Drawing.Point(80, 21)
        Me.tbHCO3Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbHCO3Ppm.Max = 9999999.0R
        Me.tbHCO3Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbHCO3Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbHCO3Ppm.MaxLength = 9
        Me.tbHCO3Ppm.mcMonthCalender = Nothing
        Me.tbHCO3Ppm.Min = 0.0R
        Me.tbHCO3Ppm.Name = "tbHCO3Ppm"
        Me.tbHCO3Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbHCO3Ppm.PreClickValidationPassed = False
        Me.tbHCO3Ppm.ReferenceTextBoxes = Nothing
        Me.tbHCO3Ppm.ResetValueAfterMessage = True
        Me.tbHCO3Ppm.ReverseMax = False
        Me.tbHCO3Ppm.ShowMaxError = True
        Me.tbHCO3Ppm.ShowMinError = True
        Me.tbHCO3Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbHCO3Ppm.TabIndex = 33
        Me.tbHCO3Ppm.Tag = "8"
        Me.tbHCO3Ppm.Text = "0.100"
        Me.tbHCO3Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbHCO3Ppm.Value = 0.1!
        '
        'tbHCO3PpmCaCO3
        '
        Me.tbHCO3PpmCaCO3.AllowAboveMaximum = False
        Me.tbHCO3PpmCaCO3.AllowBelowMinimum = False
        Me.tbHCO3PpmCaCO3.AllowBlank = False
        Me.tbHCO3PpmCaCO3.AllowDecimal = False
        Me.tbHCO3PpmCaCO3.AllowNegative = False
        Me.tbHCO3PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbHCO3PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbHCO3PpmCaCO3.CommaAsDecimal = False
        Me.tbHCO3PpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "HCO3AsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbHCO3PpmCaCO3.DecimalPlaces = 2
        Me.tbHCO3PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbHCO3PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbHCO3PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbHCO3PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbHCO3PpmCaCO3.FixedDecimal = True
        Me.tbHCO3PpmCaCO3.Flashing = False
        Me.tbHCO3PpmCaCO3.FlashSecs = 5
        Me.tbHCO3PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbHCO3PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbHCO3PpmCaCO3.frmLeft = Nothing
        Me.tbHCO3PpmCaCO3.frmRight = Nothing
        Me.tbHCO3PpmCaCO3.gbCalcResult = Nothing
        Me.tbHCO3PpmCaCO3.IsCalculated = False
        Me.tbHCO3PpmCaCO3.IsNumeric = True
        Me.tbHCO3PpmCaCO3.IsPermDisabled = False
        Me.tbHCO3PpmCaCO3.IsPrimary = False
        Me.tbHCO3PpmCaCO3.Location = New System.Drawing.Point(169, 21)
        Me.tbHCO3PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbHCO3PpmCaCO3.Max = 9999999.0R
        Me.tbHCO3PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbHCO3PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbHCO3PpmCaCO3.MaxLength = 37627
        Me.tbHCO3PpmCaCO3.mcMonthCalender = Nothing
        Me.tbHCO3PpmCaCO3.Min = 0.0R
        Me.tbHCO3PpmCaCO3.Name = "tbHCO3PpmCaCO3"
        Me.tbHCO3PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbHCO3PpmCaCO3.PreClickValidationPassed = False
        Me.tbHCO3PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbHCO3PpmCaCO3.ResetValueAfterMessage = True
        Me.tbHCO3PpmCaCO3.ReverseMax = False
        Me.tbHCO3PpmCaCO3.ShowMaxError = True
        Me.tbHCO3PpmCaCO3.ShowMinError = True
        Me.tbHCO3PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbHCO3PpmCaCO3.TabIndex = 34
        Me.tbHCO3PpmCaCO3.TabStop = False
        Me.tbHCO3PpmCaCO3.Text = "0.00"
        Me.tbHCO3PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbHCO3PpmCaCO3.Value = 0.0R
        '
        'tbSO4Ppm
        '
        Me.tbSO4Ppm.AllowAboveMaximum = False
        Me.tbSO4Ppm.AllowBelowMinimum = False
        Me.tbSO4Ppm.AllowBlank = False
        Me.tbSO4Ppm.AllowDecimal = False
        Me.tbSO4Ppm.AllowNegative = False
        Me.tbSO4Ppm.BackColor = System.Drawing.Color.White
        Me.tbSO4Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSO4Ppm.CommaAsDecimal = False
        Me.tbSO4Ppm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "SO4Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbSO4Ppm.DecimalPlaces = 2
        Me.tbSO4Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSO4Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSO4Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbSO4Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbSO4Ppm.FixedDecimal = True
        Me.tbSO4Ppm.Flashing = False
        Me.tbSO4Ppm.FlashSecs = 5
        Me.tbSO4Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSO4Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbSO4Ppm.frmLeft = Nothing
        Me.tbSO4Ppm.frmRight = Nothing
        Me.tbSO4Ppm.gbCalcResult = Nothing
        Me.tbSO4Ppm.IsCalculated = False
        Me.tbSO4Ppm.IsNumeric = True
        Me.tbSO4Ppm.IsPermDisabled = False
        Me.tbSO4Ppm.IsPrimary = False
        Me.tbSO4Ppm.Location = New System.Drawing.Point(80, 48)
        Me.tbSO4Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSO4Ppm.Max = 9999999.0R
        Me.tbSO4Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbSO4Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbSO4Ppm.MaxLength = 9
        Me.tbSO4Ppm.mcMonthCalender = Nothing
        Me.tbSO4Ppm.Min = 0.0R
        Me.tbSO4Ppm.Name = "tbSO4Ppm"
        Me.tbSO4Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbSO4Ppm.PreClickValidationPassed = False
        Me.tbSO4Ppm.ReferenceTextBoxes = Nothing
        Me.tbSO4Ppm.ResetValueAfterMessage = True
        Me.tbSO4Ppm.ReverseMax = False
        Me.tbSO4Ppm.ShowMaxError = True
        Me.tbSO4Ppm.ShowMinError = True
        Me.tbSO4Ppm.Size = New System.Drawing.Size(73, 21)
        Me.tbSO4Ppm.TabIndex = 35
        Me.tbSO4Ppm.Tag = "9"
        Me.tbSO4Ppm.Text = "0.00"
        Me.tbSO4Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSO4Ppm.Value = 0.0R
        '
        'tbSO4PpmCaCO3
        '
        Me.tbSO4PpmCaCO3.AllowAboveMaximum = False
        Me.tbSO4PpmCaCO3.AllowBelowMinimum = False
        Me.tbSO4PpmCaCO3.AllowBlank = False
        Me.tbSO4PpmCaCO3.AllowDecimal = False
        Me.tbSO4PpmCaCO3.AllowNegative = False
        Me.tbSO4PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbSO4PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSO4PpmCaCO3.CommaAsDecimal = False
        Me.tbSO4PpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "SO4AsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbSO4PpmCaCO3.DecimalPlaces = 2
        Me.tbSO4PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSO4PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSO4PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbSO4PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbSO4PpmCaCO3.FixedDecimal = True
        Me.tbSO4PpmCaCO3.Flashing = False
        Me.tbSO4PpmCaCO3.FlashSecs = 5
        Me.tbSO4PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSO4PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbSO4PpmCaCO3.frmLeft = Nothing
        Me.tbSO4PpmCaCO3.frmRight = Nothing
        Me.tbSO4PpmCaCO3.gbCalcResult = Nothing
        Me.tbSO4PpmCaCO3.IsCalculated = False
        Me.tbSO4PpmCaCO3.IsNumeric = True
        Me.tbSO4PpmCaCO3.IsPermDisabled = False
        Me.tbSO4PpmCaCO3.IsPrimary = False
        Me.tbSO4PpmCaCO3.Location = New System.Drawing.Point(169, 48)
        Me.tbSO4PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSO4PpmCaCO3.Max = 9999999.0R
        Me.tbSO4PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbSO4PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbSO4PpmCaCO3.MaxLength = 37627
        Me.tbSO4PpmCaCO3.mcMonthCalender = Nothing
        Me.tbSO4PpmCaCO3.Min = 0.0R
        Me.tbSO4PpmCaCO3.Name = "tbSO4PpmCaCO3"
        Me.tbSO4PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbSO4PpmCaCO3.PreClickValidationPassed = False
        Me.tbSO4PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbSO4PpmCaCO3.ResetValueAfterMessage = True
        Me.tbSO4PpmCaCO3.ReverseMax = False
        Me.tbSO4PpmCaCO3.ShowMaxError = True
        Me.tbSO4PpmCaCO3.ShowMinError = True
        Me.tbSO4PpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbSO4PpmCaCO3.TabIndex = 36
        Me.tbSO4PpmCaCO3.TabStop = False
        Me.tbSO4PpmCaCO3.Text = "0.00"
        Me.tbSO4PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSO4PpmCaCO3.Value = 0.0R
        '
        'tbClPpmCaCO3
        '
        Me.tbClPpmCaCO3.AllowAboveMaximum = False
        Me.tbClPpmCaCO3.AllowBelowMinimum = False
        Me.tbClPpmCaCO3.AllowBlank = False
        Me.tbClPpmCaCO3.AllowDecimal = False
        Me.tbClPpmCaCO3.AllowNegative = False
        Me.tbClPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbClPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbClPpmCaCO3.CommaAsDecimal = False
        Me.tbClPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "ClAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbClPpmCaCO3.DecimalPlaces = 2
        Me.tbClPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbClPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbClPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbClPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbClPpmCaCO3.FixedDecimal = True
        Me.tbClPpmCaCO3.Flashing = False
        Me.tbClPpmCaCO3.FlashSecs = 5
        Me.tbClPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbClPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbClPpmCaCO3.frmLeft = Nothing
        Me.tbClPpmCaCO3.frmRight = Nothing
        Me.tbClPpmCaCO3.gbCalcResult = Nothing
        Me.tbClPpmCaCO3.IsCalculated = False
        Me.tbClPpmCaCO3.IsNumeric = True
        Me.tbClPpmCaCO3.IsPermDisabled = False
        Me.tbClPpmCaCO3.IsPrimary = False
        Me.tbClPpmCaCO3.Location = New System.Drawing.Point(169, 75)
        Me.tbClPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbClPpmCaCO3.Max = 9999999.0R
        Me.tbClPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbClPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbClPpmCaCO3.MaxLength = 37627
        Me.tbClPpmCaCO3.mcMonthCalender = Nothing
        Me.tbClPpmCaCO3.Min = 0.0R
        Me.tbClPpmCaCO3.Name = "tbClPpmCaCO3"
        Me.tbClPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbClPpmCaCO3.PreClickValidationPassed = False
        Me.tbClPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbClPpmCaCO3.ResetValueAfterMessage = True
        Me.tbClPpmCaCO3.ReverseMax = False
        Me.tbClPpmCaCO3.ShowMaxError = True
        Me.tbClPpmCaCO3.ShowMinError = True
        Me.tbClPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbClPpmCaCO3.TabIndex = 38
        Me.tbClPpmCaCO3.TabStop = False
        Me.tbClPpmCaCO3.Text = "0.00"
        Me.tbClPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbClPpmCaCO3.Value = 0.0R
        '
        'tbFPpmCaCO3
        '
        Me.tbFPpmCaCO3.AllowAboveMaximum = False
        Me.tbFPpmCaCO3.AllowBelowMinimum = False
        Me.tbFPpmCaCO3.AllowBlank = False
        Me.tbFPpmCaCO3.AllowDecimal = False
        Me.tbFPpmCaCO3.AllowNegative = False
        Me.tbFPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbFPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFPpmCaCO3.CommaAsDecimal = False
        Me.tbFPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "FAsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbFPpmCaCO3.DecimalPlaces = 2
        Me.tbFPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbFPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbFPpmCaCO3.FixedDecimal = True
        Me.tbFPpmCaCO3.Flashing = False
        Me.tbFPpmCaCO3.FlashSecs = 5
        Me.tbFPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbFPpmCaCO3.frmLeft = Nothing
        Me.tbFPpmCaCO3.frmRight = Nothing
        Me.tbFPpmCaCO3.gbCalcResult = Nothing
        Me.tbFPpmCaCO3.IsCalculated = False
        Me.tbFPpmCaCO3.IsNumeric = True
        Me.tbFPpmCaCO3.IsPermDisabled = False
        Me.tbFPpmCaCO3.IsPrimary = False
        Me.tbFPpmCaCO3.Location = New System.Drawing.Point(169, 102)
        Me.tbFPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbFPpmCaCO3.Max = 9999999.0R
        Me.tbFPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbFPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbFPpmCaCO3.MaxLength = 37627
        Me.tbFPpmCaCO3.mcMonthCalender = Nothing
        Me.tbFPpmCaCO3.Min = 0.0R
        Me.tbFPpmCaCO3.Name = "tbFPpmCaCO3"
        Me.tbFPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbFPpmCaCO3.PreClickValidationPassed = False
        Me.tbFPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbFPpmCaCO3.ResetValueAfterMessage = True
        Me.tbFPpmCaCO3.ReverseMax = False
        Me.tbFPpmCaCO3.ShowMaxError = True
        Me.tbFPpmCaCO3.ShowMinError = True
        Me.tbFPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbFPpmCaCO3.TabIndex = 40
        Me.tbFPpmCaCO3.TabStop = False
        Me.tbFPpmCaCO3.Text = "0.00"
        Me.tbFPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFPpmCaCO3.Value = 0.0R
        '
        'tbNO3PpmCaCO3
        '
        Me.tbNO3PpmCaCO3.AllowAboveMaximum = False
        Me.tbNO3PpmCaCO3.AllowBelowMinimum = False
        Me.tbNO3PpmCaCO3.AllowBlank = False
        Me.tbNO3PpmCaCO3.AllowDecimal = False
        Me.tbNO3PpmCaCO3.AllowNegative = False
        Me.tbNO3PpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbNO3PpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNO3PpmCaCO3.CommaAsDecimal = False
        Me.tbNO3PpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "NO3AsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        Me.tbNO3PpmCaCO3.DecimalPlaces = 2
        Me.tbNO3PpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbNO3PpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbNO3PpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbNO3PpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbNO3PpmCaCO3.FixedDecimal = True
        Me.tbNO3PpmCaCO3.Flashing = False
        Me.tbNO3PpmCaCO3.FlashSecs = 5
        Me.tbNO3PpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNO3PpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbNO3PpmCaCO3.frmLeft = Nothing
        Me.tbNO3PpmCaCO3.frmRight = Nothing
        Me.tbNO3PpmCaCO3.gbCalcResult = Nothing
        Me.tbNO3PpmCaCO3.IsCalculated = False
        Me.tbNO3PpmCaCO3.IsNumeric = True
        Me.tbNO3PpmCaCO3.IsPermDisabled = False
        Me.tbNO3PpmCaCO3.IsPrimary = False
        Me.tbNO3PpmCaCO3.Location = New System.Drawing.Point(169, 129)
        Me.tbNO3PpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbNO3PpmCaCO3.Max = 9999999.0R
        Me.tbNO3PpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbNO3PpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbNO3PpmCaCO3.MaxLength = 37627
        Me.tbNO3PpmCaCO3.mcMonthCalender = Nothing
        Me.tbNO3PpmCaCO3.Min = 0.0R
    End Sub


End Class
