Partial Class frmImsFinal
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart41()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.tbChemSumTotalProdAcreFt.ResetValueAfterMessage = True
        Me.tbChemSumTotalProdAcreFt.ReverseMax = False
        Me.tbChemSumTotalProdAcreFt.ShowMaxError = True
        Me.tbChemSumTotalProdAcreFt.ShowMinError = True
        Me.tbChemSumTotalProdAcreFt.Size = New System.Drawing.Size(77, 21)
        Me.tbChemSumTotalProdAcreFt.TabIndex = 43
        Me.tbChemSumTotalProdAcreFt.TabStop = False
        Me.tbChemSumTotalProdAcreFt.Text = "0.000"
        Me.tbChemSumTotalProdAcreFt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbChemSumTotalProdAcreFt.Value = 0.0R
        Me.PictureBox13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox13.BackgroundImage = My.Resources.Resources.WatermarkFinal2015
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox13.Location = New System.Drawing.Point(905, 624)
        Me.PictureBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(373, 65)
        Me.PictureBox13.TabIndex = 17052
        Me.PictureBox13.TabStop = False
        '
        'clsPlantAnionBindingSource
        '
        Me.clsPlantAnionBindingSource.DataSource = GetType(clsBaseAnions)
        '
        'clsPlantCationBindingSource
        '
        Me.clsPlantCationBindingSource.DataSource = GetType(clsBaseCations)
        '
        'clsAnalysisSaveAnions
        '
        Me.clsAnalysisSaveAnions.DataSource = GetType(clsBaseAnions)
        '
        'clsAnalysisSaveCations
        '
        Me.clsAnalysisSaveCations.DataSource = GetType(clsBaseCations)
        '
        'rbAS_Print
        '
        Me.rbAS_Print.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAS_Print.AutoSize = True
        Me.rbAS_Print.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbAS_Print.FlatAppearance.BorderSize = 0
        Me.rbAS_Print.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAS_Print.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAS_Print.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAS_Print.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbAS_Print.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbAS_Print.ForeColor = System.Drawing.Color.Black
        Me.rbAS_Print.Image = My.Resources.Resources.IMSD_Ana_Print
        Me.rbAS_Print.Location = New System.Drawing.Point(49, 0)
        Me.rbAS_Print.Margin = New System.Windows.Forms.Padding(0)
        Me.rbAS_Print.Name = "rbAS_Print"
        Me.rbAS_Print.Size = New System.Drawing.Size(43, 55)
        Me.rbAS_Print.TabIndex = 37
        Me.rbAS_Print.Text = "Print"
        Me.rbAS_Print.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbAS_Print.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbAS_Save
        '
        Me.rbAS_Save.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAS_Save.AutoSize = True
        Me.rbAS_Save.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbAS_Save.FlatAppearance.BorderSize = 0
        Me.rbAS_Save.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAS_Save.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAS_Save.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAS_Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbAS_Save.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbAS_Save.ForeColor = System.Drawing.Color.Black
        Me.rbAS_Save.Image = My.Resources.Resources.IMSD_Ana_Save
        Me.rbAS_Save.Location = New System.Drawing.Point(141, 0)
        Me.rbAS_Save.Margin = New System.Windows.Forms.Padding(0)
        Me.rbAS_Save.Name = "rbAS_Save"
        Me.rbAS_Save.Size = New System.Drawing.Size(46, 55)
        Me.rbAS_Save.TabIndex = 37
        Me.rbAS_Save.Text = "Save"
        Me.rbAS_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbAS_Save.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.rbAS_Save.Visible = False
        '
        'rbASApply
        '
        Me.rbASApply.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbASApply.AutoSize = True
        Me.rbASApply.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbASApply.FlatAppearance.BorderSize = 0
        Me.rbASApply.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbASApply.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbASApply.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbASApply.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbASApply.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbASApply.ForeColor = System.Drawing.Color.Black
        Me.rbASApply.Image = My.Resources.Resources.IMSD_Ana_Apply
        Me.rbASApply.Location = New System.Drawing.Point(92, 0)
        Me.rbASApply.Margin = New System.Windows.Forms.Padding(0)
        Me.rbASApply.Name = "rbASApply"
        Me.rbASApply.Size = New System.Drawing.Size(49, 55)
        Me.rbASApply.TabIndex = 37
        Me.rbASApply.Text = "Apply"
        Me.rbASApply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbASApply.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.rbASApply.Visible = False
        '
        'TableLayoutPanel36
        '
        Me.TableLayoutPanel36.AutoSize = True
        Me.TableLayoutPanel36.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel36.ColumnCount = 1
        Me.TableLayoutPanel36.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel36.Controls.Add(Me.rbAnalysisSaveAs_anx, 0, 2)
        Me.TableLayoutPanel36.Controls.Add(Me.rbAnalysisSave_anx, 0, 1)
        Me.TableLayoutPanel36.Controls.Add(Me.rbOpenAnalysis, 0, 0)
        Me.TableLayoutPanel36.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel36.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel36.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel36.Name = "TableLayoutPanel36"
        Me.TableLayoutPanel36.RowCount = 3
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel36.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel36.Size = New System.Drawing.Size(100, 78)
        Me.TableLayoutPanel36.TabIndex = 8
        '
        'rbAnalysisSaveAs_anx
        '
        Me.rbAnalysisSaveAs_anx.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAnalysisSaveAs_anx.AutoSize = True
        Me.rbAnalysisSaveAs_anx.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbAnalysisSaveAs_anx.FlatAppearance.BorderSize = 0
        Me.rbAnalysisSaveAs_anx.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAnalysisSaveAs_anx.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAnalysisSaveAs_anx.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAnalysisSaveAs_anx.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbAnalysisSaveAs_anx.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbAnalysisSaveAs_anx.ForeColor = System.Drawing.Color.Black
        Me.rbAnalysisSaveAs_anx.Image = My.Resources.Resources.IMSD_Ana_Save_As
        Me.rbAnalysisSaveAs_anx.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbAnalysisSaveAs_anx.Location = New System.Drawing.Point(0, 52)
        Me.rbAnalysisSaveAs_anx.Margin = New System.Windows.Forms.Padding(0)
        Me.rbAnalysisSaveAs_anx.Name = "rbAnalysisSaveAs_anx"
        Me.rbAnalysisSaveAs_anx.Size = New System.Drawing.Size(100, 26)
        Me.rbAnalysisSaveAs_anx.TabIndex = 37
        Me.rbAnalysisSaveAs_anx.Text = "  Save As  "
        Me.rbAnalysisSaveAs_anx.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbAnalysisSave_anx
        '
        Me.rbAnalysisSave_anx.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAnalysisSave_anx.AutoSize = True
        Me.rbAnalysisSave_anx.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbAnalysisSave_anx.FlatAppearance.BorderSize = 0
        Me.rbAnalysisSave_anx.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAnalysisSave_anx.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAnalysisSave_anx.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAnalysisSave_anx.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbAnalysisSave_anx.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbAnalysisSave_anx.ForeColor = System.Drawing.Color.Black
        Me.rbAnalysisSave_anx.Image = My.Resources.Resources.Imsd_A_Save
        Me.rbAnalysisSave_anx.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbAnalysisSave_anx.Location = New System.Drawing.Point(0, 26)
        Me.rbAnalysisSave_anx.Margin = New System.Windows.Forms.Padding(0)
        Me.rbAnalysisSave_anx.Name = "rbAnalysisSave_anx"
        Me.rbAnalysisSave_anx.Size = New System.Drawing.Size(74, 26)
        Me.rbAnalysisSave_anx.TabIndex = 38
        Me.rbAnalysisSave_anx.Text = "  Save"
        Me.rbAnalysisSave_anx.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.rbAnalysisSave_anx.Visible = False
        '
        'rbOpenAnalysis
        '
        Me.rbOpenAnalysis.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbOpenAnalysis.AutoSize = True
        Me.rbOpenAnalysis.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbOpenAnalysis.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbOpenAnalysis.FlatAppearance.BorderSize = 0
        Me.rbOpenAnalysis.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbOpenAnalysis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbOpenAnalysis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbOpenAnalysis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbOpenAnalysis.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbOpenAnalysis.ForeColor = System.Drawing.Color.Black
        Me.rbOpenAnalysis.Image = My.Resources.Resources.Open
        Me.rbOpenAnalysis.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbOpenAnalysis.Location = New System.Drawing.Point(0, 0)
        Me.rbOpenAnalysis.Margin = New System.Windows.Forms.Padding(0)
        Me.rbOpenAnalysis.Name = "rbOpenAnalysis"
        Me.rbOpenAnalysis.Size = New System.Drawing.Size(75, 26)
        Me.rbOpenAnalysis.TabIndex = 36
        Me.rbOpenAnalysis.Text = "  Open"
        Me.rbOpenAnalysis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.ColumnCount = 3
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.ImsTextBox65, 2, 3)
        Me.TableLayoutPanel29.Controls.Add(Me.ComboBox6, 1, 5)
        Me.TableLayoutPanel29.Controls.Add(Me.ImsTextBox66, 2, 2)
        Me.TableLayoutPanel29.Controls.Add(Me.Label212, 1, 3)
        Me.TableLayoutPanel29.Controls.Add(Me.Label213, 0, 5)
        Me.TableLayoutPanel29.Controls.Add(Me.Label214, 0, 4)
        Me.TableLayoutPanel29.Controls.Add(Me.Label215, 0, 3)
        Me.TableLayoutPanel29.Controls.Add(Me.Label216, 0, 1)
        Me.TableLayoutPanel29.Controls.Add(Me.Label217, 0, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.Label218, 0, 2)
        Me.TableLayoutPanel29.Controls.Add(Me.ImsTextBox67, 2, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.ImsTextBox68, 2, 1)
        Me.TableLayoutPanel29.Controls.Add(Me.Label219, 1, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.Label220, 1, 2)
        Me.TableLayoutPanel29.Controls.Add(Me.Label221, 1, 4)
        Me.TableLayoutPanel29.Controls.Add(Me.ImsTextBox69, 2, 4)
        Me.TableLayoutPanel29.Controls.Add(Me.ImsTextBox70, 2, 5)
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(5, 16)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 6
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(259, 125)
        Me.TableLayoutPanel29.TabIndex = 1
        '
        'ImsTextBox65
        '
        Me.ImsTextBox65.AllowAboveMaximum = False
        Me.ImsTextBox65.AllowBelowMinimum = False
        Me.ImsTextBox65.AllowBlank = False
        Me.ImsTextBox65.AllowDecimal = False
        Me.ImsTextBox65.AllowNegative = False
        Me.ImsTextBox65.BackColor = System.Drawing.Color.White
        Me.ImsTextBox65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox65.CommaAsDecimal = False
        Me.ImsTextBox65.DecimalPlaces = 1
        Me.ImsTextBox65.Enabled = False
        Me.ImsTextBox65.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox65.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox65.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox65.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox65.FixedDecimal = True
        Me.ImsTextBox65.Flashing = False
        Me.ImsTextBox65.FlashSecs = 5
        Me.ImsTextBox65.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox65.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox65.frmLeft = Nothing
        Me.ImsTextBox65.frmRight = Nothing
        Me.ImsTextBox65.gbCalcResult = Nothing
        Me.ImsTextBox65.IsCalculated = False
        Me.ImsTextBox65.IsNumeric = True
        Me.ImsTextBox65.IsPermDisabled = False
        Me.ImsTextBox65.IsPrimary = False
        Me.ImsTextBox65.Location = New System.Drawing.Point(186, 63)
        Me.ImsTextBox65.Max = 1.7976931348623157E+308R
        Me.ImsTextBox65.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox65.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox65.mcMonthCalender = Nothing
        Me.ImsTextBox65.Min = 0.0R
        Me.ImsTextBox65.Name = "ImsTextBox65"
        Me.ImsTextBox65.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox65.PreClickValidationPassed = False
        Me.ImsTextBox65.ReferenceTextBoxes = Nothing
        Me.ImsTextBox65.ResetValueAfterMessage = True
        Me.ImsTextBox65.ReverseMax = False
        Me.ImsTextBox65.ShowMaxError = True
        Me.ImsTextBox65.ShowMinError = True
        Me.ImsTextBox65.Size = New System.Drawing.Size(68, 21)
        Me.ImsTextBox65.TabIndex = 10
        Me.ImsTextBox65.Text = "0.0"
        Me.ImsTextBox65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox65.Value = 0.0R
        '
        'ComboBox6
        '
        Me.ComboBox6.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"$/h", "$/m3 of Permeate", "$/m3 of Total product"})
        Me.ComboBox6.Location = New System.Drawing.Point(93, 103)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(87, 22)
        Me.ComboBox6.TabIndex = 9
        '
        'ImsTextBox66
        '
        Me.ImsTextBox66.AllowAboveMaximum = False
        Me.ImsTextBox66.AllowBelowMinimum = False
        Me.ImsTextBox66.AllowBlank = False
        Me.ImsTextBox66.AllowDecimal = False
        Me.ImsTextBox66.AllowNegative = False
        Me.ImsTextBox66.BackColor = System.Drawing.Color.White
        Me.ImsTextBox66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox66.CommaAsDecimal = False
        Me.ImsTextBox66.DecimalPlaces = 1
        Me.ImsTextBox66.Enabled = False
        Me.ImsTextBox66.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox66.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox66.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox66.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox66.FixedDecimal = True
        Me.ImsTextBox66.Flashing = False
        Me.ImsTextBox66.FlashSecs = 5
        Me.ImsTextBox66.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox66.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox66.frmLeft = Nothing
        Me.ImsTextBox66.frmRight = Nothing
        Me.ImsTextBox66.gbCalcResult = Nothing
        Me.ImsTextBox66.IsCalculated = False
        Me.ImsTextBox66.IsNumeric = True
        Me.ImsTextBox66.IsPermDisabled = False
        Me.ImsTextBox66.IsPrimary = False
        Me.ImsTextBox66.Location = New System.Drawing.Point(186, 43)
        Me.ImsTextBox66.Max = 1.7976931348623157E+308R
        Me.ImsTextBox66.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox66.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox66.mcMonthCalender = Nothing
        Me.ImsTextBox66.Min = 0.0R
        Me.ImsTextBox66.Name = "ImsTextBox66"
        Me.ImsTextBox66.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox66.PreClickValidationPassed = False
        Me.ImsTextBox66.ReferenceTextBoxes = Nothing
        Me.ImsTextBox66.ResetValueAfterMessage = True
        Me.ImsTextBox66.ReverseMax = False
        Me.ImsTextBox66.ShowMaxError = True
        Me.ImsTextBox66.ShowMinError = True
        Me.ImsTextBox66.Size = New System.Drawing.Size(68, 21)
        Me.ImsTextBox66.TabIndex = 9
        Me.ImsTextBox66.Text = "0.0"
        Me.ImsTextBox66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox66.Value = 0.0R
        '
        'Label212
        '
        Me.Label212.AutoSize = True
        Me.Label212.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label212.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label212.Location = New System.Drawing.Point(93, 60)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(76, 20)
        Me.Label212.TabIndex = 9
        Me.Label212.Text = "$/l of 98% Sol."
        Me.Label212.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label213
        '
        Me.Label213.AutoSize = True
        Me.Label213.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label213.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.Location = New System.Drawing.Point(3, 100)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(67, 25)
        Me.Label213.TabIndex = 11
        Me.Label213.Text = "Chemical cost"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label214
        '
        Me.Label214.AutoSize = True
        Me.Label214.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label214.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label214.Location = New System.Drawing.Point(3, 80)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(82, 20)
        Me.Label214.TabIndex = 10
        Me.Label214.Text = "Consumption"
        Me.Label214.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label215
        '
        Me.Label215.AutoSize = True
        Me.Label215.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label215.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label215.Location = New System.Drawing.Point(3, 60)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(62, 20)
        Me.Label215.TabIndex = 9
        Me.Label215.Text = "Solution cost"
        Me.Label215.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label216
        '
        Me.Label216.AutoSize = True
        Me.Label216.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label216.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.Location = New System.Drawing.Point(3, 20)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(57, 20)
        Me.Label216.TabIndex = 4
        Me.Label216.Text = "Specific gravity"
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label217
        '
        Me.Label217.AutoSize = True
        Me.Label217.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label217.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label217.Location = New System.Drawing.Point(3, 0)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(62, 20)
        Me.Label217.TabIndex = 3
        Me.Label217.Text = "Solution conc."
        Me.Label217.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label218
        '
        Me.Label218.AutoSize = True
        Me.Label218.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label218.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label218.Location = New System.Drawing.Point(3, 40)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(74, 20)
        Me.Label218.TabIndex = 5
        Me.Label218.Text = "Dose, mg/l"
        Me.Label218.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImsTextBox67
        '
        Me.ImsTextBox67.AllowAboveMaximum = False
        Me.ImsTextBox67.AllowBelowMinimum = False
        Me.ImsTextBox67.AllowBlank = False
        Me.ImsTextBox67.AllowDecimal = False
        Me.ImsTextBox67.AllowNegative = False
        Me.ImsTextBox67.BackColor = System.Drawing.Color.White
        Me.ImsTextBox67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox67.CommaAsDecimal = False
        Me.ImsTextBox67.DecimalPlaces = 1
        Me.ImsTextBox67.Enabled = False
        Me.ImsTextBox67.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox67.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox67.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox67.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox67.FixedDecimal = True
        Me.ImsTextBox67.Flashing = False
        Me.ImsTextBox67.FlashSecs = 5
        Me.ImsTextBox67.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox67.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox67.frmLeft = Nothing
        Me.ImsTextBox67.frmRight = Nothing
        Me.ImsTextBox67.gbCalcResult = Nothing
        Me.ImsTextBox67.IsCalculated = False
        Me.ImsTextBox67.IsNumeric = True
        Me.ImsTextBox67.IsPermDisabled = False
        Me.ImsTextBox67.IsPrimary = False
        Me.ImsTextBox67.Location = New System.Drawing.Point(186, 3)
        Me.ImsTextBox67.Max = 1.7976931348623157E+308R
        Me.ImsTextBox67.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox67.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox67.mcMonthCalender = Nothing
        Me.ImsTextBox67.Min = 0.0R
        Me.ImsTextBox67.Name = "ImsTextBox67"
        Me.ImsTextBox67.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox67.PreClickValidationPassed = False
        Me.ImsTextBox67.ReferenceTextBoxes = Nothing
        Me.ImsTextBox67.ResetValueAfterMessage = True
        Me.ImsTextBox67.ReverseMax = False
        Me.ImsTextBox67.ShowMaxError = True
        Me.ImsTextBox67.ShowMinError = True
        Me.ImsTextBox67.Size = New System.Drawing.Size(68, 21)
        Me.ImsTextBox67.TabIndex = 3
        Me.ImsTextBox67.Text = "0.0"
        Me.ImsTextBox67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox67.Value = 0.0R
        '
        'ImsTextBox68
        '
        Me.ImsTextBox68.AllowAboveMaximum = False
        Me.ImsTextBox68.AllowBelowMinimum = False
        Me.ImsTextBox68.AllowBlank = False
        Me.ImsTextBox68.AllowDecimal = False
        Me.ImsTextBox68.AllowNegative = False
        Me.ImsTextBox68.BackColor = System.Drawing.Color.White
        Me.ImsTextBox68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox68.CommaAsDecimal = False
        Me.ImsTextBox68.DecimalPlaces = 1
        Me.ImsTextBox68.Enabled = False
        Me.ImsTextBox68.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox68.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox68.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox68.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox68.FixedDecimal = True
        Me.ImsTextBox68.Flashing = False
        Me.ImsTextBox68.FlashSecs = 5
        Me.ImsTextBox68.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox68.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox68.frmLeft = Nothing
        Me.ImsTextBox68.frmRight = Nothing
        Me.ImsTextBox68.gbCalcResult = Nothing
        Me.ImsTextBox68.IsCalculated = False
        Me.ImsTextBox68.IsNumeric = True
        Me.ImsTextBox68.IsPermDisabled = False
        Me.ImsTextBox68.IsPrimary = False
        Me.ImsTextBox68.Location = New System.Drawing.Point(186, 23)
        Me.ImsTextBox68.Max = 1.7976931348623157E+308R
        Me.ImsTextBox68.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox68.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox68.mcMonthCalender = Nothing
        Me.ImsTextBox68.Min = 0.0R
        Me.ImsTextBox68.Name = "ImsTextBox68"
        Me.ImsTextBox68.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox68.PreClickValidationPassed = False
        Me.ImsTextBox68.ReferenceTextBoxes = Nothing
        Me.ImsTextBox68.ResetValueAfterMessage = True
        Me.ImsTextBox68.ReverseMax = False
        Me.ImsTextBox68.ShowMaxError = True
        Me.ImsTextBox68.ShowMinError = True
        Me.ImsTextBox68.Size = New System.Drawing.Size(68, 21)
        Me.ImsTextBox68.TabIndex = 4
        Me.ImsTextBox68.Text = "0.0"
        Me.ImsTextBox68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox68.Value = 0.0R
        '
        'Label219
        '
        Me.Label219.AutoSize = True
        Me.Label219.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label219.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label219.Location = New System.Drawing.Point(93, 0)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(20, 20)
        Me.Label219.TabIndex = 11
        Me.Label219.Text = "%"
        Me.Label219.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label220
        '
        Me.Label220.AutoSize = True
        Me.Label220.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label220.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label220.Location = New System.Drawing.Point(93, 40)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(81, 20)
        Me.Label220.TabIndex = 12
        Me.Label220.Text = "100% basis"
        Me.Label220.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label221.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label221.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.Location = New System.Drawing.Point(93, 80)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(35, 20)
        Me.Label221.TabIndex = 13
        Me.Label221.Text = "kg/h"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ImsTextBox69
        '
        Me.ImsTextBox69.AllowAboveMaximum = False
        Me.ImsTextBox69.AllowBelowMinimum = False
        Me.ImsTextBox69.AllowBlank = False
        Me.ImsTextBox69.AllowDecimal = False
        Me.ImsTextBox69.AllowNegative = False
        Me.ImsTextBox69.BackColor = System.Drawing.Color.White
        Me.ImsTextBox69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox69.CommaAsDecimal = False
        Me.ImsTextBox69.DecimalPlaces = 1
        Me.ImsTextBox69.Enabled = False
        Me.ImsTextBox69.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox69.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox69.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox69.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox69.FixedDecimal = True
        Me.ImsTextBox69.Flashing = False
        Me.ImsTextBox69.FlashSecs = 5
        Me.ImsTextBox69.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox69.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox69.frmLeft = Nothing
        Me.ImsTextBox69.frmRight = Nothing
        Me.ImsTextBox69.gbCalcResult = Nothing
        Me.ImsTextBox69.IsCalculated = False
        Me.ImsTextBox69.IsNumeric = True
        Me.ImsTextBox69.IsPermDisabled = False
        Me.ImsTextBox69.IsPrimary = False
        Me.ImsTextBox69.Location = New System.Drawing.Point(186, 83)
        Me.ImsTextBox69.Max = 1.7976931348623157E+308R
        Me.ImsTextBox69.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox69.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox69.mcMonthCalender = Nothing
        Me.ImsTextBox69.Min = 0.0R
        Me.ImsTextBox69.Name = "ImsTextBox69"
        Me.ImsTextBox69.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox69.PreClickValidationPassed = False
        Me.ImsTextBox69.ReferenceTextBoxes = Nothing
        Me.ImsTextBox69.ResetValueAfterMessage = True
        Me.ImsTextBox69.ReverseMax = False
        Me.ImsTextBox69.ShowMaxError = True
        Me.ImsTextBox69.ShowMinError = True
        Me.ImsTextBox69.Size = New System.Drawing.Size(68, 21)
        Me.ImsTextBox69.TabIndex = 14
        Me.ImsTextBox69.Text = "0.0"
        Me.ImsTextBox69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox69.Value = 0.0R
        '
        'ImsTextBox70
        '
        Me.ImsTextBox70.AllowAboveMaximum = False
        Me.ImsTextBox70.AllowBelowMinimum = False
        Me.ImsTextBox70.AllowBlank = False
        Me.ImsTextBox70.AllowDecimal = False
        Me.ImsTextBox70.AllowNegative = False
        Me.ImsTextBox70.BackColor = System.Drawing.Color.White
        Me.ImsTextBox70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox70.CommaAsDecimal = False
        Me.ImsTextBox70.DecimalPlaces = 0
        Me.ImsTextBox70.Enabled = False
        Me.ImsTextBox70.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox70.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox70.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox70.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox70.FixedDecimal = True
        Me.ImsTextBox70.Flashing = False
        Me.ImsTextBox70.FlashSecs = 5
        Me.ImsTextBox70.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ImsTextBox70.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox70.frmLeft = Nothing
        Me.ImsTextBox70.frmRight = Nothing
        Me.ImsTextBox70.gbCalcResult = Nothing
        Me.ImsTextBox70.IsCalculated = False
        Me.ImsTextBox70.IsNumeric = True
        Me.ImsTextBox70.IsPermDisabled = False
        Me.ImsTextBox70.IsPrimary = False
        Me.ImsTextBox70.Location = New System.Drawing.Point(186, 103)
        Me.ImsTextBox70.Max = 1.7976931348623157E+308R
        Me.ImsTextBox70.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox70.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox70.mcMonthCalender = Nothing
        Me.ImsTextBox70.Min = 0.0R
        Me.ImsTextBox70.Name = "ImsTextBox70"
        Me.ImsTextBox70.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox70.PreClickValidationPassed = False
        Me.ImsTextBox70.ReferenceTextBoxes = Nothing
        Me.ImsTextBox70.ResetValueAfterMessage = True
        Me.ImsTextBox70.ReverseMax = False
        Me.ImsTextBox70.ShowMaxError = True
        Me.ImsTextBox70.ShowMinError = True
        Me.ImsTextBox70.Size = New System.Drawing.Size(68, 21)
        Me.ImsTextBox70.TabIndex = 15
        Me.ImsTextBox70.Text = "0"
        Me.ImsTextBox70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox70.Value = 0.0R
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.NewToolStripButton.Text = "&New"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.OpenToolStripButton.Text = "&Open"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SaveToolStripButton.Text = "&Save"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PrintToolStripButton.Text = "&Print"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'CutToolStripButton
        '
        Me.CutToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CutToolStripButton.Image = CType(resources.GetObject("CutToolStripButton.Image"), System.Drawing.Image)
        Me.CutToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CutToolStripButton.Name = "CutToolStripButton"
        Me.CutToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CutToolStripButton.Text = "C&ut"
        '
        'CopyToolStripButton
        '
        Me.CopyToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CopyToolStripButton.Image = CType(resources.GetObject("CopyToolStripButton.Image"), System.Drawing.Image)
        Me.CopyToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CopyToolStripButton.Name = "CopyToolStripButton"
        Me.CopyToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.CopyToolStripButton.Text = "&Copy"
        '
        'PasteToolStripButton
        '
        Me.PasteToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PasteToolStripButton.Image = CType(resources.GetObject("PasteToolStripButton.Image"), System.Drawing.Image)
        Me.PasteToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PasteToolStripButton.Name = "PasteToolStripButton"
        Me.PasteToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.PasteToolStripButton.Text = "&Paste"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'lblAnaTemp
        '
        Me.lblAnaTemp.AutoSize = True
        Me.lblAnaTemp.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnaTemp.ForeColor = System.Drawing.Color.White
        Me.lblAnaTemp.Location = New System.Drawing.Point(615, 13)
        Me.lblAnaTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnaTemp.Name = "lblAnaTemp"
        Me.lblAnaTemp.Size = New System.Drawing.Size(97, 14)
        Me.lblAnaTemp.TabIndex = 1003
        Me.lblAnaTemp.Text = "Temperature:"
        Me.lblAnaTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalculatedby2
        '
        Me.lblCalculatedby2.AutoSize = True
        Me.lblCalculatedby2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalculatedby2.ForeColor = System.Drawing.Color.White
        Me.lblCalculatedby2.Location = New System.Drawing.Point(297, 13)
        Me.lblCalculatedby2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalculatedby2.Name = "lblCalculatedby2"
        Me.lblCalculatedby2.Size = New System.Drawing.Size(101, 14)
        Me.lblCalculatedby2.TabIndex = 1001
        Me.lblCalculatedby2.Text = "Calculated by:"
        Me.lblCalculatedby2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mspWaterTypes
        '
        Me.mspWaterTypes.BackColor = System.Drawing.Color.White
        Me.mspWaterTypes.Dock = System.Windows.Forms.DockStyle.None
        Me.mspWaterTypes.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mspWaterTypes.ForeColor = System.Drawing.Color.Black
        Me.mspWaterTypes.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.mspWaterTypes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WaterTypesToolStripMenuItem})
        Me.mspWaterTypes.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.Flow
        Me.mspWaterTypes.Location = New System.Drawing.Point(900, 8)
        Me.mspWaterTypes.Name = "mspWaterTypes"
        Me.mspWaterTypes.Padding = New System.Windows.Forms.Padding(8, 3, 0, 3)
        Me.mspWaterTypes.ShowItemToolTips = True
        Me.mspWaterTypes.Size = New System.Drawing.Size(118, 24)
        Me.mspWaterTypes.TabIndex = 3
        Me.mspWaterTypes.Text = "Water Type"
        '
        'WaterTypesToolStripMenuItem
        '
        Me.WaterTypesToolStripMenuItem.Checked = True
        Me.WaterTypesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WaterTypesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BrackishToolStripMenuItem, Me.SeaToolStripMenuItem, Me.WasteToolStripMenuItem, Me.RoPermeateToolStripMenuItem})
        Me.WaterTypesToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaterTypesToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.WaterTypesToolStripMenuItem.Name = "WaterTypesToolStripMenuItem"
        Me.WaterTypesToolStripMenuItem.Size = New System.Drawing.Size(110, 18)
        Me.WaterTypesToolStripMenuItem.Text = "Water Type ▼"
        Me.WaterTypesToolStripMenuItem.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'BrackishToolStripMenuItem
        '
        Me.BrackishToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WellToolStripMenuItem, Me.SurfaceToolStripMenuItem})
        Me.BrackishToolStripMenuItem.Name = "BrackishToolStripMenuItem"
        Me.BrackishToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.BrackishToolStripMenuItem.Text = "Brackish"
        '
        'WellToolStripMenuItem
        '
        Me.WellToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SoftendToolStripMenuItem, Me.NotSoftendToolStripMenuItem})
        Me.WellToolStripMenuItem.Name = "WellToolStripMenuItem"
        Me.WellToolStripMenuItem.Size = New System.Drawing.Size(131, 26)
        Me.WellToolStripMenuItem.Text = "Well"
        '
        'SoftendToolStripMenuItem
        '
        Me.SoftendToolStripMenuItem.Name = "SoftendToolStripMenuItem"
        Me.SoftendToolStripMenuItem.Size = New System.Drawing.Size(162, 26)
        Me.SoftendToolStripMenuItem.Text = "Non-Fouling"
        '
        'NotSoftendToolStripMenuItem
        '
        Me.NotSoftendToolStripMenuItem.Name = "NotSoftendToolStripMenuItem"
        Me.NotSoftendToolStripMenuItem.Size = New System.Drawing.Size(162, 26)
        Me.NotSoftendToolStripMenuItem.Text = "High Fouling"
        '
        'SurfaceToolStripMenuItem
        '
        Me.SurfaceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConventionalToolStripMenuItem, Me.MFUFToolStripMenuItem})
        Me.SurfaceToolStripMenuItem.Name = "SurfaceToolStripMenuItem"
        Me.SurfaceToolStripMenuItem.Size = New System.Drawing.Size(131, 26)
        Me.SurfaceToolStripMenuItem.Text = "Surface"
        '
        'ConventionalToolStripMenuItem
        '
        Me.ConventionalToolStripMenuItem.Name = "ConventionalToolStripMenuItem"
        Me.ConventionalToolStripMenuItem.Size = New System.Drawing.Size(166, 26)
        Me.ConventionalToolStripMenuItem.Text = "Conventional"
        '
        'MFUFToolStripMenuItem
        '
        Me.MFUFToolStripMenuItem.Name = "MFUFToolStripMenuItem"
        Me.MFUFToolStripMenuItem.Size = New System.Drawing.Size(166, 26)
        Me.MFUFToolStripMenuItem.Text = "MF/UF"
        '
        'SeaToolStripMenuItem
        '
        Me.SeaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WellToolStripMenuItem1, Me.SurfaceToolStripMenuItem2})
        Me.SeaToolStripMenuItem.Name = "SeaToolStripMenuItem"
        Me.SeaToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.SeaToolStripMenuItem.Text = "Sea"
        '
        'WellToolStripMenuItem1
        '
        Me.WellToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConventionalToolStripMenuItem2})
        Me.WellToolStripMenuItem1.Name = "WellToolStripMenuItem1"
        Me.WellToolStripMenuItem1.Size = New System.Drawing.Size(131, 26)
        Me.WellToolStripMenuItem1.Text = "Well"
        '
        'ConventionalToolStripMenuItem2
        '
        Me.ConventionalToolStripMenuItem2.Name = "ConventionalToolStripMenuItem2"
        Me.ConventionalToolStripMenuItem2.Size = New System.Drawing.Size(166, 26)
        Me.ConventionalToolStripMenuItem2.Text = "Conventional"
        '
        'SurfaceToolStripMenuItem2
        '
        Me.SurfaceToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConventionalToolStripMenuItem1, Me.MFUFToolStripMenuItem1})
        Me.SurfaceToolStripMenuItem2.Name = "SurfaceToolStripMenuItem2"
        Me.SurfaceToolStripMenuItem2.Size = New System.Drawing.Size(131, 26)
        Me.SurfaceToolStripMenuItem2.Text = "Surface"
        '
        'ConventionalToolStripMenuItem1
        '
        Me.ConventionalToolStripMenuItem1.Name = "ConventionalToolStripMenuItem1"
        Me.ConventionalToolStripMenuItem1.Size = New System.Drawing.Size(166, 26)
        Me.ConventionalToolStripMenuItem1.Text = "Conventional"
        '
        'MFUFToolStripMenuItem1
        '
        Me.MFUFToolStripMenuItem1.Name = "MFUFToolStripMenuItem1"
        Me.MFUFToolStripMenuItem1.Size = New System.Drawing.Size(166, 26)
        Me.MFUFToolStripMenuItem1.Text = "MF/UF"
        '
        'WasteToolStripMenuItem
        '
        Me.WasteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConventionalToolStripMenuItem3, Me.MFUFToolStripMenuItem2})
        Me.WasteToolStripMenuItem.Name = "WasteToolStripMenuItem"
        Me.WasteToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.WasteToolStripMenuItem.Text = "Waste"
        '
        'ConventionalToolStripMenuItem3
        '
        Me.ConventionalToolStripMenuItem3.Name = "ConventionalToolStripMenuItem3"
        Me.ConventionalToolStripMenuItem3.Size = New System.Drawing.Size(166, 26)
        Me.ConventionalToolStripMenuItem3.Text = "Conventional"
        '
        'MFUFToolStripMenuItem2
        '
        Me.MFUFToolStripMenuItem2.Name = "MFUFToolStripMenuItem2"
        Me.MFUFToolStripMenuItem2.Size = New System.Drawing.Size(166, 26)
        Me.MFUFToolStripMenuItem2.Text = "MF/UF"
        '
        'RoPermeateToolStripMenuItem
        '
        Me.RoPermeateToolStripMenuItem.Name = "RoPermeateToolStripMenuItem"
        Me.RoPermeateToolStripMenuItem.Size = New System.Drawing.Size(168, 26)
        Me.RoPermeateToolStripMenuItem.Text = "RO Permeate"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "reverse-osmosis-membranes-2[1].jpg")
        Me.ImageList1.Images.SetKeyName(1, "ultrafiltration-pilot-plant[2].jpg")
        Me.ImageList1.Images.SetKeyName(2, "uf-roDesign.jpg")
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackgroundImage = My.Resources.Resources.Footer
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsslAnalysisFileName, Me.tsslDesignFilename, Me.tsslVersion, Me.tsslRunningStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 931)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 18, 0)
        Me.StatusStrip1.ShowItemToolTips = True
        Me.StatusStrip1.Size = New System.Drawing.Size(1296, 24)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'tsslAnalysisFileName
        '
        Me.tsslAnalysisFileName.BackColor = System.Drawing.Color.Transparent
        Me.tsslAnalysisFileName.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsslAnalysisFileName.ForeColor = System.Drawing.Color.White
        Me.tsslAnalysisFileName.Name = "tsslAnalysisFileName"
        Me.tsslAnalysisFileName.Size = New System.Drawing.Size(204, 19)
        Me.tsslAnalysisFileName.Text = "AnalysisFilename                       "
        '
        'tsslDesignFilename
        '
        Me.tsslDesignFilename.BackColor = System.Drawing.Color.Transparent
        Me.tsslDesignFilename.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsslDesignFilename.ForeColor = System.Drawing.Color.White
        Me.tsslDesignFilename.Name = "tsslDesignFilename"
        Me.tsslDesignFilename.Size = New System.Drawing.Size(201, 19)
        Me.tsslDesignFilename.Text = "DesignFilename                        "
        '
        'tsslVersion
        '
        Me.tsslVersion.BackColor = System.Drawing.Color.Transparent
        Me.tsslVersion.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsslVersion.ForeColor = System.Drawing.Color.White
        Me.tsslVersion.Name = "tsslVersion"
        Me.tsslVersion.Size = New System.Drawing.Size(54, 19)
        Me.tsslVersion.Text = "Version"
        '
        'tsslRunningStatus
        '
        Me.tsslRunningStatus.BackColor = System.Drawing.Color.Transparent
        Me.tsslRunningStatus.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsslRunningStatus.ForeColor = System.Drawing.Color.White
        Me.tsslRunningStatus.Image = My.Resources.Resources.docIconOk1
        Me.tsslRunningStatus.Name = "tsslRunningStatus"
        Me.tsslRunningStatus.Size = New System.Drawing.Size(53, 19)
        Me.tsslRunningStatus.Text = "Run"
        Me.tsslRunningStatus.Visible = False
        '
        'tsslblPelderix
        '
        Me.tsslblPelderix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsslblPelderix.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslblPelderix.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.tsslblPelderix.Name = "tsslblPelderix"
        Me.tsslblPelderix.Size = New System.Drawing.Size(125, 19)
        Me.tsslblPelderix.Text = "(c) Pelderix 2012"
        '
        'tsslAnalysisFiles
        '
        Me.tsslAnalysisFiles.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsslAnalysisFiles.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslAnalysisFiles.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.tsslAnalysisFiles.Name = "tsslAnalysisFiles"
        Me.tsslAnalysisFiles.Size = New System.Drawing.Size(4, 19)
        '
        'tsslDesignFiles
        '
        Me.tsslDesignFiles.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tsslDesignFiles.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.tsslDesignFiles.BorderStyle = System.Windows.Forms.Border3DStyle.Bump
        Me.tsslDesignFiles.Name = "tsslDesignFiles"
        Me.tsslDesignFiles.Size = New System.Drawing.Size(4, 19)
        '
        'PageSetupDialog1
        '
        Me.PageSetupDialog1.Document = Me.PrintDocument1
        Me.PageSetupDialog1.ShowHelp = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label15.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(194, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 20)
        Me.Label15.TabIndex = 76
        Me.Label15.Text = "psi"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCalculatedby2
        '
        Me.tbCalculatedby2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCalculatedby2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalculatedby2.Location = New System.Drawing.Point(411, 10)
        Me.tbCalculatedby2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalculatedby2.Name = "tbCalculatedby2"
        Me.tbCalculatedby2.Size = New System.Drawing.Size(186, 21)
        Me.tbCalculatedby2.TabIndex = 1
        '
        'lblProjectName
        '
        Me.lblProjectName.AutoSize = True
        Me.lblProjectName.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectName.ForeColor = System.Drawing.Color.White
        Me.lblProjectName.Location = New System.Drawing.Point(18, 13)
    End Sub

End Class
