Imports System.ComponentModel
Imports TorroNex

Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart25()
        '
        'lblCostInputs
        '
        Me.lblCostInputs.AutoSize = True
        Me.lblCostInputs.BackColor = System.Drawing.Color.Transparent
        Me.lblCostInputs.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCostInputs.ForeColor = System.Drawing.Color.White
        Me.lblCostInputs.Location = New System.Drawing.Point(13, 4)
        Me.lblCostInputs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCostInputs.Name = "lblCostInputs"
        Me.lblCostInputs.Size = New System.Drawing.Size(138, 18)
        Me.lblCostInputs.TabIndex = 8
        Me.lblCostInputs.Text = "Cost Calculation"
        '
        'tlpCost2
        '
        Me.tlpCost2.BackColor = System.Drawing.Color.Transparent
        Me.tlpCost2.ColumnCount = 3
        Me.tlpCost2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 199.0!))
        Me.tlpCost2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.tlpCost2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 121.0!))
        Me.tlpCost2.Controls.Add(Me.lblAcidCost, 0, 6)
        Me.tlpCost2.Controls.Add(Me.lblPlantLife, 0, 0)
        Me.tlpCost2.Controls.Add(Me.lblMembraneLife, 0, 1)
        Me.tlpCost2.Controls.Add(Me.lblNumberOfElement, 0, 3)
        Me.tlpCost2.Controls.Add(Me.lblMembraneCost, 0, 2)
        Me.tlpCost2.Controls.Add(Me.tbPlantLife, 2, 0)
        Me.tlpCost2.Controls.Add(Me.tbMembraneLife, 2, 1)
        Me.tlpCost2.Controls.Add(Me.tbMembraneCost, 2, 2)
        Me.tlpCost2.Controls.Add(Me.tbNumberOfElement, 2, 3)
        Me.tlpCost2.Controls.Add(Me.lblInhibitorCost, 0, 4)
        Me.tlpCost2.Controls.Add(Me.lblInhibitorDosing, 0, 5)
        Me.tlpCost2.Controls.Add(Me.cmbInhibitorDosing, 1, 5)
        Me.tlpCost2.Controls.Add(Me.tbInhibitorCost, 2, 4)
        Me.tlpCost2.Controls.Add(Me.tbInhibitorDosing, 2, 5)
        Me.tlpCost2.Controls.Add(Me.tbAcidCost, 2, 6)
        Me.tlpCost2.Controls.Add(Me.cmbAcidCost, 1, 6)
        Me.tlpCost2.Controls.Add(Me.cmbInhibitorCost, 1, 4)
        Me.tlpCost2.Controls.Add(Me.cmbAcidDosing, 1, 7)
        Me.tlpCost2.Controls.Add(Me.tbAcidDosing, 2, 7)
        Me.tlpCost2.Controls.Add(Me.lblAcidDosing, 0, 7)
        Me.tlpCost2.Location = New System.Drawing.Point(440, 34)
        Me.tlpCost2.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpCost2.Name = "tlpCost2"
        Me.tlpCost2.RowCount = 8
        Me.tlpCost2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost2.Size = New System.Drawing.Size(382, 212)
        Me.tlpCost2.TabIndex = 2
        '
        'lblAcidCost
        '
        Me.lblAcidCost.AutoSize = True
        Me.lblAcidCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAcidCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcidCost.Location = New System.Drawing.Point(4, 156)
        Me.lblAcidCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAcidCost.Name = "lblAcidCost"
        Me.lblAcidCost.Size = New System.Drawing.Size(62, 26)
        Me.lblAcidCost.TabIndex = 70
        Me.lblAcidCost.Text = "Acid cost"
        Me.lblAcidCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlantLife
        '
        Me.lblPlantLife.AutoSize = True
        Me.lblPlantLife.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPlantLife.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlantLife.Location = New System.Drawing.Point(4, 0)
        Me.lblPlantLife.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlantLife.Name = "lblPlantLife"
        Me.lblPlantLife.Size = New System.Drawing.Size(104, 26)
        Me.lblPlantLife.TabIndex = 0
        Me.lblPlantLife.Text = "Plant life, years"
        Me.lblPlantLife.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMembraneLife
        '
        Me.lblMembraneLife.AutoSize = True
        Me.lblMembraneLife.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMembraneLife.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMembraneLife.Location = New System.Drawing.Point(4, 26)
        Me.lblMembraneLife.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMembraneLife.Name = "lblMembraneLife"
        Me.lblMembraneLife.Size = New System.Drawing.Size(138, 26)
        Me.lblMembraneLife.TabIndex = 1
        Me.lblMembraneLife.Text = "Membrane life, years"
        Me.lblMembraneLife.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNumberOfElement
        '
        Me.lblNumberOfElement.AutoSize = True
        Me.lblNumberOfElement.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNumberOfElement.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfElement.Location = New System.Drawing.Point(4, 78)
        Me.lblNumberOfElement.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNumberOfElement.Name = "lblNumberOfElement"
        Me.lblNumberOfElement.Size = New System.Drawing.Size(134, 26)
        Me.lblNumberOfElement.TabIndex = 3
        Me.lblNumberOfElement.Text = "Number of elements"
        Me.lblNumberOfElement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMembraneCost
        '
        Me.lblMembraneCost.AutoSize = True
        Me.lblMembraneCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMembraneCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMembraneCost.Location = New System.Drawing.Point(4, 52)
        Me.lblMembraneCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMembraneCost.Name = "lblMembraneCost"
        Me.lblMembraneCost.Size = New System.Drawing.Size(175, 26)
        Me.lblMembraneCost.TabIndex = 2
        Me.lblMembraneCost.Text = "Membrane cost, $/element"
        Me.lblMembraneCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPlantLife
        '
        Me.tbPlantLife.AllowAboveMaximum = False
        Me.tbPlantLife.AllowBelowMinimum = False
        Me.tbPlantLife.AllowBlank = False
        Me.tbPlantLife.AllowDecimal = False
        Me.tbPlantLife.AllowNegative = False
        Me.tbPlantLife.BackColor = System.Drawing.Color.Blue
        Me.tbPlantLife.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPlantLife.CommaAsDecimal = False
        Me.tbPlantLife.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstPlantLife", True))
        Me.tbPlantLife.DecimalPlaces = 1
        Me.tbPlantLife.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPlantLife.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPlantLife.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPlantLife.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPlantLife.FixedDecimal = True
        Me.tbPlantLife.Flashing = False
        Me.tbPlantLife.FlashSecs = 5
        Me.tbPlantLife.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPlantLife.ForeColor = System.Drawing.Color.White
        Me.tbPlantLife.frmLeft = Nothing
        Me.tbPlantLife.frmRight = Nothing
        Me.tbPlantLife.gbCalcResult = Nothing
        Me.tbPlantLife.IsCalculated = False
        Me.tbPlantLife.IsNumeric = True
        Me.tbPlantLife.IsPermDisabled = False
        Me.tbPlantLife.IsPrimary = False
        Me.tbPlantLife.Location = New System.Drawing.Point(292, 4)
        Me.tbPlantLife.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPlantLife.Max = 25.0R
        Me.tbPlantLife.Max2 = 1.7976931348623157E+308R
        Me.tbPlantLife.Max3 = 1.7976931348623157E+308R
        Me.tbPlantLife.mcMonthCalender = Nothing
        Me.tbPlantLife.Min = 1.0R
        Me.tbPlantLife.Name = "tbPlantLife"
        Me.tbPlantLife.NormalForeColor = System.Drawing.Color.Black
        Me.tbPlantLife.PreClickValidationPassed = False
        Me.tbPlantLife.ReferenceTextBoxes = Nothing
        Me.tbPlantLife.ResetValueAfterMessage = True
        Me.tbPlantLife.ReverseMax = False
        Me.tbPlantLife.ShowMaxError = True
        Me.tbPlantLife.ShowMinError = True
        Me.tbPlantLife.Size = New System.Drawing.Size(84, 21)
        Me.tbPlantLife.TabIndex = 5008
        Me.tbPlantLife.Text = "0.0"
        Me.tbPlantLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPlantLife.Value = 0.0R
        '
        'clsCostBindingSource
        '
        Me.clsCostBindingSource.AllowNew = False
        Me.clsCostBindingSource.DataSource = GetType(ImsdObjects.clsCost)
        '
        'tbMembraneLife
        '
        Me.tbMembraneLife.AllowAboveMaximum = False
        Me.tbMembraneLife.AllowBelowMinimum = False
        Me.tbMembraneLife.AllowBlank = False
        Me.tbMembraneLife.AllowDecimal = False
        Me.tbMembraneLife.AllowNegative = False
        Me.tbMembraneLife.BackColor = System.Drawing.Color.Blue
        Me.tbMembraneLife.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbMembraneLife.CommaAsDecimal = False
        Me.tbMembraneLife.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstMembraneLife", True))
        Me.tbMembraneLife.DecimalPlaces = 1
        Me.tbMembraneLife.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbMembraneLife.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbMembraneLife.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbMembraneLife.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbMembraneLife.FixedDecimal = True
        Me.tbMembraneLife.Flashing = False
        Me.tbMembraneLife.FlashSecs = 5
        Me.tbMembraneLife.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMembraneLife.ForeColor = System.Drawing.Color.White
        Me.tbMembraneLife.frmLeft = Nothing
        Me.tbMembraneLife.frmRight = Nothing
        Me.tbMembraneLife.gbCalcResult = Nothing
        Me.tbMembraneLife.IsCalculated = False
        Me.tbMembraneLife.IsNumeric = True
        Me.tbMembraneLife.IsPermDisabled = False
        Me.tbMembraneLife.IsPrimary = False
        Me.tbMembraneLife.Location = New System.Drawing.Point(292, 30)
        Me.tbMembraneLife.Margin = New System.Windows.Forms.Padding(4)
        Me.tbMembraneLife.Max = 10.0R
        Me.tbMembraneLife.Max2 = 1.7976931348623157E+308R
        Me.tbMembraneLife.Max3 = 1.7976931348623157E+308R
        Me.tbMembraneLife.mcMonthCalender = Nothing
        Me.tbMembraneLife.Min = 1.0R
        Me.tbMembraneLife.Name = "tbMembraneLife"
        Me.tbMembraneLife.NormalForeColor = System.Drawing.Color.Black
        Me.tbMembraneLife.PreClickValidationPassed = False
        Me.tbMembraneLife.ReferenceTextBoxes = Nothing
        Me.tbMembraneLife.ResetValueAfterMessage = True
        Me.tbMembraneLife.ReverseMax = False
        Me.tbMembraneLife.ShowMaxError = True
        Me.tbMembraneLife.ShowMinError = True
        Me.tbMembraneLife.Size = New System.Drawing.Size(84, 21)
        Me.tbMembraneLife.TabIndex = 5009
        Me.tbMembraneLife.Text = "0.0"
        Me.tbMembraneLife.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbMembraneLife.Value = 0.0R
        '
        'tbMembraneCost
        '
        Me.tbMembraneCost.AllowAboveMaximum = False
        Me.tbMembraneCost.AllowBelowMinimum = False
        Me.tbMembraneCost.AllowBlank = False
        Me.tbMembraneCost.AllowDecimal = False
        Me.tbMembraneCost.AllowNegative = False
        Me.tbMembraneCost.BackColor = System.Drawing.Color.White
        Me.tbMembraneCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbMembraneCost.CommaAsDecimal = False
        Me.tbMembraneCost.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstMembraneCost", True))
        Me.tbMembraneCost.DecimalPlaces = 0
        Me.tbMembraneCost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbMembraneCost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbMembraneCost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbMembraneCost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbMembraneCost.FixedDecimal = True
        Me.tbMembraneCost.Flashing = False
        Me.tbMembraneCost.FlashSecs = 5
        Me.tbMembraneCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMembraneCost.ForeColor = System.Drawing.Color.Black
        Me.tbMembraneCost.frmLeft = Nothing
        Me.tbMembraneCost.frmRight = Nothing
        Me.tbMembraneCost.gbCalcResult = Nothing
        Me.tbMembraneCost.IsCalculated = False
        Me.tbMembraneCost.IsNumeric = True
        Me.tbMembraneCost.IsPermDisabled = False
        Me.tbMembraneCost.IsPrimary = False
        Me.tbMembraneCost.Location = New System.Drawing.Point(292, 56)
        Me.tbMembraneCost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbMembraneCost.Max = 99999999.0R
        Me.tbMembraneCost.Max2 = 1.7976931348623157E+308R
        Me.tbMembraneCost.Max3 = 1.7976931348623157E+308R
        Me.tbMembraneCost.mcMonthCalender = Nothing
        Me.tbMembraneCost.Min = 0.0R
        Me.tbMembraneCost.Name = "tbMembraneCost"
        Me.tbMembraneCost.NormalForeColor = System.Drawing.Color.Black
        Me.tbMembraneCost.PreClickValidationPassed = False
        Me.tbMembraneCost.ReferenceTextBoxes = Nothing
        Me.tbMembraneCost.ResetValueAfterMessage = True
        Me.tbMembraneCost.ReverseMax = False
        Me.tbMembraneCost.ShowMaxError = True
        Me.tbMembraneCost.ShowMinError = True
        Me.tbMembraneCost.Size = New System.Drawing.Size(84, 21)
        Me.tbMembraneCost.TabIndex = 5010
        Me.tbMembraneCost.Text = "0"
        Me.tbMembraneCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbMembraneCost.Value = 0.0R
        '
        'tbNumberOfElement
        '
        Me.tbNumberOfElement.AllowAboveMaximum = False
        Me.tbNumberOfElement.AllowBelowMinimum = False
        Me.tbNumberOfElement.AllowBlank = False
        Me.tbNumberOfElement.AllowDecimal = False
        Me.tbNumberOfElement.AllowNegative = False
        Me.tbNumberOfElement.BackColor = System.Drawing.Color.White
        Me.tbNumberOfElement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNumberOfElement.CommaAsDecimal = False
        Me.tbNumberOfElement.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstNumberOfElement", True))
        Me.tbNumberOfElement.DecimalPlaces = 0
        Me.tbNumberOfElement.Enabled = False
        Me.tbNumberOfElement.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbNumberOfElement.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbNumberOfElement.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbNumberOfElement.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbNumberOfElement.FixedDecimal = True
        Me.tbNumberOfElement.Flashing = False
        Me.tbNumberOfElement.FlashSecs = 5
        Me.tbNumberOfElement.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNumberOfElement.ForeColor = System.Drawing.Color.Black
        Me.tbNumberOfElement.frmLeft = Nothing
        Me.tbNumberOfElement.frmRight = Nothing
        Me.tbNumberOfElement.gbCalcResult = Nothing
        Me.tbNumberOfElement.IsCalculated = False
        Me.tbNumberOfElement.IsNumeric = True
        Me.tbNumberOfElement.IsPermDisabled = False
        Me.tbNumberOfElement.IsPrimary = False
        Me.tbNumberOfElement.Location = New System.Drawing.Point(292, 82)
        Me.tbNumberOfElement.Margin = New System.Windows.Forms.Padding(4)
        Me.tbNumberOfElement.Max = 999999.0R
        Me.tbNumberOfElement.Max2 = 1.7976931348623157E+308R
        Me.tbNumberOfElement.Max3 = 1.7976931348623157E+308R
        Me.tbNumberOfElement.mcMonthCalender = Nothing
        Me.tbNumberOfElement.Min = 0.0R
        Me.tbNumberOfElement.Name = "tbNumberOfElement"
        Me.tbNumberOfElement.NormalForeColor = System.Drawing.Color.Black
        Me.tbNumberOfElement.PreClickValidationPassed = False
        Me.tbNumberOfElement.ReferenceTextBoxes = Nothing
        Me.tbNumberOfElement.ResetValueAfterMessage = True
        Me.tbNumberOfElement.ReverseMax = False
        Me.tbNumberOfElement.ShowMaxError = True
        Me.tbNumberOfElement.ShowMinError = True
        Me.tbNumberOfElement.Size = New System.Drawing.Size(84, 21)
        Me.tbNumberOfElement.TabIndex = 12
        Me.tbNumberOfElement.Text = "0"
        Me.tbNumberOfElement.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbNumberOfElement.Value = 0.0R
        '
        'lblInhibitorCost
        '
        Me.lblInhibitorCost.AutoSize = True
        Me.lblInhibitorCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblInhibitorCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInhibitorCost.Location = New System.Drawing.Point(4, 104)
        Me.lblInhibitorCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInhibitorCost.Name = "lblInhibitorCost"
        Me.lblInhibitorCost.Size = New System.Drawing.Size(90, 26)
        Me.lblInhibitorCost.TabIndex = 71
        Me.lblInhibitorCost.Text = "Inhibitor cost"
        Me.lblInhibitorCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInhibitorDosing
        '
        Me.lblInhibitorDosing.AutoSize = True
        Me.lblInhibitorDosing.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblInhibitorDosing.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInhibitorDosing.Location = New System.Drawing.Point(4, 130)
        Me.lblInhibitorDosing.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInhibitorDosing.Name = "lblInhibitorDosing"
        Me.lblInhibitorDosing.Size = New System.Drawing.Size(106, 26)
        Me.lblInhibitorDosing.TabIndex = 72
        Me.lblInhibitorDosing.Tag = ""
        Me.lblInhibitorDosing.Text = "Inhibitor dosing"
        Me.lblInhibitorDosing.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbInhibitorDosing
        '
        Me.cmbInhibitorDosing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInhibitorDosing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbInhibitorDosing.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInhibitorDosing.FormattingEnabled = True
        Me.cmbInhibitorDosing.Items.AddRange(New Object() {"mg/l", "lb/hr", "kg/hr"})
        Me.cmbInhibitorDosing.Location = New System.Drawing.Point(203, 134)
        Me.cmbInhibitorDosing.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbInhibitorDosing.Name = "cmbInhibitorDosing"
        Me.cmbInhibitorDosing.Size = New System.Drawing.Size(80, 20)
        Me.cmbInhibitorDosing.TabIndex = 5013
        '
        'tbInhibitorCost
        '
        Me.tbInhibitorCost.AllowAboveMaximum = False
        Me.tbInhibitorCost.AllowBelowMinimum = False
        Me.tbInhibitorCost.AllowBlank = False
        Me.tbInhibitorCost.AllowDecimal = False
        Me.tbInhibitorCost.AllowNegative = False
        Me.tbInhibitorCost.BackColor = System.Drawing.Color.White
        Me.tbInhibitorCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbInhibitorCost.CommaAsDecimal = False
        Me.tbInhibitorCost.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstInhibitorCost", True))
        Me.tbInhibitorCost.DecimalPlaces = 2
        Me.tbInhibitorCost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbInhibitorCost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbInhibitorCost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbInhibitorCost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbInhibitorCost.FixedDecimal = True
        Me.tbInhibitorCost.Flashing = False
        Me.tbInhibitorCost.FlashSecs = 5
        Me.tbInhibitorCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbInhibitorCost.ForeColor = System.Drawing.Color.Black
        Me.tbInhibitorCost.frmLeft = Nothing
        Me.tbInhibitorCost.frmRight = Nothing
        Me.tbInhibitorCost.gbCalcResult = Nothing
        Me.tbInhibitorCost.IsCalculated = False
        Me.tbInhibitorCost.IsNumeric = True
        Me.tbInhibitorCost.IsPermDisabled = False
        Me.tbInhibitorCost.IsPrimary = False
        Me.tbInhibitorCost.Location = New System.Drawing.Point(292, 108)
        Me.tbInhibitorCost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbInhibitorCost.Max = 99.99R
        Me.tbInhibitorCost.Max2 = 1.7976931348623157E+308R
        Me.tbInhibitorCost.Max3 = 1.7976931348623157E+308R
        Me.tbInhibitorCost.mcMonthCalender = Nothing
        Me.tbInhibitorCost.Min = 0.0R
        Me.tbInhibitorCost.Name = "tbInhibitorCost"
        Me.tbInhibitorCost.NormalForeColor = System.Drawing.Color.Black
        Me.tbInhibitorCost.PreClickValidationPassed = False
        Me.tbInhibitorCost.ReferenceTextBoxes = Nothing
        Me.tbInhibitorCost.ResetValueAfterMessage = True
        Me.tbInhibitorCost.ReverseMax = False
        Me.tbInhibitorCost.ShowMaxError = True
        Me.tbInhibitorCost.ShowMinError = True
        Me.tbInhibitorCost.Size = New System.Drawing.Size(84, 21)
        Me.tbInhibitorCost.TabIndex = 5012
        Me.tbInhibitorCost.Text = "0.00"
        Me.tbInhibitorCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbInhibitorCost.Value = 0.0R
        '
        'tbInhibitorDosing
        '
        Me.tbInhibitorDosing.AllowAboveMaximum = False
        Me.tbInhibitorDosing.AllowBelowMinimum = False
        Me.tbInhibitorDosing.AllowBlank = False
        Me.tbInhibitorDosing.AllowDecimal = False
        Me.tbInhibitorDosing.AllowNegative = False
        Me.tbInhibitorDosing.BackColor = System.Drawing.Color.White
        Me.tbInhibitorDosing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbInhibitorDosing.CommaAsDecimal = False
        Me.tbInhibitorDosing.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstInhibitorDosing", True))
        Me.tbInhibitorDosing.DecimalPlaces = 2
        Me.tbInhibitorDosing.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbInhibitorDosing.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbInhibitorDosing.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbInhibitorDosing.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbInhibitorDosing.FixedDecimal = True
        Me.tbInhibitorDosing.Flashing = False
        Me.tbInhibitorDosing.FlashSecs = 5
        Me.tbInhibitorDosing.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbInhibitorDosing.ForeColor = System.Drawing.Color.Black
        Me.tbInhibitorDosing.frmLeft = Nothing
        Me.tbInhibitorDosing.frmRight = Nothing
        Me.tbInhibitorDosing.gbCalcResult = Nothing
        Me.tbInhibitorDosing.IsCalculated = False
        Me.tbInhibitorDosing.IsNumeric = True
        Me.tbInhibitorDosing.IsPermDisabled = False
        Me.tbInhibitorDosing.IsPrimary = False
        Me.tbInhibitorDosing.Location = New System.Drawing.Point(292, 134)
        Me.tbInhibitorDosing.Margin = New System.Windows.Forms.Padding(4)
        Me.tbInhibitorDosing.Max = 99999.9R
        Me.tbInhibitorDosing.Max2 = 1.7976931348623157E+308R
        Me.tbInhibitorDosing.Max3 = 1.7976931348623157E+308R
        Me.tbInhibitorDosing.mcMonthCalender = Nothing
        Me.tbInhibitorDosing.Min = 0.0R
        Me.tbInhibitorDosing.Name = "tbInhibitorDosing"
        Me.tbInhibitorDosing.NormalForeColor = System.Drawing.Color.Black
        Me.tbInhibitorDosing.PreClickValidationPassed = False
        Me.tbInhibitorDosing.ReferenceTextBoxes = Nothing
        Me.tbInhibitorDosing.ResetValueAfterMessage = True
        Me.tbInhibitorDosing.ReverseMax = False
        Me.tbInhibitorDosing.ShowMaxError = True
        Me.tbInhibitorDosing.ShowMinError = True
        Me.tbInhibitorDosing.Size = New System.Drawing.Size(84, 21)
        Me.tbInhibitorDosing.TabIndex = 5014
        Me.tbInhibitorDosing.Text = "0.00"
        Me.tbInhibitorDosing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbInhibitorDosing.Value = 0.0R
        '
        'tbAcidCost
        '
        Me.tbAcidCost.AllowAboveMaximum = False
        Me.tbAcidCost.AllowBelowMinimum = False
        Me.tbAcidCost.AllowBlank = False
        Me.tbAcidCost.AllowDecimal = False
        Me.tbAcidCost.AllowNegative = False
        Me.tbAcidCost.BackColor = System.Drawing.Color.White
        Me.tbAcidCost.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAcidCost.CommaAsDecimal = False
        Me.tbAcidCost.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstAcidCost", True))
        Me.tbAcidCost.DecimalPlaces = 2
        Me.tbAcidCost.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAcidCost.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAcidCost.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAcidCost.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAcidCost.FixedDecimal = True
        Me.tbAcidCost.Flashing = False
        Me.tbAcidCost.FlashSecs = 5
        Me.tbAcidCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAcidCost.ForeColor = System.Drawing.Color.Black
        Me.tbAcidCost.frmLeft = Nothing
        Me.tbAcidCost.frmRight = Nothing
        Me.tbAcidCost.gbCalcResult = Nothing
        Me.tbAcidCost.IsCalculated = False
        Me.tbAcidCost.IsNumeric = True
        Me.tbAcidCost.IsPermDisabled = False
        Me.tbAcidCost.IsPrimary = False
        Me.tbAcidCost.Location = New System.Drawing.Point(292, 160)
        Me.tbAcidCost.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAcidCost.Max = 99.99R
        Me.tbAcidCost.Max2 = 1.7976931348623157E+308R
        Me.tbAcidCost.Max3 = 1.7976931348623157E+308R
        Me.tbAcidCost.mcMonthCalender = Nothing
        Me.tbAcidCost.Min = 0.0R
        Me.tbAcidCost.Name = "tbAcidCost"
        Me.tbAcidCost.NormalForeColor = System.Drawing.Color.Black
        Me.tbAcidCost.PreClickValidationPassed = False
        Me.tbAcidCost.ReferenceTextBoxes = Nothing
        Me.tbAcidCost.ResetValueAfterMessage = True
        Me.tbAcidCost.ReverseMax = False
        Me.tbAcidCost.ShowMaxError = True
        Me.tbAcidCost.ShowMinError = True
        Me.tbAcidCost.Size = New System.Drawing.Size(84, 21)
        Me.tbAcidCost.TabIndex = 5016
        Me.tbAcidCost.Text = "0.00"
        Me.tbAcidCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAcidCost.Value = 0.0R
        '
        'cmbAcidCost
        '
        Me.cmbAcidCost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcidCost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAcidCost.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAcidCost.FormattingEnabled = True
        Me.cmbAcidCost.Items.AddRange(New Object() {"$/lb", "$/kg"})
        Me.cmbAcidCost.Location = New System.Drawing.Point(203, 160)
        Me.cmbAcidCost.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAcidCost.Name = "cmbAcidCost"
        Me.cmbAcidCost.Size = New System.Drawing.Size(80, 20)
        Me.cmbAcidCost.TabIndex = 5015
        '
        'cmbInhibitorCost
        '
        Me.cmbInhibitorCost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbInhibitorCost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbInhibitorCost.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbInhibitorCost.FormattingEnabled = True
        Me.cmbInhibitorCost.Items.AddRange(New Object() {"$/lb", "$/kg"})
        Me.cmbInhibitorCost.Location = New System.Drawing.Point(203, 108)
        Me.cmbInhibitorCost.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbInhibitorCost.Name = "cmbInhibitorCost"
        Me.cmbInhibitorCost.Size = New System.Drawing.Size(80, 20)
        Me.cmbInhibitorCost.TabIndex = 5011
        '
        'cmbAcidDosing
        '
        Me.cmbAcidDosing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcidDosing.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbAcidDosing.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAcidDosing.FormattingEnabled = True
        Me.cmbAcidDosing.Items.AddRange(New Object() {"mg/l", "lb/hr", "kg/hr"})
        Me.cmbAcidDosing.Location = New System.Drawing.Point(203, 186)
        Me.cmbAcidDosing.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbAcidDosing.Name = "cmbAcidDosing"
        Me.cmbAcidDosing.Size = New System.Drawing.Size(80, 20)
        Me.cmbAcidDosing.TabIndex = 5017
        '
        'tbAcidDosing
        '
        Me.tbAcidDosing.AllowAboveMaximum = False
        Me.tbAcidDosing.AllowBelowMinimum = False
        Me.tbAcidDosing.AllowBlank = False
        Me.tbAcidDosing.AllowDecimal = False
        Me.tbAcidDosing.AllowNegative = False
        Me.tbAcidDosing.BackColor = System.Drawing.Color.White
        Me.tbAcidDosing.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAcidDosing.CommaAsDecimal = False
        Me.tbAcidDosing.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstAcidDosing", True))
        Me.tbAcidDosing.DecimalPlaces = 2
        Me.tbAcidDosing.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAcidDosing.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAcidDosing.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAcidDosing.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAcidDosing.FixedDecimal = True
        Me.tbAcidDosing.Flashing = False
        Me.tbAcidDosing.FlashSecs = 5
        Me.tbAcidDosing.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAcidDosing.ForeColor = System.Drawing.Color.Black
        Me.tbAcidDosing.frmLeft = Nothing
        Me.tbAcidDosing.frmRight = Nothing
        Me.tbAcidDosing.gbCalcResult = Nothing
        Me.tbAcidDosing.IsCalculated = False
        Me.tbAcidDosing.IsNumeric = True
        Me.tbAcidDosing.IsPermDisabled = False
        Me.tbAcidDosing.IsPrimary = False
        Me.tbAcidDosing.Location = New System.Drawing.Point(292, 186)
        Me.tbAcidDosing.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAcidDosing.Max = 99999.9R
        Me.tbAcidDosing.Max2 = 1.7976931348623157E+308R
        Me.tbAcidDosing.Max3 = 1.7976931348623157E+308R
        Me.tbAcidDosing.mcMonthCalender = Nothing
        Me.tbAcidDosing.Min = 0.0R
        Me.tbAcidDosing.Name = "tbAcidDosing"
        Me.tbAcidDosing.NormalForeColor = System.Drawing.Color.Black
        Me.tbAcidDosing.PreClickValidationPassed = False
        Me.tbAcidDosing.ReferenceTextBoxes = Nothing
        Me.tbAcidDosing.ResetValueAfterMessage = True
        Me.tbAcidDosing.ReverseMax = False
        Me.tbAcidDosing.ShowMaxError = True
        Me.tbAcidDosing.ShowMinError = True
        Me.tbAcidDosing.Size = New System.Drawing.Size(84, 21)
        Me.tbAcidDosing.TabIndex = 5018
        Me.tbAcidDosing.Text = "0.00"
        Me.tbAcidDosing.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAcidDosing.Value = 0.0R
        '
        'lblAcidDosing
        '
        Me.lblAcidDosing.AutoSize = True
        Me.lblAcidDosing.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAcidDosing.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcidDosing.Location = New System.Drawing.Point(4, 182)
        Me.lblAcidDosing.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAcidDosing.Name = "lblAcidDosing"
        Me.lblAcidDosing.Size = New System.Drawing.Size(78, 30)
        Me.lblAcidDosing.TabIndex = 73
        Me.lblAcidDosing.Text = "Acid dosing"
        Me.lblAcidDosing.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tlpCost1
        '
        Me.tlpCost1.BackColor = System.Drawing.Color.Transparent
        Me.tlpCost1.ColumnCount = 3
        Me.tlpCost1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 231.0!))
        Me.tlpCost1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpCost1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
        Me.tlpCost1.Controls.Add(Me.cmbPlantCapcityUnit, 1, 0)
        Me.tlpCost1.Controls.Add(Me.lblPlantCapcity, 0, 0)
        Me.tlpCost1.Controls.Add(Me.tbPlantCapacity, 2, 0)
        Me.tlpCost1.Controls.Add(Me.lblMaintenance, 0, 7)
        Me.tlpCost1.Controls.Add(Me.lblPowerConsumption, 0, 6)
        Me.tlpCost1.Controls.Add(Me.lblPowerCost, 0, 5)
        Me.tlpCost1.Controls.Add(Me.lblPlantFactor, 0, 4)
        Me.tlpCost1.Controls.Add(Me.lblInterestRate, 0, 3)
        Me.tlpCost1.Controls.Add(Me.lblInvestment, 0, 2)
        Me.tlpCost1.Controls.Add(Me.cmbPwrConsumption, 1, 6)
        Me.tlpCost1.Controls.Add(Me.tbMaintenance, 2, 7)
        Me.tlpCost1.Controls.Add(Me.tbPwrConsumption, 2, 6)
        Me.tlpCost1.Controls.Add(Me.tbPowerCost, 2, 5)
        Me.tlpCost1.Controls.Add(Me.tbPlantFactor, 2, 4)
        Me.tlpCost1.Controls.Add(Me.tbInterestRate, 2, 3)
        Me.tlpCost1.Controls.Add(Me.tbInvestment, 2, 2)
        Me.tlpCost1.Controls.Add(Me.lblSpecificInvestment, 0, 1)
        Me.tlpCost1.Controls.Add(Me.tbSpecificInvestment, 2, 1)
        Me.tlpCost1.Location = New System.Drawing.Point(13, 34)
        Me.tlpCost1.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpCost1.Name = "tlpCost1"
        Me.tlpCost1.RowCount = 8
        Me.tlpCost1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpCost1.Size = New System.Drawing.Size(414, 212)
        Me.tlpCost1.TabIndex = 1
        '
        'cmbPlantCapcityUnit
        '
        Me.cmbPlantCapcityUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlantCapcityUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbPlantCapcityUnit.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPlantCapcityUnit.FormattingEnabled = True
        Me.cmbPlantCapcityUnit.Items.AddRange(New Object() {"gpm", "gpd", "mgd", "migd", "m3/h", "m3/d", "mld"})
        Me.cmbPlantCapcityUnit.Location = New System.Drawing.Point(235, 4)
        Me.cmbPlantCapcityUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbPlantCapcityUnit.Name = "cmbPlantCapcityUnit"
        Me.cmbPlantCapcityUnit.Size = New System.Drawing.Size(82, 20)
        Me.cmbPlantCapcityUnit.TabIndex = 5000
        '
        'lblPlantCapcity
        '
        Me.lblPlantCapcity.AutoSize = True
        Me.lblPlantCapcity.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPlantCapcity.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlantCapcity.Location = New System.Drawing.Point(4, 0)
        Me.lblPlantCapcity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlantCapcity.Name = "lblPlantCapcity"
        Me.lblPlantCapcity.Size = New System.Drawing.Size(94, 26)
        Me.lblPlantCapcity.TabIndex = 0
        Me.lblPlantCapcity.Text = "Plant capacity"
        Me.lblPlantCapcity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPlantCapacity
        '
        Me.tbPlantCapacity.AllowAboveMaximum = False
        Me.tbPlantCapacity.AllowBelowMinimum = False
        Me.tbPlantCapacity.AllowBlank = False
        Me.tbPlantCapacity.AllowDecimal = False
        Me.tbPlantCapacity.AllowNegative = False
        Me.tbPlantCapacity.BackColor = System.Drawing.Color.White
        Me.tbPlantCapacity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPlantCapacity.CommaAsDecimal = False
        Me.tbPlantCapacity.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstPlantCapacity", True))
        Me.tbPlantCapacity.DecimalPlaces = 0
        Me.tbPlantCapacity.Enabled = False
        Me.tbPlantCapacity.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPlantCapacity.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPlantCapacity.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPlantCapacity.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPlantCapacity.FixedDecimal = True
        Me.tbPlantCapacity.Flashing = False
        Me.tbPlantCapacity.FlashSecs = 5
        Me.tbPlantCapacity.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPlantCapacity.ForeColor = System.Drawing.Color.Black
        Me.tbPlantCapacity.frmLeft = Nothing
        Me.tbPlantCapacity.frmRight = Nothing
        Me.tbPlantCapacity.gbCalcResult = Nothing
        Me.tbPlantCapacity.IsCalculated = False
        Me.tbPlantCapacity.IsNumeric = True
        Me.tbPlantCapacity.IsPermDisabled = False
        Me.tbPlantCapacity.IsPrimary = False
        Me.tbPlantCapacity.Location = New System.Drawing.Point(326, 4)
        Me.tbPlantCapacity.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPlantCapacity.Max = 9999999999.0R
        Me.tbPlantCapacity.Max2 = 1.7976931348623157E+308R
        Me.tbPlantCapacity.Max3 = 1.7976931348623157E+308R
        Me.tbPlantCapacity.mcMonthCalender = Nothing
        Me.tbPlantCapacity.Min = 0.0R
        Me.tbPlantCapacity.Name = "tbPlantCapacity"
        Me.tbPlantCapacity.NormalForeColor = System.Drawing.Color.Black
        Me.tbPlantCapacity.PreClickValidationPassed = False
        Me.tbPlantCapacity.ReferenceTextBoxes = Nothing
        Me.tbPlantCapacity.ResetValueAfterMessage = True
        Me.tbPlantCapacity.ReverseMax = False
        Me.tbPlantCapacity.ShowMaxError = True
        Me.tbPlantCapacity.ShowMinError = True
        Me.tbPlantCapacity.Size = New System.Drawing.Size(84, 21)
        Me.tbPlantCapacity.TabIndex = 1
        Me.tbPlantCapacity.TabStop = False
        Me.tbPlantCapacity.Text = "0"
        Me.tbPlantCapacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPlantCapacity.Value = 0.0R
        '
        'lblMaintenance
        '
        Me.lblMaintenance.AutoSize = True
        Me.lblMaintenance.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMaintenance.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaintenance.Location = New System.Drawing.Point(4, 182)
        Me.lblMaintenance.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMaintenance.Name = "lblMaintenance"
        Me.lblMaintenance.Size = New System.Drawing.Size(204, 30)
        Me.lblMaintenance.TabIndex = 70
        Me.lblMaintenance.Text = "Maintenance(% of  investment)"
        Me.lblMaintenance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPowerConsumption
        '
        Me.lblPowerConsumption.AutoSize = True
        Me.lblPowerConsumption.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPowerConsumption.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerConsumption.Location = New System.Drawing.Point(4, 156)
        Me.lblPowerConsumption.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPowerConsumption.Name = "lblPowerConsumption"
        Me.lblPowerConsumption.Size = New System.Drawing.Size(131, 26)
        Me.lblPowerConsumption.TabIndex = 72
        Me.lblPowerConsumption.Tag = ""
        Me.lblPowerConsumption.Text = "Power consumption"
        Me.lblPowerConsumption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPowerCost
        '
        Me.lblPowerCost.AutoSize = True
        Me.lblPowerCost.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPowerCost.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerCost.Location = New System.Drawing.Point(4, 130)
        Me.lblPowerCost.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPowerCost.Name = "lblPowerCost"
        Me.lblPowerCost.Size = New System.Drawing.Size(129, 26)
        Me.lblPowerCost.TabIndex = 71
        Me.lblPowerCost.Text = "Power cost, $/kwhr"
        Me.lblPowerCost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlantFactor
        '
        Me.lblPlantFactor.AutoSize = True
        Me.lblPlantFactor.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblPlantFactor.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlantFactor.Location = New System.Drawing.Point(4, 104)
        Me.lblPlantFactor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPlantFactor.Name = "lblPlantFactor"
        Me.lblPlantFactor.Size = New System.Drawing.Size(98, 26)
        Me.lblPlantFactor.TabIndex = 3
        Me.lblPlantFactor.Text = "Plant factor, %"
        Me.lblPlantFactor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInterestRate
        '
        Me.lblInterestRate.AutoSize = True
        Me.lblInterestRate.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblInterestRate.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestRate.Location = New System.Drawing.Point(4, 78)
        Me.lblInterestRate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInterestRate.Name = "lblInterestRate"
        Me.lblInterestRate.Size = New System.Drawing.Size(109, 26)
        Me.lblInterestRate.TabIndex = 2
        Me.lblInterestRate.Text = "Interest rate, %"
        Me.lblInterestRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInvestment
        '
        Me.lblInvestment.AutoSize = True
        Me.lblInvestment.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblInvestment.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvestment.Location = New System.Drawing.Point(4, 52)
        Me.lblInvestment.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInvestment.Name = "lblInvestment"
        Me.lblInvestment.Size = New System.Drawing.Size(95, 26)
        Me.lblInvestment.TabIndex = 1
        Me.lblInvestment.Text = "Investment, $"
        Me.lblInvestment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPwrConsumption
        '
        Me.cmbPwrConsumption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPwrConsumption.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbPwrConsumption.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbPwrConsumption.FormattingEnabled = True
        Me.cmbPwrConsumption.Items.AddRange(New Object() {"kwhr/kgal", "kwhr/m3"})
        Me.cmbPwrConsumption.Location = New System.Drawing.Point(235, 160)
        Me.cmbPwrConsumption.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbPwrConsumption.Name = "cmbPwrConsumption"
        Me.cmbPwrConsumption.Size = New System.Drawing.Size(82, 20)
        Me.cmbPwrConsumption.TabIndex = 5005
        '
        'tbMaintenance
        '
        Me.tbMaintenance.AllowAboveMaximum = False
        Me.tbMaintenance.AllowBelowMinimum = False
        Me.tbMaintenance.AllowBlank = False
        Me.tbMaintenance.AllowDecimal = False
        Me.tbMaintenance.AllowNegative = False
        Me.tbMaintenance.BackColor = System.Drawing.Color.White
        Me.tbMaintenance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbMaintenance.CommaAsDecimal = False
        Me.tbMaintenance.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.clsCostBindingSource, "cstMaintainance", True))
        Me.tbMaintenance.DecimalPlaces = 1
        Me.tbMaintenance.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbMaintenance.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbMaintenance.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbMaintenance.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbMaintenance.FixedDecimal = True
        Me.tbMaintenance.Flashing = False
        Me.tbMaintenance.FlashSecs = 5
        Me.tbMaintenance.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMaintenance.ForeColor = System.Drawing.Color.Black
        Me.tbMaintenance.frmLeft = Nothing
        Me.tbMaintenance.frmRight = Nothing
        Me.tbMaintenance.gbCalcResult = Nothing
        Me.tbMaintenance.IsCalculated = False
        Me.tbMaintenance.IsNumeric = True
        Me.tbMaintenance.IsPermDisabled = False
        Me.tbMaintenance.IsPrimary = False
        Me.tbMaintenance.Location = New System.Drawing.Point(326, 186)
        Me.tbMaintenance.Margin = New System.Windows.Forms.Padding(4)
        Me.tbMaintenance.Max = 99.9R
        Me.tbMaintenance.Max2 = 1.7976931348623157E+308R
        Me.tbMaintenance.Max3 = 1.7976931348623157E+308R
        Me.tbMaintenance.mcMonthCalender = Nothing
        Me.tbMaintenance.Min = 0.0R
        Me.tbMaintenance.Name = "tbMaintenance"
        Me.tbMaintenance.NormalForeColor = System.Drawing.Color.Black
        Me.tbMaintenance.PreClickValidationPassed = False
        Me.tbMaintenance.ReferenceTextBoxes = Nothing
        Me.tbMaintenance.ResetValueAfterMessage = True
        Me.tbMaintenance.ReverseMax = False
        Me.tbMaintenance.ShowMaxError = True
        Me.tbMaintenance.ShowMinError = True
        Me.tbMaintenance.Size = New System.Drawing.Size(84, 21)
        Me.tbMaintenance.TabIndex = 5007
        Me.tbMaintenance.Text = "0.0"
        Me.tbMaintenance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbMaintenance.Value = 0.0R
        '
        'tbPwrConsumption
        '
        Me.tbPwrConsumption.AllowAboveMaximum = False
        Me.tbPwrConsumption.AllowBelowMinimum = False
        Me.tbPwrConsumption.AllowBlank = False
        Me.tbPwrConsumption.AllowDecimal = False
        Me.tbPwrConsumption.AllowNegative = False
        Me.tbPwrConsumption.BackColor = System.Drawing.Color.White
        Me.tbPwrConsumption.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPwrConsumption.CommaAsDecimal = False
    End Sub

End Class
