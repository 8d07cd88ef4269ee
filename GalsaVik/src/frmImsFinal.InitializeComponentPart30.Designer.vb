Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart30()
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(526, 130)
        Me.TableLayoutPanel13.TabIndex = 40
        '
        'lblPTCCPPUnit
        '
        Me.lblPTCCPPUnit.AutoSize = True
        Me.lblPTCCPPUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTCCPPUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTCCPPUnit.ForeColor = System.Drawing.Color.Black
        Me.lblPTCCPPUnit.Location = New System.Drawing.Point(228, 78)
        Me.lblPTCCPPUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTCCPPUnit.Name = "lblPTCCPPUnit"
        Me.lblPTCCPPUnit.Size = New System.Drawing.Size(34, 26)
        Me.lblPTCCPPUnit.TabIndex = 1045
        Me.lblPTCCPPUnit.Text = "mg/l"
        Me.lblPTCCPPUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPTCCPP
        '
        Me.lblPTCCPP.AutoSize = True
        Me.lblPTCCPP.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTCCPP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTCCPP.ForeColor = System.Drawing.Color.Black
        Me.lblPTCCPP.Location = New System.Drawing.Point(4, 78)
        Me.lblPTCCPP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTCCPP.Name = "lblPTCCPP"
        Me.lblPTCCPP.Size = New System.Drawing.Size(41, 26)
        Me.lblPTCCPP.TabIndex = 1044
        Me.lblPTCCPP.Text = "CCPP"
        Me.lblPTCCPP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPTCCPP
        '
        Me.tbPTCCPP.AllowAboveMaximum = False
        Me.tbPTCCPP.AllowBelowMinimum = False
        Me.tbPTCCPP.AllowBlank = False
        Me.tbPTCCPP.AllowDecimal = False
        Me.tbPTCCPP.AllowNegative = False
        Me.tbPTCCPP.BackColor = System.Drawing.Color.White
        Me.tbPTCCPP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCCPP.CommaAsDecimal = False
        Me.tbPTCCPP.DecimalPlaces = 2
        Me.tbPTCCPP.Enabled = False
        Me.tbPTCCPP.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCCPP.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCCPP.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCCPP.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCCPP.FixedDecimal = True
        Me.tbPTCCPP.Flashing = False
        Me.tbPTCCPP.FlashSecs = 5
        Me.tbPTCCPP.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCCPP.ForeColor = System.Drawing.Color.Black
        Me.tbPTCCPP.frmLeft = Nothing
        Me.tbPTCCPP.frmRight = Nothing
        Me.tbPTCCPP.gbCalcResult = Nothing
        Me.tbPTCCPP.IsCalculated = False
        Me.tbPTCCPP.IsNumeric = True
        Me.tbPTCCPP.IsPermDisabled = False
        Me.tbPTCCPP.IsPrimary = False
        Me.tbPTCCPP.Location = New System.Drawing.Point(144, 82)
        Me.tbPTCCPP.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCCPP.Max = 850.0R
        Me.tbPTCCPP.Max2 = 1.7976931348623157E+308R
        Me.tbPTCCPP.Max3 = 1.7976931348623157E+308R
        Me.tbPTCCPP.mcMonthCalender = Nothing
        Me.tbPTCCPP.Min = -9999999.0R
        Me.tbPTCCPP.Name = "tbPTCCPP"
        Me.tbPTCCPP.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCCPP.PreClickValidationPassed = False
        Me.tbPTCCPP.ReferenceTextBoxes = Nothing
        Me.tbPTCCPP.ResetValueAfterMessage = True
        Me.tbPTCCPP.ReverseMax = False
        Me.tbPTCCPP.ShowMaxError = True
        Me.tbPTCCPP.ShowMinError = True
        Me.tbPTCCPP.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCCPP.TabIndex = 1063
        Me.tbPTCCPP.TabStop = False
        Me.tbPTCCPP.Text = "0.00"
        Me.tbPTCCPP.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCCPP.Value = 0.0R
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label94.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(346, 26)
        Me.Label94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(49, 26)
        Me.Label94.TabIndex = 1033
        Me.Label94.Text = "BaSO4"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label95.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(346, 0)
        Me.Label95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(50, 26)
        Me.Label95.TabIndex = 1032
        Me.Label95.Text = "CaSO4"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPTCaculatedTDS
        '
        Me.tbPTCaculatedTDS.AllowAboveMaximum = False
        Me.tbPTCaculatedTDS.AllowBelowMinimum = False
        Me.tbPTCaculatedTDS.AllowBlank = False
        Me.tbPTCaculatedTDS.AllowDecimal = False
        Me.tbPTCaculatedTDS.AllowNegative = False
        Me.tbPTCaculatedTDS.BackColor = System.Drawing.Color.White
        Me.tbPTCaculatedTDS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCaculatedTDS.CommaAsDecimal = False
        Me.tbPTCaculatedTDS.DecimalPlaces = 3
        Me.tbPTCaculatedTDS.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCaculatedTDS.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCaculatedTDS.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCaculatedTDS.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCaculatedTDS.FixedDecimal = False
        Me.tbPTCaculatedTDS.Flashing = False
        Me.tbPTCaculatedTDS.FlashSecs = 5
        Me.tbPTCaculatedTDS.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCaculatedTDS.ForeColor = System.Drawing.Color.Black
        Me.tbPTCaculatedTDS.frmLeft = Nothing
        Me.tbPTCaculatedTDS.frmRight = Nothing
        Me.tbPTCaculatedTDS.gbCalcResult = Nothing
        Me.tbPTCaculatedTDS.IsCalculated = False
        Me.tbPTCaculatedTDS.IsNumeric = True
        Me.tbPTCaculatedTDS.IsPermDisabled = False
        Me.tbPTCaculatedTDS.IsPrimary = False
        Me.tbPTCaculatedTDS.Location = New System.Drawing.Point(144, 4)
        Me.tbPTCaculatedTDS.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCaculatedTDS.Max = 999999999999999.0R
        Me.tbPTCaculatedTDS.Max2 = 1.7976931348623157E+308R
        Me.tbPTCaculatedTDS.Max3 = 1.7976931348623157E+308R
        Me.tbPTCaculatedTDS.mcMonthCalender = Nothing
        Me.tbPTCaculatedTDS.Min = 0.0R
        Me.tbPTCaculatedTDS.Name = "tbPTCaculatedTDS"
        Me.tbPTCaculatedTDS.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCaculatedTDS.PreClickValidationPassed = False
        Me.tbPTCaculatedTDS.ReferenceTextBoxes = Nothing
        Me.tbPTCaculatedTDS.ResetValueAfterMessage = True
        Me.tbPTCaculatedTDS.ReverseMax = False
        Me.tbPTCaculatedTDS.ShowMaxError = True
        Me.tbPTCaculatedTDS.ShowMinError = True
        Me.tbPTCaculatedTDS.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCaculatedTDS.TabIndex = 106
        Me.tbPTCaculatedTDS.Text = "0.100"
        Me.tbPTCaculatedTDS.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCaculatedTDS.Value = 0.1R
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label96.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(4, 0)
        Me.Label96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(101, 26)
        Me.Label96.TabIndex = 1027
        Me.Label96.Text = "Calculated TDS"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label99.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(228, 0)
        Me.Label99.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(34, 26)
        Me.Label99.TabIndex = 1031
        Me.Label99.Text = "mg/l"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label100.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(499, 78)
        Me.Label100.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(20, 26)
        Me.Label100.TabIndex = 1041
        Me.Label100.Text = "%"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label101.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(499, 0)
        Me.Label101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(20, 26)
        Me.Label101.TabIndex = 1038
        Me.Label101.Text = "%"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPTBaSO4
        '
        Me.tbPTBaSO4.AllowAboveMaximum = False
        Me.tbPTBaSO4.AllowBelowMinimum = False
        Me.tbPTBaSO4.AllowBlank = False
        Me.tbPTBaSO4.AllowDecimal = False
        Me.tbPTBaSO4.AllowNegative = False
        Me.tbPTBaSO4.BackColor = System.Drawing.Color.White
        Me.tbPTBaSO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTBaSO4.CommaAsDecimal = False
        Me.tbPTBaSO4.DecimalPlaces = 1
        Me.tbPTBaSO4.Enabled = False
        Me.tbPTBaSO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTBaSO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTBaSO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTBaSO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTBaSO4.FixedDecimal = True
        Me.tbPTBaSO4.Flashing = False
        Me.tbPTBaSO4.FlashSecs = 5
        Me.tbPTBaSO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTBaSO4.ForeColor = System.Drawing.Color.Black
        Me.tbPTBaSO4.frmLeft = Nothing
        Me.tbPTBaSO4.frmRight = Nothing
        Me.tbPTBaSO4.gbCalcResult = Nothing
        Me.tbPTBaSO4.IsCalculated = False
        Me.tbPTBaSO4.IsNumeric = True
        Me.tbPTBaSO4.IsPermDisabled = False
        Me.tbPTBaSO4.IsPrimary = False
        Me.tbPTBaSO4.Location = New System.Drawing.Point(417, 30)
        Me.tbPTBaSO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTBaSO4.Max = 9999999.0R
        Me.tbPTBaSO4.Max2 = 1.7976931348623157E+308R
        Me.tbPTBaSO4.Max3 = 1.7976931348623157E+308R
        Me.tbPTBaSO4.mcMonthCalender = Nothing
        Me.tbPTBaSO4.Min = -9999999.0R
        Me.tbPTBaSO4.Name = "tbPTBaSO4"
        Me.tbPTBaSO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTBaSO4.PreClickValidationPassed = False
        Me.tbPTBaSO4.ReferenceTextBoxes = Nothing
        Me.tbPTBaSO4.ResetValueAfterMessage = True
        Me.tbPTBaSO4.ReverseMax = False
        Me.tbPTBaSO4.ShowMaxError = True
        Me.tbPTBaSO4.ShowMinError = True
        Me.tbPTBaSO4.Size = New System.Drawing.Size(73, 21)
        Me.tbPTBaSO4.TabIndex = 110
        Me.tbPTBaSO4.TabStop = False
        Me.tbPTBaSO4.Text = "0.0"
        Me.tbPTBaSO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTBaSO4.Value = 0.0R
        '
        'tbPTCaSO4
        '
        Me.tbPTCaSO4.AllowAboveMaximum = False
        Me.tbPTCaSO4.AllowBelowMinimum = False
        Me.tbPTCaSO4.AllowBlank = False
        Me.tbPTCaSO4.AllowDecimal = False
        Me.tbPTCaSO4.AllowNegative = False
        Me.tbPTCaSO4.BackColor = System.Drawing.Color.White
        Me.tbPTCaSO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCaSO4.CommaAsDecimal = False
        Me.tbPTCaSO4.DecimalPlaces = 1
        Me.tbPTCaSO4.Enabled = False
        Me.tbPTCaSO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCaSO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCaSO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCaSO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCaSO4.FixedDecimal = True
        Me.tbPTCaSO4.Flashing = False
        Me.tbPTCaSO4.FlashSecs = 5
        Me.tbPTCaSO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCaSO4.ForeColor = System.Drawing.Color.Black
        Me.tbPTCaSO4.frmLeft = Nothing
        Me.tbPTCaSO4.frmRight = Nothing
        Me.tbPTCaSO4.gbCalcResult = Nothing
        Me.tbPTCaSO4.IsCalculated = False
        Me.tbPTCaSO4.IsNumeric = True
        Me.tbPTCaSO4.IsPermDisabled = False
        Me.tbPTCaSO4.IsPrimary = False
        Me.tbPTCaSO4.Location = New System.Drawing.Point(417, 4)
        Me.tbPTCaSO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCaSO4.Max = 9999999.0R
        Me.tbPTCaSO4.Max2 = 1.7976931348623157E+308R
        Me.tbPTCaSO4.Max3 = 1.7976931348623157E+308R
        Me.tbPTCaSO4.mcMonthCalender = Nothing
        Me.tbPTCaSO4.Min = -9999999.0R
        Me.tbPTCaSO4.Name = "tbPTCaSO4"
        Me.tbPTCaSO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCaSO4.PreClickValidationPassed = False
        Me.tbPTCaSO4.ReferenceTextBoxes = Nothing
        Me.tbPTCaSO4.ResetValueAfterMessage = True
        Me.tbPTCaSO4.ReverseMax = False
        Me.tbPTCaSO4.ShowMaxError = True
        Me.tbPTCaSO4.ShowMinError = True
        Me.tbPTCaSO4.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCaSO4.TabIndex = 108
        Me.tbPTCaSO4.TabStop = False
        Me.tbPTCaSO4.Text = "0.0"
        Me.tbPTCaSO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCaSO4.Value = 0.0R
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label104.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(346, 52)
        Me.Label104.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(46, 26)
        Me.Label104.TabIndex = 1034
        Me.Label104.Text = "SrSO4"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label105.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(499, 52)
        Me.Label105.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(20, 26)
        Me.Label105.TabIndex = 1040
        Me.Label105.Text = "%"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label106.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(499, 26)
        Me.Label106.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(20, 26)
        Me.Label106.TabIndex = 1039
        Me.Label106.Text = "%"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPTSrSO4
        '
        Me.tbPTSrSO4.AllowAboveMaximum = False
        Me.tbPTSrSO4.AllowBelowMinimum = False
        Me.tbPTSrSO4.AllowBlank = False
        Me.tbPTSrSO4.AllowDecimal = False
        Me.tbPTSrSO4.AllowNegative = False
        Me.tbPTSrSO4.BackColor = System.Drawing.Color.White
        Me.tbPTSrSO4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTSrSO4.CommaAsDecimal = False
        Me.tbPTSrSO4.DecimalPlaces = 1
        Me.tbPTSrSO4.Enabled = False
        Me.tbPTSrSO4.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTSrSO4.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTSrSO4.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTSrSO4.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTSrSO4.FixedDecimal = True
        Me.tbPTSrSO4.Flashing = False
        Me.tbPTSrSO4.FlashSecs = 5
        Me.tbPTSrSO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTSrSO4.ForeColor = System.Drawing.Color.Black
        Me.tbPTSrSO4.frmLeft = Nothing
        Me.tbPTSrSO4.frmRight = Nothing
        Me.tbPTSrSO4.gbCalcResult = Nothing
        Me.tbPTSrSO4.IsCalculated = False
        Me.tbPTSrSO4.IsNumeric = True
        Me.tbPTSrSO4.IsPermDisabled = False
        Me.tbPTSrSO4.IsPrimary = False
        Me.tbPTSrSO4.Location = New System.Drawing.Point(417, 56)
        Me.tbPTSrSO4.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTSrSO4.Max = 999999.0R
        Me.tbPTSrSO4.Max2 = 1.7976931348623157E+308R
        Me.tbPTSrSO4.Max3 = 1.7976931348623157E+308R
        Me.tbPTSrSO4.mcMonthCalender = Nothing
        Me.tbPTSrSO4.Min = -9999999.0R
        Me.tbPTSrSO4.Name = "tbPTSrSO4"
        Me.tbPTSrSO4.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTSrSO4.PreClickValidationPassed = False
        Me.tbPTSrSO4.ReferenceTextBoxes = Nothing
        Me.tbPTSrSO4.ResetValueAfterMessage = True
        Me.tbPTSrSO4.ReverseMax = False
        Me.tbPTSrSO4.ShowMaxError = True
        Me.tbPTSrSO4.ShowMinError = True
        Me.tbPTSrSO4.Size = New System.Drawing.Size(73, 21)
        Me.tbPTSrSO4.TabIndex = 111
        Me.tbPTSrSO4.TabStop = False
        Me.tbPTSrSO4.Text = "0.0"
        Me.tbPTSrSO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTSrSO4.Value = 0.0R
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label108.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(346, 104)
        Me.Label108.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(38, 26)
        Me.Label108.TabIndex = 1037
        Me.Label108.Text = "Silica"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPTSilica
        '
        Me.tbPTSilica.AllowAboveMaximum = False
        Me.tbPTSilica.AllowBelowMinimum = False
        Me.tbPTSilica.AllowBlank = False
        Me.tbPTSilica.AllowDecimal = False
        Me.tbPTSilica.AllowNegative = False
        Me.tbPTSilica.BackColor = System.Drawing.Color.White
        Me.tbPTSilica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTSilica.CommaAsDecimal = False
        Me.tbPTSilica.DecimalPlaces = 1
        Me.tbPTSilica.Enabled = False
        Me.tbPTSilica.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTSilica.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTSilica.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTSilica.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTSilica.FixedDecimal = True
        Me.tbPTSilica.Flashing = False
        Me.tbPTSilica.FlashSecs = 5
        Me.tbPTSilica.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTSilica.ForeColor = System.Drawing.Color.Black
        Me.tbPTSilica.frmLeft = Nothing
        Me.tbPTSilica.frmRight = Nothing
        Me.tbPTSilica.gbCalcResult = Nothing
        Me.tbPTSilica.IsCalculated = False
        Me.tbPTSilica.IsNumeric = True
        Me.tbPTSilica.IsPermDisabled = False
        Me.tbPTSilica.IsPrimary = False
        Me.tbPTSilica.Location = New System.Drawing.Point(417, 108)
        Me.tbPTSilica.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTSilica.Max = 999999.0R
        Me.tbPTSilica.Max2 = 1.7976931348623157E+308R
        Me.tbPTSilica.Max3 = 1.7976931348623157E+308R
        Me.tbPTSilica.mcMonthCalender = Nothing
        Me.tbPTSilica.Min = -9999999.0R
        Me.tbPTSilica.Name = "tbPTSilica"
        Me.tbPTSilica.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTSilica.PreClickValidationPassed = False
        Me.tbPTSilica.ReferenceTextBoxes = Nothing
        Me.tbPTSilica.ResetValueAfterMessage = True
        Me.tbPTSilica.ReverseMax = False
        Me.tbPTSilica.ShowMaxError = True
        Me.tbPTSilica.ShowMinError = True
        Me.tbPTSilica.Size = New System.Drawing.Size(73, 21)
        Me.tbPTSilica.TabIndex = 113
        Me.tbPTSilica.TabStop = False
        Me.tbPTSilica.Text = "0.0"
        Me.tbPTSilica.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTSilica.Value = 0.0R
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label109.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(499, 104)
        Me.Label109.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(20, 26)
        Me.Label109.TabIndex = 1042
        Me.Label109.Text = "%"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label110.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(346, 78)
        Me.Label110.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(43, 26)
        Me.Label110.TabIndex = 1035
        Me.Label110.Text = "CaF2 "
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPTCaF2
        '
        Me.tbPTCaF2.AllowAboveMaximum = False
        Me.tbPTCaF2.AllowBelowMinimum = False
        Me.tbPTCaF2.AllowBlank = False
        Me.tbPTCaF2.AllowDecimal = False
        Me.tbPTCaF2.AllowNegative = False
        Me.tbPTCaF2.BackColor = System.Drawing.Color.White
        Me.tbPTCaF2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCaF2.CommaAsDecimal = False
        Me.tbPTCaF2.DecimalPlaces = 1
        Me.tbPTCaF2.Enabled = False
        Me.tbPTCaF2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCaF2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCaF2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCaF2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCaF2.FixedDecimal = True
        Me.tbPTCaF2.Flashing = False
        Me.tbPTCaF2.FlashSecs = 5
        Me.tbPTCaF2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCaF2.ForeColor = System.Drawing.Color.Black
        Me.tbPTCaF2.frmLeft = Nothing
        Me.tbPTCaF2.frmRight = Nothing
        Me.tbPTCaF2.gbCalcResult = Nothing
        Me.tbPTCaF2.IsCalculated = False
        Me.tbPTCaF2.IsNumeric = True
        Me.tbPTCaF2.IsPermDisabled = False
        Me.tbPTCaF2.IsPrimary = False
        Me.tbPTCaF2.Location = New System.Drawing.Point(417, 82)
        Me.tbPTCaF2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCaF2.Max = 999999.0R
        Me.tbPTCaF2.Max2 = 1.7976931348623157E+308R
        Me.tbPTCaF2.Max3 = 1.7976931348623157E+308R
        Me.tbPTCaF2.mcMonthCalender = Nothing
        Me.tbPTCaF2.Min = -9999999.0R
        Me.tbPTCaF2.Name = "tbPTCaF2"
        Me.tbPTCaF2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCaF2.PreClickValidationPassed = False
        Me.tbPTCaF2.ReferenceTextBoxes = Nothing
        Me.tbPTCaF2.ResetValueAfterMessage = True
        Me.tbPTCaF2.ReverseMax = False
        Me.tbPTCaF2.ShowMaxError = True
        Me.tbPTCaF2.ShowMinError = True
        Me.tbPTCaF2.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCaF2.TabIndex = 109
        Me.tbPTCaF2.TabStop = False
        Me.tbPTCaF2.Text = "0.0"
        Me.tbPTCaF2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCaF2.Value = 0.0R
        '
        'lblPTSatIndexUnit
        '
        Me.lblPTSatIndexUnit.AutoSize = True
        Me.lblPTSatIndexUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPTSatIndexUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTSatIndexUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTSatIndexUnit.ForeColor = System.Drawing.Color.Black
        Me.lblPTSatIndexUnit.Location = New System.Drawing.Point(228, 104)
        Me.lblPTSatIndexUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTSatIndexUnit.Name = "lblPTSatIndexUnit"
        Me.lblPTSatIndexUnit.Size = New System.Drawing.Size(27, 26)
        Me.lblPTSatIndexUnit.TabIndex = 1046
        Me.lblPTSatIndexUnit.Text = "LSI"
        Me.lblPTSatIndexUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPTSatuarationIndex
        '
        Me.tbPTSatuarationIndex.AllowAboveMaximum = False
        Me.tbPTSatuarationIndex.AllowBelowMinimum = False
        Me.tbPTSatuarationIndex.AllowBlank = False
        Me.tbPTSatuarationIndex.AllowDecimal = False
        Me.tbPTSatuarationIndex.AllowNegative = False
        Me.tbPTSatuarationIndex.BackColor = System.Drawing.Color.White
        Me.tbPTSatuarationIndex.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTSatuarationIndex.CommaAsDecimal = False
        Me.tbPTSatuarationIndex.DecimalPlaces = 1
        Me.tbPTSatuarationIndex.Enabled = False
        Me.tbPTSatuarationIndex.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTSatuarationIndex.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTSatuarationIndex.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTSatuarationIndex.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTSatuarationIndex.FixedDecimal = True
        Me.tbPTSatuarationIndex.Flashing = False
        Me.tbPTSatuarationIndex.FlashSecs = 5
        Me.tbPTSatuarationIndex.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTSatuarationIndex.ForeColor = System.Drawing.Color.Black
        Me.tbPTSatuarationIndex.frmLeft = Nothing
        Me.tbPTSatuarationIndex.frmRight = Nothing
        Me.tbPTSatuarationIndex.gbCalcResult = Nothing
        Me.tbPTSatuarationIndex.IsCalculated = False
        Me.tbPTSatuarationIndex.IsNumeric = True
        Me.tbPTSatuarationIndex.IsPermDisabled = False
        Me.tbPTSatuarationIndex.IsPrimary = False
        Me.tbPTSatuarationIndex.Location = New System.Drawing.Point(144, 108)
        Me.tbPTSatuarationIndex.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTSatuarationIndex.Max = 999999.0R
        Me.tbPTSatuarationIndex.Max2 = 1.7976931348623157E+308R
        Me.tbPTSatuarationIndex.Max3 = 1.7976931348623157E+308R
        Me.tbPTSatuarationIndex.mcMonthCalender = Nothing
        Me.tbPTSatuarationIndex.Min = -999999.0R
        Me.tbPTSatuarationIndex.Name = "tbPTSatuarationIndex"
        Me.tbPTSatuarationIndex.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTSatuarationIndex.PreClickValidationPassed = False
        Me.tbPTSatuarationIndex.ReferenceTextBoxes = Nothing
        Me.tbPTSatuarationIndex.ResetValueAfterMessage = True
        Me.tbPTSatuarationIndex.ReverseMax = False
        Me.tbPTSatuarationIndex.ShowMaxError = True
        Me.tbPTSatuarationIndex.ShowMinError = True
        Me.tbPTSatuarationIndex.Size = New System.Drawing.Size(73, 21)
        Me.tbPTSatuarationIndex.TabIndex = 114
        Me.tbPTSatuarationIndex.TabStop = False
        Me.tbPTSatuarationIndex.Text = "0.0"
        Me.tbPTSatuarationIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTSatuarationIndex.Value = 0.0R
        '
        'lblPTSaturationIndex
        '
        Me.lblPTSaturationIndex.AutoSize = True
        Me.lblPTSaturationIndex.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTSaturationIndex.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTSaturationIndex.ForeColor = System.Drawing.Color.Black
        Me.lblPTSaturationIndex.Location = New System.Drawing.Point(4, 104)
        Me.lblPTSaturationIndex.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTSaturationIndex.Name = "lblPTSaturationIndex"
        Me.lblPTSaturationIndex.Size = New System.Drawing.Size(82, 26)
        Me.lblPTSaturationIndex.TabIndex = 1030
        Me.lblPTSaturationIndex.Text = "Langelier SI"
        Me.lblPTSaturationIndex.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label103.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(4, 26)
        Me.Label103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(117, 26)
        Me.Label103.TabIndex = 1029
        Me.Label103.Text = "Osmotic pressure"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPTCa3PO42
        '
        Me.lblPTCa3PO42.AutoSize = True
        Me.lblPTCa3PO42.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTCa3PO42.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTCa3PO42.ForeColor = System.Drawing.Color.Black
        Me.lblPTCa3PO42.Location = New System.Drawing.Point(4, 52)
        Me.lblPTCa3PO42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTCa3PO42.Name = "lblPTCa3PO42"
        Me.lblPTCa3PO42.Size = New System.Drawing.Size(93, 26)
        Me.lblPTCa3PO42.TabIndex = 1036
        Me.lblPTCa3PO42.Text = "Ca3(PO4)2 SI"
        Me.lblPTCa3PO42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPTOsmoticPressure
        '
        Me.tbPTOsmoticPressure.AllowAboveMaximum = False
        Me.tbPTOsmoticPressure.AllowBelowMinimum = False
        Me.tbPTOsmoticPressure.AllowBlank = False
        Me.tbPTOsmoticPressure.AllowDecimal = False
        Me.tbPTOsmoticPressure.AllowNegative = False
        Me.tbPTOsmoticPressure.BackColor = System.Drawing.Color.White
        Me.tbPTOsmoticPressure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTOsmoticPressure.CommaAsDecimal = False
        Me.tbPTOsmoticPressure.DecimalPlaces = 1
        Me.tbPTOsmoticPressure.Enabled = False
        Me.tbPTOsmoticPressure.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTOsmoticPressure.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTOsmoticPressure.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTOsmoticPressure.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTOsmoticPressure.FixedDecimal = True
        Me.tbPTOsmoticPressure.Flashing = False
        Me.tbPTOsmoticPressure.FlashSecs = 5
        Me.tbPTOsmoticPressure.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTOsmoticPressure.ForeColor = System.Drawing.Color.Black
        Me.tbPTOsmoticPressure.frmLeft = Nothing
        Me.tbPTOsmoticPressure.frmRight = Nothing
        Me.tbPTOsmoticPressure.gbCalcResult = Nothing
        Me.tbPTOsmoticPressure.IsCalculated = False
        Me.tbPTOsmoticPressure.IsNumeric = True
        Me.tbPTOsmoticPressure.IsPermDisabled = False
        Me.tbPTOsmoticPressure.IsPrimary = False
        Me.tbPTOsmoticPressure.Location = New System.Drawing.Point(144, 30)
        Me.tbPTOsmoticPressure.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTOsmoticPressure.Max = 999999.0R
        Me.tbPTOsmoticPressure.Max2 = 1.7976931348623157E+308R
        Me.tbPTOsmoticPressure.Max3 = 1.7976931348623157E+308R
        Me.tbPTOsmoticPressure.mcMonthCalender = Nothing
        Me.tbPTOsmoticPressure.Min = 0.0R
        Me.tbPTOsmoticPressure.Name = "tbPTOsmoticPressure"
        Me.tbPTOsmoticPressure.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTOsmoticPressure.PreClickValidationPassed = False
        Me.tbPTOsmoticPressure.ReferenceTextBoxes = Nothing
        Me.tbPTOsmoticPressure.ResetValueAfterMessage = True
        Me.tbPTOsmoticPressure.ReverseMax = False
        Me.tbPTOsmoticPressure.ShowMaxError = True
        Me.tbPTOsmoticPressure.ShowMinError = True
        Me.tbPTOsmoticPressure.Size = New System.Drawing.Size(73, 21)
        Me.tbPTOsmoticPressure.TabIndex = 115
        Me.tbPTOsmoticPressure.TabStop = False
        Me.tbPTOsmoticPressure.Text = "0.0"
        Me.tbPTOsmoticPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTOsmoticPressure.Value = 0.0R
        '
        'tbPTCaPO42
        '
        Me.tbPTCaPO42.AllowAboveMaximum = False
        Me.tbPTCaPO42.AllowBelowMinimum = False
        Me.tbPTCaPO42.AllowBlank = False
        Me.tbPTCaPO42.AllowDecimal = False
        Me.tbPTCaPO42.AllowNegative = False
        Me.tbPTCaPO42.BackColor = System.Drawing.Color.White
        Me.tbPTCaPO42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTCaPO42.CommaAsDecimal = False
        Me.tbPTCaPO42.DecimalPlaces = 2
        Me.tbPTCaPO42.Enabled = False
        Me.tbPTCaPO42.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTCaPO42.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTCaPO42.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTCaPO42.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTCaPO42.FixedDecimal = True
        Me.tbPTCaPO42.Flashing = False
        Me.tbPTCaPO42.FlashSecs = 5
        Me.tbPTCaPO42.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTCaPO42.ForeColor = System.Drawing.Color.Black
        Me.tbPTCaPO42.frmLeft = Nothing
        Me.tbPTCaPO42.frmRight = Nothing
        Me.tbPTCaPO42.gbCalcResult = Nothing
        Me.tbPTCaPO42.IsCalculated = False
        Me.tbPTCaPO42.IsNumeric = True
        Me.tbPTCaPO42.IsPermDisabled = False
        Me.tbPTCaPO42.IsPrimary = False
        Me.tbPTCaPO42.Location = New System.Drawing.Point(144, 56)
        Me.tbPTCaPO42.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTCaPO42.Max = 999999.0R
        Me.tbPTCaPO42.Max2 = 1.7976931348623157E+308R
        Me.tbPTCaPO42.Max3 = 1.7976931348623157E+308R
        Me.tbPTCaPO42.mcMonthCalender = Nothing
        Me.tbPTCaPO42.Min = -9999999.0R
        Me.tbPTCaPO42.Name = "tbPTCaPO42"
        Me.tbPTCaPO42.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTCaPO42.PreClickValidationPassed = False
        Me.tbPTCaPO42.ReferenceTextBoxes = Nothing
        Me.tbPTCaPO42.ResetValueAfterMessage = True
        Me.tbPTCaPO42.ReverseMax = False
        Me.tbPTCaPO42.ShowMaxError = True
        Me.tbPTCaPO42.ShowMinError = True
        Me.tbPTCaPO42.Size = New System.Drawing.Size(73, 21)
        Me.tbPTCaPO42.TabIndex = 112
        Me.tbPTCaPO42.TabStop = False
        Me.tbPTCaPO42.Text = "0.00"
        Me.tbPTCaPO42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTCaPO42.Value = 0.0R
        '
        'lblPTOsmoticPressureUnit
        '
        Me.lblPTOsmoticPressureUnit.AutoSize = True
        Me.lblPTOsmoticPressureUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPTOsmoticPressureUnit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTOsmoticPressureUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTOsmoticPressureUnit.ForeColor = System.Drawing.Color.Black
        Me.lblPTOsmoticPressureUnit.Location = New System.Drawing.Point(228, 26)
        Me.lblPTOsmoticPressureUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTOsmoticPressureUnit.Name = "lblPTOsmoticPressureUnit"
        Me.lblPTOsmoticPressureUnit.Size = New System.Drawing.Size(25, 26)
        Me.lblPTOsmoticPressureUnit.TabIndex = 1043
        Me.lblPTOsmoticPressureUnit.Text = "psi"
        Me.lblPTOsmoticPressureUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(14, 674)
        Me.Label102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(95, 14)
        Me.Label102.TabIndex = 17057
        Me.Label102.Text = "Ionic strength"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label102.Visible = False
        '
        'LsLabel55
        '
        Me.LsLabel55.AutoSize = True
        Me.LsLabel55.Location = New System.Drawing.Point(1072, 517)
        Me.LsLabel55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel55.Name = "LsLabel55"
        Me.LsLabel55.Size = New System.Drawing.Size(34, 14)
        Me.LsLabel55.TabIndex = 17058
        Me.LsLabel55.Text = "mg/l"
        Me.LsLabel55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LsLabel55.Visible = False
        '
        'pnlPTHCl
        '
        Me.pnlPTHCl.Controls.Add(Me.tbPTChem_SolCost_HCl)
        Me.pnlPTHCl.Controls.Add(Me.tbPTChem_SolConc_HCl)
        Me.pnlPTHCl.Controls.Add(Me.LsLabel4)
        Me.pnlPTHCl.Controls.Add(Me.tbPTChem_SpecGravity_HCl)
        Me.pnlPTHCl.Controls.Add(Me.tbPTChemDose_HCl)
        Me.pnlPTHCl.Controls.Add(Me.tbPTChemConsumption_HCl)
        Me.pnlPTHCl.Location = New System.Drawing.Point(693, 447)
        Me.pnlPTHCl.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPTHCl.Name = "pnlPTHCl"
        Me.pnlPTHCl.Size = New System.Drawing.Size(95, 169)
        Me.pnlPTHCl.TabIndex = 1048
        Me.pnlPTHCl.Visible = False
        '
        'tbPTChem_SolCost_HCl
        '
        Me.tbPTChem_SolCost_HCl.AllowAboveMaximum = False
        Me.tbPTChem_SolCost_HCl.AllowBelowMinimum = False
        Me.tbPTChem_SolCost_HCl.AllowBlank = False
        Me.tbPTChem_SolCost_HCl.AllowDecimal = False
        Me.tbPTChem_SolCost_HCl.AllowNegative = False
        Me.tbPTChem_SolCost_HCl.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolCost_HCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolCost_HCl.CommaAsDecimal = False
        Me.tbPTChem_SolCost_HCl.DecimalPlaces = 1
        Me.tbPTChem_SolCost_HCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolCost_HCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolCost_HCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolCost_HCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolCost_HCl.FixedDecimal = True
        Me.tbPTChem_SolCost_HCl.Flashing = False
        Me.tbPTChem_SolCost_HCl.FlashSecs = 5
        Me.tbPTChem_SolCost_HCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolCost_HCl.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_HCl.frmLeft = Nothing
        Me.tbPTChem_SolCost_HCl.frmRight = Nothing
        Me.tbPTChem_SolCost_HCl.gbCalcResult = Nothing
        Me.tbPTChem_SolCost_HCl.IsCalculated = False
        Me.tbPTChem_SolCost_HCl.IsNumeric = True
        Me.tbPTChem_SolCost_HCl.IsPermDisabled = False
        Me.tbPTChem_SolCost_HCl.IsPrimary = False
        Me.tbPTChem_SolCost_HCl.Location = New System.Drawing.Point(5, 82)
        Me.tbPTChem_SolCost_HCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolCost_HCl.Max = 10000000000000000000000.0R
        Me.tbPTChem_SolCost_HCl.Max2 = Double.MaxValue
        Me.tbPTChem_SolCost_HCl.Max3 = Double.MaxValue
        Me.tbPTChem_SolCost_HCl.mcMonthCalender = Nothing
        Me.tbPTChem_SolCost_HCl.Min = 0R
        Me.tbPTChem_SolCost_HCl.Name = "tbPTChem_SolCost_HCl"
        Me.tbPTChem_SolCost_HCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_HCl.PreClickValidationPassed = False
        Me.tbPTChem_SolCost_HCl.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolCost_HCl.ResetValueAfterMessage = True
        Me.tbPTChem_SolCost_HCl.ReverseMax = False
        Me.tbPTChem_SolCost_HCl.ShowMaxError = True
        Me.tbPTChem_SolCost_HCl.ShowMinError = True
        Me.tbPTChem_SolCost_HCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolCost_HCl.TabIndex = 1019
        Me.tbPTChem_SolCost_HCl.Text = "0.0"
        Me.tbPTChem_SolCost_HCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolCost_HCl.Value = 0R
        '
        'tbPTChem_SolConc_HCl
        '
        Me.tbPTChem_SolConc_HCl.AllowAboveMaximum = False
        Me.tbPTChem_SolConc_HCl.AllowBelowMinimum = False
        Me.tbPTChem_SolConc_HCl.AllowBlank = False
        Me.tbPTChem_SolConc_HCl.AllowDecimal = False
        Me.tbPTChem_SolConc_HCl.AllowNegative = False
        Me.tbPTChem_SolConc_HCl.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolConc_HCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolConc_HCl.CommaAsDecimal = False
        Me.tbPTChem_SolConc_HCl.DecimalPlaces = 1
        Me.tbPTChem_SolConc_HCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolConc_HCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolConc_HCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolConc_HCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolConc_HCl.FixedDecimal = True
        Me.tbPTChem_SolConc_HCl.Flashing = False
        Me.tbPTChem_SolConc_HCl.FlashSecs = 5
        Me.tbPTChem_SolConc_HCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolConc_HCl.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_HCl.frmLeft = Nothing
        Me.tbPTChem_SolConc_HCl.frmRight = Nothing
        Me.tbPTChem_SolConc_HCl.gbCalcResult = Nothing
        Me.tbPTChem_SolConc_HCl.IsCalculated = False
        Me.tbPTChem_SolConc_HCl.IsNumeric = True
        Me.tbPTChem_SolConc_HCl.IsPermDisabled = False
        Me.tbPTChem_SolConc_HCl.IsPrimary = False
        Me.tbPTChem_SolConc_HCl.Location = New System.Drawing.Point(5, 30)
        Me.tbPTChem_SolConc_HCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolConc_HCl.Max = 40.0R
        Me.tbPTChem_SolConc_HCl.Max2 = Double.MaxValue
        Me.tbPTChem_SolConc_HCl.Max3 = Double.MaxValue
        Me.tbPTChem_SolConc_HCl.mcMonthCalender = Nothing
        Me.tbPTChem_SolConc_HCl.Min = 20.0R
        Me.tbPTChem_SolConc_HCl.Name = "tbPTChem_SolConc_HCl"
        Me.tbPTChem_SolConc_HCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_HCl.PreClickValidationPassed = False
        Me.tbPTChem_SolConc_HCl.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolConc_HCl.ResetValueAfterMessage = True
        Me.tbPTChem_SolConc_HCl.ReverseMax = False
        Me.tbPTChem_SolConc_HCl.ShowMaxError = True
        Me.tbPTChem_SolConc_HCl.ShowMinError = True
        Me.tbPTChem_SolConc_HCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolConc_HCl.TabIndex = 1017
        Me.tbPTChem_SolConc_HCl.Text = "30.0"
        Me.tbPTChem_SolConc_HCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolConc_HCl.Value = 30.0R
        '
        'LsLabel4
        '
        Me.LsLabel4.AutoSize = True
        Me.LsLabel4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel4.ForeColor = System.Drawing.Color.Black
        Me.LsLabel4.Location = New System.Drawing.Point(31, 8)
        Me.LsLabel4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel4.Name = "LsLabel4"
        Me.LsLabel4.Size = New System.Drawing.Size(28, 14)
        Me.LsLabel4.TabIndex = 1075
        Me.LsLabel4.Text = "HCl"
        Me.LsLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPTChem_SpecGravity_HCl
        '
        Me.tbPTChem_SpecGravity_HCl.AllowAboveMaximum = False
        Me.tbPTChem_SpecGravity_HCl.AllowBelowMinimum = False
        Me.tbPTChem_SpecGravity_HCl.AllowBlank = False
        Me.tbPTChem_SpecGravity_HCl.AllowDecimal = False
        Me.tbPTChem_SpecGravity_HCl.AllowNegative = False
        Me.tbPTChem_SpecGravity_HCl.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SpecGravity_HCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SpecGravity_HCl.CommaAsDecimal = False
        Me.tbPTChem_SpecGravity_HCl.DecimalPlaces = 2
        Me.tbPTChem_SpecGravity_HCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SpecGravity_HCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SpecGravity_HCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SpecGravity_HCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SpecGravity_HCl.FixedDecimal = True
        Me.tbPTChem_SpecGravity_HCl.Flashing = False
        Me.tbPTChem_SpecGravity_HCl.FlashSecs = 5
        Me.tbPTChem_SpecGravity_HCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SpecGravity_HCl.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
