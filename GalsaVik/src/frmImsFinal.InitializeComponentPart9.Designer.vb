Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvFlux.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvFlux.Width = 71
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvHighestFlux.DefaultCellStyle = DataGridViewCellStyle51
        Me.dgvHighestFlux.HeaderText = "Highest flux"
        Me.dgvHighestFlux.Name = "dgvHighestFlux"
        Me.dgvHighestFlux.ReadOnly = True
        Me.dgvHighestFlux.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvHighestFlux.Width = 71
        DataGridViewCellStyle52.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvHighestBeta.DefaultCellStyle = DataGridViewCellStyle52
        Me.dgvHighestBeta.HeaderText = "Highest beta"
        Me.dgvHighestBeta.Name = "dgvHighestBeta"
        Me.dgvHighestBeta.ReadOnly = True
        Me.dgvHighestBeta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvHighestBeta.Width = 72
        Me.lblDesCCPPUnit.AutoSize = True
        Me.lblDesCCPPUnit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDesCCPPUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesCCPPUnit.Location = New System.Drawing.Point(588, 337)
        Me.lblDesCCPPUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDesCCPPUnit.Name = "lblDesCCPPUnit"
        Me.lblDesCCPPUnit.Size = New System.Drawing.Size(34, 14)
        Me.lblDesCCPPUnit.TabIndex = 17037
        Me.lblDesCCPPUnit.Text = "mg/l"
        Me.lblDesCCPPUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Panel2.Controls.Add(Me.lblCalcResultOsmoticPressUnit)
        Me.Panel2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(586, 305)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(27, 25)
        Me.Panel2.TabIndex = 3
        Me.lblCalcResultOsmoticPressUnit.AutoSize = True
        Me.lblCalcResultOsmoticPressUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCalcResultOsmoticPressUnit.Font = New System.Drawing.Font("Verdana", 6.7!, System.Drawing.FontStyle.Underline)
        Me.lblCalcResultOsmoticPressUnit.Location = New System.Drawing.Point(1, 5)
        Me.lblCalcResultOsmoticPressUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcResultOsmoticPressUnit.Name = "lblCalcResultOsmoticPressUnit"
        Me.lblCalcResultOsmoticPressUnit.Size = New System.Drawing.Size(25, 14)
        Me.lblCalcResultOsmoticPressUnit.TabIndex = 104
        Me.lblCalcResultOsmoticPressUnit.Text = "psi"
        Me.lblCalcResultOsmoticPressUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlpPerConc.BackColor = System.Drawing.Color.Transparent
        Me.tlpPerConc.ColumnCount = 12
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 86.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 46.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 59.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 51.0!))
        Me.tlpPerConc.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 183.0!))
        Me.tlpPerConc.Controls.Add(Me.tbCalcAn2, 9, 3)
        Me.tlpPerConc.Controls.Add(Me.tbCalcTotPermeateTDS, 11, 3)
        Me.tlpPerConc.Controls.Add(Me.lblCalcTotTDS, 10, 3)
        Me.tlpPerConc.Controls.Add(Me.tbCalcAn1, 7, 3)
        Me.tlpPerConc.Controls.Add(Me.tbCalcCat3, 5, 3)
        Me.tlpPerConc.Controls.Add(Me.tbCalcCat2, 3, 3)
        Me.tlpPerConc.Controls.Add(Me.tbCalcCat1, 1, 3)
        Me.tlpPerConc.Controls.Add(Me.lblCalcCat2, 2, 3)
        Me.tlpPerConc.Controls.Add(Me.lblCalcCat1, 0, 3)
        Me.tlpPerConc.Controls.Add(Me.tbCalcHCO3, 5, 1)
        Me.tlpPerConc.Controls.Add(Me.lblCalcHCO3, 4, 1)
        Me.tlpPerConc.Controls.Add(Me.lblCalcCl, 6, 0)
        Me.tlpPerConc.Controls.Add(Me.lblCalcCO3, 10, 1)
        Me.tlpPerConc.Controls.Add(Me.lblCalcSr, 4, 0)
        Me.tlpPerConc.Controls.Add(Me.lblCalcPh, 10, 2)
        Me.tlpPerConc.Controls.Add(Me.lblCalcK, 2, 0)
        Me.tlpPerConc.Controls.Add(Me.tbCalcCa, 1, 0)
        Me.tlpPerConc.Controls.Add(Me.tbCalcMg, 1, 1)
        Me.tlpPerConc.Controls.Add(Me.tbCalcNa, 1, 2)
        Me.tlpPerConc.Controls.Add(Me.tbCalcK, 3, 0)
        Me.tlpPerConc.Controls.Add(Me.tbCalcNH4, 3, 1)
        Me.tlpPerConc.Controls.Add(Me.tbCalcBa, 3, 2)
        Me.tlpPerConc.Controls.Add(Me.tbCalcPh, 11, 2)
        Me.tlpPerConc.Controls.Add(Me.tbCalcSr, 5, 0)
        Me.tlpPerConc.Controls.Add(Me.tbCalcCl, 7, 0)
        Me.tlpPerConc.Controls.Add(Me.lblCalcCa, 0, 0)
        Me.tlpPerConc.Controls.Add(Me.lblCalcMg, 0, 1)
        Me.tlpPerConc.Controls.Add(Me.lblCalcNH4, 2, 1)
        Me.tlpPerConc.Controls.Add(Me.lblCalcBa, 2, 2)
        Me.tlpPerConc.Controls.Add(Me.lblCalcNa, 0, 2)
        Me.tlpPerConc.Controls.Add(Me.tbCalcCO2, 11, 0)
        Me.tlpPerConc.Controls.Add(Me.lblCalcCO2, 10, 0)
        Me.tlpPerConc.Controls.Add(Me.lblCalcSO4, 4, 2)
        Me.tlpPerConc.Controls.Add(Me.tbCalcSO4, 5, 2)
        Me.tlpPerConc.Controls.Add(Me.lblCalcNO3, 6, 1)
        Me.tlpPerConc.Controls.Add(Me.tbCalcNO3, 7, 1)
        Me.tlpPerConc.Controls.Add(Me.Label22, 8, 0)
        Me.tlpPerConc.Controls.Add(Me.tbCalcPO4, 9, 0)
        Me.tlpPerConc.Controls.Add(Me.lblCalcF, 6, 2)
        Me.tlpPerConc.Controls.Add(Me.tbCalcF, 7, 2)
        Me.tlpPerConc.Controls.Add(Me.lblCalcB, 8, 2)
        Me.tlpPerConc.Controls.Add(Me.tbCalcB, 9, 2)
        Me.tlpPerConc.Controls.Add(Me.lblCalcSiO2, 8, 1)
        Me.tlpPerConc.Controls.Add(Me.tbCalcSiO2, 9, 1)
        Me.tlpPerConc.Controls.Add(Me.tbCalcCO3, 11, 1)
        Me.tlpPerConc.Controls.Add(Me.lblCalcCat3, 4, 3)
        Me.tlpPerConc.Controls.Add(Me.lblCalcAn1, 6, 3)
        Me.tlpPerConc.Controls.Add(Me.lblCalcAn2, 8, 3)
        Me.tlpPerConc.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpPerConc.Location = New System.Drawing.Point(14, 165)
        Me.tlpPerConc.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPerConc.Name = "tlpPerConc"
        Me.tlpPerConc.RowCount = 4
        Me.tlpPerConc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPerConc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPerConc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPerConc.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPerConc.Size = New System.Drawing.Size(793, 109)
        Me.tlpPerConc.TabIndex = 17004
        '
        'tbCalcAn2
        '
        Me.tbCalcAn2.AllowAboveMaximum = False
        Me.tbCalcAn2.AllowBelowMinimum = False
        Me.tbCalcAn2.AllowBlank = False
        Me.tbCalcAn2.AllowDecimal = False
        Me.tbCalcAn2.AllowNegative = False
        Me.tbCalcAn2.BackColor = System.Drawing.Color.White
        Me.tbCalcAn2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcAn2.CommaAsDecimal = False
        Me.tbCalcAn2.DecimalPlaces = 3
        Me.tbCalcAn2.Enabled = False
        Me.tbCalcAn2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcAn2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcAn2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcAn2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcAn2.FixedDecimal = True
        Me.tbCalcAn2.Flashing = False
        Me.tbCalcAn2.FlashSecs = 5
        Me.tbCalcAn2.ForeColor = System.Drawing.Color.Black
        Me.tbCalcAn2.frmLeft = Nothing
        Me.tbCalcAn2.frmRight = Nothing
        Me.tbCalcAn2.gbCalcResult = Nothing
        Me.tbCalcAn2.IsCalculated = False
        Me.tbCalcAn2.IsNumeric = True
        Me.tbCalcAn2.IsPermDisabled = False
        Me.tbCalcAn2.IsPrimary = False
        Me.tbCalcAn2.Location = New System.Drawing.Point(582, 82)
        Me.tbCalcAn2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcAn2.Max = 32565.0R
        Me.tbCalcAn2.Max2 = 1.7976931348623157E+308R
        Me.tbCalcAn2.Max3 = 1.7976931348623157E+308R
        Me.tbCalcAn2.mcMonthCalender = Nothing
        Me.tbCalcAn2.Min = 0.0R
        Me.tbCalcAn2.Name = "tbCalcAn2"
        Me.tbCalcAn2.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcAn2.PreClickValidationPassed = False
        Me.tbCalcAn2.ReferenceTextBoxes = Nothing
        Me.tbCalcAn2.ResetValueAfterMessage = True
        Me.tbCalcAn2.ReverseMax = False
        Me.tbCalcAn2.ShowMaxError = True
        Me.tbCalcAn2.ShowMinError = True
        Me.tbCalcAn2.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcAn2.TabIndex = 17048
        Me.tbCalcAn2.TabStop = False
        Me.tbCalcAn2.Text = "0.000"
        Me.tbCalcAn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcAn2.Value = 0.0R
        Me.tbCalcAn2.Visible = False
        '
        'tbCalcTotPermeateTDS
        '
        Me.tbCalcTotPermeateTDS.AllowAboveMaximum = False
        Me.tbCalcTotPermeateTDS.AllowBelowMinimum = False
        Me.tbCalcTotPermeateTDS.AllowBlank = False
        Me.tbCalcTotPermeateTDS.AllowDecimal = False
        Me.tbCalcTotPermeateTDS.AllowNegative = False
        Me.tbCalcTotPermeateTDS.BackColor = System.Drawing.Color.White
        Me.tbCalcTotPermeateTDS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcTotPermeateTDS.CommaAsDecimal = False
        Me.tbCalcTotPermeateTDS.DecimalPlaces = 2
        Me.tbCalcTotPermeateTDS.Enabled = False
        Me.tbCalcTotPermeateTDS.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcTotPermeateTDS.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcTotPermeateTDS.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcTotPermeateTDS.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcTotPermeateTDS.FixedDecimal = True
        Me.tbCalcTotPermeateTDS.Flashing = False
        Me.tbCalcTotPermeateTDS.FlashSecs = 5
        Me.tbCalcTotPermeateTDS.ForeColor = System.Drawing.Color.Black
        Me.tbCalcTotPermeateTDS.frmLeft = Nothing
        Me.tbCalcTotPermeateTDS.frmRight = Nothing
        Me.tbCalcTotPermeateTDS.gbCalcResult = Nothing
        Me.tbCalcTotPermeateTDS.IsCalculated = False
        Me.tbCalcTotPermeateTDS.IsNumeric = True
        Me.tbCalcTotPermeateTDS.IsPermDisabled = False
        Me.tbCalcTotPermeateTDS.IsPrimary = False
        Me.tbCalcTotPermeateTDS.Location = New System.Drawing.Point(715, 82)
        Me.tbCalcTotPermeateTDS.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcTotPermeateTDS.Max = 999999.0R
        Me.tbCalcTotPermeateTDS.Max2 = 1.7976931348623157E+308R
        Me.tbCalcTotPermeateTDS.Max3 = 1.7976931348623157E+308R
        Me.tbCalcTotPermeateTDS.mcMonthCalender = Nothing
        Me.tbCalcTotPermeateTDS.Min = 0.0R
        Me.tbCalcTotPermeateTDS.Name = "tbCalcTotPermeateTDS"
        Me.tbCalcTotPermeateTDS.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcTotPermeateTDS.PreClickValidationPassed = False
        Me.tbCalcTotPermeateTDS.ReferenceTextBoxes = Nothing
        Me.tbCalcTotPermeateTDS.ResetValueAfterMessage = True
        Me.tbCalcTotPermeateTDS.ReverseMax = False
        Me.tbCalcTotPermeateTDS.ShowMaxError = True
        Me.tbCalcTotPermeateTDS.ShowMinError = True
        Me.tbCalcTotPermeateTDS.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcTotPermeateTDS.TabIndex = 17024
        Me.tbCalcTotPermeateTDS.TabStop = False
        Me.tbCalcTotPermeateTDS.Text = "0.00"
        Me.tbCalcTotPermeateTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcTotPermeateTDS.Value = 0.0R
        '
        'lblCalcTotTDS
        '
        Me.lblCalcTotTDS.AutoSize = True
        Me.lblCalcTotTDS.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcTotTDS.Location = New System.Drawing.Point(676, 78)
        Me.lblCalcTotTDS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcTotTDS.Name = "lblCalcTotTDS"
        Me.lblCalcTotTDS.Size = New System.Drawing.Size(31, 31)
        Me.lblCalcTotTDS.TabIndex = 101
        Me.lblCalcTotTDS.Text = "TDS"
        Me.lblCalcTotTDS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbCalcAn1
        '
        Me.tbCalcAn1.AllowAboveMaximum = False
        Me.tbCalcAn1.AllowBelowMinimum = False
        Me.tbCalcAn1.AllowBlank = False
        Me.tbCalcAn1.AllowDecimal = False
        Me.tbCalcAn1.AllowNegative = False
        Me.tbCalcAn1.BackColor = System.Drawing.Color.White
        Me.tbCalcAn1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcAn1.CommaAsDecimal = False
        Me.tbCalcAn1.DecimalPlaces = 3
        Me.tbCalcAn1.Enabled = False
        Me.tbCalcAn1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcAn1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcAn1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcAn1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcAn1.FixedDecimal = True
        Me.tbCalcAn1.Flashing = False
        Me.tbCalcAn1.FlashSecs = 5
        Me.tbCalcAn1.ForeColor = System.Drawing.Color.Black
        Me.tbCalcAn1.frmLeft = Nothing
        Me.tbCalcAn1.frmRight = Nothing
        Me.tbCalcAn1.gbCalcResult = Nothing
        Me.tbCalcAn1.IsCalculated = False
        Me.tbCalcAn1.IsNumeric = True
        Me.tbCalcAn1.IsPermDisabled = False
        Me.tbCalcAn1.IsPrimary = False
        Me.tbCalcAn1.Location = New System.Drawing.Point(444, 82)
        Me.tbCalcAn1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcAn1.Max = 32565.0R
        Me.tbCalcAn1.Max2 = 1.7976931348623157E+308R
        Me.tbCalcAn1.Max3 = 1.7976931348623157E+308R
        Me.tbCalcAn1.mcMonthCalender = Nothing
        Me.tbCalcAn1.Min = 0.0R
        Me.tbCalcAn1.Name = "tbCalcAn1"
        Me.tbCalcAn1.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcAn1.PreClickValidationPassed = False
        Me.tbCalcAn1.ReferenceTextBoxes = Nothing
        Me.tbCalcAn1.ResetValueAfterMessage = True
        Me.tbCalcAn1.ReverseMax = False
        Me.tbCalcAn1.ShowMaxError = True
        Me.tbCalcAn1.ShowMinError = True
        Me.tbCalcAn1.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcAn1.TabIndex = 17047
        Me.tbCalcAn1.TabStop = False
        Me.tbCalcAn1.Text = "0.000"
        Me.tbCalcAn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcAn1.Value = 0.0R
        Me.tbCalcAn1.Visible = False
        '
        'tbCalcCat3
        '
        Me.tbCalcCat3.AllowAboveMaximum = False
        Me.tbCalcCat3.AllowBelowMinimum = False
        Me.tbCalcCat3.AllowBlank = False
        Me.tbCalcCat3.AllowDecimal = False
        Me.tbCalcCat3.AllowNegative = False
        Me.tbCalcCat3.BackColor = System.Drawing.Color.White
        Me.tbCalcCat3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCat3.CommaAsDecimal = False
        Me.tbCalcCat3.DecimalPlaces = 3
        Me.tbCalcCat3.Enabled = False
        Me.tbCalcCat3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCat3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCat3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCat3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCat3.FixedDecimal = True
        Me.tbCalcCat3.Flashing = False
        Me.tbCalcCat3.FlashSecs = 5
        Me.tbCalcCat3.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCat3.frmLeft = Nothing
        Me.tbCalcCat3.frmRight = Nothing
        Me.tbCalcCat3.gbCalcResult = Nothing
        Me.tbCalcCat3.IsCalculated = False
        Me.tbCalcCat3.IsNumeric = True
        Me.tbCalcCat3.IsPermDisabled = False
        Me.tbCalcCat3.IsPrimary = False
        Me.tbCalcCat3.Location = New System.Drawing.Point(312, 82)
        Me.tbCalcCat3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCat3.Max = 32565.0R
        Me.tbCalcCat3.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCat3.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCat3.mcMonthCalender = Nothing
        Me.tbCalcCat3.Min = 0.0R
        Me.tbCalcCat3.Name = "tbCalcCat3"
        Me.tbCalcCat3.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCat3.PreClickValidationPassed = False
        Me.tbCalcCat3.ReferenceTextBoxes = Nothing
        Me.tbCalcCat3.ResetValueAfterMessage = True
        Me.tbCalcCat3.ReverseMax = False
        Me.tbCalcCat3.ShowMaxError = True
        Me.tbCalcCat3.ShowMinError = True
        Me.tbCalcCat3.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcCat3.TabIndex = 17046
        Me.tbCalcCat3.TabStop = False
        Me.tbCalcCat3.Text = "0.000"
        Me.tbCalcCat3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCat3.Value = 0.0R
        Me.tbCalcCat3.Visible = False
        '
        'tbCalcCat2
        '
        Me.tbCalcCat2.AllowAboveMaximum = False
        Me.tbCalcCat2.AllowBelowMinimum = False
        Me.tbCalcCat2.AllowBlank = False
        Me.tbCalcCat2.AllowDecimal = False
        Me.tbCalcCat2.AllowNegative = False
        Me.tbCalcCat2.BackColor = System.Drawing.Color.White
        Me.tbCalcCat2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCat2.CommaAsDecimal = False
        Me.tbCalcCat2.DecimalPlaces = 3
        Me.tbCalcCat2.Enabled = False
        Me.tbCalcCat2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCat2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCat2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCat2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCat2.FixedDecimal = True
        Me.tbCalcCat2.Flashing = False
        Me.tbCalcCat2.FlashSecs = 5
        Me.tbCalcCat2.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCat2.frmLeft = Nothing
        Me.tbCalcCat2.frmRight = Nothing
        Me.tbCalcCat2.gbCalcResult = Nothing
        Me.tbCalcCat2.IsCalculated = False
        Me.tbCalcCat2.IsNumeric = True
        Me.tbCalcCat2.IsPermDisabled = False
        Me.tbCalcCat2.IsPrimary = False
        Me.tbCalcCat2.Location = New System.Drawing.Point(171, 82)
        Me.tbCalcCat2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCat2.Max = 32565.0R
        Me.tbCalcCat2.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCat2.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCat2.mcMonthCalender = Nothing
        Me.tbCalcCat2.Min = 0.0R
        Me.tbCalcCat2.Name = "tbCalcCat2"
        Me.tbCalcCat2.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCat2.PreClickValidationPassed = False
        Me.tbCalcCat2.ReferenceTextBoxes = Nothing
        Me.tbCalcCat2.ResetValueAfterMessage = True
        Me.tbCalcCat2.ReverseMax = False
        Me.tbCalcCat2.ShowMaxError = True
        Me.tbCalcCat2.ShowMinError = True
        Me.tbCalcCat2.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcCat2.TabIndex = 17045
        Me.tbCalcCat2.TabStop = False
        Me.tbCalcCat2.Text = "0.000"
        Me.tbCalcCat2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCat2.Value = 0.0R
        Me.tbCalcCat2.Visible = False
        '
        'tbCalcCat1
        '
        Me.tbCalcCat1.AllowAboveMaximum = False
        Me.tbCalcCat1.AllowBelowMinimum = False
        Me.tbCalcCat1.AllowBlank = False
        Me.tbCalcCat1.AllowDecimal = False
        Me.tbCalcCat1.AllowNegative = False
        Me.tbCalcCat1.BackColor = System.Drawing.Color.White
        Me.tbCalcCat1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCat1.CommaAsDecimal = False
        Me.tbCalcCat1.DecimalPlaces = 3
        Me.tbCalcCat1.Enabled = False
        Me.tbCalcCat1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCat1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCat1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCat1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCat1.FixedDecimal = True
        Me.tbCalcCat1.Flashing = False
        Me.tbCalcCat1.FlashSecs = 5
        Me.tbCalcCat1.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCat1.frmLeft = Nothing
        Me.tbCalcCat1.frmRight = Nothing
        Me.tbCalcCat1.gbCalcResult = Nothing
        Me.tbCalcCat1.IsCalculated = False
        Me.tbCalcCat1.IsNumeric = True
        Me.tbCalcCat1.IsPermDisabled = False
        Me.tbCalcCat1.IsPrimary = False
        Me.tbCalcCat1.Location = New System.Drawing.Point(39, 82)
        Me.tbCalcCat1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCat1.Max = 32565.0R
        Me.tbCalcCat1.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCat1.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCat1.mcMonthCalender = Nothing
        Me.tbCalcCat1.Min = 0.0R
        Me.tbCalcCat1.Name = "tbCalcCat1"
        Me.tbCalcCat1.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCat1.PreClickValidationPassed = False
        Me.tbCalcCat1.ReferenceTextBoxes = Nothing
        Me.tbCalcCat1.ResetValueAfterMessage = True
        Me.tbCalcCat1.ReverseMax = False
        Me.tbCalcCat1.ShowMaxError = True
        Me.tbCalcCat1.ShowMinError = True
        Me.tbCalcCat1.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcCat1.TabIndex = 17044
        Me.tbCalcCat1.TabStop = False
        Me.tbCalcCat1.Text = "0.000"
        Me.tbCalcCat1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCat1.Value = 0.0R
        Me.tbCalcCat1.Visible = False
        '
        'lblCalcCat2
        '
        Me.lblCalcCat2.AutoSize = True
        Me.lblCalcCat2.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcCat2.Location = New System.Drawing.Point(135, 78)
        Me.lblCalcCat2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcCat2.Name = "lblCalcCat2"
        Me.lblCalcCat2.Size = New System.Drawing.Size(28, 31)
        Me.lblCalcCat2.TabIndex = 17007
        Me.lblCalcCat2.Text = "C 2"
        Me.lblCalcCat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalcCat2.Visible = False
        '
        'lblCalcCat1
        '
        Me.lblCalcCat1.AutoSize = True
        Me.lblCalcCat1.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcCat1.Location = New System.Drawing.Point(15, 78)
        Me.lblCalcCat1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcCat1.Name = "lblCalcCat1"
        Me.lblCalcCat1.Size = New System.Drawing.Size(16, 31)
        Me.lblCalcCat1.TabIndex = 17006
        Me.lblCalcCat1.Text = "C 1"
        Me.lblCalcCat1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCalcCat1.Visible = False
        '
        'tbCalcHCO3
        '
        Me.tbCalcHCO3.AllowAboveMaximum = False
        Me.tbCalcHCO3.AllowBelowMinimum = False
        Me.tbCalcHCO3.AllowBlank = False
        Me.tbCalcHCO3.AllowDecimal = False
        Me.tbCalcHCO3.AllowNegative = False
        Me.tbCalcHCO3.BackColor = System.Drawing.Color.White
        Me.tbCalcHCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcHCO3.CommaAsDecimal = False
        Me.tbCalcHCO3.DecimalPlaces = 3
        Me.tbCalcHCO3.Enabled = False
        Me.tbCalcHCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcHCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcHCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcHCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcHCO3.FixedDecimal = True
        Me.tbCalcHCO3.Flashing = False
        Me.tbCalcHCO3.FlashSecs = 5
        Me.tbCalcHCO3.ForeColor = System.Drawing.Color.Black
        Me.tbCalcHCO3.frmLeft = Nothing
        Me.tbCalcHCO3.frmRight = Nothing
        Me.tbCalcHCO3.gbCalcResult = Nothing
        Me.tbCalcHCO3.IsCalculated = False
        Me.tbCalcHCO3.IsNumeric = True
        Me.tbCalcHCO3.IsPermDisabled = False
        Me.tbCalcHCO3.IsPrimary = False
        Me.tbCalcHCO3.Location = New System.Drawing.Point(312, 30)
        Me.tbCalcHCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcHCO3.Max = 32565.0R
        Me.tbCalcHCO3.Max2 = 1.7976931348623157E+308R
        Me.tbCalcHCO3.Max3 = 1.7976931348623157E+308R
        Me.tbCalcHCO3.mcMonthCalender = Nothing
        Me.tbCalcHCO3.Min = 0.0R
        Me.tbCalcHCO3.Name = "tbCalcHCO3"
        Me.tbCalcHCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcHCO3.PreClickValidationPassed = False
        Me.tbCalcHCO3.ReferenceTextBoxes = Nothing
        Me.tbCalcHCO3.ResetValueAfterMessage = True
        Me.tbCalcHCO3.ReverseMax = False
        Me.tbCalcHCO3.ShowMaxError = True
        Me.tbCalcHCO3.ShowMinError = True
        Me.tbCalcHCO3.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcHCO3.TabIndex = 17013
        Me.tbCalcHCO3.TabStop = False
        Me.tbCalcHCO3.Text = "0.000"
        Me.tbCalcHCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcHCO3.Value = 0.0R
        '
        'lblCalcHCO3
        '
        Me.lblCalcHCO3.AutoSize = True
        Me.lblCalcHCO3.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcHCO3.Location = New System.Drawing.Point(261, 26)
        Me.lblCalcHCO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcHCO3.Name = "lblCalcHCO3"
        Me.lblCalcHCO3.Size = New System.Drawing.Size(43, 26)
        Me.lblCalcHCO3.TabIndex = 108
        Me.lblCalcHCO3.Text = "HCO3"
        Me.lblCalcHCO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcCl
        '
        Me.lblCalcCl.AutoSize = True
        Me.lblCalcCl.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcCl.Location = New System.Drawing.Point(417, 0)
        Me.lblCalcCl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcCl.Name = "lblCalcCl"
        Me.lblCalcCl.Size = New System.Drawing.Size(19, 26)
        Me.lblCalcCl.TabIndex = 99
        Me.lblCalcCl.Text = "Cl"
        Me.lblCalcCl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcCO3
        '
        Me.lblCalcCO3.AutoSize = True
        Me.lblCalcCO3.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcCO3.Location = New System.Drawing.Point(673, 26)
        Me.lblCalcCO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcCO3.Name = "lblCalcCO3"
        Me.lblCalcCO3.Size = New System.Drawing.Size(34, 26)
        Me.lblCalcCO3.TabIndex = 103
        Me.lblCalcCO3.Text = "CO3"
        Me.lblCalcCO3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcSr
        '
        Me.lblCalcSr.AutoSize = True
        Me.lblCalcSr.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcSr.Location = New System.Drawing.Point(284, 0)
        Me.lblCalcSr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcSr.Name = "lblCalcSr"
        Me.lblCalcSr.Size = New System.Drawing.Size(20, 26)
        Me.lblCalcSr.TabIndex = 98
        Me.lblCalcSr.Text = "Sr"
        Me.lblCalcSr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcPh
        '
        Me.lblCalcPh.AutoSize = True
        Me.lblCalcPh.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcPh.Location = New System.Drawing.Point(683, 52)
        Me.lblCalcPh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcPh.Name = "lblCalcPh"
        Me.lblCalcPh.Size = New System.Drawing.Size(24, 26)
        Me.lblCalcPh.TabIndex = 117
        Me.lblCalcPh.Text = "pH"
        Me.lblCalcPh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcK
        '
        Me.lblCalcK.AutoSize = True
        Me.lblCalcK.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblCalcK.Location = New System.Drawing.Point(148, 0)
        Me.lblCalcK.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcK.Name = "lblCalcK"
        Me.lblCalcK.Size = New System.Drawing.Size(15, 26)
        Me.lblCalcK.TabIndex = 97
        Me.lblCalcK.Text = "K"
        Me.lblCalcK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalcCa
        '
        Me.tbCalcCa.AllowAboveMaximum = False
        Me.tbCalcCa.AllowBelowMinimum = False
        Me.tbCalcCa.AllowBlank = False
        Me.tbCalcCa.AllowDecimal = False
        Me.tbCalcCa.AllowNegative = False
        Me.tbCalcCa.BackColor = System.Drawing.Color.White
        Me.tbCalcCa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcCa.CommaAsDecimal = False
        Me.tbCalcCa.DecimalPlaces = 3
        Me.tbCalcCa.Enabled = False
        Me.tbCalcCa.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcCa.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcCa.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcCa.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcCa.FixedDecimal = True
        Me.tbCalcCa.Flashing = False
        Me.tbCalcCa.FlashSecs = 5
        Me.tbCalcCa.ForeColor = System.Drawing.Color.Black
        Me.tbCalcCa.frmLeft = Nothing
        Me.tbCalcCa.frmRight = Nothing
        Me.tbCalcCa.gbCalcResult = Nothing
        Me.tbCalcCa.IsCalculated = False
        Me.tbCalcCa.IsNumeric = True
        Me.tbCalcCa.IsPermDisabled = False
        Me.tbCalcCa.IsPrimary = False
        Me.tbCalcCa.Location = New System.Drawing.Point(39, 4)
        Me.tbCalcCa.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcCa.Max = 32565.0R
        Me.tbCalcCa.Max2 = 1.7976931348623157E+308R
        Me.tbCalcCa.Max3 = 1.7976931348623157E+308R
        Me.tbCalcCa.mcMonthCalender = Nothing
        Me.tbCalcCa.Min = 0.0R
        Me.tbCalcCa.Name = "tbCalcCa"
        Me.tbCalcCa.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcCa.PreClickValidationPassed = False
        Me.tbCalcCa.ReferenceTextBoxes = Nothing
        Me.tbCalcCa.ResetValueAfterMessage = True
        Me.tbCalcCa.ReverseMax = False
        Me.tbCalcCa.ShowMaxError = True
        Me.tbCalcCa.ShowMinError = True
        Me.tbCalcCa.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcCa.TabIndex = 17006
        Me.tbCalcCa.TabStop = False
        Me.tbCalcCa.Text = "0.000"
        Me.tbCalcCa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcCa.Value = 0.0R
        '
        'tbCalcMg
        '
        Me.tbCalcMg.AllowAboveMaximum = False
        Me.tbCalcMg.AllowBelowMinimum = False
        Me.tbCalcMg.AllowBlank = False
        Me.tbCalcMg.AllowDecimal = False
        Me.tbCalcMg.AllowNegative = False
        Me.tbCalcMg.BackColor = System.Drawing.Color.White
        Me.tbCalcMg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcMg.CommaAsDecimal = False
        Me.tbCalcMg.DecimalPlaces = 3
        Me.tbCalcMg.Enabled = False
        Me.tbCalcMg.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcMg.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcMg.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcMg.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcMg.FixedDecimal = True
        Me.tbCalcMg.Flashing = False
        Me.tbCalcMg.FlashSecs = 5
        Me.tbCalcMg.ForeColor = System.Drawing.Color.Black
        Me.tbCalcMg.frmLeft = Nothing
        Me.tbCalcMg.frmRight = Nothing
        Me.tbCalcMg.gbCalcResult = Nothing
        Me.tbCalcMg.IsCalculated = False
        Me.tbCalcMg.IsNumeric = True
        Me.tbCalcMg.IsPermDisabled = False
        Me.tbCalcMg.IsPrimary = False
        Me.tbCalcMg.Location = New System.Drawing.Point(39, 30)
        Me.tbCalcMg.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcMg.Max = 32565.0R
        Me.tbCalcMg.Max2 = 1.7976931348623157E+308R
        Me.tbCalcMg.Max3 = 1.7976931348623157E+308R
        Me.tbCalcMg.mcMonthCalender = Nothing
        Me.tbCalcMg.Min = 0.0R
        Me.tbCalcMg.Name = "tbCalcMg"
        Me.tbCalcMg.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcMg.PreClickValidationPassed = False
        Me.tbCalcMg.ReferenceTextBoxes = Nothing
        Me.tbCalcMg.ResetValueAfterMessage = True
        Me.tbCalcMg.ReverseMax = False
        Me.tbCalcMg.ShowMaxError = True
        Me.tbCalcMg.ShowMinError = True
        Me.tbCalcMg.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcMg.TabIndex = 17007
        Me.tbCalcMg.TabStop = False
        Me.tbCalcMg.Text = "0.000"
        Me.tbCalcMg.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcMg.Value = 0.0R
        '
        'tbCalcNa
        '
        Me.tbCalcNa.AllowAboveMaximum = False
        Me.tbCalcNa.AllowBelowMinimum = False
        Me.tbCalcNa.AllowBlank = False
        Me.tbCalcNa.AllowDecimal = False
        Me.tbCalcNa.AllowNegative = False
        Me.tbCalcNa.BackColor = System.Drawing.Color.White
        Me.tbCalcNa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcNa.CommaAsDecimal = False
        Me.tbCalcNa.DecimalPlaces = 3
        Me.tbCalcNa.Enabled = False
        Me.tbCalcNa.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcNa.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcNa.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcNa.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcNa.FixedDecimal = True
        Me.tbCalcNa.Flashing = False
        Me.tbCalcNa.FlashSecs = 5
        Me.tbCalcNa.ForeColor = System.Drawing.Color.Black
        Me.tbCalcNa.frmLeft = Nothing
        Me.tbCalcNa.frmRight = Nothing
        Me.tbCalcNa.gbCalcResult = Nothing
        Me.tbCalcNa.IsCalculated = False
        Me.tbCalcNa.IsNumeric = True
        Me.tbCalcNa.IsPermDisabled = False
        Me.tbCalcNa.IsPrimary = False
        Me.tbCalcNa.Location = New System.Drawing.Point(39, 56)
        Me.tbCalcNa.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcNa.Max = 32565.0R
        Me.tbCalcNa.Max2 = 1.7976931348623157E+308R
        Me.tbCalcNa.Max3 = 1.7976931348623157E+308R
        Me.tbCalcNa.mcMonthCalender = Nothing
        Me.tbCalcNa.Min = 0.0R
        Me.tbCalcNa.Name = "tbCalcNa"
        Me.tbCalcNa.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcNa.PreClickValidationPassed = False
        Me.tbCalcNa.ReferenceTextBoxes = Nothing
        Me.tbCalcNa.ResetValueAfterMessage = True
        Me.tbCalcNa.ReverseMax = False
        Me.tbCalcNa.ShowMaxError = True
        Me.tbCalcNa.ShowMinError = True
        Me.tbCalcNa.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcNa.TabIndex = 17008
        Me.tbCalcNa.TabStop = False
        Me.tbCalcNa.Text = "0.000"
        Me.tbCalcNa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcNa.Value = 0.0R
        '
        'tbCalcK
        '
        Me.tbCalcK.AllowAboveMaximum = False
        Me.tbCalcK.AllowBelowMinimum = False
        Me.tbCalcK.AllowBlank = False
        Me.tbCalcK.AllowDecimal = False
        Me.tbCalcK.AllowNegative = False
        Me.tbCalcK.BackColor = System.Drawing.Color.White
        Me.tbCalcK.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcK.CommaAsDecimal = False
        Me.tbCalcK.DecimalPlaces = 3
        Me.tbCalcK.Enabled = False
        Me.tbCalcK.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcK.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcK.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcK.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcK.FixedDecimal = True
        Me.tbCalcK.Flashing = False
        Me.tbCalcK.FlashSecs = 5
        Me.tbCalcK.ForeColor = System.Drawing.Color.Black
        Me.tbCalcK.frmLeft = Nothing
        Me.tbCalcK.frmRight = Nothing
        Me.tbCalcK.gbCalcResult = Nothing
        Me.tbCalcK.IsCalculated = False
        Me.tbCalcK.IsNumeric = True
        Me.tbCalcK.IsPermDisabled = False
        Me.tbCalcK.IsPrimary = False
        Me.tbCalcK.Location = New System.Drawing.Point(171, 4)
        Me.tbCalcK.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcK.Max = 32565.0R
        Me.tbCalcK.Max2 = 1.7976931348623157E+308R
        Me.tbCalcK.Max3 = 1.7976931348623157E+308R
        Me.tbCalcK.mcMonthCalender = Nothing
        Me.tbCalcK.Min = 0.0R
        Me.tbCalcK.Name = "tbCalcK"
        Me.tbCalcK.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcK.PreClickValidationPassed = False
        Me.tbCalcK.ReferenceTextBoxes = Nothing
        Me.tbCalcK.ResetValueAfterMessage = True
        Me.tbCalcK.ReverseMax = False
        Me.tbCalcK.ShowMaxError = True
        Me.tbCalcK.ShowMinError = True
        Me.tbCalcK.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcK.TabIndex = 17009
        Me.tbCalcK.TabStop = False
        Me.tbCalcK.Text = "0.000"
        Me.tbCalcK.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcK.Value = 0.0R
        '
        'tbCalcNH4
        '
        Me.tbCalcNH4.AllowAboveMaximum = False
        Me.tbCalcNH4.AllowBelowMinimum = False
        Me.tbCalcNH4.AllowBlank = False
        Me.tbCalcNH4.AllowDecimal = False
        Me.tbCalcNH4.AllowNegative = False
        Me.tbCalcNH4.BackColor = System.Drawing.Color.White
        Me.tbCalcNH4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcNH4.CommaAsDecimal = False
        Me.tbCalcNH4.DecimalPlaces = 3
        Me.tbCalcNH4.Enabled = False
        Me.tbCalcNH4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcNH4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcNH4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcNH4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcNH4.FixedDecimal = True
        Me.tbCalcNH4.Flashing = False
        Me.tbCalcNH4.FlashSecs = 5
        Me.tbCalcNH4.ForeColor = System.Drawing.Color.Black
        Me.tbCalcNH4.frmLeft = Nothing
        Me.tbCalcNH4.frmRight = Nothing
        Me.tbCalcNH4.gbCalcResult = Nothing
        Me.tbCalcNH4.IsCalculated = False
        Me.tbCalcNH4.IsNumeric = True
        Me.tbCalcNH4.IsPermDisabled = False
        Me.tbCalcNH4.IsPrimary = False
        Me.tbCalcNH4.Location = New System.Drawing.Point(171, 30)
        Me.tbCalcNH4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcNH4.Max = 32565.0R
        Me.tbCalcNH4.Max2 = 1.7976931348623157E+308R
        Me.tbCalcNH4.Max3 = 1.7976931348623157E+308R
        Me.tbCalcNH4.mcMonthCalender = Nothing
        Me.tbCalcNH4.Min = 0.0R
        Me.tbCalcNH4.Name = "tbCalcNH4"
        Me.tbCalcNH4.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcNH4.PreClickValidationPassed = False
        Me.tbCalcNH4.ReferenceTextBoxes = Nothing
        Me.tbCalcNH4.ResetValueAfterMessage = True
        Me.tbCalcNH4.ReverseMax = False
        Me.tbCalcNH4.ShowMaxError = True
        Me.tbCalcNH4.ShowMinError = True
        Me.tbCalcNH4.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcNH4.TabIndex = 17010
        Me.tbCalcNH4.TabStop = False
        Me.tbCalcNH4.Text = "0.000"
        Me.tbCalcNH4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcNH4.Value = 0.0R
        '
        'tbCalcBa
        '
        Me.tbCalcBa.AllowAboveMaximum = False
        Me.tbCalcBa.AllowBelowMinimum = False
        Me.tbCalcBa.AllowBlank = False
        Me.tbCalcBa.AllowDecimal = False
        Me.tbCalcBa.AllowNegative = False
        Me.tbCalcBa.BackColor = System.Drawing.Color.White
        Me.tbCalcBa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcBa.CommaAsDecimal = False
        Me.tbCalcBa.DecimalPlaces = 3
        Me.tbCalcBa.Enabled = False
        Me.tbCalcBa.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcBa.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcBa.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcBa.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcBa.FixedDecimal = True
        Me.tbCalcBa.Flashing = False
        Me.tbCalcBa.FlashSecs = 5
        Me.tbCalcBa.ForeColor = System.Drawing.Color.Black
        Me.tbCalcBa.frmLeft = Nothing
        Me.tbCalcBa.frmRight = Nothing
        Me.tbCalcBa.gbCalcResult = Nothing
        Me.tbCalcBa.IsCalculated = False
        Me.tbCalcBa.IsNumeric = True
        Me.tbCalcBa.IsPermDisabled = False
        Me.tbCalcBa.IsPrimary = False
        Me.tbCalcBa.Location = New System.Drawing.Point(171, 56)
        Me.tbCalcBa.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcBa.Max = 32565.0R
        Me.tbCalcBa.Max2 = 1.7976931348623157E+308R
        Me.tbCalcBa.Max3 = 1.7976931348623157E+308R
        Me.tbCalcBa.mcMonthCalender = Nothing
        Me.tbCalcBa.Min = 0.0R
        Me.tbCalcBa.Name = "tbCalcBa"
        Me.tbCalcBa.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcBa.PreClickValidationPassed = False
        Me.tbCalcBa.ReferenceTextBoxes = Nothing
        Me.tbCalcBa.ResetValueAfterMessage = True
        Me.tbCalcBa.ReverseMax = False
        Me.tbCalcBa.ShowMaxError = True
        Me.tbCalcBa.ShowMinError = True
        Me.tbCalcBa.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcBa.TabIndex = 17011
        Me.tbCalcBa.TabStop = False
        Me.tbCalcBa.Text = "0.000"
        Me.tbCalcBa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcBa.Value = 0.0R
        '
        'tbCalcPh
        '
        Me.tbCalcPh.AllowAboveMaximum = False
        Me.tbCalcPh.AllowBelowMinimum = False
        Me.tbCalcPh.AllowBlank = False
        Me.tbCalcPh.AllowDecimal = False
        Me.tbCalcPh.AllowNegative = False
        Me.tbCalcPh.BackColor = System.Drawing.Color.White
        Me.tbCalcPh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcPh.CommaAsDecimal = False
        Me.tbCalcPh.DecimalPlaces = 1
        Me.tbCalcPh.Enabled = False
        Me.tbCalcPh.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcPh.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcPh.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcPh.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcPh.FixedDecimal = True
        Me.tbCalcPh.Flashing = False
        Me.tbCalcPh.FlashSecs = 5
        Me.tbCalcPh.ForeColor = System.Drawing.Color.Black
        Me.tbCalcPh.frmLeft = Nothing
        Me.tbCalcPh.frmRight = Nothing
        Me.tbCalcPh.gbCalcResult = Nothing
        Me.tbCalcPh.IsCalculated = False
        Me.tbCalcPh.IsNumeric = True
        Me.tbCalcPh.IsPermDisabled = False
        Me.tbCalcPh.IsPrimary = False
        Me.tbCalcPh.Location = New System.Drawing.Point(715, 56)
        Me.tbCalcPh.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalcPh.Max = 32565.0R
        Me.tbCalcPh.Max2 = 1.7976931348623157E+308R
        Me.tbCalcPh.Max3 = 1.7976931348623157E+308R
        Me.tbCalcPh.mcMonthCalender = Nothing
        Me.tbCalcPh.Min = 0.0R
        Me.tbCalcPh.Name = "tbCalcPh"
        Me.tbCalcPh.NormalForeColor = System.Drawing.Color.Black
        Me.tbCalcPh.PreClickValidationPassed = False
        Me.tbCalcPh.ReferenceTextBoxes = Nothing
        Me.tbCalcPh.ResetValueAfterMessage = True
        Me.tbCalcPh.ReverseMax = False
        Me.tbCalcPh.ShowMaxError = True
        Me.tbCalcPh.ShowMinError = True
        Me.tbCalcPh.Size = New System.Drawing.Size(74, 21)
        Me.tbCalcPh.TabIndex = 17022
        Me.tbCalcPh.TabStop = False
        Me.tbCalcPh.Text = "0.0"
        Me.tbCalcPh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCalcPh.Value = 0.0R
        '
        'tbCalcSr
        '
        Me.tbCalcSr.AllowAboveMaximum = False
        Me.tbCalcSr.AllowBelowMinimum = False
        Me.tbCalcSr.AllowBlank = False
        Me.tbCalcSr.AllowDecimal = False
        Me.tbCalcSr.AllowNegative = False
        Me.tbCalcSr.BackColor = System.Drawing.Color.White
        Me.tbCalcSr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalcSr.CommaAsDecimal = False
        Me.tbCalcSr.DecimalPlaces = 3
        Me.tbCalcSr.Enabled = False
        Me.tbCalcSr.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCalcSr.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCalcSr.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCalcSr.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCalcSr.FixedDecimal = True
        Me.tbCalcSr.Flashing = False
        Me.tbCalcSr.FlashSecs = 5
        Me.tbCalcSr.ForeColor = System.Drawing.Color.Black
        Me.tbCalcSr.frmLeft = Nothing
        Me.tbCalcSr.frmRight = Nothing
        Me.tbCalcSr.gbCalcResult = Nothing
        Me.tbCalcSr.IsCalculated = False
        Me.tbCalcSr.IsNumeric = True
        Me.tbCalcSr.IsPermDisabled = False
        Me.tbCalcSr.IsPrimary = False
        Me.tbCalcSr.Location = New System.Drawing.Point(312, 4)
        Me.tbCalcSr.Margin = New System.Windows.Forms.Padding(4)
    End Sub
End Class
