Partial Public Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.tbTotalCationPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTotalCationPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTotalCationPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbTotalCationPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbTotalCationPpmCaCO3.FixedDecimal = True
        Me.tbTotalCationPpmCaCO3.Flashing = False
        Me.tbTotalCationPpmCaCO3.FlashSecs = 5
        Me.tbTotalCationPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalCationPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbTotalCationPpmCaCO3.frmLeft = Nothing
        Me.tbTotalCationPpmCaCO3.frmRight = Nothing
        Me.tbTotalCationPpmCaCO3.gbCalcResult = Nothing
        Me.tbTotalCationPpmCaCO3.IsCalculated = False
        Me.tbTotalCationPpmCaCO3.IsNumeric = True
        Me.tbTotalCationPpmCaCO3.IsPermDisabled = False
        Me.tbTotalCationPpmCaCO3.IsPrimary = False
        Me.tbTotalCationPpmCaCO3.Location = New System.Drawing.Point(179, 396)
        Me.tbTotalCationPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbTotalCationPpmCaCO3.Max = 9999999.0R
        Me.tbTotalCationPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbTotalCationPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbTotalCationPpmCaCO3.MaxLength = 37627
        Me.tbTotalCationPpmCaCO3.mcMonthCalender = Nothing
        Me.tbTotalCationPpmCaCO3.Min = 0.0R
        Me.tbTotalCationPpmCaCO3.Name = "tbTotalCationPpmCaCO3"
        Me.tbTotalCationPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbTotalCationPpmCaCO3.PreClickValidationPassed = False
        Me.tbTotalCationPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbTotalCationPpmCaCO3.ResetValueAfterMessage = True
        Me.tbTotalCationPpmCaCO3.ReverseMax = False
        Me.tbTotalCationPpmCaCO3.ShowMaxError = True
        Me.tbTotalCationPpmCaCO3.ShowMinError = True
        Me.tbTotalCationPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbTotalCationPpmCaCO3.TabIndex = 1056
        Me.tbTotalCationPpmCaCO3.TabStop = False
        Me.tbTotalCationPpmCaCO3.Text = "0.00"
        Me.tbTotalCationPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTotalCationPpmCaCO3.Value = 0.0R
        '
        'ClsBaseCationsBindingSource
        '
        Me.ClsBaseCationsBindingSource.DataSource = GetType(clsBaseCations)
        '
        'gbSaturation
        '
        Me.gbSaturation.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbSaturation.BackgroundImage = My.Resources.Resources.Saturations
        Me.gbSaturation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbSaturation.Controls.Add(Me.lblSaturationsHeader)
        Me.gbSaturation.Controls.Add(Me.tlpAnaCalc)
        Me.gbSaturation.ForeColor = System.Drawing.Color.White
        Me.gbSaturation.Location = New System.Drawing.Point(10, 450)
        Me.gbSaturation.Margin = New System.Windows.Forms.Padding(4)
        Me.gbSaturation.Name = "gbSaturation"
        Me.gbSaturation.Size = New System.Drawing.Size(549, 187)
        Me.gbSaturation.TabIndex = 1054
        '
        'lblSaturationsHeader
        '
        Me.lblSaturationsHeader.AutoSize = True
        Me.lblSaturationsHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblSaturationsHeader.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSaturationsHeader.Location = New System.Drawing.Point(13, 4)
        Me.lblSaturationsHeader.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSaturationsHeader.Name = "lblSaturationsHeader"
        Me.lblSaturationsHeader.Size = New System.Drawing.Size(103, 18)
        Me.lblSaturationsHeader.TabIndex = 1065
        Me.lblSaturationsHeader.Text = "Saturations"
        '
        'tlpAnaCalc
        '
        Me.tlpAnaCalc.BackColor = System.Drawing.Color.Transparent
        Me.tlpAnaCalc.ColumnCount = 6
        Me.tlpAnaCalc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 139.0!))
        Me.tlpAnaCalc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.tlpAnaCalc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.tlpAnaCalc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 69.0!))
        Me.tlpAnaCalc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.tlpAnaCalc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.tlpAnaCalc.Controls.Add(Me.tbAnaCCPP, 1, 3)
        Me.tlpAnaCalc.Controls.Add(Me.LsLabel32, 0, 3)
        Me.tlpAnaCalc.Controls.Add(Me.lblBaSO4Sat, 3, 1)
        Me.tlpAnaCalc.Controls.Add(Me.lblCaSO4Sat, 3, 0)
        Me.tlpAnaCalc.Controls.Add(Me.tbCalculatedTDS, 1, 0)
        Me.tlpAnaCalc.Controls.Add(Me.lblCalculatedTDS, 0, 0)
        Me.tlpAnaCalc.Controls.Add(Me.lblCalPpm, 2, 0)
        Me.tlpAnaCalc.Controls.Add(Me.lblBaSO4Unit, 5, 3)
        Me.tlpAnaCalc.Controls.Add(Me.lblCaSO4Unit, 5, 0)
        Me.tlpAnaCalc.Controls.Add(Me.tbBaSO4Sat, 4, 1)
        Me.tlpAnaCalc.Controls.Add(Me.tbCaSO4Sat, 4, 0)
        Me.tlpAnaCalc.Controls.Add(Me.lblSrSO4Sat, 3, 2)
        Me.tlpAnaCalc.Controls.Add(Me.lblSrSO4Unit, 5, 2)
        Me.tlpAnaCalc.Controls.Add(Me.lblCaF2Unit, 5, 1)
        Me.tlpAnaCalc.Controls.Add(Me.tbSrSO4Sat, 4, 2)
        Me.tlpAnaCalc.Controls.Add(Me.lblSilicaSat, 3, 4)
        Me.tlpAnaCalc.Controls.Add(Me.tbSilicaSat, 4, 4)
        Me.tlpAnaCalc.Controls.Add(Me.lblSilicaUnit, 5, 4)
        Me.tlpAnaCalc.Controls.Add(Me.lblCaF2Sat, 3, 3)
        Me.tlpAnaCalc.Controls.Add(Me.tbCaF2Sat, 4, 3)
        Me.tlpAnaCalc.Controls.Add(Me.tbAnaLangelier, 1, 4)
        Me.tlpAnaCalc.Controls.Add(Me.lblAnaLangelier, 0, 4)
        Me.tlpAnaCalc.Controls.Add(Me.lblOsmoticPressure, 0, 1)
        Me.tlpAnaCalc.Controls.Add(Me.tbOsmoticPressure, 1, 1)
        Me.tlpAnaCalc.Controls.Add(Me.lblOsmoPressureUnit, 2, 1)
        Me.tlpAnaCalc.Controls.Add(Me.lblPO4Sat, 0, 2)
        Me.tlpAnaCalc.Controls.Add(Me.tbCaPO4Sat, 1, 2)
        Me.tlpAnaCalc.Controls.Add(Me.lblAnaCCPPUnit, 2, 3)
        Me.tlpAnaCalc.Location = New System.Drawing.Point(13, 34)
        Me.tlpAnaCalc.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpAnaCalc.Name = "tlpAnaCalc"
        Me.tlpAnaCalc.RowCount = 5
        Me.tlpAnaCalc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnaCalc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnaCalc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnaCalc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnaCalc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpAnaCalc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpAnaCalc.Size = New System.Drawing.Size(526, 144)
        Me.tlpAnaCalc.TabIndex = 40
        '
        'tbAnaCCPP
        '
        Me.tbAnaCCPP.AllowAboveMaximum = False
        Me.tbAnaCCPP.AllowBelowMinimum = False
        Me.tbAnaCCPP.AllowBlank = False
        Me.tbAnaCCPP.AllowDecimal = False
        Me.tbAnaCCPP.AllowNegative = False
        Me.tbAnaCCPP.BackColor = System.Drawing.Color.White
        Me.tbAnaCCPP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAnaCCPP.CommaAsDecimal = False
        Me.tbAnaCCPP.DecimalPlaces = 2
        Me.tbAnaCCPP.Enabled = False
        Me.tbAnaCCPP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAnaCCPP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAnaCCPP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAnaCCPP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAnaCCPP.FixedDecimal = True
        Me.tbAnaCCPP.Flashing = False
        Me.tbAnaCCPP.FlashSecs = 5
        Me.tbAnaCCPP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnaCCPP.ForeColor = System.Drawing.Color.Black
        Me.tbAnaCCPP.frmLeft = Nothing
        Me.tbAnaCCPP.frmRight = Nothing
        Me.tbAnaCCPP.gbCalcResult = Nothing
        Me.tbAnaCCPP.IsCalculated = False
        Me.tbAnaCCPP.IsNumeric = True
        Me.tbAnaCCPP.IsPermDisabled = False
        Me.tbAnaCCPP.IsPrimary = False
        Me.tbAnaCCPP.Location = New System.Drawing.Point(143, 85)
        Me.tbAnaCCPP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAnaCCPP.Max = 850.0R
        Me.tbAnaCCPP.Max2 = 1.7976931348623157E+308R
        Me.tbAnaCCPP.Max3 = 1.7976931348623157E+308R
        Me.tbAnaCCPP.mcMonthCalender = Nothing
        Me.tbAnaCCPP.Min = -9999999.0R
        Me.tbAnaCCPP.Name = "tbAnaCCPP"
        Me.tbAnaCCPP.NormalForeColor = System.Drawing.Color.Black
        Me.tbAnaCCPP.PreClickValidationPassed = False
        Me.tbAnaCCPP.ReferenceTextBoxes = Nothing
        Me.tbAnaCCPP.ResetValueAfterMessage = True
        Me.tbAnaCCPP.ReverseMax = False
        Me.tbAnaCCPP.ShowMaxError = True
        Me.tbAnaCCPP.ShowMinError = True
        Me.tbAnaCCPP.Size = New System.Drawing.Size(73, 21)
        Me.tbAnaCCPP.TabIndex = 1063
        Me.tbAnaCCPP.TabStop = False
        Me.tbAnaCCPP.Text = "0.00"
        Me.tbAnaCCPP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAnaCCPP.Value = 0.0R
        '
        'LsLabel32
        '
        Me.LsLabel32.AutoSize = True
        Me.LsLabel32.Dock = System.Windows.Forms.DockStyle.Left
        Me.LsLabel32.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel32.ForeColor = System.Drawing.Color.Black
        Me.LsLabel32.Location = New System.Drawing.Point(4, 81)
        Me.LsLabel32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel32.Name = "LsLabel32"
        Me.LsLabel32.Size = New System.Drawing.Size(41, 27)
        Me.LsLabel32.TabIndex = 1044
        Me.LsLabel32.Text = "CCPP"
        Me.LsLabel32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBaSO4Sat
        '
        Me.lblBaSO4Sat.AutoSize = True
        Me.lblBaSO4Sat.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBaSO4Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaSO4Sat.ForeColor = System.Drawing.Color.Black
        Me.lblBaSO4Sat.Location = New System.Drawing.Point(353, 27)
        Me.lblBaSO4Sat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBaSO4Sat.Name = "lblBaSO4Sat"
        Me.lblBaSO4Sat.Size = New System.Drawing.Size(49, 27)
        Me.lblBaSO4Sat.TabIndex = 1033
        Me.lblBaSO4Sat.Text = "BaSO4"
        Me.lblBaSO4Sat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaSO4Sat
        '
        Me.lblCaSO4Sat.AutoSize = True
        Me.lblCaSO4Sat.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCaSO4Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaSO4Sat.ForeColor = System.Drawing.Color.Black
        Me.lblCaSO4Sat.Location = New System.Drawing.Point(353, 0)
        Me.lblCaSO4Sat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCaSO4Sat.Name = "lblCaSO4Sat"
        Me.lblCaSO4Sat.Size = New System.Drawing.Size(50, 27)
        Me.lblCaSO4Sat.TabIndex = 1032
        Me.lblCaSO4Sat.Text = "CaSO4"
        Me.lblCaSO4Sat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalculatedTDS
        '
        Me.tbCalculatedTDS.AllowAboveMaximum = False
        Me.tbCalculatedTDS.AllowBelowMinimum = False
        Me.tbCalculatedTDS.AllowBlank = False
        Me.tbCalculatedTDS.AllowDecimal = False
        Me.tbCalculatedTDS.AllowNegative = False
        Me.tbCalculatedTDS.BackColor = System.Drawing.Color.White
        Me.tbCalculatedTDS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalculatedTDS.CommaAsDecimal = False
        Me.tbCalculatedTDS.DecimalPlaces = 3
        Me.tbCalculatedTDS.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalculatedTDS.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalculatedTDS.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalculatedTDS.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalculatedTDS.FixedDecimal = False
        Me.tbCalculatedTDS.Flashing = False
        Me.tbCalculatedTDS.FlashSecs = 5
        Me.tbCalculatedTDS.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalculatedTDS.ForeColor = System.Drawing.Color.Black
        Me.tbCalculatedTDS.frmLeft = Nothing
        Me.tbCalculatedTDS.frmRight = Nothing
        Me.tbCalculatedTDS.gbCalcResult = Nothing
        Me.tbCalculatedTDS.IsCalculated = False
        Me.tbCalculatedTDS.IsNumeric = True
        Me.tbCalculatedTDS.IsPermDisabled = False
        Me.tbCalculatedTDS.IsPrimary = False
        Me.tbCalculatedTDS.Location = New System.Drawing.Point(143, 4)
        Me.tbCalculatedTDS.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalculatedTDS.Max = 999999999999999.0R
        Me.tbCalculatedTDS.Max2 = 1.7976931348623157E+308R
        Me.tbCalculatedTDS.Max3 = 1.7976931348623157E+308R
        Me.tbCalculatedTDS.mcMonthCalender = Nothing
        Me.tbCalculatedTDS.Min = 0.0R
        Me.tbCalculatedTDS.Name = "tbCalculatedTDS"
        Me.tbCalculatedTDS.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalculatedTDS.PreClickValidationPassed = False
        Me.tbCalculatedTDS.ReferenceTextBoxes = Nothing
        Me.tbCalculatedTDS.ResetValueAfterMessage = True
        Me.tbCalculatedTDS.ReverseMax = False
        Me.tbCalculatedTDS.ShowMaxError = True
        Me.tbCalculatedTDS.ShowMinError = True
        Me.tbCalculatedTDS.Size = New System.Drawing.Size(73, 21)
        Me.tbCalculatedTDS.TabIndex = 106
        Me.tbCalculatedTDS.Text = "0.100"
        Me.tbCalculatedTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalculatedTDS.Value = 0.1R
        '
        'lblCalculatedTDS
        '
        Me.lblCalculatedTDS.AutoSize = True
        Me.lblCalculatedTDS.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCalculatedTDS.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalculatedTDS.ForeColor = System.Drawing.Color.Black
        Me.lblCalculatedTDS.Location = New System.Drawing.Point(4, 0)
        Me.lblCalculatedTDS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalculatedTDS.Name = "lblCalculatedTDS"
        Me.lblCalculatedTDS.Size = New System.Drawing.Size(101, 27)
        Me.lblCalculatedTDS.TabIndex = 1027
        Me.lblCalculatedTDS.Text = "Calculated TDS"
        Me.lblCalculatedTDS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalPpm
        '
        Me.lblCalPpm.AutoSize = True
        Me.lblCalPpm.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCalPpm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalPpm.ForeColor = System.Drawing.Color.Black
        Me.lblCalPpm.Location = New System.Drawing.Point(228, 0)
        Me.lblCalPpm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalPpm.Name = "lblCalPpm"
        Me.lblCalPpm.Size = New System.Drawing.Size(34, 27)
        Me.lblCalPpm.TabIndex = 1031
        Me.lblCalPpm.Text = "mg/l"
        Me.lblCalPpm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBaSO4Unit
        '
        Me.lblBaSO4Unit.AutoSize = True
        Me.lblBaSO4Unit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBaSO4Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBaSO4Unit.ForeColor = System.Drawing.Color.Black
        Me.lblBaSO4Unit.Location = New System.Drawing.Point(503, 81)
        Me.lblBaSO4Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBaSO4Unit.Name = "lblBaSO4Unit"
        Me.lblBaSO4Unit.Size = New System.Drawing.Size(20, 27)
        Me.lblBaSO4Unit.TabIndex = 1041
        Me.lblBaSO4Unit.Text = "%"
        Me.lblBaSO4Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaSO4Unit
        '
        Me.lblCaSO4Unit.AutoSize = True
        Me.lblCaSO4Unit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCaSO4Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaSO4Unit.ForeColor = System.Drawing.Color.Black
        Me.lblCaSO4Unit.Location = New System.Drawing.Point(503, 0)
        Me.lblCaSO4Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCaSO4Unit.Name = "lblCaSO4Unit"
        Me.lblCaSO4Unit.Size = New System.Drawing.Size(20, 27)
        Me.lblCaSO4Unit.TabIndex = 1038
        Me.lblCaSO4Unit.Text = "%"
        Me.lblCaSO4Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbBaSO4Sat
        '
        Me.tbBaSO4Sat.AllowAboveMaximum = False
        Me.tbBaSO4Sat.AllowBelowMinimum = False
        Me.tbBaSO4Sat.AllowBlank = False
        Me.tbBaSO4Sat.AllowDecimal = False
        Me.tbBaSO4Sat.AllowNegative = False
        Me.tbBaSO4Sat.BackColor = System.Drawing.Color.White
        Me.tbBaSO4Sat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBaSO4Sat.CommaAsDecimal = False
        Me.tbBaSO4Sat.DecimalPlaces = 1
        Me.tbBaSO4Sat.Enabled = False
        Me.tbBaSO4Sat.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBaSO4Sat.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBaSO4Sat.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbBaSO4Sat.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbBaSO4Sat.FixedDecimal = True
        Me.tbBaSO4Sat.Flashing = False
        Me.tbBaSO4Sat.FlashSecs = 5
        Me.tbBaSO4Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBaSO4Sat.ForeColor = System.Drawing.Color.Black
        Me.tbBaSO4Sat.frmLeft = Nothing
        Me.tbBaSO4Sat.frmRight = Nothing
        Me.tbBaSO4Sat.gbCalcResult = Nothing
        Me.tbBaSO4Sat.IsCalculated = False
        Me.tbBaSO4Sat.IsNumeric = True
        Me.tbBaSO4Sat.IsPermDisabled = False
        Me.tbBaSO4Sat.IsPrimary = False
        Me.tbBaSO4Sat.Location = New System.Drawing.Point(422, 31)
        Me.tbBaSO4Sat.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBaSO4Sat.Max = 9999999.0R
        Me.tbBaSO4Sat.Max2 = 1.7976931348623157E+308R
        Me.tbBaSO4Sat.Max3 = 1.7976931348623157E+308R
        Me.tbBaSO4Sat.mcMonthCalender = Nothing
        Me.tbBaSO4Sat.Min = -9999999.0R
        Me.tbBaSO4Sat.Name = "tbBaSO4Sat"
        Me.tbBaSO4Sat.NormalForeColor = System.Drawing.Color.Black
        Me.tbBaSO4Sat.PreClickValidationPassed = False
        Me.tbBaSO4Sat.ReferenceTextBoxes = Nothing
        Me.tbBaSO4Sat.ResetValueAfterMessage = True
        Me.tbBaSO4Sat.ReverseMax = False
        Me.tbBaSO4Sat.ShowMaxError = True
        Me.tbBaSO4Sat.ShowMinError = True
        Me.tbBaSO4Sat.Size = New System.Drawing.Size(73, 21)
        Me.tbBaSO4Sat.TabIndex = 110
        Me.tbBaSO4Sat.TabStop = False
        Me.tbBaSO4Sat.Text = "0.0"
        Me.tbBaSO4Sat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBaSO4Sat.Value = 0.0R
        '
        'tbCaSO4Sat
        '
        Me.tbCaSO4Sat.AllowAboveMaximum = False
        Me.tbCaSO4Sat.AllowBelowMinimum = False
        Me.tbCaSO4Sat.AllowBlank = False
        Me.tbCaSO4Sat.AllowDecimal = False
        Me.tbCaSO4Sat.AllowNegative = False
        Me.tbCaSO4Sat.BackColor = System.Drawing.Color.White
        Me.tbCaSO4Sat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCaSO4Sat.CommaAsDecimal = False
        Me.tbCaSO4Sat.DecimalPlaces = 1
        Me.tbCaSO4Sat.Enabled = False
        Me.tbCaSO4Sat.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCaSO4Sat.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCaSO4Sat.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCaSO4Sat.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCaSO4Sat.FixedDecimal = True
        Me.tbCaSO4Sat.Flashing = False
        Me.tbCaSO4Sat.FlashSecs = 5
        Me.tbCaSO4Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCaSO4Sat.ForeColor = System.Drawing.Color.Black
        Me.tbCaSO4Sat.frmLeft = Nothing
        Me.tbCaSO4Sat.frmRight = Nothing
        Me.tbCaSO4Sat.gbCalcResult = Nothing
        Me.tbCaSO4Sat.IsCalculated = False
        Me.tbCaSO4Sat.IsNumeric = True
        Me.tbCaSO4Sat.IsPermDisabled = False
        Me.tbCaSO4Sat.IsPrimary = False
        Me.tbCaSO4Sat.Location = New System.Drawing.Point(422, 4)
        Me.tbCaSO4Sat.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCaSO4Sat.Max = 9999999.0R
        Me.tbCaSO4Sat.Max2 = 1.7976931348623157E+308R
        Me.tbCaSO4Sat.Max3 = 1.7976931348623157E+308R
        Me.tbCaSO4Sat.mcMonthCalender = Nothing
        Me.tbCaSO4Sat.Min = -9999999.0R
        Me.tbCaSO4Sat.Name = "tbCaSO4Sat"
        Me.tbCaSO4Sat.NormalForeColor = System.Drawing.Color.Black
        Me.tbCaSO4Sat.PreClickValidationPassed = False
        Me.tbCaSO4Sat.ReferenceTextBoxes = Nothing
        Me.tbCaSO4Sat.ResetValueAfterMessage = True
        Me.tbCaSO4Sat.ReverseMax = False
        Me.tbCaSO4Sat.ShowMaxError = True
        Me.tbCaSO4Sat.ShowMinError = True
        Me.tbCaSO4Sat.Size = New System.Drawing.Size(73, 21)
        Me.tbCaSO4Sat.TabIndex = 108
        Me.tbCaSO4Sat.TabStop = False
        Me.tbCaSO4Sat.Text = "0.0"
        Me.tbCaSO4Sat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCaSO4Sat.Value = 0.0R
        '
        'lblSrSO4Sat
        '
        Me.lblSrSO4Sat.AutoSize = True
        Me.lblSrSO4Sat.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSrSO4Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSrSO4Sat.ForeColor = System.Drawing.Color.Black
        Me.lblSrSO4Sat.Location = New System.Drawing.Point(353, 54)
        Me.lblSrSO4Sat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSrSO4Sat.Name = "lblSrSO4Sat"
        Me.lblSrSO4Sat.Size = New System.Drawing.Size(46, 27)
        Me.lblSrSO4Sat.TabIndex = 1034
        Me.lblSrSO4Sat.Text = "SrSO4"
        Me.lblSrSO4Sat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSrSO4Unit
        '
        Me.lblSrSO4Unit.AutoSize = True
        Me.lblSrSO4Unit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSrSO4Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSrSO4Unit.ForeColor = System.Drawing.Color.Black
        Me.lblSrSO4Unit.Location = New System.Drawing.Point(503, 54)
        Me.lblSrSO4Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSrSO4Unit.Name = "lblSrSO4Unit"
        Me.lblSrSO4Unit.Size = New System.Drawing.Size(20, 27)
        Me.lblSrSO4Unit.TabIndex = 1040
        Me.lblSrSO4Unit.Text = "%"
        Me.lblSrSO4Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaF2Unit
        '
        Me.lblCaF2Unit.AutoSize = True
        Me.lblCaF2Unit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCaF2Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaF2Unit.ForeColor = System.Drawing.Color.Black
        Me.lblCaF2Unit.Location = New System.Drawing.Point(503, 27)
        Me.lblCaF2Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCaF2Unit.Name = "lblCaF2Unit"
        Me.lblCaF2Unit.Size = New System.Drawing.Size(20, 27)
        Me.lblCaF2Unit.TabIndex = 1039
        Me.lblCaF2Unit.Text = "%"
        Me.lblCaF2Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbSrSO4Sat
        '
        Me.tbSrSO4Sat.AllowAboveMaximum = False
        Me.tbSrSO4Sat.AllowBelowMinimum = False
        Me.tbSrSO4Sat.AllowBlank = False
        Me.tbSrSO4Sat.AllowDecimal = False
        Me.tbSrSO4Sat.AllowNegative = False
        Me.tbSrSO4Sat.BackColor = System.Drawing.Color.White
        Me.tbSrSO4Sat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSrSO4Sat.CommaAsDecimal = False
        Me.tbSrSO4Sat.DecimalPlaces = 1
        Me.tbSrSO4Sat.Enabled = False
        Me.tbSrSO4Sat.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSrSO4Sat.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSrSO4Sat.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbSrSO4Sat.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbSrSO4Sat.FixedDecimal = True
        Me.tbSrSO4Sat.Flashing = False
        Me.tbSrSO4Sat.FlashSecs = 5
        Me.tbSrSO4Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSrSO4Sat.ForeColor = System.Drawing.Color.Black
        Me.tbSrSO4Sat.frmLeft = Nothing
        Me.tbSrSO4Sat.frmRight = Nothing
        Me.tbSrSO4Sat.gbCalcResult = Nothing
        Me.tbSrSO4Sat.IsCalculated = False
        Me.tbSrSO4Sat.IsNumeric = True
        Me.tbSrSO4Sat.IsPermDisabled = False
        Me.tbSrSO4Sat.IsPrimary = False
        Me.tbSrSO4Sat.Location = New System.Drawing.Point(422, 58)
        Me.tbSrSO4Sat.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSrSO4Sat.Max = 999999.0R
        Me.tbSrSO4Sat.Max2 = 1.7976931348623157E+308R
        Me.tbSrSO4Sat.Max3 = 1.7976931348623157E+308R
        Me.tbSrSO4Sat.mcMonthCalender = Nothing
        Me.tbSrSO4Sat.Min = -9999999.0R
        Me.tbSrSO4Sat.Name = "tbSrSO4Sat"
        Me.tbSrSO4Sat.NormalForeColor = System.Drawing.Color.Black
        Me.tbSrSO4Sat.PreClickValidationPassed = False
        Me.tbSrSO4Sat.ReferenceTextBoxes = Nothing
        Me.tbSrSO4Sat.ResetValueAfterMessage = True
        Me.tbSrSO4Sat.ReverseMax = False
        Me.tbSrSO4Sat.ShowMaxError = True
        Me.tbSrSO4Sat.ShowMinError = True
        Me.tbSrSO4Sat.Size = New System.Drawing.Size(73, 21)
        Me.tbSrSO4Sat.TabIndex = 111
        Me.tbSrSO4Sat.TabStop = False
        Me.tbSrSO4Sat.Text = "0.0"
        Me.tbSrSO4Sat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSrSO4Sat.Value = 0.0R
        '
        'lblSilicaSat
        '
        Me.lblSilicaSat.AutoSize = True
        Me.lblSilicaSat.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSilicaSat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSilicaSat.ForeColor = System.Drawing.Color.Black
        Me.lblSilicaSat.Location = New System.Drawing.Point(353, 108)
        Me.lblSilicaSat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSilicaSat.Name = "lblSilicaSat"
        Me.lblSilicaSat.Size = New System.Drawing.Size(38, 36)
        Me.lblSilicaSat.TabIndex = 1037
        Me.lblSilicaSat.Text = "Silica"
        Me.lblSilicaSat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbSilicaSat
        '
        Me.tbSilicaSat.AllowAboveMaximum = False
        Me.tbSilicaSat.AllowBelowMinimum = False
        Me.tbSilicaSat.AllowBlank = False
        Me.tbSilicaSat.AllowDecimal = False
        Me.tbSilicaSat.AllowNegative = False
        Me.tbSilicaSat.BackColor = System.Drawing.Color.White
        Me.tbSilicaSat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSilicaSat.CommaAsDecimal = False
        Me.tbSilicaSat.DecimalPlaces = 1
        Me.tbSilicaSat.Enabled = False
        Me.tbSilicaSat.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSilicaSat.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSilicaSat.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbSilicaSat.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbSilicaSat.FixedDecimal = True
        Me.tbSilicaSat.Flashing = False
        Me.tbSilicaSat.FlashSecs = 5
        Me.tbSilicaSat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSilicaSat.ForeColor = System.Drawing.Color.Black
        Me.tbSilicaSat.frmLeft = Nothing
        Me.tbSilicaSat.frmRight = Nothing
        Me.tbSilicaSat.gbCalcResult = Nothing
        Me.tbSilicaSat.IsCalculated = False
        Me.tbSilicaSat.IsNumeric = True
        Me.tbSilicaSat.IsPermDisabled = False
        Me.tbSilicaSat.IsPrimary = False
        Me.tbSilicaSat.Location = New System.Drawing.Point(422, 112)
        Me.tbSilicaSat.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSilicaSat.Max = 999999.0R
        Me.tbSilicaSat.Max2 = 1.7976931348623157E+308R
        Me.tbSilicaSat.Max3 = 1.7976931348623157E+308R
        Me.tbSilicaSat.mcMonthCalender = Nothing
        Me.tbSilicaSat.Min = -9999999.0R
        Me.tbSilicaSat.Name = "tbSilicaSat"
        Me.tbSilicaSat.NormalForeColor = System.Drawing.Color.Black
        Me.tbSilicaSat.PreClickValidationPassed = False
        Me.tbSilicaSat.ReferenceTextBoxes = Nothing
        Me.tbSilicaSat.ResetValueAfterMessage = True
        Me.tbSilicaSat.ReverseMax = False
        Me.tbSilicaSat.ShowMaxError = True
        Me.tbSilicaSat.ShowMinError = True
        Me.tbSilicaSat.Size = New System.Drawing.Size(73, 21)
        Me.tbSilicaSat.TabIndex = 113
        Me.tbSilicaSat.TabStop = False
        Me.tbSilicaSat.Text = "0.0"
        Me.tbSilicaSat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSilicaSat.Value = 0.0R
        '
        'lblSilicaUnit
        '
        Me.lblSilicaUnit.AutoSize = True
        Me.lblSilicaUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSilicaUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSilicaUnit.ForeColor = System.Drawing.Color.Black
        Me.lblSilicaUnit.Location = New System.Drawing.Point(503, 108)
        Me.lblSilicaUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSilicaUnit.Name = "lblSilicaUnit"
        Me.lblSilicaUnit.Size = New System.Drawing.Size(20, 36)
        Me.lblSilicaUnit.TabIndex = 1042
        Me.lblSilicaUnit.Text = "%"
        Me.lblSilicaUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCaF2Sat
        '
        Me.lblCaF2Sat.AutoSize = True
        Me.lblCaF2Sat.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCaF2Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaF2Sat.ForeColor = System.Drawing.Color.Black
        Me.lblCaF2Sat.Location = New System.Drawing.Point(353, 81)
        Me.lblCaF2Sat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCaF2Sat.Name = "lblCaF2Sat"
        Me.lblCaF2Sat.Size = New System.Drawing.Size(43, 27)
        Me.lblCaF2Sat.TabIndex = 1035
        Me.lblCaF2Sat.Text = "CaF2 "
        Me.lblCaF2Sat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCaF2Sat
        '
        Me.tbCaF2Sat.AllowAboveMaximum = False
        Me.tbCaF2Sat.AllowBelowMinimum = False
        Me.tbCaF2Sat.AllowBlank = False
        Me.tbCaF2Sat.AllowDecimal = False
        Me.tbCaF2Sat.AllowNegative = False
        Me.tbCaF2Sat.BackColor = System.Drawing.Color.White
        Me.tbCaF2Sat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCaF2Sat.CommaAsDecimal = False
        Me.tbCaF2Sat.DecimalPlaces = 1
        Me.tbCaF2Sat.Enabled = False
        Me.tbCaF2Sat.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCaF2Sat.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCaF2Sat.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCaF2Sat.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCaF2Sat.FixedDecimal = True
        Me.tbCaF2Sat.Flashing = False
        Me.tbCaF2Sat.FlashSecs = 5
        Me.tbCaF2Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCaF2Sat.ForeColor = System.Drawing.Color.Black
        Me.tbCaF2Sat.frmLeft = Nothing
        Me.tbCaF2Sat.frmRight = Nothing
        Me.tbCaF2Sat.gbCalcResult = Nothing
        Me.tbCaF2Sat.IsCalculated = False
        Me.tbCaF2Sat.IsNumeric = True
        Me.tbCaF2Sat.IsPermDisabled = False
        Me.tbCaF2Sat.IsPrimary = False
        Me.tbCaF2Sat.Location = New System.Drawing.Point(422, 85)
        Me.tbCaF2Sat.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCaF2Sat.Max = 999999.0R
        Me.tbCaF2Sat.Max2 = 1.7976931348623157E+308R
        Me.tbCaF2Sat.Max3 = 1.7976931348623157E+308R
        Me.tbCaF2Sat.mcMonthCalender = Nothing
        Me.tbCaF2Sat.Min = -9999999.0R
        Me.tbCaF2Sat.Name = "tbCaF2Sat"
        Me.tbCaF2Sat.NormalForeColor = System.Drawing.Color.Black
        Me.tbCaF2Sat.PreClickValidationPassed = False
        Me.tbCaF2Sat.ReferenceTextBoxes = Nothing
        Me.tbCaF2Sat.ResetValueAfterMessage = True
        Me.tbCaF2Sat.ReverseMax = False
        Me.tbCaF2Sat.ShowMaxError = True
        Me.tbCaF2Sat.ShowMinError = True
        Me.tbCaF2Sat.Size = New System.Drawing.Size(73, 21)
        Me.tbCaF2Sat.TabIndex = 109
        Me.tbCaF2Sat.TabStop = False
        Me.tbCaF2Sat.Text = "0.0"
        Me.tbCaF2Sat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCaF2Sat.Value = 0.0R
        '
        'tbAnaLangelier
        '
        Me.tbAnaLangelier.AllowAboveMaximum = False
        Me.tbAnaLangelier.AllowBelowMinimum = False
        Me.tbAnaLangelier.AllowBlank = False
        Me.tbAnaLangelier.AllowDecimal = False
        Me.tbAnaLangelier.AllowNegative = False
        Me.tbAnaLangelier.BackColor = System.Drawing.Color.White
        Me.tbAnaLangelier.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAnaLangelier.CommaAsDecimal = False
        Me.tbAnaLangelier.DecimalPlaces = 1
        Me.tbAnaLangelier.Enabled = False
        Me.tbAnaLangelier.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAnaLangelier.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAnaLangelier.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAnaLangelier.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAnaLangelier.FixedDecimal = True
        Me.tbAnaLangelier.Flashing = False
        Me.tbAnaLangelier.FlashSecs = 5
        Me.tbAnaLangelier.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnaLangelier.ForeColor = System.Drawing.Color.Black
        Me.tbAnaLangelier.frmLeft = Nothing
        Me.tbAnaLangelier.frmRight = Nothing
        Me.tbAnaLangelier.gbCalcResult = Nothing
        Me.tbAnaLangelier.IsCalculated = False
        Me.tbAnaLangelier.IsNumeric = True
        Me.tbAnaLangelier.IsPermDisabled = False
        Me.tbAnaLangelier.IsPrimary = False
        Me.tbAnaLangelier.Location = New System.Drawing.Point(143, 112)
        Me.tbAnaLangelier.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAnaLangelier.Max = 999999.0R
        Me.tbAnaLangelier.Max2 = 1.7976931348623157E+308R
        Me.tbAnaLangelier.Max3 = 1.7976931348623157E+308R
        Me.tbAnaLangelier.mcMonthCalender = Nothing
        Me.tbAnaLangelier.Min = -999999.0R
        Me.tbAnaLangelier.Name = "tbAnaLangelier"
        Me.tbAnaLangelier.NormalForeColor = System.Drawing.Color.Black
        Me.tbAnaLangelier.PreClickValidationPassed = False
        Me.tbAnaLangelier.ReferenceTextBoxes = Nothing
        Me.tbAnaLangelier.ResetValueAfterMessage = True
        Me.tbAnaLangelier.ReverseMax = False
        Me.tbAnaLangelier.ShowMaxError = True
        Me.tbAnaLangelier.ShowMinError = True
        Me.tbAnaLangelier.Size = New System.Drawing.Size(73, 21)
        Me.tbAnaLangelier.TabIndex = 114
        Me.tbAnaLangelier.TabStop = False
        Me.tbAnaLangelier.Text = "0.0"
        Me.tbAnaLangelier.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAnaLangelier.Value = 0.0R
        '
        'lblAnaLangelier
        '
        Me.lblAnaLangelier.AutoSize = True
        Me.lblAnaLangelier.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAnaLangelier.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnaLangelier.ForeColor = System.Drawing.Color.Black
        Me.lblAnaLangelier.Location = New System.Drawing.Point(4, 108)
        Me.lblAnaLangelier.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnaLangelier.Name = "lblAnaLangelier"
        Me.lblAnaLangelier.Size = New System.Drawing.Size(82, 36)
        Me.lblAnaLangelier.TabIndex = 1030
        Me.lblAnaLangelier.Text = "Langelier SI"
        Me.lblAnaLangelier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOsmoticPressure
        '
        Me.lblOsmoticPressure.AutoSize = True
        Me.lblOsmoticPressure.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblOsmoticPressure.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOsmoticPressure.ForeColor = System.Drawing.Color.Black
        Me.lblOsmoticPressure.Location = New System.Drawing.Point(4, 27)
        Me.lblOsmoticPressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOsmoticPressure.Name = "lblOsmoticPressure"
        Me.lblOsmoticPressure.Size = New System.Drawing.Size(117, 27)
        Me.lblOsmoticPressure.TabIndex = 1029
        Me.lblOsmoticPressure.Text = "Osmotic pressure"
        Me.lblOsmoticPressure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbOsmoticPressure
        '
        Me.tbOsmoticPressure.AllowAboveMaximum = False
        Me.tbOsmoticPressure.AllowBelowMinimum = False
        Me.tbOsmoticPressure.AllowBlank = False
        Me.tbOsmoticPressure.AllowDecimal = False
        Me.tbOsmoticPressure.AllowNegative = False
        Me.tbOsmoticPressure.BackColor = System.Drawing.Color.White
        Me.tbOsmoticPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbOsmoticPressure.CommaAsDecimal = False
        Me.tbOsmoticPressure.DecimalPlaces = 1
        Me.tbOsmoticPressure.Enabled = False
        Me.tbOsmoticPressure.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbOsmoticPressure.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbOsmoticPressure.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbOsmoticPressure.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbOsmoticPressure.FixedDecimal = True
        Me.tbOsmoticPressure.Flashing = False
        Me.tbOsmoticPressure.FlashSecs = 5
        Me.tbOsmoticPressure.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbOsmoticPressure.ForeColor = System.Drawing.Color.Black
        Me.tbOsmoticPressure.frmLeft = Nothing
        Me.tbOsmoticPressure.frmRight = Nothing
        Me.tbOsmoticPressure.gbCalcResult = Nothing
        Me.tbOsmoticPressure.IsCalculated = False
        Me.tbOsmoticPressure.IsNumeric = True
        Me.tbOsmoticPressure.IsPermDisabled = False
        Me.tbOsmoticPressure.IsPrimary = False
        Me.tbOsmoticPressure.Location = New System.Drawing.Point(143, 31)
        Me.tbOsmoticPressure.Margin = New System.Windows.Forms.Padding(4)
        Me.tbOsmoticPressure.Max = 999999.0R
        Me.tbOsmoticPressure.Max2 = 1.7976931348623157E+308R
        Me.tbOsmoticPressure.Max3 = 1.7976931348623157E+308R
        Me.tbOsmoticPressure.mcMonthCalender = Nothing
        Me.tbOsmoticPressure.Min = 0.0R
        Me.tbOsmoticPressure.Name = "tbOsmoticPressure"
        Me.tbOsmoticPressure.NormalForeColor = System.Drawing.Color.Black
        Me.tbOsmoticPressure.PreClickValidationPassed = False
        Me.tbOsmoticPressure.ReferenceTextBoxes = Nothing
        Me.tbOsmoticPressure.ResetValueAfterMessage = True
        Me.tbOsmoticPressure.ReverseMax = False
        Me.tbOsmoticPressure.ShowMaxError = True
        Me.tbOsmoticPressure.ShowMinError = True
        Me.tbOsmoticPressure.Size = New System.Drawing.Size(73, 21)
        Me.tbOsmoticPressure.TabIndex = 115
        Me.tbOsmoticPressure.TabStop = False
        Me.tbOsmoticPressure.Text = "0.0"
        Me.tbOsmoticPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbOsmoticPressure.Value = 0.0R
        '
        'lblOsmoPressureUnit
        '
        Me.lblOsmoPressureUnit.AutoSize = True
        Me.lblOsmoPressureUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblOsmoPressureUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblOsmoPressureUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOsmoPressureUnit.ForeColor = System.Drawing.Color.Black
        Me.lblOsmoPressureUnit.Location = New System.Drawing.Point(228, 27)
        Me.lblOsmoPressureUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOsmoPressureUnit.Name = "lblOsmoPressureUnit"
        Me.lblOsmoPressureUnit.Size = New System.Drawing.Size(25, 27)
        Me.lblOsmoPressureUnit.TabIndex = 1043
        Me.lblOsmoPressureUnit.Text = "psi"
        Me.lblOsmoPressureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPO4Sat
        '
        Me.lblPO4Sat.AutoSize = True
        Me.lblPO4Sat.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPO4Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPO4Sat.ForeColor = System.Drawing.Color.Black
        Me.lblPO4Sat.Location = New System.Drawing.Point(4, 54)
        Me.lblPO4Sat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPO4Sat.Name = "lblPO4Sat"
        Me.lblPO4Sat.Size = New System.Drawing.Size(93, 27)
        Me.lblPO4Sat.TabIndex = 1036
        Me.lblPO4Sat.Text = "Ca3(PO4)2 SI"
        Me.lblPO4Sat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbCaPO4Sat
        '
        Me.tbCaPO4Sat.AllowAboveMaximum = False
        Me.tbCaPO4Sat.AllowBelowMinimum = False
        Me.tbCaPO4Sat.AllowBlank = False
        Me.tbCaPO4Sat.AllowDecimal = False
        Me.tbCaPO4Sat.AllowNegative = False
        Me.tbCaPO4Sat.BackColor = System.Drawing.Color.White
        Me.tbCaPO4Sat.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCaPO4Sat.CommaAsDecimal = False
        Me.tbCaPO4Sat.DecimalPlaces = 2
        Me.tbCaPO4Sat.Enabled = False
        Me.tbCaPO4Sat.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCaPO4Sat.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCaPO4Sat.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCaPO4Sat.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCaPO4Sat.FixedDecimal = True
        Me.tbCaPO4Sat.Flashing = False
        Me.tbCaPO4Sat.FlashSecs = 5
        Me.tbCaPO4Sat.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCaPO4Sat.ForeColor = System.Drawing.Color.Black
        Me.tbCaPO4Sat.frmLeft = Nothing
        Me.tbCaPO4Sat.frmRight = Nothing
        Me.tbCaPO4Sat.gbCalcResult = Nothing
        Me.tbCaPO4Sat.IsCalculated = False
        Me.tbCaPO4Sat.IsNumeric = True
        Me.tbCaPO4Sat.IsPermDisabled = False
        Me.tbCaPO4Sat.IsPrimary = False
        Me.tbCaPO4Sat.Location = New System.Drawing.Point(143, 58)
        Me.tbCaPO4Sat.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCaPO4Sat.Max = 999999.0R
        Me.tbCaPO4Sat.Max2 = 1.7976931348623157E+308R
        Me.tbCaPO4Sat.Max3 = 1.7976931348623157E+308R
        Me.tbCaPO4Sat.mcMonthCalender = Nothing
        Me.tbCaPO4Sat.Min = -9999999.0R
        Me.tbCaPO4Sat.Name = "tbCaPO4Sat"
        Me.tbCaPO4Sat.NormalForeColor = System.Drawing.Color.Black
        Me.tbCaPO4Sat.PreClickValidationPassed = False
        Me.tbCaPO4Sat.ReferenceTextBoxes = Nothing
        Me.tbCaPO4Sat.ResetValueAfterMessage = True
        Me.tbCaPO4Sat.ReverseMax = False
        Me.tbCaPO4Sat.ShowMaxError = True
        Me.tbCaPO4Sat.ShowMinError = True
        Me.tbCaPO4Sat.Size = New System.Drawing.Size(73, 21)
        Me.tbCaPO4Sat.TabIndex = 112
        Me.tbCaPO4Sat.TabStop = False
        Me.tbCaPO4Sat.Text = "0.00"
        Me.tbCaPO4Sat.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCaPO4Sat.Value = 0.0R
        '
        'lblAnaCCPPUnit
        '
        Me.lblAnaCCPPUnit.AutoSize = True
        Me.lblAnaCCPPUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAnaCCPPUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnaCCPPUnit.ForeColor = System.Drawing.Color.Black
        Me.lblAnaCCPPUnit.Location = New System.Drawing.Point(228, 81)
        Me.lblAnaCCPPUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnaCCPPUnit.Name = "lblAnaCCPPUnit"
        Me.lblAnaCCPPUnit.Size = New System.Drawing.Size(34, 27)
        Me.lblAnaCCPPUnit.TabIndex = 1045
        Me.lblAnaCCPPUnit.Text = "mg/l"
        Me.lblAnaCCPPUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbAnion
        '
        Me.gbAnion.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbAnion.BackgroundImage = My.Resources.Resources.Anions
        Me.gbAnion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbAnion.Controls.Add(Me.lblAnionHeader)
        Me.gbAnion.Controls.Add(Me.tlpAnions)
        Me.gbAnion.ForeColor = System.Drawing.Color.White
        Me.gbAnion.Location = New System.Drawing.Point(293, 63)
        Me.gbAnion.Margin = New System.Windows.Forms.Padding(4)
        Me.gbAnion.Name = "gbAnion"
        Me.gbAnion.Size = New System.Drawing.Size(266, 370)
        Me.gbAnion.TabIndex = 1053
        '
        'lblAnionHeader
        '
        Me.lblAnionHeader.AutoSize = True
        Me.lblAnionHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblAnionHeader.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnionHeader.Location = New System.Drawing.Point(13, 4)
        Me.lblAnionHeader.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnionHeader.Name = "lblAnionHeader"
        Me.lblAnionHeader.Size = New System.Drawing.Size(63, 18)
        Me.lblAnionHeader.TabIndex = 1064
        Me.lblAnionHeader.Text = "Anions"
        '
        'tlpAnions
        '
        Me.tlpAnions.BackColor = System.Drawing.Color.Transparent
        Me.tlpAnions.ColumnCount = 3
        Me.tlpAnions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.tlpAnions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.tlpAnions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.tlpAnions.Controls.Add(Me.lblAnionTotal, 0, 12)
        Me.tlpAnions.Controls.Add(Me.tbBPpm, 1, 9)
        Me.tlpAnions.Controls.Add(Me.tbSiO2Ppm, 1, 8)
        Me.tlpAnions.Controls.Add(Me.tbPO4PpmCaCO3, 2, 7)
        Me.tlpAnions.Controls.Add(Me.tbPO4Ppm, 1, 7)
        Me.tlpAnions.Controls.Add(Me.tbNO3Ppm, 1, 6)
        Me.tlpAnions.Controls.Add(Me.tbFPpm, 1, 5)
        Me.tlpAnions.Controls.Add(Me.tbClPpm, 1, 4)
        Me.tlpAnions.Controls.Add(Me.lblHCO3, 0, 2)
        Me.tlpAnions.Controls.Add(Me.lblSO4, 0, 3)
        Me.tlpAnions.Controls.Add(Me.lblCl, 0, 4)
        Me.tlpAnions.Controls.Add(Me.lblF, 0, 5)
    End Sub

End Class
