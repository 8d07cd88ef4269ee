Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart38()
        '
        'gbChemNaOClDosingFeed
        '
        Me.gbChemNaOClDosingFeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbChemNaOClDosingFeed.BackgroundImage = My.Resources.Resources.NaOCl_Dosing_Feed
        Me.gbChemNaOClDosingFeed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbChemNaOClDosingFeed.Controls.Add(Me.TableLayoutPanel32)
        Me.gbChemNaOClDosingFeed.Controls.Add(Me.LsLabel52)
        Me.gbChemNaOClDosingFeed.ForeColor = System.Drawing.Color.White
        Me.gbChemNaOClDosingFeed.Location = New System.Drawing.Point(428, 209)
        Me.gbChemNaOClDosingFeed.Margin = New System.Windows.Forms.Padding(4)
        Me.gbChemNaOClDosingFeed.Name = "gbChemNaOClDosingFeed"
        Me.gbChemNaOClDosingFeed.Size = New System.Drawing.Size(383, 182)
        Me.gbChemNaOClDosingFeed.TabIndex = 1061
        '
        'TableLayoutPanel32
        '
        Me.TableLayoutPanel32.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel32.ColumnCount = 3
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel32.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel32.Controls.Add(Me.Label244, 0, 4)
        Me.TableLayoutPanel32.Controls.Add(Me.Label246, 0, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.Label247, 0, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.lblNaOCl_SC_Unit, 1, 2)
        Me.TableLayoutPanel32.Controls.Add(Me.Label249, 1, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.Label245, 0, 2)
        Me.TableLayoutPanel32.Controls.Add(Me.lblChemConsumptionUnitNaOCl, 1, 4)
        Me.TableLayoutPanel32.Controls.Add(Me.Label248, 0, 3)
        Me.TableLayoutPanel32.Controls.Add(Me.Label250, 1, 3)
        Me.TableLayoutPanel32.Controls.Add(Me.tbChemSolutionCostNaOCl, 2, 2)
        Me.TableLayoutPanel32.Controls.Add(Me.tbChemDoseNaOCl, 2, 3)
        Me.TableLayoutPanel32.Controls.Add(Me.tbChemSolutionConcNaOCl, 2, 0)
        Me.TableLayoutPanel32.Controls.Add(Me.tbChemSpecificGravityNaOCl, 2, 1)
        Me.TableLayoutPanel32.Controls.Add(Me.tbChemConsumptionNaOCl, 2, 4)
        Me.TableLayoutPanel32.Location = New System.Drawing.Point(13, 34)
        Me.TableLayoutPanel32.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel32.Name = "TableLayoutPanel32"
        Me.TableLayoutPanel32.RowCount = 5
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel32.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel32.Size = New System.Drawing.Size(337, 139)
        Me.TableLayoutPanel32.TabIndex = 1
        '
        'tbChemSolutionCostNaOCl
        '
        Me.tbChemSolutionCostNaOCl.AllowAboveMaximum = False
        Me.tbChemSolutionCostNaOCl.AllowBelowMinimum = False
        Me.tbChemSolutionCostNaOCl.AllowBlank = False
        Me.tbChemSolutionCostNaOCl.AllowDecimal = False
        Me.tbChemSolutionCostNaOCl.AllowNegative = False
        Me.tbChemSolutionCostNaOCl.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionCostNaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionCostNaOCl.CommaAsDecimal = False
        Me.tbChemSolutionCostNaOCl.DecimalPlaces = 1
        Me.tbChemSolutionCostNaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionCostNaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionCostNaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionCostNaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionCostNaOCl.FixedDecimal = True
        Me.tbChemSolutionCostNaOCl.Flashing = False
        Me.tbChemSolutionCostNaOCl.FlashSecs = 5
        Me.tbChemSolutionCostNaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionCostNaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostNaOCl.frmLeft = Nothing
        Me.tbChemSolutionCostNaOCl.frmRight = Nothing
        Me.tbChemSolutionCostNaOCl.gbCalcResult = Nothing
        Me.tbChemSolutionCostNaOCl.IsCalculated = False
        Me.tbChemSolutionCostNaOCl.IsNumeric = True
        Me.tbChemSolutionCostNaOCl.IsPermDisabled = False
        Me.tbChemSolutionCostNaOCl.IsPrimary = False
        Me.tbChemSolutionCostNaOCl.Location = New System.Drawing.Point(258, 56)
        Me.tbChemSolutionCostNaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionCostNaOCl.Max = 1.0E+18R
        Me.tbChemSolutionCostNaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostNaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostNaOCl.mcMonthCalender = Nothing
        Me.tbChemSolutionCostNaOCl.Min = 0.0R
        Me.tbChemSolutionCostNaOCl.Name = "tbChemSolutionCostNaOCl"
        Me.tbChemSolutionCostNaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostNaOCl.PreClickValidationPassed = False
        Me.tbChemSolutionCostNaOCl.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionCostNaOCl.ResetValueAfterMessage = True
        Me.tbChemSolutionCostNaOCl.ReverseMax = False
        Me.tbChemSolutionCostNaOCl.ShowMaxError = True
        Me.tbChemSolutionCostNaOCl.ShowMinError = True
        Me.tbChemSolutionCostNaOCl.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionCostNaOCl.TabIndex = 2010
        Me.tbChemSolutionCostNaOCl.Text = "0.0"
        Me.tbChemSolutionCostNaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionCostNaOCl.Value = 0.0R
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label244.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.ForeColor = System.Drawing.Color.Black
        Me.Label244.Location = New System.Drawing.Point(4, 104)
        Me.Label244.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(90, 35)
        Me.Label244.TabIndex = 10
        Me.Label244.Text = "Consumption"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemDoseNaOCl
        '
        Me.tbChemDoseNaOCl.AllowAboveMaximum = False
        Me.tbChemDoseNaOCl.AllowBelowMinimum = False
        Me.tbChemDoseNaOCl.AllowBlank = False
        Me.tbChemDoseNaOCl.AllowDecimal = False
        Me.tbChemDoseNaOCl.AllowNegative = False
        Me.tbChemDoseNaOCl.BackColor = System.Drawing.Color.White
        Me.tbChemDoseNaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemDoseNaOCl.CommaAsDecimal = False
        Me.tbChemDoseNaOCl.DecimalPlaces = 1
        Me.tbChemDoseNaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemDoseNaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemDoseNaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemDoseNaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemDoseNaOCl.FixedDecimal = True
        Me.tbChemDoseNaOCl.Flashing = False
        Me.tbChemDoseNaOCl.FlashSecs = 5
        Me.tbChemDoseNaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemDoseNaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbChemDoseNaOCl.frmLeft = Nothing
        Me.tbChemDoseNaOCl.frmRight = Nothing
        Me.tbChemDoseNaOCl.gbCalcResult = Nothing
        Me.tbChemDoseNaOCl.IsCalculated = False
        Me.tbChemDoseNaOCl.IsNumeric = True
        Me.tbChemDoseNaOCl.IsPermDisabled = False
        Me.tbChemDoseNaOCl.IsPrimary = False
        Me.tbChemDoseNaOCl.Location = New System.Drawing.Point(258, 82)
        Me.tbChemDoseNaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemDoseNaOCl.Max = 10.0R
        Me.tbChemDoseNaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbChemDoseNaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbChemDoseNaOCl.mcMonthCalender = Nothing
        Me.tbChemDoseNaOCl.Min = 0.0R
        Me.tbChemDoseNaOCl.Name = "tbChemDoseNaOCl"
        Me.tbChemDoseNaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemDoseNaOCl.PreClickValidationPassed = False
        Me.tbChemDoseNaOCl.ReferenceTextBoxes = Nothing
        Me.tbChemDoseNaOCl.ResetValueAfterMessage = True
        Me.tbChemDoseNaOCl.ReverseMax = False
        Me.tbChemDoseNaOCl.ShowMaxError = True
        Me.tbChemDoseNaOCl.ShowMinError = True
        Me.tbChemDoseNaOCl.Size = New System.Drawing.Size(77, 21)
        Me.tbChemDoseNaOCl.TabIndex = 2011
        Me.tbChemDoseNaOCl.Text = "0.0"
        Me.tbChemDoseNaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemDoseNaOCl.Value = 0.0R
        '
        'Label246
        '
        Me.Label246.AutoSize = True
        Me.Label246.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label246.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label246.ForeColor = System.Drawing.Color.Black
        Me.Label246.Location = New System.Drawing.Point(4, 26)
        Me.Label246.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(100, 26)
        Me.Label246.TabIndex = 4
        Me.Label246.Text = "Specific gravity"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label247
        '
        Me.Label247.AutoSize = True
        Me.Label247.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label247.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label247.ForeColor = System.Drawing.Color.Black
        Me.Label247.Location = New System.Drawing.Point(4, 0)
        Me.Label247.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(94, 26)
        Me.Label247.TabIndex = 3
        Me.Label247.Text = "Solution conc."
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNaOCl_SC_Unit
        '
        Me.lblNaOCl_SC_Unit.AutoSize = True
        Me.lblNaOCl_SC_Unit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblNaOCl_SC_Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNaOCl_SC_Unit.ForeColor = System.Drawing.Color.Black
        Me.lblNaOCl_SC_Unit.Location = New System.Drawing.Point(133, 52)
        Me.lblNaOCl_SC_Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNaOCl_SC_Unit.Name = "lblNaOCl_SC_Unit"
        Me.lblNaOCl_SC_Unit.Size = New System.Drawing.Size(99, 26)
        Me.lblNaOCl_SC_Unit.TabIndex = 9
        Me.lblNaOCl_SC_Unit.Text = "$/l of 10% Sol."
        Me.lblNaOCl_SC_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemSolutionConcNaOCl
        '
        Me.tbChemSolutionConcNaOCl.AllowAboveMaximum = False
        Me.tbChemSolutionConcNaOCl.AllowBelowMinimum = False
        Me.tbChemSolutionConcNaOCl.AllowBlank = False
        Me.tbChemSolutionConcNaOCl.AllowDecimal = False
        Me.tbChemSolutionConcNaOCl.AllowNegative = False
        Me.tbChemSolutionConcNaOCl.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionConcNaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionConcNaOCl.CommaAsDecimal = False
        Me.tbChemSolutionConcNaOCl.DecimalPlaces = 1
        Me.tbChemSolutionConcNaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionConcNaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionConcNaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionConcNaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionConcNaOCl.FixedDecimal = True
        Me.tbChemSolutionConcNaOCl.Flashing = False
        Me.tbChemSolutionConcNaOCl.FlashSecs = 5
        Me.tbChemSolutionConcNaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionConcNaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcNaOCl.frmLeft = Nothing
        Me.tbChemSolutionConcNaOCl.frmRight = Nothing
        Me.tbChemSolutionConcNaOCl.gbCalcResult = Nothing
        Me.tbChemSolutionConcNaOCl.IsCalculated = False
        Me.tbChemSolutionConcNaOCl.IsNumeric = True
        Me.tbChemSolutionConcNaOCl.IsPermDisabled = False
        Me.tbChemSolutionConcNaOCl.IsPrimary = False
        Me.tbChemSolutionConcNaOCl.Location = New System.Drawing.Point(258, 4)
        Me.tbChemSolutionConcNaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionConcNaOCl.Max = 15.0R
        Me.tbChemSolutionConcNaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcNaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcNaOCl.mcMonthCalender = Nothing
        Me.tbChemSolutionConcNaOCl.Min = 1.0R
        Me.tbChemSolutionConcNaOCl.Name = "tbChemSolutionConcNaOCl"
        Me.tbChemSolutionConcNaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcNaOCl.PreClickValidationPassed = False
        Me.tbChemSolutionConcNaOCl.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionConcNaOCl.ResetValueAfterMessage = True
        Me.tbChemSolutionConcNaOCl.ReverseMax = False
        Me.tbChemSolutionConcNaOCl.ShowMaxError = True
        Me.tbChemSolutionConcNaOCl.ShowMinError = True
        Me.tbChemSolutionConcNaOCl.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionConcNaOCl.TabIndex = 2008
        Me.tbChemSolutionConcNaOCl.Text = "10.0"
        Me.tbChemSolutionConcNaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionConcNaOCl.Value = 10.0R
        '
        'tbChemSpecificGravityNaOCl
        '
        Me.tbChemSpecificGravityNaOCl.AllowAboveMaximum = False
        Me.tbChemSpecificGravityNaOCl.AllowBelowMinimum = False
        Me.tbChemSpecificGravityNaOCl.AllowBlank = False
        Me.tbChemSpecificGravityNaOCl.AllowDecimal = False
        Me.tbChemSpecificGravityNaOCl.AllowNegative = False
        Me.tbChemSpecificGravityNaOCl.BackColor = System.Drawing.Color.White
        Me.tbChemSpecificGravityNaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSpecificGravityNaOCl.CommaAsDecimal = False
        Me.tbChemSpecificGravityNaOCl.DecimalPlaces = 2
        Me.tbChemSpecificGravityNaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSpecificGravityNaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSpecificGravityNaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSpecificGravityNaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSpecificGravityNaOCl.FixedDecimal = True
        Me.tbChemSpecificGravityNaOCl.Flashing = False
        Me.tbChemSpecificGravityNaOCl.FlashSecs = 5
        Me.tbChemSpecificGravityNaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSpecificGravityNaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityNaOCl.frmLeft = Nothing
        Me.tbChemSpecificGravityNaOCl.frmRight = Nothing
        Me.tbChemSpecificGravityNaOCl.gbCalcResult = Nothing
        Me.tbChemSpecificGravityNaOCl.IsCalculated = False
        Me.tbChemSpecificGravityNaOCl.IsNumeric = True
        Me.tbChemSpecificGravityNaOCl.IsPermDisabled = False
        Me.tbChemSpecificGravityNaOCl.IsPrimary = False
        Me.tbChemSpecificGravityNaOCl.Location = New System.Drawing.Point(258, 30)
        Me.tbChemSpecificGravityNaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSpecificGravityNaOCl.Max = 1.3R
        Me.tbChemSpecificGravityNaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityNaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityNaOCl.mcMonthCalender = Nothing
        Me.tbChemSpecificGravityNaOCl.Min = 1.0R
        Me.tbChemSpecificGravityNaOCl.Name = "tbChemSpecificGravityNaOCl"
        Me.tbChemSpecificGravityNaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityNaOCl.PreClickValidationPassed = False
        Me.tbChemSpecificGravityNaOCl.ReferenceTextBoxes = Nothing
        Me.tbChemSpecificGravityNaOCl.ResetValueAfterMessage = True
        Me.tbChemSpecificGravityNaOCl.ReverseMax = False
        Me.tbChemSpecificGravityNaOCl.ShowMaxError = True
        Me.tbChemSpecificGravityNaOCl.ShowMinError = True
        Me.tbChemSpecificGravityNaOCl.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSpecificGravityNaOCl.TabIndex = 2009
        Me.tbChemSpecificGravityNaOCl.Text = "1.30"
        Me.tbChemSpecificGravityNaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSpecificGravityNaOCl.Value = 1.3R
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label249.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label249.ForeColor = System.Drawing.Color.Black
        Me.Label249.Location = New System.Drawing.Point(133, 0)
        Me.Label249.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(20, 26)
        Me.Label249.TabIndex = 11
        Me.Label249.Text = "%"
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChemConsumptionUnitNaOCl
        '
        Me.lblChemConsumptionUnitNaOCl.AutoSize = True
        Me.lblChemConsumptionUnitNaOCl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChemConsumptionUnitNaOCl.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemConsumptionUnitNaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChemConsumptionUnitNaOCl.ForeColor = System.Drawing.Color.Black
        Me.lblChemConsumptionUnitNaOCl.Location = New System.Drawing.Point(133, 104)
        Me.lblChemConsumptionUnitNaOCl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemConsumptionUnitNaOCl.Name = "lblChemConsumptionUnitNaOCl"
        Me.lblChemConsumptionUnitNaOCl.Size = New System.Drawing.Size(35, 35)
        Me.lblChemConsumptionUnitNaOCl.TabIndex = 13
        Me.lblChemConsumptionUnitNaOCl.Text = "kg/h"
        Me.lblChemConsumptionUnitNaOCl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label245
        '
        Me.Label245.AutoSize = True
        Me.Label245.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label245.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label245.ForeColor = System.Drawing.Color.Black
        Me.Label245.Location = New System.Drawing.Point(4, 52)
        Me.Label245.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(88, 26)
        Me.Label245.TabIndex = 9
        Me.Label245.Text = "Solution cost"
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemConsumptionNaOCl
        '
        Me.tbChemConsumptionNaOCl.AllowAboveMaximum = False
        Me.tbChemConsumptionNaOCl.AllowBelowMinimum = False
        Me.tbChemConsumptionNaOCl.AllowBlank = False
        Me.tbChemConsumptionNaOCl.AllowDecimal = False
        Me.tbChemConsumptionNaOCl.AllowNegative = False
        Me.tbChemConsumptionNaOCl.BackColor = System.Drawing.Color.White
        Me.tbChemConsumptionNaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemConsumptionNaOCl.CommaAsDecimal = False
        Me.tbChemConsumptionNaOCl.DecimalPlaces = 1
        Me.tbChemConsumptionNaOCl.Enabled = False
        Me.tbChemConsumptionNaOCl.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemConsumptionNaOCl.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemConsumptionNaOCl.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemConsumptionNaOCl.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemConsumptionNaOCl.FixedDecimal = True
        Me.tbChemConsumptionNaOCl.Flashing = False
        Me.tbChemConsumptionNaOCl.FlashSecs = 5
        Me.tbChemConsumptionNaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemConsumptionNaOCl.ForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionNaOCl.frmLeft = Nothing
        Me.tbChemConsumptionNaOCl.frmRight = Nothing
        Me.tbChemConsumptionNaOCl.gbCalcResult = Nothing
        Me.tbChemConsumptionNaOCl.IsCalculated = False
        Me.tbChemConsumptionNaOCl.IsNumeric = True
        Me.tbChemConsumptionNaOCl.IsPermDisabled = False
        Me.tbChemConsumptionNaOCl.IsPrimary = False
        Me.tbChemConsumptionNaOCl.Location = New System.Drawing.Point(258, 108)
        Me.tbChemConsumptionNaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemConsumptionNaOCl.Max = 1.7976931348623157E+308R
        Me.tbChemConsumptionNaOCl.Max2 = 1.7976931348623157E+308R
        Me.tbChemConsumptionNaOCl.Max3 = 1.7976931348623157E+308R
        Me.tbChemConsumptionNaOCl.mcMonthCalender = Nothing
        Me.tbChemConsumptionNaOCl.Min = 0.0R
        Me.tbChemConsumptionNaOCl.Name = "tbChemConsumptionNaOCl"
        Me.tbChemConsumptionNaOCl.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionNaOCl.PreClickValidationPassed = False
        Me.tbChemConsumptionNaOCl.ReferenceTextBoxes = Nothing
        Me.tbChemConsumptionNaOCl.ResetValueAfterMessage = True
        Me.tbChemConsumptionNaOCl.ReverseMax = False
        Me.tbChemConsumptionNaOCl.ShowMaxError = True
        Me.tbChemConsumptionNaOCl.ShowMinError = True
        Me.tbChemConsumptionNaOCl.Size = New System.Drawing.Size(77, 21)
        Me.tbChemConsumptionNaOCl.TabIndex = 14
        Me.tbChemConsumptionNaOCl.TabStop = False
        Me.tbChemConsumptionNaOCl.Text = "0.0"
        Me.tbChemConsumptionNaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemConsumptionNaOCl.Value = 0.0R
        '
        'Label248
        '
        Me.Label248.AutoSize = True
        Me.Label248.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label248.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label248.ForeColor = System.Drawing.Color.Black
        Me.Label248.Location = New System.Drawing.Point(4, 78)
        Me.Label248.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(74, 26)
        Me.Label248.TabIndex = 5
        Me.Label248.Text = "Dose, mg/l"
        Me.Label248.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label250.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label250.ForeColor = System.Drawing.Color.Black
        Me.Label250.Location = New System.Drawing.Point(133, 78)
        Me.Label250.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(81, 26)
        Me.Label250.TabIndex = 12
        Me.Label250.Text = "100% basis"
        Me.Label250.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel52
        '
        Me.LsLabel52.AutoSize = True
        Me.LsLabel52.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel52.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel52.Location = New System.Drawing.Point(13, 4)
        Me.LsLabel52.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel52.Name = "LsLabel52"
        Me.LsLabel52.Size = New System.Drawing.Size(158, 18)
        Me.LsLabel52.TabIndex = 1065
        Me.LsLabel52.Text = "NaOCl Dosing Feed"
        '
        'gbChemAntiscalentDosingFeed
        '
        Me.gbChemAntiscalentDosingFeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbChemAntiscalentDosingFeed.BackgroundImage = My.Resources.Resources.Antiscalant_Dosing_Feed
        Me.gbChemAntiscalentDosingFeed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbChemAntiscalentDosingFeed.Controls.Add(Me.TableLayoutPanel30)
        Me.gbChemAntiscalentDosingFeed.Controls.Add(Me.LsLabel51)
        Me.gbChemAntiscalentDosingFeed.ForeColor = System.Drawing.Color.White
        Me.gbChemAntiscalentDosingFeed.Location = New System.Drawing.Point(428, 408)
        Me.gbChemAntiscalentDosingFeed.Margin = New System.Windows.Forms.Padding(4)
        Me.gbChemAntiscalentDosingFeed.Name = "gbChemAntiscalentDosingFeed"
        Me.gbChemAntiscalentDosingFeed.Size = New System.Drawing.Size(383, 182)
        Me.gbChemAntiscalentDosingFeed.TabIndex = 1062
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel30.ColumnCount = 3
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel30.Controls.Add(Me.Label224, 0, 4)
        Me.TableLayoutPanel30.Controls.Add(Me.Label226, 0, 1)
        Me.TableLayoutPanel30.Controls.Add(Me.Label227, 0, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.lblAntiscalent_SC_Unit, 1, 2)
        Me.TableLayoutPanel30.Controls.Add(Me.Label229, 1, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.Label225, 0, 2)
        Me.TableLayoutPanel30.Controls.Add(Me.lblChemConsumptionUnitAntiscalent, 1, 4)
        Me.TableLayoutPanel30.Controls.Add(Me.Label228, 0, 3)
        Me.TableLayoutPanel30.Controls.Add(Me.Label230, 1, 3)
        Me.TableLayoutPanel30.Controls.Add(Me.tbChemSolutionCostAntiscalent, 2, 2)
        Me.TableLayoutPanel30.Controls.Add(Me.tbChemDoseAntiscalent, 2, 3)
        Me.TableLayoutPanel30.Controls.Add(Me.tbChemSolutionConcAntiscalent, 2, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.tbChemSpecificGravityAntiscalent, 2, 1)
        Me.TableLayoutPanel30.Controls.Add(Me.tbChemConsumptionAntiscalent, 2, 4)
        Me.TableLayoutPanel30.Location = New System.Drawing.Point(13, 34)
        Me.TableLayoutPanel30.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.TableLayoutPanel30.RowCount = 5
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel30.Size = New System.Drawing.Size(337, 139)
        Me.TableLayoutPanel30.TabIndex = 1
        '
        'tbChemSolutionCostAntiscalent
        '
        Me.tbChemSolutionCostAntiscalent.AllowAboveMaximum = False
        Me.tbChemSolutionCostAntiscalent.AllowBelowMinimum = False
        Me.tbChemSolutionCostAntiscalent.AllowBlank = False
        Me.tbChemSolutionCostAntiscalent.AllowDecimal = False
        Me.tbChemSolutionCostAntiscalent.AllowNegative = False
        Me.tbChemSolutionCostAntiscalent.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionCostAntiscalent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionCostAntiscalent.CommaAsDecimal = False
        Me.tbChemSolutionCostAntiscalent.DecimalPlaces = 1
        Me.tbChemSolutionCostAntiscalent.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionCostAntiscalent.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionCostAntiscalent.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionCostAntiscalent.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionCostAntiscalent.FixedDecimal = True
        Me.tbChemSolutionCostAntiscalent.Flashing = False
        Me.tbChemSolutionCostAntiscalent.FlashSecs = 5
        Me.tbChemSolutionCostAntiscalent.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionCostAntiscalent.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostAntiscalent.frmLeft = Nothing
        Me.tbChemSolutionCostAntiscalent.frmRight = Nothing
        Me.tbChemSolutionCostAntiscalent.gbCalcResult = Nothing
        Me.tbChemSolutionCostAntiscalent.IsCalculated = False
        Me.tbChemSolutionCostAntiscalent.IsNumeric = True
        Me.tbChemSolutionCostAntiscalent.IsPermDisabled = False
        Me.tbChemSolutionCostAntiscalent.IsPrimary = False
        Me.tbChemSolutionCostAntiscalent.Location = New System.Drawing.Point(258, 56)
        Me.tbChemSolutionCostAntiscalent.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionCostAntiscalent.Max = 1.0E+18R
        Me.tbChemSolutionCostAntiscalent.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostAntiscalent.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionCostAntiscalent.mcMonthCalender = Nothing
        Me.tbChemSolutionCostAntiscalent.Min = 0.0R
        Me.tbChemSolutionCostAntiscalent.Name = "tbChemSolutionCostAntiscalent"
        Me.tbChemSolutionCostAntiscalent.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionCostAntiscalent.PreClickValidationPassed = False
        Me.tbChemSolutionCostAntiscalent.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionCostAntiscalent.ResetValueAfterMessage = True
        Me.tbChemSolutionCostAntiscalent.ReverseMax = False
        Me.tbChemSolutionCostAntiscalent.ShowMaxError = True
        Me.tbChemSolutionCostAntiscalent.ShowMinError = True
        Me.tbChemSolutionCostAntiscalent.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionCostAntiscalent.TabIndex = 2014
        Me.tbChemSolutionCostAntiscalent.Text = "0.0"
        Me.tbChemSolutionCostAntiscalent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionCostAntiscalent.Value = 0.0R
        '
        'Label224
        '
        Me.Label224.AutoSize = True
        Me.Label224.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label224.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.ForeColor = System.Drawing.Color.Black
        Me.Label224.Location = New System.Drawing.Point(4, 104)
        Me.Label224.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(90, 35)
        Me.Label224.TabIndex = 10
        Me.Label224.Text = "Consumption"
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemDoseAntiscalent
        '
        Me.tbChemDoseAntiscalent.AllowAboveMaximum = False
        Me.tbChemDoseAntiscalent.AllowBelowMinimum = False
        Me.tbChemDoseAntiscalent.AllowBlank = False
        Me.tbChemDoseAntiscalent.AllowDecimal = False
        Me.tbChemDoseAntiscalent.AllowNegative = False
        Me.tbChemDoseAntiscalent.BackColor = System.Drawing.Color.White
        Me.tbChemDoseAntiscalent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemDoseAntiscalent.CommaAsDecimal = False
        Me.tbChemDoseAntiscalent.DecimalPlaces = 1
        Me.tbChemDoseAntiscalent.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemDoseAntiscalent.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemDoseAntiscalent.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemDoseAntiscalent.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemDoseAntiscalent.FixedDecimal = True
        Me.tbChemDoseAntiscalent.Flashing = False
        Me.tbChemDoseAntiscalent.FlashSecs = 5
        Me.tbChemDoseAntiscalent.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemDoseAntiscalent.ForeColor = System.Drawing.Color.Black
        Me.tbChemDoseAntiscalent.frmLeft = Nothing
        Me.tbChemDoseAntiscalent.frmRight = Nothing
        Me.tbChemDoseAntiscalent.gbCalcResult = Nothing
        Me.tbChemDoseAntiscalent.IsCalculated = False
        Me.tbChemDoseAntiscalent.IsNumeric = True
        Me.tbChemDoseAntiscalent.IsPermDisabled = False
        Me.tbChemDoseAntiscalent.IsPrimary = False
        Me.tbChemDoseAntiscalent.Location = New System.Drawing.Point(258, 82)
        Me.tbChemDoseAntiscalent.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemDoseAntiscalent.Max = 10.0R
        Me.tbChemDoseAntiscalent.Max2 = 1.7976931348623157E+308R
        Me.tbChemDoseAntiscalent.Max3 = 1.7976931348623157E+308R
        Me.tbChemDoseAntiscalent.mcMonthCalender = Nothing
        Me.tbChemDoseAntiscalent.Min = 0.0R
        Me.tbChemDoseAntiscalent.Name = "tbChemDoseAntiscalent"
        Me.tbChemDoseAntiscalent.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemDoseAntiscalent.PreClickValidationPassed = False
        Me.tbChemDoseAntiscalent.ReferenceTextBoxes = Nothing
        Me.tbChemDoseAntiscalent.ResetValueAfterMessage = True
        Me.tbChemDoseAntiscalent.ReverseMax = False
        Me.tbChemDoseAntiscalent.ShowMaxError = True
        Me.tbChemDoseAntiscalent.ShowMinError = True
        Me.tbChemDoseAntiscalent.Size = New System.Drawing.Size(77, 21)
        Me.tbChemDoseAntiscalent.TabIndex = 2015
        Me.tbChemDoseAntiscalent.Text = "0.0"
        Me.tbChemDoseAntiscalent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemDoseAntiscalent.Value = 0.0R
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label226.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.ForeColor = System.Drawing.Color.Black
        Me.Label226.Location = New System.Drawing.Point(4, 26)
        Me.Label226.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(100, 26)
        Me.Label226.TabIndex = 4
        Me.Label226.Text = "Specific gravity"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label227.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label227.ForeColor = System.Drawing.Color.Black
        Me.Label227.Location = New System.Drawing.Point(4, 0)
        Me.Label227.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(94, 26)
        Me.Label227.TabIndex = 3
        Me.Label227.Text = "Solution conc."
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAntiscalent_SC_Unit
        '
        Me.lblAntiscalent_SC_Unit.AutoSize = True
        Me.lblAntiscalent_SC_Unit.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblAntiscalent_SC_Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntiscalent_SC_Unit.ForeColor = System.Drawing.Color.Black
        Me.lblAntiscalent_SC_Unit.Location = New System.Drawing.Point(133, 52)
        Me.lblAntiscalent_SC_Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntiscalent_SC_Unit.Name = "lblAntiscalent_SC_Unit"
        Me.lblAntiscalent_SC_Unit.Size = New System.Drawing.Size(99, 26)
        Me.lblAntiscalent_SC_Unit.TabIndex = 9
        Me.lblAntiscalent_SC_Unit.Text = "$/l of 40% Sol."
        Me.lblAntiscalent_SC_Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemSolutionConcAntiscalent
        '
        Me.tbChemSolutionConcAntiscalent.AllowAboveMaximum = False
        Me.tbChemSolutionConcAntiscalent.AllowBelowMinimum = False
        Me.tbChemSolutionConcAntiscalent.AllowBlank = False
        Me.tbChemSolutionConcAntiscalent.AllowDecimal = False
        Me.tbChemSolutionConcAntiscalent.AllowNegative = False
        Me.tbChemSolutionConcAntiscalent.BackColor = System.Drawing.Color.White
        Me.tbChemSolutionConcAntiscalent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSolutionConcAntiscalent.CommaAsDecimal = False
        Me.tbChemSolutionConcAntiscalent.DecimalPlaces = 1
        Me.tbChemSolutionConcAntiscalent.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSolutionConcAntiscalent.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSolutionConcAntiscalent.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSolutionConcAntiscalent.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSolutionConcAntiscalent.FixedDecimal = True
        Me.tbChemSolutionConcAntiscalent.Flashing = False
        Me.tbChemSolutionConcAntiscalent.FlashSecs = 5
        Me.tbChemSolutionConcAntiscalent.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSolutionConcAntiscalent.ForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcAntiscalent.frmLeft = Nothing
        Me.tbChemSolutionConcAntiscalent.frmRight = Nothing
        Me.tbChemSolutionConcAntiscalent.gbCalcResult = Nothing
        Me.tbChemSolutionConcAntiscalent.IsCalculated = False
        Me.tbChemSolutionConcAntiscalent.IsNumeric = True
        Me.tbChemSolutionConcAntiscalent.IsPermDisabled = False
        Me.tbChemSolutionConcAntiscalent.IsPrimary = False
        Me.tbChemSolutionConcAntiscalent.Location = New System.Drawing.Point(258, 4)
        Me.tbChemSolutionConcAntiscalent.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSolutionConcAntiscalent.Max = 100.0R
        Me.tbChemSolutionConcAntiscalent.Max2 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcAntiscalent.Max3 = 1.7976931348623157E+308R
        Me.tbChemSolutionConcAntiscalent.mcMonthCalender = Nothing
        Me.tbChemSolutionConcAntiscalent.Min = 1.0R
        Me.tbChemSolutionConcAntiscalent.Name = "tbChemSolutionConcAntiscalent"
        Me.tbChemSolutionConcAntiscalent.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSolutionConcAntiscalent.PreClickValidationPassed = False
        Me.tbChemSolutionConcAntiscalent.ReferenceTextBoxes = Nothing
        Me.tbChemSolutionConcAntiscalent.ResetValueAfterMessage = True
        Me.tbChemSolutionConcAntiscalent.ReverseMax = False
        Me.tbChemSolutionConcAntiscalent.ShowMaxError = True
        Me.tbChemSolutionConcAntiscalent.ShowMinError = True
        Me.tbChemSolutionConcAntiscalent.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSolutionConcAntiscalent.TabIndex = 2012
        Me.tbChemSolutionConcAntiscalent.Text = "40.0"
        Me.tbChemSolutionConcAntiscalent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSolutionConcAntiscalent.Value = 40.0R
        '
        'tbChemSpecificGravityAntiscalent
        '
        Me.tbChemSpecificGravityAntiscalent.AllowAboveMaximum = False
        Me.tbChemSpecificGravityAntiscalent.AllowBelowMinimum = False
        Me.tbChemSpecificGravityAntiscalent.AllowBlank = False
        Me.tbChemSpecificGravityAntiscalent.AllowDecimal = False
        Me.tbChemSpecificGravityAntiscalent.AllowNegative = False
        Me.tbChemSpecificGravityAntiscalent.BackColor = System.Drawing.Color.White
        Me.tbChemSpecificGravityAntiscalent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemSpecificGravityAntiscalent.CommaAsDecimal = False
        Me.tbChemSpecificGravityAntiscalent.DecimalPlaces = 2
        Me.tbChemSpecificGravityAntiscalent.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemSpecificGravityAntiscalent.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemSpecificGravityAntiscalent.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemSpecificGravityAntiscalent.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemSpecificGravityAntiscalent.FixedDecimal = True
        Me.tbChemSpecificGravityAntiscalent.Flashing = False
        Me.tbChemSpecificGravityAntiscalent.FlashSecs = 5
        Me.tbChemSpecificGravityAntiscalent.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemSpecificGravityAntiscalent.ForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityAntiscalent.frmLeft = Nothing
        Me.tbChemSpecificGravityAntiscalent.frmRight = Nothing
        Me.tbChemSpecificGravityAntiscalent.gbCalcResult = Nothing
        Me.tbChemSpecificGravityAntiscalent.IsCalculated = False
        Me.tbChemSpecificGravityAntiscalent.IsNumeric = True
        Me.tbChemSpecificGravityAntiscalent.IsPermDisabled = False
        Me.tbChemSpecificGravityAntiscalent.IsPrimary = False
        Me.tbChemSpecificGravityAntiscalent.Location = New System.Drawing.Point(258, 30)
        Me.tbChemSpecificGravityAntiscalent.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemSpecificGravityAntiscalent.Max = 1.5R
        Me.tbChemSpecificGravityAntiscalent.Max2 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityAntiscalent.Max3 = 1.7976931348623157E+308R
        Me.tbChemSpecificGravityAntiscalent.mcMonthCalender = Nothing
        Me.tbChemSpecificGravityAntiscalent.Min = 1.0R
        Me.tbChemSpecificGravityAntiscalent.Name = "tbChemSpecificGravityAntiscalent"
        Me.tbChemSpecificGravityAntiscalent.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemSpecificGravityAntiscalent.PreClickValidationPassed = False
        Me.tbChemSpecificGravityAntiscalent.ReferenceTextBoxes = Nothing
        Me.tbChemSpecificGravityAntiscalent.ResetValueAfterMessage = True
        Me.tbChemSpecificGravityAntiscalent.ReverseMax = False
        Me.tbChemSpecificGravityAntiscalent.ShowMaxError = True
        Me.tbChemSpecificGravityAntiscalent.ShowMinError = True
        Me.tbChemSpecificGravityAntiscalent.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSpecificGravityAntiscalent.TabIndex = 2013
        Me.tbChemSpecificGravityAntiscalent.Text = "1.00"
        Me.tbChemSpecificGravityAntiscalent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSpecificGravityAntiscalent.Value = 1R
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label229.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.ForeColor = System.Drawing.Color.Black
        Me.Label229.Location = New System.Drawing.Point(133, 0)
        Me.Label229.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(20, 26)
        Me.Label229.TabIndex = 11
        Me.Label229.Text = "%"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChemConsumptionUnitAntiscalent
        '
        Me.lblChemConsumptionUnitAntiscalent.AutoSize = True
        Me.lblChemConsumptionUnitAntiscalent.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChemConsumptionUnitAntiscalent.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblChemConsumptionUnitAntiscalent.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChemConsumptionUnitAntiscalent.ForeColor = System.Drawing.Color.Black
        Me.lblChemConsumptionUnitAntiscalent.Location = New System.Drawing.Point(133, 104)
        Me.lblChemConsumptionUnitAntiscalent.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblChemConsumptionUnitAntiscalent.Name = "lblChemConsumptionUnitAntiscalent"
        Me.lblChemConsumptionUnitAntiscalent.Size = New System.Drawing.Size(35, 35)
        Me.lblChemConsumptionUnitAntiscalent.TabIndex = 13
        Me.lblChemConsumptionUnitAntiscalent.Text = "kg/h"
        Me.lblChemConsumptionUnitAntiscalent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label225.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.ForeColor = System.Drawing.Color.Black
        Me.Label225.Location = New System.Drawing.Point(4, 52)
        Me.Label225.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(88, 26)
        Me.Label225.TabIndex = 9
        Me.Label225.Text = "Solution cost"
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbChemConsumptionAntiscalent
        '
        Me.tbChemConsumptionAntiscalent.AllowAboveMaximum = False
        Me.tbChemConsumptionAntiscalent.AllowBelowMinimum = False
        Me.tbChemConsumptionAntiscalent.AllowBlank = False
        Me.tbChemConsumptionAntiscalent.AllowDecimal = False
        Me.tbChemConsumptionAntiscalent.AllowNegative = False
        Me.tbChemConsumptionAntiscalent.BackColor = System.Drawing.Color.White
        Me.tbChemConsumptionAntiscalent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbChemConsumptionAntiscalent.CommaAsDecimal = False
        Me.tbChemConsumptionAntiscalent.DecimalPlaces = 1
        Me.tbChemConsumptionAntiscalent.Enabled = False
        Me.tbChemConsumptionAntiscalent.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbChemConsumptionAntiscalent.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbChemConsumptionAntiscalent.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbChemConsumptionAntiscalent.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbChemConsumptionAntiscalent.FixedDecimal = True
        Me.tbChemConsumptionAntiscalent.Flashing = False
        Me.tbChemConsumptionAntiscalent.FlashSecs = 5
        Me.tbChemConsumptionAntiscalent.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbChemConsumptionAntiscalent.ForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionAntiscalent.frmLeft = Nothing
        Me.tbChemConsumptionAntiscalent.frmRight = Nothing
        Me.tbChemConsumptionAntiscalent.gbCalcResult = Nothing
        Me.tbChemConsumptionAntiscalent.IsCalculated = False
        Me.tbChemConsumptionAntiscalent.IsNumeric = True
        Me.tbChemConsumptionAntiscalent.IsPermDisabled = False
        Me.tbChemConsumptionAntiscalent.IsPrimary = False
        Me.tbChemConsumptionAntiscalent.Location = New System.Drawing.Point(258, 108)
        Me.tbChemConsumptionAntiscalent.Margin = New System.Windows.Forms.Padding(4)
        Me.tbChemConsumptionAntiscalent.Max = 1.7976931348623157E+308R
        Me.tbChemConsumptionAntiscalent.Max2 = 1.7976931348623157E+308R
        Me.tbChemConsumptionAntiscalent.Max3 = 1.7976931348623157E+308R
        Me.tbChemConsumptionAntiscalent.mcMonthCalender = Nothing
        Me.tbChemConsumptionAntiscalent.Min = 0.0R
        Me.tbChemConsumptionAntiscalent.Name = "tbChemConsumptionAntiscalent"
        Me.tbChemConsumptionAntiscalent.NormalForeColor = System.Drawing.Color.Black
        Me.tbChemConsumptionAntiscalent.PreClickValidationPassed = False
        Me.tbChemConsumptionAntiscalent.ReferenceTextBoxes = Nothing
        Me.tbChemConsumptionAntiscalent.ResetValueAfterMessage = True
        Me.tbChemConsumptionAntiscalent.ReverseMax = False
        Me.tbChemConsumptionAntiscalent.ShowMaxError = True
        Me.tbChemConsumptionAntiscalent.ShowMinError = True
        Me.tbChemConsumptionAntiscalent.Size = New System.Drawing.Size(77, 21)
        Me.tbChemConsumptionAntiscalent.TabIndex = 14
        Me.tbChemConsumptionAntiscalent.TabStop = False
        Me.tbChemConsumptionAntiscalent.Text = "0.0"
        Me.tbChemConsumptionAntiscalent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemConsumptionAntiscalent.Value = 0.0R
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label230.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.ForeColor = System.Drawing.Color.Black
        Me.Label230.Location = New System.Drawing.Point(133, 78)
        Me.Label230.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(81, 26)
        Me.Label230.TabIndex = 12
        Me.Label230.Text = "100% basis"
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label228.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label228.ForeColor = System.Drawing.Color.Black
        Me.Label228.Location = New System.Drawing.Point(4, 78)
        Me.Label228.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(74, 26)
        Me.Label228.TabIndex = 5
        Me.Label228.Text = "Dose, mg/l"
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LsLabel51
        '
        Me.LsLabel51.AutoSize = True
        Me.LsLabel51.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel51.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel51.Location = New System.Drawing.Point(13, 4)
        Me.LsLabel51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel51.Name = "LsLabel51"
        Me.LsLabel51.Size = New System.Drawing.Size(205, 18)
        Me.LsLabel51.TabIndex = 1065
        Me.LsLabel51.Text = "Antiscalant Dosing Feed"
        '
        'gbChemSMBSDosingFeed
        '
        Me.gbChemSMBSDosingFeed.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbChemSMBSDosingFeed.BackgroundImage = My.Resources.Resources.SMBS_Dosing_Feed
        Me.gbChemSMBSDosingFeed.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbChemSMBSDosingFeed.Controls.Add(Me.TableLayoutPanel27)
        Me.gbChemSMBSDosingFeed.Controls.Add(Me.LsLabel40)
        Me.gbChemSMBSDosingFeed.ForeColor = System.Drawing.Color.White
        Me.gbChemSMBSDosingFeed.Location = New System.Drawing.Point(428, 10)
        Me.gbChemSMBSDosingFeed.Margin = New System.Windows.Forms.Padding(4)
        Me.gbChemSMBSDosingFeed.Name = "gbChemSMBSDosingFeed"
        Me.gbChemSMBSDosingFeed.Size = New System.Drawing.Size(383, 182)
        Me.gbChemSMBSDosingFeed.TabIndex = 1063
        '
        'TableLayoutPanel27
        '
        Me.TableLayoutPanel27.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel27.ColumnCount = 3
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 129.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 125.0!))
        Me.TableLayoutPanel27.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel27.Controls.Add(Me.lblSMBS_SC_Unit, 1, 2)
        Me.TableLayoutPanel27.Controls.Add(Me.tbChemDoseSMBSPass1, 2, 3)
        Me.TableLayoutPanel27.Controls.Add(Me.Label194, 0, 4)
        Me.TableLayoutPanel27.Controls.Add(Me.Label196, 0, 1)
        Me.TableLayoutPanel27.Controls.Add(Me.Label197, 0, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.Label195, 0, 2)
        Me.TableLayoutPanel27.Controls.Add(Me.tbChemSolutionConcSMBSPass1, 2, 0)
        Me.TableLayoutPanel27.Controls.Add(Me.tbChemSpecificGravitySMBSPass1, 2, 1)
    End Sub

End Class
