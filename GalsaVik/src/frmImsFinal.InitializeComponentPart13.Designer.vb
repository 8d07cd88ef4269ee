Partial Class frmImsFinal
    Inherits frmBaseForms

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Me.tbElementAge2.ForeColor = System.Drawing.Color.Black
        Me.tbElementAge2.frmLeft = Nothing
        Me.tbElementAge2.frmRight = Nothing
        Me.tbElementAge2.gbCalcResult = Nothing
        Me.tbElementAge2.IsCalculated = False
        Me.tbElementAge2.IsNumeric = True
        Me.tbElementAge2.IsPermDisabled = False
        Me.tbElementAge2.IsPrimary = False
        Me.tbElementAge2.Location = New System.Drawing.Point(317, 4)
        Me.tbElementAge2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbElementAge2.Max = 10.0R
        Me.tbElementAge2.Max2 = Double.MaxValue
        Me.tbElementAge2.Max3 = Double.MaxValue
        Me.tbElementAge2.MaxLength = 6
        Me.tbElementAge2.mcMonthCalender = Nothing
        Me.tbElementAge2.Min = 0.0R
        Me.tbElementAge2.Name = "tbElementAge2"
        Me.tbElementAge2.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementAge2.PreClickValidationPassed = False
        Me.tbElementAge2.ReferenceTextBoxes = Nothing
        Me.tbElementAge2.ResetValueAfterMessage = True
        Me.tbElementAge2.ReverseMax = False
        Me.tbElementAge2.ShowMaxError = True
        Me.tbElementAge2.ShowMinError = True
        Me.tbElementAge2.Size = New System.Drawing.Size(88, 21)
        Me.tbElementAge2.TabIndex = 1016
        Me.tbElementAge2.Text = "0.0"
        Me.tbElementAge2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbElementAge2.Value = 0.0R
        Me.tbElementAge2.Visible = False
        '
        'lblYearsDays
        '
        Me.lblYearsDays.AutoSize = True
        Me.lblYearsDays.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblYearsDays.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblYearsDays.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYearsDays.Location = New System.Drawing.Point(139, 0)
        Me.lblYearsDays.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblYearsDays.Name = "lblYearsDays"
        Me.lblYearsDays.Size = New System.Drawing.Size(42, 29)
        Me.lblYearsDays.TabIndex = 2030
        Me.lblYearsDays.Text = "years"
        Me.lblYearsDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel12.ColumnCount = 4
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.cmbChemicalDoseRateUnit, 1, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.tbChemDose2, 3, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.tbChemDose1, 2, 0)
        Me.TableLayoutPanel12.Controls.Add(Me.lblChemDosingRate, 0, 0)
        Me.TableLayoutPanel12.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(460, 84)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 1
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(409, 30)
        Me.TableLayoutPanel12.TabIndex = 15012
        '
        'cmbChemicalDoseRateUnit
        '
        Me.cmbChemicalDoseRateUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChemicalDoseRateUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbChemicalDoseRateUnit.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChemicalDoseRateUnit.FormattingEnabled = True
        Me.cmbChemicalDoseRateUnit.Items.AddRange(New Object() {"mg/l", "lb/hr", "kg/hr"})
        Me.cmbChemicalDoseRateUnit.Location = New System.Drawing.Point(139, 4)
        Me.cmbChemicalDoseRateUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbChemicalDoseRateUnit.Name = "cmbChemicalDoseRateUnit"
        Me.cmbChemicalDoseRateUnit.Size = New System.Drawing.Size(67, 20)
        Me.cmbChemicalDoseRateUnit.TabIndex = 1014
        '
        'tbChemDose2
        '
        Me.tbChemDose2.AllowAboveMaximum = False
        Me.tbChemDose2.AllowBelowMinimum = False
        Me.tbChemDose2.AllowBlank = False
        Me.tbChemDose2.AllowDecimal = False
        Me.tbChemDose2.AllowNegative = False
        Me.tbChemDose2.BackColor = System.Drawing.Color.White
        Me.tbChemDose2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemDose2.CommaAsDecimal = False
        Me.tbChemDose2.DecimalPlaces = 3
        Me.tbChemDose2.Enabled = False
        Me.tbChemDose2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemDose2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemDose2.ErrorMessageMaximumValue = ""
        Me.tbChemDose2.ErrorMessageMinimumValue = ""
        Me.tbChemDose2.FixedDecimal = False
        Me.tbChemDose2.Flashing = False
        Me.tbChemDose2.FlashSecs = 5
        Me.tbChemDose2.ForeColor = System.Drawing.Color.Black
        Me.tbChemDose2.frmLeft = Nothing
        Me.tbChemDose2.frmRight = Nothing
        Me.tbChemDose2.gbCalcResult = Nothing
        Me.tbChemDose2.IsCalculated = False
        Me.tbChemDose2.IsNumeric = True
        Me.tbChemDose2.IsPermDisabled = False
        Me.tbChemDose2.IsPrimary = False
        Me.tbChemDose2.Location = New System.Drawing.Point(317, 4)
        Me.tbChemDose2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemDose2.Max = 999999.0R
        Me.tbChemDose2.Max2 = Double.MaxValue
        Me.tbChemDose2.Max3 = Double.MaxValue
        Me.tbChemDose2.mcMonthCalender = Nothing
        Me.tbChemDose2.Min = 0.0R
        Me.tbChemDose2.Name = "tbChemDose2"
        Me.tbChemDose2.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemDose2.PreClickValidationPassed = False
        Me.tbChemDose2.ReferenceTextBoxes = Nothing
        Me.tbChemDose2.ResetValueAfterMessage = True
        Me.tbChemDose2.ReverseMax = False
        Me.tbChemDose2.ShowMaxError = True
        Me.tbChemDose2.ShowMinError = True
        Me.tbChemDose2.Size = New System.Drawing.Size(88, 21)
        Me.tbChemDose2.TabIndex = 15014
        Me.tbChemDose2.TabStop = False
        Me.tbChemDose2.Text = "0.000"
        Me.tbChemDose2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemDose2.Value = 0.0R
        Me.tbChemDose2.Visible = False
        '
        'tbChemDose1
        '
        Me.tbChemDose1.AllowAboveMaximum = False
        Me.tbChemDose1.AllowBelowMinimum = False
        Me.tbChemDose1.AllowBlank = False
        Me.tbChemDose1.AllowDecimal = False
        Me.tbChemDose1.AllowNegative = False
        Me.tbChemDose1.BackColor = System.Drawing.Color.White
        Me.tbChemDose1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemDose1.CommaAsDecimal = False
        Me.tbChemDose1.DecimalPlaces = 3
        Me.tbChemDose1.Enabled = False
        Me.tbChemDose1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemDose1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemDose1.ErrorMessageMaximumValue = ""
        Me.tbChemDose1.ErrorMessageMinimumValue = ""
        Me.tbChemDose1.FixedDecimal = False
        Me.tbChemDose1.Flashing = False
        Me.tbChemDose1.FlashSecs = 5
        Me.tbChemDose1.ForeColor = System.Drawing.Color.Black
        Me.tbChemDose1.frmLeft = Nothing
        Me.tbChemDose1.frmRight = Nothing
        Me.tbChemDose1.gbCalcResult = Nothing
        Me.tbChemDose1.IsCalculated = False
        Me.tbChemDose1.IsNumeric = True
        Me.tbChemDose1.IsPermDisabled = False
        Me.tbChemDose1.IsPrimary = False
        Me.tbChemDose1.Location = New System.Drawing.Point(219, 4)
        Me.tbChemDose1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemDose1.Max = 999999.0R
        Me.tbChemDose1.Max2 = Double.MaxValue
        Me.tbChemDose1.Max3 = Double.MaxValue
        Me.tbChemDose1.mcMonthCalender = Nothing
        Me.tbChemDose1.Min = 0.0R
        Me.tbChemDose1.Name = "tbChemDose1"
        Me.tbChemDose1.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemDose1.PreClickValidationPassed = False
        Me.tbChemDose1.ReferenceTextBoxes = Nothing
        Me.tbChemDose1.ResetValueAfterMessage = True
        Me.tbChemDose1.ReverseMax = False
        Me.tbChemDose1.ShowMaxError = True
        Me.tbChemDose1.ShowMinError = True
        Me.tbChemDose1.Size = New System.Drawing.Size(88, 21)
        Me.tbChemDose1.TabIndex = 15013
        Me.tbChemDose1.TabStop = False
        Me.tbChemDose1.Text = "0.000"
        Me.tbChemDose1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemDose1.Value = 0.0R
        '
        'lblChemDosingRate
        '
        Me.lblChemDosingRate.AutoSize = True
        Me.lblChemDosingRate.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemDosingRate.Location = New System.Drawing.Point(4, 0)
        Me.lblChemDosingRate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemDosingRate.Name = "lblChemDosingRate"
        Me.lblChemDosingRate.Size = New System.Drawing.Size(113, 30)
        Me.lblChemDosingRate.TabIndex = 2028
        Me.lblChemDosingRate.Text = "Chemical dosing rate"
        Me.lblChemDosingRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.Transparent
        Me.Panel13.Controls.Add(Me.lblFluxDeclineUnit)
        Me.Panel13.Location = New System.Drawing.Point(567, 132)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(90, 29)
        Me.Panel13.TabIndex = 115
        '
        'lblFluxDeclineUnit
        '
        Me.lblFluxDeclineUnit.AutoSize = True
        Me.lblFluxDeclineUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFluxDeclineUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFluxDeclineUnit.Location = New System.Drawing.Point(4, 5)
        Me.lblFluxDeclineUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFluxDeclineUnit.Name = "lblFluxDeclineUnit"
        Me.lblFluxDeclineUnit.Size = New System.Drawing.Size(60, 14)
        Me.lblFluxDeclineUnit.TabIndex = 2031
        Me.lblFluxDeclineUnit.Text = "per year"
        Me.lblFluxDeclineUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.cmbBlendingFlowUnit)
        Me.Panel1.Location = New System.Drawing.Point(564, 213)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(107, 29)
        Me.Panel1.TabIndex = 114
        '
        'cmbBlendingFlowUnit
        '
        Me.cmbBlendingFlowUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBlendingFlowUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbBlendingFlowUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbBlendingFlowUnit.FormattingEnabled = True
        Me.cmbBlendingFlowUnit.Items.AddRange(New Object() {"gpm", "gpd", "mgd", "migd", "m3/h", "m3/d", "mld"})
        Me.cmbBlendingFlowUnit.Location = New System.Drawing.Point(5, 0)
        Me.cmbBlendingFlowUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbBlendingFlowUnit.Name = "cmbBlendingFlowUnit"
        Me.cmbBlendingFlowUnit.Size = New System.Drawing.Size(76, 21)
        Me.cmbBlendingFlowUnit.TabIndex = 1023
        '
        'tlpPasses
        '
        Me.tlpPasses.BackColor = System.Drawing.Color.Transparent
        Me.tlpPasses.ColumnCount = 3
        Me.tlpPasses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 239.0!))
        Me.tlpPasses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpPasses.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 109.0!))
        Me.tlpPasses.Controls.Add(Me.lblInputPass2, 2, 0)
        Me.tlpPasses.Controls.Add(Me.lblInputPass1, 1, 0)
        Me.tlpPasses.Controls.Add(Me.lblTrains, 0, 0)
        Me.tlpPasses.Location = New System.Drawing.Point(13, 3)
        Me.tlpPasses.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPasses.Name = "tlpPasses"
        Me.tlpPasses.RowCount = 1
        Me.tlpPasses.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpPasses.Size = New System.Drawing.Size(435, 24)
        Me.tlpPasses.TabIndex = 15001
        '
        'lblInputPass2
        '
        Me.lblInputPass2.AutoSize = True
        Me.lblInputPass2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInputPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputPass2.ForeColor = System.Drawing.Color.White
        Me.lblInputPass2.Location = New System.Drawing.Point(343, 0)
        Me.lblInputPass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInputPass2.Name = "lblInputPass2"
        Me.lblInputPass2.Size = New System.Drawing.Size(101, 24)
        Me.lblInputPass2.TabIndex = 2023
        Me.lblInputPass2.Text = "Pass 2"
        Me.lblInputPass2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblInputPass2.Visible = False
        '
        'lblInputPass1
        '
        Me.lblInputPass1.AutoSize = True
        Me.lblInputPass1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInputPass1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInputPass1.ForeColor = System.Drawing.Color.White
        Me.lblInputPass1.Location = New System.Drawing.Point(243, 0)
        Me.lblInputPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInputPass1.Name = "lblInputPass1"
        Me.lblInputPass1.Size = New System.Drawing.Size(92, 24)
        Me.lblInputPass1.TabIndex = 2022
        Me.lblInputPass1.Text = "Pass 1"
        Me.lblInputPass1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrains
        '
        Me.lblTrains.AutoSize = True
        Me.lblTrains.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTrains.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTrains.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrains.ForeColor = System.Drawing.Color.White
        Me.lblTrains.Location = New System.Drawing.Point(4, 0)
        Me.lblTrains.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTrains.Name = "lblTrains"
        Me.lblTrains.Size = New System.Drawing.Size(58, 24)
        Me.lblTrains.TabIndex = 2024
        Me.lblTrains.Text = "Trains"
        '
        'tlpChemical
        '
        Me.tlpChemical.BackColor = System.Drawing.Color.Transparent
        Me.tlpChemical.ColumnCount = 12
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 215.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 161.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 186.0!))
        Me.tlpChemical.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpChemical.Controls.Add(Me.cmbChemType1, 1, 1)
        Me.tlpChemical.Controls.Add(Me.lblChemType, 0, 1)
        Me.tlpChemical.Controls.Add(Me.lblOutputPass1, 1, 0)
        Me.tlpChemical.Controls.Add(Me.cmbChemType2, 2, 1)
        Me.tlpChemical.Controls.Add(Me.nudChemConc1, 1, 2)
        Me.tlpChemical.Controls.Add(Me.lblChemConcentration, 0, 2)
        Me.tlpChemical.Controls.Add(Me.nudChemConc2, 2, 2)
        Me.tlpChemical.Controls.Add(Me.lblOutputPass2, 2, 0)
        Me.tlpChemical.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpChemical.Location = New System.Drawing.Point(460, 4)
        Me.tlpChemical.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpChemical.Name = "tlpChemical"
        Me.tlpChemical.RowCount = 3
        Me.tlpChemical.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.tlpChemical.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.tlpChemical.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
        Me.tlpChemical.Size = New System.Drawing.Size(409, 84)
        Me.tlpChemical.TabIndex = 15011
        '
        'cmbChemType1
        '
        Me.cmbChemType1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChemType1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbChemType1.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChemType1.FormattingEnabled = True
        Me.cmbChemType1.Items.AddRange(New Object() {"None", "H2SO4", "HCl", "NaOH", "" & Global.Microsoft.VisualBasic.ChrW(9)})
        Me.cmbChemType1.Location = New System.Drawing.Point(219, 29)
        Me.cmbChemType1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbChemType1.Name = "cmbChemType1"
        Me.cmbChemType1.Size = New System.Drawing.Size(88, 20)
        Me.cmbChemType1.TabIndex = 1010
        '
        'lblChemType
        '
        Me.lblChemType.AutoSize = True
        Me.lblChemType.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemType.Location = New System.Drawing.Point(4, 25)
        Me.lblChemType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemType.Name = "lblChemType"
        Me.lblChemType.Size = New System.Drawing.Size(63, 27)
        Me.lblChemType.TabIndex = 2024
        Me.lblChemType.Text = "Chemical"
        Me.lblChemType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOutputPass1
        '
        Me.lblOutputPass1.AutoSize = True
        Me.lblOutputPass1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOutputPass1.ForeColor = System.Drawing.Color.White
        Me.lblOutputPass1.Location = New System.Drawing.Point(219, 0)
        Me.lblOutputPass1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOutputPass1.Name = "lblOutputPass1"
        Me.lblOutputPass1.Size = New System.Drawing.Size(90, 25)
        Me.lblOutputPass1.TabIndex = 2026
        Me.lblOutputPass1.Text = "Pass 1"
        Me.lblOutputPass1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbChemType2
        '
        Me.cmbChemType2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbChemType2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbChemType2.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChemType2.FormattingEnabled = True
        Me.cmbChemType2.Items.AddRange(New Object() {"None", "H2SO4", "HCl", "NaOH", "" & Global.Microsoft.VisualBasic.ChrW(9)})
        Me.cmbChemType2.Location = New System.Drawing.Point(317, 29)
        Me.cmbChemType2.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbChemType2.Name = "cmbChemType2"
        Me.cmbChemType2.Size = New System.Drawing.Size(88, 20)
        Me.cmbChemType2.TabIndex = 1011
        Me.cmbChemType2.Visible = False
        '
        'nudChemConc1
        '
        Me.nudChemConc1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudChemConc1.Location = New System.Drawing.Point(219, 56)
        Me.nudChemConc1.Margin = New System.Windows.Forms.Padding(4)
        Me.nudChemConc1.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudChemConc1.Name = "nudChemConc1"
        Me.nudChemConc1.Size = New System.Drawing.Size(89, 21)
        Me.nudChemConc1.TabIndex = 1012
        Me.nudChemConc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudChemConc1.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'lblChemConcentration
        '
        Me.lblChemConcentration.AutoSize = True
        Me.lblChemConcentration.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemConcentration.Location = New System.Drawing.Point(4, 52)
        Me.lblChemConcentration.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemConcentration.Name = "lblChemConcentration"
        Me.lblChemConcentration.Size = New System.Drawing.Size(169, 32)
        Me.lblChemConcentration.TabIndex = 2025
        Me.lblChemConcentration.Text = "Solution concentration, %"
        Me.lblChemConcentration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudChemConc2
        '
        Me.nudChemConc2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudChemConc2.Location = New System.Drawing.Point(317, 56)
        Me.nudChemConc2.Margin = New System.Windows.Forms.Padding(4)
        Me.nudChemConc2.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudChemConc2.Name = "nudChemConc2"
        Me.nudChemConc2.Size = New System.Drawing.Size(89, 21)
        Me.nudChemConc2.TabIndex = 1013
        Me.nudChemConc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.nudChemConc2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nudChemConc2.Visible = False
        '
        'lblOutputPass2
        '
        Me.lblOutputPass2.AutoSize = True
        Me.lblOutputPass2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblOutputPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputPass2.ForeColor = System.Drawing.Color.White
        Me.lblOutputPass2.Location = New System.Drawing.Point(317, 0)
        Me.lblOutputPass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblOutputPass2.Name = "lblOutputPass2"
        Me.lblOutputPass2.Size = New System.Drawing.Size(153, 25)
        Me.lblOutputPass2.TabIndex = 2027
        Me.lblOutputPass2.Text = "      Pass 2"
        Me.lblOutputPass2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOutputPass2.Visible = False
        '
        'tlpDesignOutput
        '
        Me.tlpDesignOutput.BackColor = System.Drawing.Color.Transparent
        Me.tlpDesignOutput.ColumnCount = 3
        Me.tlpDesignOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 215.0!))
        Me.tlpDesignOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
        Me.tlpDesignOutput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.tlpDesignOutput.Controls.Add(Me.tbFluxDecline1, 1, 0)
        Me.tlpDesignOutput.Controls.Add(Me.tbFluxDecline2, 2, 0)
        Me.tlpDesignOutput.Controls.Add(Me.lblFluxDecline, 0, 0)
        Me.tlpDesignOutput.Controls.Add(Me.lblFoulingFactor, 0, 1)
        Me.tlpDesignOutput.Controls.Add(Me.tbFoulingFactor1, 1, 1)
        Me.tlpDesignOutput.Controls.Add(Me.tbFoulingFactor2, 2, 1)
        Me.tlpDesignOutput.Controls.Add(Me.lblSPIncresePerYear, 0, 2)
        Me.tlpDesignOutput.Controls.Add(Me.lblBlendingFlow, 0, 3)
        Me.tlpDesignOutput.Controls.Add(Me.tbBlendingFlow, 1, 3)
        Me.tlpDesignOutput.Controls.Add(Me.tbSPincrease1, 1, 2)
        Me.tlpDesignOutput.Controls.Add(Me.tbSPincrease2, 2, 2)
        Me.tlpDesignOutput.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpDesignOutput.Location = New System.Drawing.Point(460, 137)
        Me.tlpDesignOutput.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpDesignOutput.Name = "tlpDesignOutput"
        Me.tlpDesignOutput.RowCount = 4
        Me.tlpDesignOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignOutput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignOutput.Size = New System.Drawing.Size(409, 107)
        Me.tlpDesignOutput.TabIndex = 15016
        '
        'tbFluxDecline1
        '
        Me.tbFluxDecline1.AllowAboveMaximum = True
        Me.tbFluxDecline1.AllowBelowMinimum = True
        Me.tbFluxDecline1.AllowBlank = False
        Me.tbFluxDecline1.AllowDecimal = False
        Me.tbFluxDecline1.AllowNegative = False
        Me.tbFluxDecline1.BackColor = System.Drawing.Color.Red
        Me.tbFluxDecline1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFluxDecline1.CommaAsDecimal = False
        Me.tbFluxDecline1.DecimalPlaces = 3
        Me.tbFluxDecline1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFluxDecline1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFluxDecline1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbFluxDecline1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbFluxDecline1.FixedDecimal = False
        Me.tbFluxDecline1.Flashing = False
        Me.tbFluxDecline1.FlashSecs = 5
        Me.tbFluxDecline1.ForeColor = System.Drawing.Color.White
        Me.tbFluxDecline1.frmLeft = Nothing
        Me.tbFluxDecline1.frmRight = Nothing
        Me.tbFluxDecline1.gbCalcResult = Nothing
        Me.tbFluxDecline1.IsCalculated = False
        Me.tbFluxDecline1.IsNumeric = True
        Me.tbFluxDecline1.IsPermDisabled = False
        Me.tbFluxDecline1.IsPrimary = False
        Me.tbFluxDecline1.Location = New System.Drawing.Point(219, 4)
        Me.tbFluxDecline1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbFluxDecline1.Max = 15.0R
        Me.tbFluxDecline1.Max2 = Double.MaxValue
        Me.tbFluxDecline1.Max3 = Double.MaxValue
        Me.tbFluxDecline1.MaxLength = 5
        Me.tbFluxDecline1.mcMonthCalender = Nothing
        Me.tbFluxDecline1.Min = 0.0R
        Me.tbFluxDecline1.Name = "tbFluxDecline1"
        Me.tbFluxDecline1.NormalForeColor = System.Drawing.Color.Black
        Me.tbFluxDecline1.PreClickValidationPassed = False
        Me.tbFluxDecline1.ReferenceTextBoxes = Nothing
        Me.tbFluxDecline1.ResetValueAfterMessage = True
        Me.tbFluxDecline1.ReverseMax = True
        Me.tbFluxDecline1.ShowMaxError = False
        Me.tbFluxDecline1.ShowMinError = False
        Me.tbFluxDecline1.Size = New System.Drawing.Size(88, 21)
        Me.tbFluxDecline1.TabIndex = 1017
        Me.tbFluxDecline1.Text = "0.000"
        Me.tbFluxDecline1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFluxDecline1.Value = 0.0R
        '
        'tbFluxDecline2
        '
        Me.tbFluxDecline2.AllowAboveMaximum = True
        Me.tbFluxDecline2.AllowBelowMinimum = True
        Me.tbFluxDecline2.AllowBlank = False
        Me.tbFluxDecline2.AllowDecimal = False
        Me.tbFluxDecline2.AllowNegative = False
        Me.tbFluxDecline2.BackColor = System.Drawing.Color.Red
        Me.tbFluxDecline2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFluxDecline2.CommaAsDecimal = False
        Me.tbFluxDecline2.DecimalPlaces = 3
        Me.tbFluxDecline2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFluxDecline2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFluxDecline2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbFluxDecline2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbFluxDecline2.FixedDecimal = False
        Me.tbFluxDecline2.Flashing = False
        Me.tbFluxDecline2.FlashSecs = 5
        Me.tbFluxDecline2.ForeColor = System.Drawing.Color.White
        Me.tbFluxDecline2.frmLeft = Nothing
        Me.tbFluxDecline2.frmRight = Nothing
        Me.tbFluxDecline2.gbCalcResult = Nothing
        Me.tbFluxDecline2.IsCalculated = False
        Me.tbFluxDecline2.IsNumeric = True
        Me.tbFluxDecline2.IsPermDisabled = False
        Me.tbFluxDecline2.IsPrimary = False
        Me.tbFluxDecline2.Location = New System.Drawing.Point(317, 4)
        Me.tbFluxDecline2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbFluxDecline2.Max = 10.0R
        Me.tbFluxDecline2.Max2 = Double.MaxValue
        Me.tbFluxDecline2.Max3 = Double.MaxValue
        Me.tbFluxDecline2.MaxLength = 5
        Me.tbFluxDecline2.mcMonthCalender = Nothing
        Me.tbFluxDecline2.Min = 0.0R
        Me.tbFluxDecline2.Name = "tbFluxDecline2"
        Me.tbFluxDecline2.NormalForeColor = System.Drawing.Color.Black
        Me.tbFluxDecline2.PreClickValidationPassed = False
        Me.tbFluxDecline2.ReferenceTextBoxes = Nothing
        Me.tbFluxDecline2.ResetValueAfterMessage = True
        Me.tbFluxDecline2.ReverseMax = True
        Me.tbFluxDecline2.ShowMaxError = False
        Me.tbFluxDecline2.ShowMinError = False
        Me.tbFluxDecline2.Size = New System.Drawing.Size(88, 21)
        Me.tbFluxDecline2.TabIndex = 1018
        Me.tbFluxDecline2.Text = "0.000"
        Me.tbFluxDecline2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFluxDecline2.Value = 0.0R
        Me.tbFluxDecline2.Visible = False
        '
        'lblFluxDecline
        '
        Me.lblFluxDecline.AutoSize = True
        Me.lblFluxDecline.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFluxDecline.Location = New System.Drawing.Point(4, 0)
        Me.lblFluxDecline.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFluxDecline.Name = "lblFluxDecline"
        Me.lblFluxDecline.Size = New System.Drawing.Size(101, 26)
        Me.lblFluxDecline.TabIndex = 2031
        Me.lblFluxDecline.Text = "Flux decline %,"
        Me.lblFluxDecline.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFoulingFactor
        '
        Me.lblFoulingFactor.AutoSize = True
        Me.lblFoulingFactor.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFoulingFactor.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFoulingFactor.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFoulingFactor.Location = New System.Drawing.Point(4, 26)
        Me.lblFoulingFactor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFoulingFactor.Name = "lblFoulingFactor"
        Me.lblFoulingFactor.Size = New System.Drawing.Size(92, 26)
        Me.lblFoulingFactor.TabIndex = 2032
        Me.lblFoulingFactor.Text = "Fouling factor"
        Me.lblFoulingFactor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbFoulingFactor1
        '
        Me.tbFoulingFactor1.AllowAboveMaximum = False
        Me.tbFoulingFactor1.AllowBelowMinimum = False
        Me.tbFoulingFactor1.AllowBlank = False
        Me.tbFoulingFactor1.AllowDecimal = False
        Me.tbFoulingFactor1.AllowNegative = False
        Me.tbFoulingFactor1.BackColor = System.Drawing.Color.White
        Me.tbFoulingFactor1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFoulingFactor1.CommaAsDecimal = False
        Me.tbFoulingFactor1.DecimalPlaces = 3
        Me.tbFoulingFactor1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFoulingFactor1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFoulingFactor1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbFoulingFactor1.ErrorMessageMinimumValue = "Value less then Minimum:    "
        Me.tbFoulingFactor1.FixedDecimal = False
        Me.tbFoulingFactor1.Flashing = False
        Me.tbFoulingFactor1.FlashSecs = 5
        Me.tbFoulingFactor1.ForeColor = System.Drawing.Color.Black
        Me.tbFoulingFactor1.frmLeft = Nothing
        Me.tbFoulingFactor1.frmRight = Nothing
        Me.tbFoulingFactor1.gbCalcResult = Nothing
        Me.tbFoulingFactor1.IsCalculated = False
        Me.tbFoulingFactor1.IsNumeric = True
        Me.tbFoulingFactor1.IsPermDisabled = False
        Me.tbFoulingFactor1.IsPrimary = False
        Me.tbFoulingFactor1.Location = New System.Drawing.Point(219, 30)
        Me.tbFoulingFactor1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbFoulingFactor1.Max = 65.0R
        Me.tbFoulingFactor1.Max2 = Double.MaxValue
        Me.tbFoulingFactor1.Max3 = Double.MaxValue
        Me.tbFoulingFactor1.mcMonthCalender = Nothing
        Me.tbFoulingFactor1.Min = 0.0R
        Me.tbFoulingFactor1.Name = "tbFoulingFactor1"
        Me.tbFoulingFactor1.NormalForeColor = System.Drawing.Color.Black
        Me.tbFoulingFactor1.PreClickValidationPassed = False
        Me.tbFoulingFactor1.ReferenceTextBoxes = Nothing
        Me.tbFoulingFactor1.ResetValueAfterMessage = True
        Me.tbFoulingFactor1.ReverseMax = False
        Me.tbFoulingFactor1.ShowMaxError = True
        Me.tbFoulingFactor1.ShowMinError = True
        Me.tbFoulingFactor1.Size = New System.Drawing.Size(88, 21)
        Me.tbFoulingFactor1.TabIndex = 1019
        Me.tbFoulingFactor1.Text = "0.000"
        Me.tbFoulingFactor1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFoulingFactor1.Value = 0.0R
        '
        'tbFoulingFactor2
        '
        Me.tbFoulingFactor2.AllowAboveMaximum = False
        Me.tbFoulingFactor2.AllowBelowMinimum = False
        Me.tbFoulingFactor2.AllowBlank = False
        Me.tbFoulingFactor2.AllowDecimal = False
        Me.tbFoulingFactor2.AllowNegative = False
        Me.tbFoulingFactor2.BackColor = System.Drawing.Color.White
        Me.tbFoulingFactor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFoulingFactor2.CommaAsDecimal = False
        Me.tbFoulingFactor2.DecimalPlaces = 3
        Me.tbFoulingFactor2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFoulingFactor2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFoulingFactor2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbFoulingFactor2.ErrorMessageMinimumValue = "Value less then Minimum:    "
        Me.tbFoulingFactor2.FixedDecimal = False
        Me.tbFoulingFactor2.Flashing = False
        Me.tbFoulingFactor2.FlashSecs = 5
        Me.tbFoulingFactor2.ForeColor = System.Drawing.Color.Black
        Me.tbFoulingFactor2.frmLeft = Nothing
        Me.tbFoulingFactor2.frmRight = Nothing
        Me.tbFoulingFactor2.gbCalcResult = Nothing
        Me.tbFoulingFactor2.IsCalculated = False
        Me.tbFoulingFactor2.IsNumeric = True
        Me.tbFoulingFactor2.IsPermDisabled = False
        Me.tbFoulingFactor2.IsPrimary = False
        Me.tbFoulingFactor2.Location = New System.Drawing.Point(317, 30)
        Me.tbFoulingFactor2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbFoulingFactor2.Max = 65.0R
        Me.tbFoulingFactor2.Max2 = Double.MaxValue
        Me.tbFoulingFactor2.Max3 = Double.MaxValue
        Me.tbFoulingFactor2.mcMonthCalender = Nothing
        Me.tbFoulingFactor2.Min = 0.0R
        Me.tbFoulingFactor2.Name = "tbFoulingFactor2"
        Me.tbFoulingFactor2.NormalForeColor = System.Drawing.Color.Black
        Me.tbFoulingFactor2.PreClickValidationPassed = False
        Me.tbFoulingFactor2.ReferenceTextBoxes = Nothing
        Me.tbFoulingFactor2.ResetValueAfterMessage = True
        Me.tbFoulingFactor2.ReverseMax = False
        Me.tbFoulingFactor2.ShowMaxError = True
        Me.tbFoulingFactor2.ShowMinError = True
        Me.tbFoulingFactor2.Size = New System.Drawing.Size(88, 21)
        Me.tbFoulingFactor2.TabIndex = 1020
        Me.tbFoulingFactor2.Text = "0.000"
        Me.tbFoulingFactor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFoulingFactor2.Value = 0.0R
        Me.tbFoulingFactor2.Visible = False
        '
        'lblSPIncresePerYear
        '
        Me.lblSPIncresePerYear.AutoSize = True
        Me.lblSPIncresePerYear.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSPIncresePerYear.Location = New System.Drawing.Point(4, 52)
        Me.lblSPIncresePerYear.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSPIncresePerYear.Name = "lblSPIncresePerYear"
        Me.lblSPIncresePerYear.Size = New System.Drawing.Size(154, 26)
        Me.lblSPIncresePerYear.TabIndex = 2033
        Me.lblSPIncresePerYear.Text = "SP increase % per year"
        Me.lblSPIncresePerYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBlendingFlow
        '
        Me.lblBlendingFlow.AutoSize = True
        Me.lblBlendingFlow.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBlendingFlow.Location = New System.Drawing.Point(4, 78)
        Me.lblBlendingFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBlendingFlow.Name = "lblBlendingFlow"
        Me.lblBlendingFlow.Size = New System.Drawing.Size(91, 29)
        Me.lblBlendingFlow.TabIndex = 2034
        Me.lblBlendingFlow.Text = "Blending flow"
        Me.lblBlendingFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblBlendingFlow.Visible = False
        '
        'tbBlendingFlow
        '
        Me.tbBlendingFlow.AllowAboveMaximum = False
        Me.tbBlendingFlow.AllowBelowMinimum = False
        Me.tbBlendingFlow.AllowBlank = False
        Me.tbBlendingFlow.AllowDecimal = False
        Me.tbBlendingFlow.AllowNegative = False
        Me.tbBlendingFlow.BackColor = System.Drawing.Color.White
        Me.tbBlendingFlow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBlendingFlow.CommaAsDecimal = False
        Me.tbBlendingFlow.DecimalPlaces = 1
        Me.tbBlendingFlow.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBlendingFlow.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBlendingFlow.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbBlendingFlow.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbBlendingFlow.FixedDecimal = True
        Me.tbBlendingFlow.Flashing = False
        Me.tbBlendingFlow.FlashSecs = 5
        Me.tbBlendingFlow.ForeColor = System.Drawing.Color.Black
        Me.tbBlendingFlow.frmLeft = Nothing
        Me.tbBlendingFlow.frmRight = Nothing
        Me.tbBlendingFlow.gbCalcResult = Nothing
        Me.tbBlendingFlow.IsCalculated = False
        Me.tbBlendingFlow.IsNumeric = True
        Me.tbBlendingFlow.IsPermDisabled = False
        Me.tbBlendingFlow.IsPrimary = False
        Me.tbBlendingFlow.Location = New System.Drawing.Point(219, 82)
        Me.tbBlendingFlow.Margin = New System.Windows.Forms.Padding(4)
        Me.tbBlendingFlow.Max = 99999999.0R
        Me.tbBlendingFlow.Max2 = Double.MaxValue
        Me.tbBlendingFlow.Max3 = Double.MaxValue
        Me.tbBlendingFlow.MaxLength = 10
        Me.tbBlendingFlow.mcMonthCalender = Nothing
        Me.tbBlendingFlow.Min = 0.0R
        Me.tbBlendingFlow.Name = "tbBlendingFlow"
        Me.tbBlendingFlow.NormalForeColor = System.Drawing.Color.Black
        Me.tbBlendingFlow.PreClickValidationPassed = False
        Me.tbBlendingFlow.ReferenceTextBoxes = Nothing
        Me.tbBlendingFlow.ResetValueAfterMessage = True
        Me.tbBlendingFlow.ReverseMax = False
        Me.tbBlendingFlow.ShowMaxError = True
        Me.tbBlendingFlow.ShowMinError = True
        Me.tbBlendingFlow.Size = New System.Drawing.Size(88, 21)
        Me.tbBlendingFlow.TabIndex = 1024
        Me.tbBlendingFlow.Text = "0.0"
        Me.tbBlendingFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBlendingFlow.Value = 0.0R
        Me.tbBlendingFlow.Visible = False
        '
        'tbSPincrease1
        '
        Me.tbSPincrease1.AllowAboveMaximum = True
        Me.tbSPincrease1.AllowBelowMinimum = True
        Me.tbSPincrease1.AllowBlank = False
        Me.tbSPincrease1.AllowDecimal = False
        Me.tbSPincrease1.AllowNegative = False
        Me.tbSPincrease1.BackColor = System.Drawing.Color.Red
        Me.tbSPincrease1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSPincrease1.CommaAsDecimal = False
        Me.tbSPincrease1.DecimalPlaces = 1
        Me.tbSPincrease1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSPincrease1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSPincrease1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbSPincrease1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbSPincrease1.FixedDecimal = True
        Me.tbSPincrease1.Flashing = False
        Me.tbSPincrease1.FlashSecs = 5
        Me.tbSPincrease1.ForeColor = System.Drawing.Color.White
        Me.tbSPincrease1.frmLeft = Nothing
        Me.tbSPincrease1.frmRight = Nothing
        Me.tbSPincrease1.gbCalcResult = Nothing
        Me.tbSPincrease1.IsCalculated = False
        Me.tbSPincrease1.IsNumeric = True
        Me.tbSPincrease1.IsPermDisabled = False
        Me.tbSPincrease1.IsPrimary = False
        Me.tbSPincrease1.Location = New System.Drawing.Point(219, 56)
        Me.tbSPincrease1.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSPincrease1.Max = 12.0R
        Me.tbSPincrease1.Max2 = Double.MaxValue
        Me.tbSPincrease1.Max3 = Double.MaxValue
        Me.tbSPincrease1.MaxLength = 4
        Me.tbSPincrease1.mcMonthCalender = Nothing
        Me.tbSPincrease1.Min = 0.0R
        Me.tbSPincrease1.Name = "tbSPincrease1"
        Me.tbSPincrease1.NormalForeColor = System.Drawing.Color.Black
        Me.tbSPincrease1.PreClickValidationPassed = False
        Me.tbSPincrease1.ReferenceTextBoxes = Nothing
        Me.tbSPincrease1.ResetValueAfterMessage = True
        Me.tbSPincrease1.ReverseMax = True
        Me.tbSPincrease1.ShowMaxError = False
        Me.tbSPincrease1.ShowMinError = False
        Me.tbSPincrease1.Size = New System.Drawing.Size(88, 21)
        Me.tbSPincrease1.TabIndex = 1021
        Me.tbSPincrease1.Text = "0.0"
        Me.tbSPincrease1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSPincrease1.Value = 0.0R
        '
        'tbSPincrease2
        '
        Me.tbSPincrease2.AllowAboveMaximum = True
        Me.tbSPincrease2.AllowBelowMinimum = True
        Me.tbSPincrease2.AllowBlank = False
        Me.tbSPincrease2.AllowDecimal = False
        Me.tbSPincrease2.AllowNegative = False
        Me.tbSPincrease2.BackColor = System.Drawing.Color.Red
        Me.tbSPincrease2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSPincrease2.CommaAsDecimal = False
        Me.tbSPincrease2.DecimalPlaces = 1
        Me.tbSPincrease2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSPincrease2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSPincrease2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbSPincrease2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbSPincrease2.FixedDecimal = True
        Me.tbSPincrease2.Flashing = False
        Me.tbSPincrease2.FlashSecs = 5
        Me.tbSPincrease2.ForeColor = System.Drawing.Color.White
        Me.tbSPincrease2.frmLeft = Nothing
        Me.tbSPincrease2.frmRight = Nothing
        Me.tbSPincrease2.gbCalcResult = Nothing
        Me.tbSPincrease2.IsCalculated = False
        Me.tbSPincrease2.IsNumeric = True
        Me.tbSPincrease2.IsPermDisabled = False
        Me.tbSPincrease2.IsPrimary = False
        Me.tbSPincrease2.Location = New System.Drawing.Point(317, 56)
        Me.tbSPincrease2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbSPincrease2.Max = 10.0R
        Me.tbSPincrease2.Max2 = Double.MaxValue
        Me.tbSPincrease2.Max3 = Double.MaxValue
        Me.tbSPincrease2.MaxLength = 4
        Me.tbSPincrease2.mcMonthCalender = Nothing
        Me.tbSPincrease2.Min = 0.0R
        Me.tbSPincrease2.Name = "tbSPincrease2"
        Me.tbSPincrease2.NormalForeColor = System.Drawing.Color.Black
        Me.tbSPincrease2.PreClickValidationPassed = False
        Me.tbSPincrease2.ReferenceTextBoxes = Nothing
        Me.tbSPincrease2.ResetValueAfterMessage = True
        Me.tbSPincrease2.ReverseMax = True
        Me.tbSPincrease2.ShowMaxError = False
        Me.tbSPincrease2.ShowMinError = False
        Me.tbSPincrease2.Size = New System.Drawing.Size(88, 21)
        Me.tbSPincrease2.TabIndex = 1022
        Me.tbSPincrease2.Text = "0.0"
        Me.tbSPincrease2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSPincrease2.Value = 0.0R
        Me.tbSPincrease2.Visible = False
        '
        'tlpDesignInput
        '
        Me.tlpDesignInput.BackColor = System.Drawing.Color.Transparent
        Me.tlpDesignInput.ColumnCount = 4
        Me.tlpDesignInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 156.0!))
        Me.tlpDesignInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.tlpDesignInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.tlpDesignInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 243.0!))
        Me.tlpDesignInput.Controls.Add(Me.lblRecFlowtoPass1, 0, 7)
        Me.tlpDesignInput.Controls.Add(Me.cmbPermeateFlow, 1, 2)
        Me.tlpDesignInput.Controls.Add(Me.lblRecFlow, 0, 6)
        Me.tlpDesignInput.Controls.Add(Me.lblRejectFlow, 0, 5)
        Me.tlpDesignInput.Controls.Add(Me.lblFeedFlow, 0, 4)
        Me.tlpDesignInput.Controls.Add(Me.lblAvrageFlux, 0, 3)
        Me.tlpDesignInput.Controls.Add(Me.lblPermeateFlow, 0, 2)
        Me.tlpDesignInput.Controls.Add(Me.lblPermeateRecovery, 0, 1)
        Me.tlpDesignInput.Controls.Add(Me.lblDesignPH, 0, 0)
        Me.tlpDesignInput.Controls.Add(Me.tbDesPh1, 2, 0)
        Me.tlpDesignInput.Controls.Add(Me.tbPermeateRecoveryPass1, 2, 1)
        Me.tlpDesignInput.Controls.Add(Me.tbPermeateFlowPass1, 2, 2)
        Me.tlpDesignInput.Controls.Add(Me.tbAverageFluxRate1, 2, 3)
        Me.tlpDesignInput.Controls.Add(Me.tbFeedFlow1, 2, 4)
        Me.tlpDesignInput.Controls.Add(Me.tbRejectFlow1, 2, 5)
        Me.tlpDesignInput.Controls.Add(Me.tbRecFlow1, 2, 6)
        Me.tlpDesignInput.Controls.Add(Me.tbDesPh2, 3, 0)
        Me.tlpDesignInput.Controls.Add(Me.tbPermeateRecoveryPass2, 3, 1)
        Me.tlpDesignInput.Controls.Add(Me.tbPermeateFlowPass2, 3, 2)
        Me.tlpDesignInput.Controls.Add(Me.tbAverageFluxRate2, 3, 3)
        Me.tlpDesignInput.Controls.Add(Me.tbFeedFlow2, 3, 4)
        Me.tlpDesignInput.Controls.Add(Me.tbRejectFlow2, 3, 5)
        Me.tlpDesignInput.Controls.Add(Me.lblRejectFlowUnit, 1, 5)
        Me.tlpDesignInput.Controls.Add(Me.lblFeedFlowUnit, 1, 4)
        Me.tlpDesignInput.Controls.Add(Me.Label14, 1, 1)
        Me.tlpDesignInput.Controls.Add(Me.lblRecirculationFlowUnit, 1, 6)
        Me.tlpDesignInput.Controls.Add(Me.lblAvgFluxUnit, 1, 3)
        Me.tlpDesignInput.Controls.Add(Me.tbRecFlow2, 3, 7)
        Me.tlpDesignInput.Controls.Add(Me.tbRecFlowPass2, 3, 6)
        Me.tlpDesignInput.Controls.Add(Me.lblRecirculationFlowUnitToPass1, 1, 7)
        Me.tlpDesignInput.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlpDesignInput.Location = New System.Drawing.Point(13, 31)
        Me.tlpDesignInput.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpDesignInput.Name = "tlpDesignInput"
        Me.tlpDesignInput.RowCount = 8
        Me.tlpDesignInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpDesignInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    End Sub

End Class
