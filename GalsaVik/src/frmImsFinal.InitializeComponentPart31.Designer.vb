Partial Public Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart31()
        Me.tbPTChem_SpecGravity_HCl.frmLeft = Nothing
        Me.tbPTChem_SpecGravity_HCl.frmRight = Nothing
        Me.tbPTChem_SpecGravity_HCl.gbCalcResult = Nothing
        Me.tbPTChem_SpecGravity_HCl.IsCalculated = False
        Me.tbPTChem_SpecGravity_HCl.IsNumeric = True
        Me.tbPTChem_SpecGravity_HCl.IsPermDisabled = False
        Me.tbPTChem_SpecGravity_HCl.IsPrimary = False
        Me.tbPTChem_SpecGravity_HCl.Location = New System.Drawing.Point(5, 56)
        Me.tbPTChem_SpecGravity_HCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SpecGravity_HCl.Max = 1.3R
        Me.tbPTChem_SpecGravity_HCl.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_HCl.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_HCl.mcMonthCalender = Nothing
        Me.tbPTChem_SpecGravity_HCl.Min = 1.0R
        Me.tbPTChem_SpecGravity_HCl.Name = "tbPTChem_SpecGravity_HCl"
        Me.tbPTChem_SpecGravity_HCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_HCl.PreClickValidationPassed = False
        Me.tbPTChem_SpecGravity_HCl.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SpecGravity_HCl.ResetValueAfterMessage = True
        Me.tbPTChem_SpecGravity_HCl.ReverseMax = False
        Me.tbPTChem_SpecGravity_HCl.ShowMaxError = True
        Me.tbPTChem_SpecGravity_HCl.ShowMinError = True
        Me.tbPTChem_SpecGravity_HCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SpecGravity_HCl.TabIndex = 1018
        Me.tbPTChem_SpecGravity_HCl.Text = "1.04"
        Me.tbPTChem_SpecGravity_HCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SpecGravity_HCl.Value = 1.04R
        '
        'tbPTChemConsumption_HCl
        '
        Me.tbPTChemConsumption_HCl.AllowAboveMaximum = False
        Me.tbPTChemConsumption_HCl.AllowBelowMinimum = False
        Me.tbPTChemConsumption_HCl.AllowBlank = False
        Me.tbPTChemConsumption_HCl.AllowDecimal = False
        Me.tbPTChemConsumption_HCl.AllowNegative = False
        Me.tbPTChemConsumption_HCl.BackColor = System.Drawing.Color.White
        Me.tbPTChemConsumption_HCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemConsumption_HCl.CommaAsDecimal = False
        Me.tbPTChemConsumption_HCl.DecimalPlaces = 1
        Me.tbPTChemConsumption_HCl.Enabled = False
        Me.tbPTChemConsumption_HCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemConsumption_HCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemConsumption_HCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemConsumption_HCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemConsumption_HCl.FixedDecimal = True
        Me.tbPTChemConsumption_HCl.Flashing = False
        Me.tbPTChemConsumption_HCl.FlashSecs = 5
        Me.tbPTChemConsumption_HCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemConsumption_HCl.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_HCl.frmLeft = Nothing
        Me.tbPTChemConsumption_HCl.frmRight = Nothing
        Me.tbPTChemConsumption_HCl.gbCalcResult = Nothing
        Me.tbPTChemConsumption_HCl.IsCalculated = False
        Me.tbPTChemConsumption_HCl.IsNumeric = True
        Me.tbPTChemConsumption_HCl.IsPermDisabled = False
        Me.tbPTChemConsumption_HCl.IsPrimary = False
        Me.tbPTChemConsumption_HCl.Location = New System.Drawing.Point(5, 135)
        Me.tbPTChemConsumption_HCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemConsumption_HCl.Max = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_HCl.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_HCl.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_HCl.mcMonthCalender = Nothing
        Me.tbPTChemConsumption_HCl.Min = 0.0R
        Me.tbPTChemConsumption_HCl.Name = "tbPTChemConsumption_HCl"
        Me.tbPTChemConsumption_HCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_HCl.PreClickValidationPassed = False
        Me.tbPTChemConsumption_HCl.ReferenceTextBoxes = Nothing
        Me.tbPTChemConsumption_HCl.ResetValueAfterMessage = True
        Me.tbPTChemConsumption_HCl.ReverseMax = False
        Me.tbPTChemConsumption_HCl.ShowMaxError = True
        Me.tbPTChemConsumption_HCl.ShowMinError = True
        Me.tbPTChemConsumption_HCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemConsumption_HCl.TabIndex = 1072
        Me.tbPTChemConsumption_HCl.Text = "0.0"
        Me.tbPTChemConsumption_HCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemConsumption_HCl.Value = 0.0R
        '
        'tbPTChemDose_HCl
        '
        Me.tbPTChemDose_HCl.AllowAboveMaximum = False
        Me.tbPTChemDose_HCl.AllowBelowMinimum = False
        Me.tbPTChemDose_HCl.AllowBlank = False
        Me.tbPTChemDose_HCl.AllowDecimal = False
        Me.tbPTChemDose_HCl.AllowNegative = False
        Me.tbPTChemDose_HCl.BackColor = System.Drawing.Color.White
        Me.tbPTChemDose_HCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemDose_HCl.CommaAsDecimal = False
        Me.tbPTChemDose_HCl.DecimalPlaces = 1
        Me.tbPTChemDose_HCl.Enabled = False
        Me.tbPTChemDose_HCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemDose_HCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemDose_HCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemDose_HCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemDose_HCl.FixedDecimal = True
        Me.tbPTChemDose_HCl.Flashing = False
        Me.tbPTChemDose_HCl.FlashSecs = 5
        Me.tbPTChemDose_HCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemDose_HCl.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_HCl.frmLeft = Nothing
        Me.tbPTChemDose_HCl.frmRight = Nothing
        Me.tbPTChemDose_HCl.gbCalcResult = Nothing
        Me.tbPTChemDose_HCl.IsCalculated = False
        Me.tbPTChemDose_HCl.IsNumeric = True
        Me.tbPTChemDose_HCl.IsPermDisabled = False
        Me.tbPTChemDose_HCl.IsPrimary = False
        Me.tbPTChemDose_HCl.Location = New System.Drawing.Point(5, 109)
        Me.tbPTChemDose_HCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemDose_HCl.Max = 1.7976931348623157E+308R
        Me.tbPTChemDose_HCl.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemDose_HCl.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemDose_HCl.mcMonthCalender = Nothing
        Me.tbPTChemDose_HCl.Min = 0.0R
        Me.tbPTChemDose_HCl.Name = "tbPTChemDose_HCl"
        Me.tbPTChemDose_HCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_HCl.PreClickValidationPassed = False
        Me.tbPTChemDose_HCl.ReferenceTextBoxes = Nothing
        Me.tbPTChemDose_HCl.ResetValueAfterMessage = True
        Me.tbPTChemDose_HCl.ReverseMax = False
        Me.tbPTChemDose_HCl.ShowMaxError = True
        Me.tbPTChemDose_HCl.ShowMinError = True
        Me.tbPTChemDose_HCl.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemDose_HCl.TabIndex = 1066
        Me.tbPTChemDose_HCl.Text = "0.0"
        Me.tbPTChemDose_HCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemDose_HCl.Value = 0.0R
        '
        'gbPTAnions
        '
        Me.gbPTAnions.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbPTAnions.BackgroundImage = My.Resources.Resources.Anions
        Me.gbPTAnions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbPTAnions.Controls.Add(Me.tbPTAnionTotalPpmCaCO3)
        Me.gbPTAnions.Controls.Add(Me.LsLabel28)
        Me.gbPTAnions.Controls.Add(Me.TableLayoutPanel14)
        Me.gbPTAnions.Controls.Add(Me.LsLabel25)
        Me.gbPTAnions.ForeColor = System.Drawing.Color.White
        Me.gbPTAnions.Location = New System.Drawing.Point(293, 63)
        Me.gbPTAnions.Margin = New System.Windows.Forms.Padding(4)
        Me.gbPTAnions.Name = "gbPTAnions"
        Me.gbPTAnions.Size = New System.Drawing.Size(266, 370)
        Me.gbPTAnions.TabIndex = 1055
        '
        'tbPTAnionTotalPpmCaCO3
        '
        Me.tbPTAnionTotalPpmCaCO3.AllowAboveMaximum = False
        Me.tbPTAnionTotalPpmCaCO3.AllowBelowMinimum = False
        Me.tbPTAnionTotalPpmCaCO3.AllowBlank = False
        Me.tbPTAnionTotalPpmCaCO3.AllowDecimal = False
        Me.tbPTAnionTotalPpmCaCO3.AllowNegative = False
        Me.tbPTAnionTotalPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbPTAnionTotalPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTAnionTotalPpmCaCO3.CommaAsDecimal = False
        Me.tbPTAnionTotalPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "TotalsInPpmCaCO3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.tbPTAnionTotalPpmCaCO3.DecimalPlaces = 2
        Me.tbPTAnionTotalPpmCaCO3.Enabled = False
        Me.tbPTAnionTotalPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTAnionTotalPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTAnionTotalPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTAnionTotalPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTAnionTotalPpmCaCO3.FixedDecimal = True
        Me.tbPTAnionTotalPpmCaCO3.Flashing = False
        Me.tbPTAnionTotalPpmCaCO3.FlashSecs = 5
        Me.tbPTAnionTotalPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTAnionTotalPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTAnionTotalPpmCaCO3.frmLeft = Nothing
        Me.tbPTAnionTotalPpmCaCO3.frmRight = Nothing
        Me.tbPTAnionTotalPpmCaCO3.gbCalcResult = Nothing
        Me.tbPTAnionTotalPpmCaCO3.IsCalculated = False
        Me.tbPTAnionTotalPpmCaCO3.IsNumeric = True
        Me.tbPTAnionTotalPpmCaCO3.IsPermDisabled = False
        Me.tbPTAnionTotalPpmCaCO3.IsPrimary = False
        Me.tbPTAnionTotalPpmCaCO3.Location = New System.Drawing.Point(167, 326)
        Me.tbPTAnionTotalPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTAnionTotalPpmCaCO3.Max = 999999.0R
        Me.tbPTAnionTotalPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTAnionTotalPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTAnionTotalPpmCaCO3.MaxLength = 37627
        Me.tbPTAnionTotalPpmCaCO3.mcMonthCalender = Nothing
        Me.tbPTAnionTotalPpmCaCO3.Min = 0.0R
        Me.tbPTAnionTotalPpmCaCO3.Name = "tbPTAnionTotalPpmCaCO3"
        Me.tbPTAnionTotalPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTAnionTotalPpmCaCO3.PreClickValidationPassed = False
        Me.tbPTAnionTotalPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbPTAnionTotalPpmCaCO3.ResetValueAfterMessage = True
        Me.tbPTAnionTotalPpmCaCO3.ReverseMax = False
        Me.tbPTAnionTotalPpmCaCO3.ShowMaxError = True
        Me.tbPTAnionTotalPpmCaCO3.ShowMinError = True
        Me.tbPTAnionTotalPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbPTAnionTotalPpmCaCO3.TabIndex = 1051
        Me.tbPTAnionTotalPpmCaCO3.TabStop = False
        Me.tbPTAnionTotalPpmCaCO3.Text = "0.00"
        Me.tbPTAnionTotalPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTAnionTotalPpmCaCO3.Value = 0.0R
        '
        'LsLabel28
        '
        Me.LsLabel28.AutoSize = True
        Me.LsLabel28.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel28.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel28.ForeColor = System.Drawing.Color.Black
        Me.LsLabel28.Location = New System.Drawing.Point(23, 327)
        Me.LsLabel28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel28.Name = "LsLabel28"
        Me.LsLabel28.Size = New System.Drawing.Size(45, 14)
        Me.LsLabel28.TabIndex = 1049
        Me.LsLabel28.Text = "Total, "
        Me.LsLabel28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel14.ColumnCount = 3
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 68.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 81.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.lblPTAnion1, 0, 10)
        Me.TableLayoutPanel14.Controls.Add(Me.lblPTAnionTotalUnit, 0, 12)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox15, 1, 9)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox17, 1, 8)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox18, 2, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox19, 1, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox20, 1, 6)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox21, 1, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox22, 1, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.Label112, 0, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.Label113, 0, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.Label114, 0, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.Label115, 0, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.Label116, 0, 6)
        Me.TableLayoutPanel14.Controls.Add(Me.Label117, 0, 7)
        Me.TableLayoutPanel14.Controls.Add(Me.Label118, 0, 8)
        Me.TableLayoutPanel14.Controls.Add(Me.Label119, 0, 9)
        Me.TableLayoutPanel14.Controls.Add(Me.Label120, 1, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.Label121, 2, 0)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox23, 1, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox24, 2, 2)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox25, 1, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox26, 2, 3)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox27, 2, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox28, 2, 5)
        Me.TableLayoutPanel14.Controls.Add(Me.ImsTextBox29, 2, 6)
        Me.TableLayoutPanel14.Controls.Add(Me.tbPTAnCIon1Ppm, 1, 10)
        Me.TableLayoutPanel14.Controls.Add(Me.tbPTAnCIon1PpmCaCO3, 2, 10)
        Me.TableLayoutPanel14.Controls.Add(Me.tbPTAnionTotal, 2, 12)
        Me.TableLayoutPanel14.Controls.Add(Me.tbPTAnCIon2Ppm, 1, 11)
        Me.TableLayoutPanel14.Controls.Add(Me.tbPTAnCIon2PpmCaCO3, 2, 11)
        Me.TableLayoutPanel14.Controls.Add(Me.lblPTAnion2, 0, 11)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(14, 35)
        Me.TableLayoutPanel14.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 13
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 1.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 18.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(237, 314)
        Me.TableLayoutPanel14.TabIndex = 29
        '
        'lblPTAnion1
        '
        Me.lblPTAnion1.AutoSize = True
        Me.lblPTAnion1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPTAnion1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTAnion1.ForeColor = System.Drawing.Color.Black
        Me.lblPTAnion1.Location = New System.Drawing.Point(4, 225)
        Me.lblPTAnion1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTAnion1.Name = "lblPTAnion1"
        Me.lblPTAnion1.Size = New System.Drawing.Size(50, 27)
        Me.lblPTAnion1.TabIndex = 1049
        Me.lblPTAnion1.Text = "Anion1"
        Me.lblPTAnion1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPTAnion1.Visible = False
        '
        'lblPTAnionTotalUnit
        '
        Me.lblPTAnionTotalUnit.AutoSize = True
        Me.TableLayoutPanel14.SetColumnSpan(Me.lblPTAnionTotalUnit, 2)
        Me.lblPTAnionTotalUnit.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblPTAnionTotalUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTAnionTotalUnit.ForeColor = System.Drawing.Color.Black
        Me.lblPTAnionTotalUnit.Location = New System.Drawing.Point(75, 285)
        Me.lblPTAnionTotalUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTAnionTotalUnit.Name = "lblPTAnionTotalUnit"
        Me.lblPTAnionTotalUnit.Size = New System.Drawing.Size(70, 29)
        Me.lblPTAnionTotalUnit.TabIndex = 1021
        Me.lblPTAnionTotalUnit.Text = "meq/l       "
        Me.lblPTAnionTotalUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImsTextBox15
        '
        Me.ImsTextBox15.AllowAboveMaximum = False
        Me.ImsTextBox15.AllowBelowMinimum = False
        Me.ImsTextBox15.AllowBlank = False
        Me.ImsTextBox15.AllowDecimal = False
        Me.ImsTextBox15.AllowNegative = False
        Me.ImsTextBox15.BackColor = System.Drawing.Color.White
        Me.ImsTextBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox15.CommaAsDecimal = False
        Me.ImsTextBox15.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "BPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox15.DecimalPlaces = 1
        Me.ImsTextBox15.Enabled = False
        Me.ImsTextBox15.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox15.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox15.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox15.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox15.FixedDecimal = True
        Me.ImsTextBox15.Flashing = False
        Me.ImsTextBox15.FlashSecs = 5
        Me.ImsTextBox15.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox15.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox15.frmLeft = Nothing
        Me.ImsTextBox15.frmRight = Nothing
        Me.ImsTextBox15.gbCalcResult = Nothing
        Me.ImsTextBox15.IsCalculated = False
        Me.ImsTextBox15.IsNumeric = True
        Me.ImsTextBox15.IsPermDisabled = False
        Me.ImsTextBox15.IsPrimary = False
        Me.ImsTextBox15.Location = New System.Drawing.Point(72, 203)
        Me.ImsTextBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox15.Max = 50.0R
        Me.ImsTextBox15.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox15.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox15.MaxLength = 4
        Me.ImsTextBox15.mcMonthCalender = Nothing
        Me.ImsTextBox15.Min = 0.0R
        Me.ImsTextBox15.Name = "ImsTextBox15"
        Me.ImsTextBox15.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox15.PreClickValidationPassed = False
        Me.ImsTextBox15.ReferenceTextBoxes = Nothing
        Me.ImsTextBox15.ResetValueAfterMessage = True
        Me.ImsTextBox15.ReverseMax = False
        Me.ImsTextBox15.ShowMaxError = True
        Me.ImsTextBox15.ShowMinError = True
        Me.ImsTextBox15.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox15.TabIndex = 46
        Me.ImsTextBox15.Tag = "19"
        Me.ImsTextBox15.Text = "0.0"
        Me.ImsTextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox15.Value = 0.0R
        '
        'ImsTextBox17
        '
        Me.ImsTextBox17.AllowAboveMaximum = False
        Me.ImsTextBox17.AllowBelowMinimum = False
        Me.ImsTextBox17.AllowBlank = False
        Me.ImsTextBox17.AllowDecimal = False
        Me.ImsTextBox17.AllowNegative = False
        Me.ImsTextBox17.BackColor = System.Drawing.Color.White
        Me.ImsTextBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox17.CommaAsDecimal = False
        Me.ImsTextBox17.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "SiO2Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox17.DecimalPlaces = 1
        Me.ImsTextBox17.Enabled = False
        Me.ImsTextBox17.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox17.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox17.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox17.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox17.FixedDecimal = True
        Me.ImsTextBox17.Flashing = False
        Me.ImsTextBox17.FlashSecs = 5
        Me.ImsTextBox17.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox17.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox17.frmLeft = Nothing
        Me.ImsTextBox17.frmRight = Nothing
        Me.ImsTextBox17.gbCalcResult = Nothing
        Me.ImsTextBox17.IsCalculated = False
        Me.ImsTextBox17.IsNumeric = True
        Me.ImsTextBox17.IsPermDisabled = False
        Me.ImsTextBox17.IsPrimary = False
        Me.ImsTextBox17.Location = New System.Drawing.Point(72, 177)
        Me.ImsTextBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox17.Max = 500.0R
        Me.ImsTextBox17.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox17.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox17.MaxLength = 7
        Me.ImsTextBox17.mcMonthCalender = Nothing
        Me.ImsTextBox17.Min = 0.0R
        Me.ImsTextBox17.Name = "ImsTextBox17"
        Me.ImsTextBox17.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox17.PreClickValidationPassed = False
        Me.ImsTextBox17.ReferenceTextBoxes = Nothing
        Me.ImsTextBox17.ResetValueAfterMessage = True
        Me.ImsTextBox17.ReverseMax = False
        Me.ImsTextBox17.ShowMaxError = True
        Me.ImsTextBox17.ShowMinError = True
        Me.ImsTextBox17.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox17.TabIndex = 45
        Me.ImsTextBox17.Tag = "14"
        Me.ImsTextBox17.Text = "0.0"
        Me.ImsTextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox17.Value = 0.0R
        '
        'ImsTextBox18
        '
        Me.ImsTextBox18.AllowAboveMaximum = False
        Me.ImsTextBox18.AllowBelowMinimum = False
        Me.ImsTextBox18.AllowBlank = False
        Me.ImsTextBox18.AllowDecimal = False
        Me.ImsTextBox18.AllowNegative = False
        Me.ImsTextBox18.BackColor = System.Drawing.Color.White
        Me.ImsTextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox18.CommaAsDecimal = False
        Me.ImsTextBox18.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "PO4AsCaCo3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox18.DecimalPlaces = 2
        Me.ImsTextBox18.Enabled = False
        Me.ImsTextBox18.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox18.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox18.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox18.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox18.FixedDecimal = True
        Me.ImsTextBox18.Flashing = False
        Me.ImsTextBox18.FlashSecs = 5
        Me.ImsTextBox18.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox18.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox18.frmLeft = Nothing
        Me.ImsTextBox18.frmRight = Nothing
        Me.ImsTextBox18.gbCalcResult = Nothing
        Me.ImsTextBox18.IsCalculated = False
        Me.ImsTextBox18.IsNumeric = True
        Me.ImsTextBox18.IsPermDisabled = False
        Me.ImsTextBox18.IsPrimary = False
        Me.ImsTextBox18.Location = New System.Drawing.Point(153, 151)
        Me.ImsTextBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox18.Max = 999999.0R
        Me.ImsTextBox18.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox18.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox18.MaxLength = 37627
        Me.ImsTextBox18.mcMonthCalender = Nothing
        Me.ImsTextBox18.Min = 0.0R
        Me.ImsTextBox18.Name = "ImsTextBox18"
        Me.ImsTextBox18.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox18.PreClickValidationPassed = False
        Me.ImsTextBox18.ReferenceTextBoxes = Nothing
        Me.ImsTextBox18.ResetValueAfterMessage = True
        Me.ImsTextBox18.ReverseMax = False
        Me.ImsTextBox18.ShowMaxError = True
        Me.ImsTextBox18.ShowMinError = True
        Me.ImsTextBox18.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox18.TabIndex = 44
        Me.ImsTextBox18.TabStop = False
        Me.ImsTextBox18.Text = "0.00"
        Me.ImsTextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox18.Value = 0.0R
        '
        'ImsTextBox19
        '
        Me.ImsTextBox19.AllowAboveMaximum = False
        Me.ImsTextBox19.AllowBelowMinimum = False
        Me.ImsTextBox19.AllowBlank = False
        Me.ImsTextBox19.AllowDecimal = False
        Me.ImsTextBox19.AllowNegative = False
        Me.ImsTextBox19.BackColor = System.Drawing.Color.White
        Me.ImsTextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox19.CommaAsDecimal = False
        Me.ImsTextBox19.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "PO4Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox19.DecimalPlaces = 1
        Me.ImsTextBox19.Enabled = False
        Me.ImsTextBox19.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox19.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox19.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox19.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox19.FixedDecimal = True
        Me.ImsTextBox19.Flashing = False
        Me.ImsTextBox19.FlashSecs = 5
        Me.ImsTextBox19.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox19.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox19.frmLeft = Nothing
        Me.ImsTextBox19.frmRight = Nothing
        Me.ImsTextBox19.gbCalcResult = Nothing
        Me.ImsTextBox19.IsCalculated = False
        Me.ImsTextBox19.IsNumeric = True
        Me.ImsTextBox19.IsPermDisabled = False
        Me.ImsTextBox19.IsPrimary = False
        Me.ImsTextBox19.Location = New System.Drawing.Point(72, 151)
        Me.ImsTextBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox19.Max = 98.0R
        Me.ImsTextBox19.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox19.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox19.MaxLength = 7
        Me.ImsTextBox19.mcMonthCalender = Nothing
        Me.ImsTextBox19.Min = 0.0R
        Me.ImsTextBox19.Name = "ImsTextBox19"
        Me.ImsTextBox19.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox19.PreClickValidationPassed = False
        Me.ImsTextBox19.ReferenceTextBoxes = Nothing
        Me.ImsTextBox19.ResetValueAfterMessage = True
        Me.ImsTextBox19.ReverseMax = False
        Me.ImsTextBox19.ShowMaxError = True
        Me.ImsTextBox19.ShowMinError = True
        Me.ImsTextBox19.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox19.TabIndex = 43
        Me.ImsTextBox19.Tag = "13"
        Me.ImsTextBox19.Text = "0.0"
        Me.ImsTextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox19.Value = 0.0R
        '
        'ImsTextBox20
        '
        Me.ImsTextBox20.AllowAboveMaximum = False
        Me.ImsTextBox20.AllowBelowMinimum = False
        Me.ImsTextBox20.AllowBlank = False
        Me.ImsTextBox20.AllowDecimal = False
        Me.ImsTextBox20.AllowNegative = False
        Me.ImsTextBox20.BackColor = System.Drawing.Color.White
        Me.ImsTextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox20.CommaAsDecimal = False
        Me.ImsTextBox20.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "NO3Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox20.DecimalPlaces = 1
        Me.ImsTextBox20.Enabled = False
        Me.ImsTextBox20.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox20.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox20.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox20.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox20.FixedDecimal = True
        Me.ImsTextBox20.Flashing = False
        Me.ImsTextBox20.FlashSecs = 5
        Me.ImsTextBox20.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox20.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox20.frmLeft = Nothing
        Me.ImsTextBox20.frmRight = Nothing
        Me.ImsTextBox20.gbCalcResult = Nothing
        Me.ImsTextBox20.IsCalculated = False
        Me.ImsTextBox20.IsNumeric = True
        Me.ImsTextBox20.IsPermDisabled = False
        Me.ImsTextBox20.IsPrimary = False
        Me.ImsTextBox20.Location = New System.Drawing.Point(72, 125)
        Me.ImsTextBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox20.Max = 75000.0R
        Me.ImsTextBox20.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox20.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox20.MaxLength = 7
        Me.ImsTextBox20.mcMonthCalender = Nothing
        Me.ImsTextBox20.Min = 0.0R
        Me.ImsTextBox20.Name = "ImsTextBox20"
        Me.ImsTextBox20.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox20.PreClickValidationPassed = False
        Me.ImsTextBox20.ReferenceTextBoxes = Nothing
        Me.ImsTextBox20.ResetValueAfterMessage = True
        Me.ImsTextBox20.ReverseMax = False
        Me.ImsTextBox20.ShowMaxError = True
        Me.ImsTextBox20.ShowMinError = True
        Me.ImsTextBox20.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox20.TabIndex = 41
        Me.ImsTextBox20.Tag = "12"
        Me.ImsTextBox20.Text = "0.0"
        Me.ImsTextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox20.Value = 0.0R
        '
        'ImsTextBox21
        '
        Me.ImsTextBox21.AllowAboveMaximum = False
        Me.ImsTextBox21.AllowBelowMinimum = False
        Me.ImsTextBox21.AllowBlank = False
        Me.ImsTextBox21.AllowDecimal = False
        Me.ImsTextBox21.AllowNegative = False
        Me.ImsTextBox21.BackColor = System.Drawing.Color.White
        Me.ImsTextBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox21.CommaAsDecimal = False
        Me.ImsTextBox21.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "FPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox21.DecimalPlaces = 1
        Me.ImsTextBox21.Enabled = False
        Me.ImsTextBox21.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox21.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox21.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox21.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox21.FixedDecimal = True
        Me.ImsTextBox21.Flashing = False
        Me.ImsTextBox21.FlashSecs = 5
        Me.ImsTextBox21.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox21.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox21.frmLeft = Nothing
        Me.ImsTextBox21.frmRight = Nothing
        Me.ImsTextBox21.gbCalcResult = Nothing
        Me.ImsTextBox21.IsCalculated = False
        Me.ImsTextBox21.IsNumeric = True
        Me.ImsTextBox21.IsPermDisabled = False
        Me.ImsTextBox21.IsPrimary = False
        Me.ImsTextBox21.Location = New System.Drawing.Point(72, 99)
        Me.ImsTextBox21.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox21.Max = 75000.0R
        Me.ImsTextBox21.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox21.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox21.MaxLength = 7
        Me.ImsTextBox21.mcMonthCalender = Nothing
        Me.ImsTextBox21.Min = 0.0R
        Me.ImsTextBox21.Name = "ImsTextBox21"
        Me.ImsTextBox21.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox21.PreClickValidationPassed = False
        Me.ImsTextBox21.ReferenceTextBoxes = Nothing
        Me.ImsTextBox21.ResetValueAfterMessage = True
        Me.ImsTextBox21.ReverseMax = False
        Me.ImsTextBox21.ShowMaxError = True
        Me.ImsTextBox21.ShowMinError = True
        Me.ImsTextBox21.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox21.TabIndex = 39
        Me.ImsTextBox21.Tag = "11"
        Me.ImsTextBox21.Text = "0.0"
        Me.ImsTextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox21.Value = 0.0R
        '
        'ImsTextBox22
        '
        Me.ImsTextBox22.AllowAboveMaximum = False
        Me.ImsTextBox22.AllowBelowMinimum = False
        Me.ImsTextBox22.AllowBlank = False
        Me.ImsTextBox22.AllowDecimal = False
        Me.ImsTextBox22.AllowNegative = False
        Me.ImsTextBox22.BackColor = System.Drawing.Color.White
        Me.ImsTextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox22.CommaAsDecimal = False
        Me.ImsTextBox22.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "ClPpm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox22.DecimalPlaces = 1
        Me.ImsTextBox22.Enabled = False
        Me.ImsTextBox22.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox22.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox22.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox22.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox22.FixedDecimal = True
        Me.ImsTextBox22.Flashing = False
        Me.ImsTextBox22.FlashSecs = 5
        Me.ImsTextBox22.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox22.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox22.frmLeft = Nothing
        Me.ImsTextBox22.frmRight = Nothing
        Me.ImsTextBox22.gbCalcResult = Nothing
        Me.ImsTextBox22.IsCalculated = False
        Me.ImsTextBox22.IsNumeric = True
        Me.ImsTextBox22.IsPermDisabled = False
        Me.ImsTextBox22.IsPrimary = False
        Me.ImsTextBox22.Location = New System.Drawing.Point(72, 73)
        Me.ImsTextBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox22.Max = 75000.0R
        Me.ImsTextBox22.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox22.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox22.MaxLength = 7
        Me.ImsTextBox22.mcMonthCalender = Nothing
        Me.ImsTextBox22.Min = 0.0R
        Me.ImsTextBox22.Name = "ImsTextBox22"
        Me.ImsTextBox22.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox22.PreClickValidationPassed = False
        Me.ImsTextBox22.ReferenceTextBoxes = Nothing
        Me.ImsTextBox22.ResetValueAfterMessage = True
        Me.ImsTextBox22.ReverseMax = False
        Me.ImsTextBox22.ShowMaxError = True
        Me.ImsTextBox22.ShowMinError = True
        Me.ImsTextBox22.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox22.TabIndex = 37
        Me.ImsTextBox22.Tag = "10"
        Me.ImsTextBox22.Text = "0.0"
        Me.ImsTextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox22.Value = 0.0R
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label112.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(4, 17)
        Me.Label112.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(43, 26)
        Me.Label112.TabIndex = 1013
        Me.Label112.Text = "HCO3"
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label113.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(4, 43)
        Me.Label113.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(33, 26)
        Me.Label113.TabIndex = 1014
        Me.Label113.Text = "SO4"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label114.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(4, 69)
        Me.Label114.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(19, 26)
        Me.Label114.TabIndex = 1015
        Me.Label114.Text = "Cl"
        Me.Label114.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label115.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(4, 95)
        Me.Label115.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(14, 26)
        Me.Label115.TabIndex = 1016
        Me.Label115.Text = "F"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label116.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(4, 121)
        Me.Label116.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(34, 26)
        Me.Label116.TabIndex = 1017
        Me.Label116.Text = "NO3"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label117.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(4, 147)
        Me.Label117.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(33, 26)
        Me.Label117.TabIndex = 1018
        Me.Label117.Text = "PO4"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label118.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(4, 173)
        Me.Label118.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(36, 26)
        Me.Label118.TabIndex = 1019
        Me.Label118.Text = "SiO2"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label119.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(4, 199)
        Me.Label119.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(15, 26)
        Me.Label119.TabIndex = 1019
        Me.Label119.Text = "B"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label120.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(72, 0)
        Me.Label120.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(73, 16)
        Me.Label120.TabIndex = 1022
        Me.Label120.Text = "mg/l"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label121.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(153, 0)
        Me.Label121.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(82, 16)
        Me.Label121.TabIndex = 1023
        Me.Label121.Text = "mg/l CaCO3"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImsTextBox23
        '
        Me.ImsTextBox23.AllowAboveMaximum = False
        Me.ImsTextBox23.AllowBelowMinimum = False
        Me.ImsTextBox23.AllowBlank = False
        Me.ImsTextBox23.AllowDecimal = False
        Me.ImsTextBox23.AllowNegative = False
        Me.ImsTextBox23.BackColor = System.Drawing.Color.White
        Me.ImsTextBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox23.CommaAsDecimal = False
        Me.ImsTextBox23.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsPostTreatmentAnions, "HCO3Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.ImsTextBox23.DecimalPlaces = 1
        Me.ImsTextBox23.Enabled = False
        Me.ImsTextBox23.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox23.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox23.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox23.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox23.FixedDecimal = True
        Me.ImsTextBox23.Flashing = False
        Me.ImsTextBox23.FlashSecs = 5
        Me.ImsTextBox23.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox23.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox23.frmLeft = Nothing
        Me.ImsTextBox23.frmRight = Nothing
        Me.ImsTextBox23.gbCalcResult = Nothing
        Me.ImsTextBox23.IsCalculated = False
        Me.ImsTextBox23.IsNumeric = True
        Me.ImsTextBox23.IsPermDisabled = False
        Me.ImsTextBox23.IsPrimary = False
        Me.ImsTextBox23.Location = New System.Drawing.Point(72, 21)
        Me.ImsTextBox23.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox23.Max = 75000.0R
        Me.ImsTextBox23.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox23.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox23.MaxLength = 7
        Me.ImsTextBox23.mcMonthCalender = Nothing
        Me.ImsTextBox23.Min = 0.0R
        Me.ImsTextBox23.Name = "ImsTextBox23"
        Me.ImsTextBox23.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox23.PreClickValidationPassed = False
        Me.ImsTextBox23.ReferenceTextBoxes = Nothing
        Me.ImsTextBox23.ResetValueAfterMessage = True
        Me.ImsTextBox23.ReverseMax = False
        Me.ImsTextBox23.ShowMaxError = True
        Me.ImsTextBox23.ShowMinError = True
        Me.ImsTextBox23.Size = New System.Drawing.Size(73, 21)
        Me.ImsTextBox23.TabIndex = 33
        Me.ImsTextBox23.Tag = "8"
        Me.ImsTextBox23.Text = "0.0"
        Me.ImsTextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox23.Value = 0.0R
    End Sub

End Class
