Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart42()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.lblProjectName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Size = New System.Drawing.Size(60, 14)
        Me.lblProjectName.TabIndex = 1000
        Me.lblProjectName.Text = "Project:"
        Me.lblProjectName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbProjectName2
        '
        Me.tbProjectName2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbProjectName2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProjectName2.Location = New System.Drawing.Point(94, 10)
        Me.tbProjectName2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbProjectName2.Name = "tbProjectName2"
        Me.tbProjectName2.Size = New System.Drawing.Size(186, 21)
        Me.tbProjectName2.TabIndex = 0
        Me.tbProjectName2.Tag = "Project_Name"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.CheckPathExists = False
        '
        'Panel15
        '
        Me.Panel15.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel15.BackColor = System.Drawing.Color.Transparent
        Me.Panel15.BackgroundImage = My.Resources.Resources.ProjectDetail
        Me.Panel15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel15.Controls.Add(Me.lblDateText)
        Me.Panel15.Controls.Add(Me.lblDateActual)
        Me.Panel15.Controls.Add(Me.lblPTROPermeate)
        Me.Panel15.Controls.Add(Me.lblTempUnits)
        Me.Panel15.Controls.Add(Me.mspWaterTypes)
        Me.Panel15.Controls.Add(Me.tbTemp)
        Me.Panel15.Controls.Add(Me.lblProjectName)
        Me.Panel15.Controls.Add(Me.tbCalculatedby2)
        Me.Panel15.Controls.Add(Me.tbProjectName2)
        Me.Panel15.Controls.Add(Me.lblCalculatedby2)
        Me.Panel15.Controls.Add(Me.lblAnaTemp)
        Me.Panel15.Controls.Add(Me.Label16)
        Me.Panel15.Location = New System.Drawing.Point(3, 179)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1290, 41)
        Me.Panel15.TabIndex = 111
        '
        'lblDateText
        '
        Me.lblDateText.AutoSize = True
        Me.lblDateText.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateText.ForeColor = System.Drawing.Color.White
        Me.lblDateText.Location = New System.Drawing.Point(1147, 13)
        Me.lblDateText.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateText.Name = "lblDateText"
        Me.lblDateText.Size = New System.Drawing.Size(43, 14)
        Me.lblDateText.TabIndex = 1052
        Me.lblDateText.Text = "Date:"
        '
        'lblDateActual
        '
        Me.lblDateActual.AutoSize = True
        Me.lblDateActual.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateActual.ForeColor = System.Drawing.Color.White
        Me.lblDateActual.Location = New System.Drawing.Point(1197, 13)
        Me.lblDateActual.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDateActual.Name = "lblDateActual"
        Me.lblDateActual.Size = New System.Drawing.Size(38, 14)
        Me.lblDateActual.TabIndex = 1051
        Me.lblDateActual.Text = "Date"
        '
        'lblPTROPermeate
        '
        Me.lblPTROPermeate.AutoSize = True
        Me.lblPTROPermeate.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTROPermeate.ForeColor = System.Drawing.Color.White
        Me.lblPTROPermeate.Location = New System.Drawing.Point(919, 13)
        Me.lblPTROPermeate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTROPermeate.Name = "lblPTROPermeate"
        Me.lblPTROPermeate.Size = New System.Drawing.Size(70, 14)
        Me.lblPTROPermeate.TabIndex = 1046
        Me.lblPTROPermeate.Text = "Label158"
        Me.lblPTROPermeate.Visible = False
        '
        'lblTempUnits
        '
        Me.lblTempUnits.AutoSize = True
        Me.lblTempUnits.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblTempUnits.Font = New System.Drawing.Font("Verdana", 6.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempUnits.ForeColor = System.Drawing.Color.White
        Me.lblTempUnits.Location = New System.Drawing.Point(778, 13)
        Me.lblTempUnits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTempUnits.Name = "lblTempUnits"
        Me.lblTempUnits.Size = New System.Drawing.Size(23, 14)
        Me.lblTempUnits.TabIndex = 1003
        Me.lblTempUnits.Text = "°C"
        '
        'tbTemp
        '
        Me.tbTemp.AllowAboveMaximum = False
        Me.tbTemp.AllowBelowMinimum = False
        Me.tbTemp.AllowBlank = False
        Me.tbTemp.AllowDecimal = False
        Me.tbTemp.AllowNegative = False
        Me.tbTemp.BackColor = System.Drawing.Color.Blue
        Me.tbTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTemp.CommaAsDecimal = False
        Me.tbTemp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsTemperatureBindingSource, "Celsius", True))
        Me.tbTemp.DecimalPlaces = 1
        Me.tbTemp.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTemp.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTemp.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbTemp.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbTemp.FixedDecimal = True
        Me.tbTemp.Flashing = False
        Me.tbTemp.FlashSecs = 5
        Me.tbTemp.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTemp.ForeColor = System.Drawing.Color.White
        Me.tbTemp.frmLeft = Nothing
        Me.tbTemp.frmRight = Nothing
        Me.tbTemp.gbCalcResult = Nothing
        Me.tbTemp.IsCalculated = False
        Me.tbTemp.IsNumeric = True
        Me.tbTemp.IsPermDisabled = False
        Me.tbTemp.IsPrimary = False
        Me.tbTemp.Location = New System.Drawing.Point(725, 10)
        Me.tbTemp.Margin = New System.Windows.Forms.Padding(4)
        Me.tbTemp.Max = 185.0R
        Me.tbTemp.Max2 = Double.MaxValue
        Me.tbTemp.Max3 = Double.MaxValue
        Me.tbTemp.MaxLength = 5
        Me.tbTemp.mcMonthCalender = Nothing
        Me.tbTemp.Min = 2.0R
        Me.tbTemp.Name = "tbTemp"
        Me.tbTemp.NormalForeColor = System.Drawing.Color.Black
        Me.tbTemp.PreClickValidationPassed = False
        Me.tbTemp.ReferenceTextBoxes = Nothing
        Me.tbTemp.ResetValueAfterMessage = False
        Me.tbTemp.ReverseMax = False
        Me.tbTemp.ShowMaxError = False
        Me.tbTemp.ShowMinError = False
        Me.tbTemp.Size = New System.Drawing.Size(48, 21)
        Me.tbTemp.TabIndex = 2
        Me.tbTemp.Tag = "Temp_Val"
        Me.tbTemp.Text = "0.0"
        Me.tbTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTemp.Value = 0.0R
        '
        'ClsTemperatureBindingSource
        '
        Me.ClsTemperatureBindingSource.DataSource = GetType(ImsdObjects.clsTemperature)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(815, 13)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(89, 14)
        Me.Label16.TabIndex = 112
        Me.Label16.Text = "Water Type:"
        '
        'ClsTemperatureBindingSource1
        '
        Me.ClsTemperatureBindingSource1.DataSource = GetType(ImsdObjects.clsTemperature)
        '
        'ClsSaturationsBindingSource
        '
        Me.ClsSaturationsBindingSource.DataSource = GetType(ImsdObjects.clsSaturations)
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'Panel16
        '
        Me.Panel16.Location = New System.Drawing.Point(1472, -34)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(129, 34)
        Me.Panel16.TabIndex = 17044
        '
        'pnlRibbon
        '
        Me.pnlRibbon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRibbon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlRibbon.Controls.Add(Me.pbHIcon)
        Me.pnlRibbon.Controls.Add(Me.Panel26)
        Me.pnlRibbon.Controls.Add(Me.TableLayoutPanel28)
        Me.pnlRibbon.Controls.Add(Me.Panel25)
        Me.pnlRibbon.Controls.Add(Me.TabControl2)
        Me.pnlRibbon.Location = New System.Drawing.Point(1, 1)
        Me.pnlRibbon.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlRibbon.Name = "pnlRibbon"
        Me.pnlRibbon.Size = New System.Drawing.Size(1301, 180)
        Me.pnlRibbon.TabIndex = 17045
        '
        'pbHIcon
        '
        Me.pbHIcon.BackgroundImage = CType(resources.GetObject("pbHIcon.BackgroundImage"), System.Drawing.Image)
        Me.pbHIcon.ContextMenuStrip = Me.ContextMenuStrip1
        Me.pbHIcon.Location = New System.Drawing.Point(0, 0)
        Me.pbHIcon.Margin = New System.Windows.Forms.Padding(4)
        Me.pbHIcon.Name = "pbHIcon"
        Me.pbHIcon.Size = New System.Drawing.Size(73, 59)
        Me.pbHIcon.TabIndex = 9
        Me.pbHIcon.TabStop = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rbIMSDOptions, Me.rbIMSDSetup, Me.rbIMSDExit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(210, 82)
        '
        'rbIMSDOptions
        '
        Me.rbIMSDOptions.Image = My.Resources.Resources.Options_Icon_20x20
        Me.rbIMSDOptions.Name = "rbIMSDOptions"
        Me.rbIMSDOptions.Size = New System.Drawing.Size(209, 26)
        Me.rbIMSDOptions.Text = "MelriTix Options"
        '
        'rbIMSDSetup
        '
        Me.rbIMSDSetup.Name = "rbIMSDSetup"
        Me.rbIMSDSetup.Size = New System.Drawing.Size(209, 26)
        Me.rbIMSDSetup.Text = "Setup"
        '
        'rbIMSDExit
        '
        Me.rbIMSDExit.Image = My.Resources.Resources.IMSD_Exit
        Me.rbIMSDExit.Name = "rbIMSDExit"
        Me.rbIMSDExit.Size = New System.Drawing.Size(209, 26)
        Me.rbIMSDExit.Text = "Exit MelriTix"
        '
        'Panel26
        '
        Me.Panel26.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel26.BackColor = System.Drawing.Color.Transparent
        Me.Panel26.BackgroundImage = CType(resources.GetObject("Panel26.BackgroundImage"), System.Drawing.Image)
        Me.Panel26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel26.Controls.Add(Me.TableLayoutPanel31)
        Me.Panel26.Location = New System.Drawing.Point(73, 29)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(1221, 22)
        Me.Panel26.TabIndex = 32
        '
        'TableLayoutPanel31
        '
        Me.TableLayoutPanel31.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel31.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel31.ColumnCount = 7
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel31.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel31.Controls.Add(Me.rbtOptions, 5, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.rbtHelp, 4, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.rbtPostTreatment, 3, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.rbtCalculation, 2, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.rbtDesign, 1, 0)
        Me.TableLayoutPanel31.Controls.Add(Me.rbtAnalysis, 0, 0)
        Me.TableLayoutPanel31.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel31.Location = New System.Drawing.Point(-1, -4)
        Me.TableLayoutPanel31.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel31.Name = "TableLayoutPanel31"
        Me.TableLayoutPanel31.RowCount = 1
        Me.TableLayoutPanel31.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel31.Size = New System.Drawing.Size(1221, 30)
        Me.TableLayoutPanel31.TabIndex = 17053
        '
        'rbtOptions
        '
        Me.rbtOptions.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtOptions.AutoSize = True
        Me.rbtOptions.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbtOptions.FlatAppearance.BorderSize = 0
        Me.rbtOptions.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbtOptions.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbtOptions.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbtOptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtOptions.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtOptions.ForeColor = System.Drawing.Color.White
        Me.rbtOptions.Location = New System.Drawing.Point(487, 4)
        Me.rbtOptions.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtOptions.Name = "rbtOptions"
        Me.rbtOptions.Size = New System.Drawing.Size(78, 27)
        Me.rbtOptions.TabIndex = 17046
        Me.rbtOptions.Text = "Options"
        Me.rbtOptions.UseMnemonic = False
        Me.rbtOptions.UseVisualStyleBackColor = False
        Me.rbtOptions.Visible = False
        '
        'rbtHelp
        '
        Me.rbtHelp.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtHelp.AutoSize = True
        Me.rbtHelp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbtHelp.FlatAppearance.BorderSize = 0
        Me.rbtHelp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbtHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbtHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbtHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtHelp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtHelp.ForeColor = System.Drawing.Color.White
        Me.rbtHelp.Location = New System.Drawing.Point(427, 4)
        Me.rbtHelp.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtHelp.Name = "rbtHelp"
        Me.rbtHelp.Size = New System.Drawing.Size(52, 27)
        Me.rbtHelp.TabIndex = 16
        Me.rbtHelp.Text = "Help"
        Me.rbtHelp.UseMnemonic = False
        Me.rbtHelp.UseVisualStyleBackColor = False
        Me.rbtHelp.Visible = False
        '
        'rbtPostTreatment
        '
        Me.rbtPostTreatment.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtPostTreatment.AutoSize = True
        Me.rbtPostTreatment.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbtPostTreatment.FlatAppearance.BorderSize = 0
        Me.rbtPostTreatment.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbtPostTreatment.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbtPostTreatment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbtPostTreatment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtPostTreatment.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtPostTreatment.ForeColor = System.Drawing.Color.White
        Me.rbtPostTreatment.Location = New System.Drawing.Point(282, 4)
        Me.rbtPostTreatment.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtPostTreatment.Name = "rbtPostTreatment"
        Me.rbtPostTreatment.Size = New System.Drawing.Size(137, 27)
        Me.rbtPostTreatment.TabIndex = 15
        Me.rbtPostTreatment.Text = "Post Treatment"
        Me.rbtPostTreatment.UseMnemonic = False
        Me.rbtPostTreatment.UseVisualStyleBackColor = False
        '
        'rbtCalculation
        '
        Me.rbtCalculation.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtCalculation.AutoSize = True
        Me.rbtCalculation.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbtCalculation.FlatAppearance.BorderSize = 0
        Me.rbtCalculation.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbtCalculation.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbtCalculation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbtCalculation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtCalculation.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtCalculation.ForeColor = System.Drawing.Color.White
        Me.rbtCalculation.Location = New System.Drawing.Point(171, 4)
        Me.rbtCalculation.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtCalculation.Name = "rbtCalculation"
        Me.rbtCalculation.Size = New System.Drawing.Size(103, 27)
        Me.rbtCalculation.TabIndex = 14
        Me.rbtCalculation.Text = "Calculation"
        Me.rbtCalculation.UseMnemonic = False
        Me.rbtCalculation.UseVisualStyleBackColor = False
        '
        'rbtDesign
        '
        Me.rbtDesign.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtDesign.AutoSize = True
        Me.rbtDesign.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbtDesign.FlatAppearance.BorderSize = 0
        Me.rbtDesign.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbtDesign.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbtDesign.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbtDesign.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtDesign.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtDesign.ForeColor = System.Drawing.Color.White
        Me.rbtDesign.Location = New System.Drawing.Point(93, 4)
        Me.rbtDesign.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtDesign.Name = "rbtDesign"
        Me.rbtDesign.Size = New System.Drawing.Size(70, 27)
        Me.rbtDesign.TabIndex = 13
        Me.rbtDesign.Text = "Design"
        Me.rbtDesign.UseMnemonic = False
        Me.rbtDesign.UseVisualStyleBackColor = False
        '
        'rbtAnalysis
        '
        Me.rbtAnalysis.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbtAnalysis.AutoSize = True
        Me.rbtAnalysis.BackColor = System.Drawing.Color.Transparent
        Me.rbtAnalysis.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbtAnalysis.FlatAppearance.BorderSize = 0
        Me.rbtAnalysis.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbtAnalysis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbtAnalysis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbtAnalysis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtAnalysis.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtAnalysis.ForeColor = System.Drawing.Color.White
        Me.rbtAnalysis.Location = New System.Drawing.Point(4, 4)
        Me.rbtAnalysis.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtAnalysis.Name = "rbtAnalysis"
        Me.rbtAnalysis.Size = New System.Drawing.Size(81, 27)
        Me.rbtAnalysis.TabIndex = 12
        Me.rbtAnalysis.Text = "Analysis"
        Me.rbtAnalysis.UseMnemonic = False
        Me.rbtAnalysis.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.BackgroundImage = My.Resources.Resources.big
        Me.TableLayoutPanel28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TableLayoutPanel28.ColumnCount = 2
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel28.Controls.Add(Me.Label131, 0, 1)
        Me.TableLayoutPanel28.Controls.Add(Me.tlpPanelDesignFile, 0, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.PictureBox50, 1, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.PictureBox61, 1, 1)
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(4, 54)
        Me.TableLayoutPanel28.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.RowCount = 2
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(167, 124)
        Me.TableLayoutPanel28.TabIndex = 33
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label131.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label131.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Label131.Location = New System.Drawing.Point(0, 105)
        Me.Label131.Margin = New System.Windows.Forms.Padding(0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(146, 19)
        Me.Label131.TabIndex = 1063
        Me.Label131.Text = "Project file"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpPanelDesignFile
        '
        Me.tlpPanelDesignFile.AutoSize = True
        Me.tlpPanelDesignFile.BackColor = System.Drawing.Color.Transparent
        Me.tlpPanelDesignFile.ColumnCount = 2
        Me.tlpPanelDesignFile.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpPanelDesignFile.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpPanelDesignFile.Controls.Add(Me.TableLayoutPanel46, 0, 0)
        Me.tlpPanelDesignFile.Controls.Add(Me.TableLayoutPanel47, 1, 0)
        Me.tlpPanelDesignFile.Location = New System.Drawing.Point(0, 0)
        Me.tlpPanelDesignFile.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpPanelDesignFile.Name = "tlpPanelDesignFile"
        Me.tlpPanelDesignFile.RowCount = 1
        Me.tlpPanelDesignFile.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPanelDesignFile.Size = New System.Drawing.Size(146, 78)
        Me.tlpPanelDesignFile.TabIndex = 27
        '
        'TableLayoutPanel46
        '
        Me.TableLayoutPanel46.AutoSize = True
        Me.TableLayoutPanel46.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel46.ColumnCount = 2
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel46.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel46.Controls.Add(Me.rbmiOpen, 1, 1)
        Me.TableLayoutPanel46.Controls.Add(Me.rbmiNew, 1, 0)
        Me.TableLayoutPanel46.Controls.Add(Me.rbmiSaveAs, 1, 2)
        Me.TableLayoutPanel46.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel46.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel46.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel46.Name = "TableLayoutPanel46"
        Me.TableLayoutPanel46.RowCount = 3
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel46.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel46.Size = New System.Drawing.Size(100, 78)
        Me.TableLayoutPanel46.TabIndex = 8
        '
        'rbmiOpen
        '
        Me.rbmiOpen.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbmiOpen.AutoSize = True
        Me.rbmiOpen.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbmiOpen.FlatAppearance.BorderSize = 0
        Me.rbmiOpen.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiOpen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiOpen.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbmiOpen.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbmiOpen.ForeColor = System.Drawing.Color.Black
        Me.rbmiOpen.Image = My.Resources.Resources.Open
        Me.rbmiOpen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbmiOpen.Location = New System.Drawing.Point(0, 26)
        Me.rbmiOpen.Margin = New System.Windows.Forms.Padding(0)
        Me.rbmiOpen.Name = "rbmiOpen"
        Me.rbmiOpen.Size = New System.Drawing.Size(75, 26)
        Me.rbmiOpen.TabIndex = 40
        Me.rbmiOpen.Text = "  Open"
        Me.rbmiOpen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbmiNew
        '
        Me.rbmiNew.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbmiNew.AutoSize = True
        Me.rbmiNew.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbmiNew.FlatAppearance.BorderSize = 0
        Me.rbmiNew.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiNew.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiNew.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbmiNew.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbmiNew.ForeColor = System.Drawing.Color.Black
        Me.rbmiNew.Image = My.Resources.Resources.IMSD_Design_New_File
        Me.rbmiNew.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbmiNew.Location = New System.Drawing.Point(0, 0)
        Me.rbmiNew.Margin = New System.Windows.Forms.Padding(0)
        Me.rbmiNew.Name = "rbmiNew"
        Me.rbmiNew.Size = New System.Drawing.Size(69, 26)
        Me.rbmiNew.TabIndex = 35
        Me.rbmiNew.Text = "  New"
        Me.rbmiNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbmiSaveAs
        '
        Me.rbmiSaveAs.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbmiSaveAs.AutoSize = True
        Me.rbmiSaveAs.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbmiSaveAs.FlatAppearance.BorderSize = 0
        Me.rbmiSaveAs.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiSaveAs.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiSaveAs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiSaveAs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbmiSaveAs.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbmiSaveAs.ForeColor = System.Drawing.Color.Black
        Me.rbmiSaveAs.Image = My.Resources.Resources.IMSD_Ana_Save_As
        Me.rbmiSaveAs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbmiSaveAs.Location = New System.Drawing.Point(0, 52)
        Me.rbmiSaveAs.Margin = New System.Windows.Forms.Padding(0)
        Me.rbmiSaveAs.Name = "rbmiSaveAs"
        Me.rbmiSaveAs.Size = New System.Drawing.Size(100, 26)
        Me.rbmiSaveAs.TabIndex = 38
        Me.rbmiSaveAs.Text = "  Save As  "
        Me.rbmiSaveAs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.rbmiSaveAs.UseVisualStyleBackColor = False
        '
        'TableLayoutPanel47
        '
        Me.TableLayoutPanel47.AutoSize = True
        Me.TableLayoutPanel47.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel47.ColumnCount = 2
        Me.TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel47.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel47.Controls.Add(Me.rbmiSave, 0, 1)
        Me.TableLayoutPanel47.Dock = System.Windows.Forms.DockStyle.Left
        Me.TableLayoutPanel47.Location = New System.Drawing.Point(100, 0)
        Me.TableLayoutPanel47.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel47.Name = "TableLayoutPanel47"
        Me.TableLayoutPanel47.RowCount = 2
        Me.TableLayoutPanel47.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel47.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel47.Size = New System.Drawing.Size(46, 78)
        Me.TableLayoutPanel47.TabIndex = 26
        '
        'rbmiSave
        '
        Me.rbmiSave.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbmiSave.AutoSize = True
        Me.rbmiSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbmiSave.FlatAppearance.BorderSize = 0
        Me.rbmiSave.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiSave.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbmiSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbmiSave.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbmiSave.ForeColor = System.Drawing.Color.Black
        Me.rbmiSave.Image = My.Resources.Resources.IMSD_Ana_Save
        Me.rbmiSave.Location = New System.Drawing.Point(0, 0)
        Me.rbmiSave.Margin = New System.Windows.Forms.Padding(0)
        Me.rbmiSave.Name = "rbmiSave"
        Me.rbmiSave.Size = New System.Drawing.Size(46, 55)
        Me.rbmiSave.TabIndex = 39
        Me.rbmiSave.Text = "Save"
        Me.rbmiSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbmiSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PictureBox50
        '
        Me.PictureBox50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox50.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox50.BackgroundImage = CType(resources.GetObject("PictureBox50.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox50.ErrorImage = Nothing
        Me.PictureBox50.InitialImage = Nothing
        Me.PictureBox50.Location = New System.Drawing.Point(150, 0)
        Me.PictureBox50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox50.Name = "PictureBox50"
        Me.PictureBox50.Size = New System.Drawing.Size(3, 105)
        Me.PictureBox50.TabIndex = 21
        Me.PictureBox50.TabStop = False
        '
        'PictureBox61
        '
        Me.PictureBox61.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox61.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox61.BackgroundImage = CType(resources.GetObject("PictureBox61.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox61.ErrorImage = Nothing
        Me.PictureBox61.InitialImage = Nothing
        Me.PictureBox61.Location = New System.Drawing.Point(150, 105)
        Me.PictureBox61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox61.Name = "PictureBox61"
        Me.PictureBox61.Size = New System.Drawing.Size(3, 19)
        Me.PictureBox61.TabIndex = 22
        Me.PictureBox61.TabStop = False
        '
        'Panel25
        '
        Me.Panel25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel25.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Panel25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel25.Controls.Add(Me.TableLayoutPanel33)
        Me.Panel25.Location = New System.Drawing.Point(72, -1)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(1223, 30)
        Me.Panel25.TabIndex = 10
        '
        'TableLayoutPanel33
        '
        Me.TableLayoutPanel33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel33.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel33.ColumnCount = 4
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel33.Controls.Add(Me.rbHelpAbout, 1, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.rbRODesign2, 0, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.rbOnlineHelp, 2, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.rbDesignGuidelines, 3, 0)
        Me.TableLayoutPanel33.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel33.Location = New System.Drawing.Point(1, 0)
        Me.TableLayoutPanel33.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel33.Name = "TableLayoutPanel33"
        Me.TableLayoutPanel33.RowCount = 1
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel33.Size = New System.Drawing.Size(1221, 30)
        Me.TableLayoutPanel33.TabIndex = 17054
        '
        'rbHelpAbout
        '
        Me.rbHelpAbout.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbHelpAbout.AutoSize = True
        Me.rbHelpAbout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbHelpAbout.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbHelpAbout.FlatAppearance.BorderSize = 0
        Me.rbHelpAbout.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbHelpAbout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbHelpAbout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbHelpAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbHelpAbout.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHelpAbout.ForeColor = System.Drawing.Color.White
        Me.rbHelpAbout.Location = New System.Drawing.Point(109, 4)
        Me.rbHelpAbout.Margin = New System.Windows.Forms.Padding(4)
        Me.rbHelpAbout.Name = "rbHelpAbout"
        Me.rbHelpAbout.Size = New System.Drawing.Size(200, 27)
        Me.rbHelpAbout.TabIndex = 1063
        Me.rbHelpAbout.Text = "About MelriTix-2017"
        Me.rbHelpAbout.UseCompatibleTextRendering = True
        Me.rbHelpAbout.UseVisualStyleBackColor = True
        '
        'rbRODesign2
        '
        Me.rbRODesign2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbRODesign2.AutoSize = True
        Me.rbRODesign2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbRODesign2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbRODesign2.FlatAppearance.BorderSize = 0
        Me.rbRODesign2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbRODesign2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbRODesign2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbRODesign2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbRODesign2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRODesign2.ForeColor = System.Drawing.Color.White
        Me.rbRODesign2.Location = New System.Drawing.Point(4, 4)
        Me.rbRODesign2.Margin = New System.Windows.Forms.Padding(4)
        Me.rbRODesign2.Name = "rbRODesign2"
        Me.rbRODesign2.Size = New System.Drawing.Size(97, 27)
        Me.rbRODesign2.TabIndex = 13
        Me.rbRODesign2.Text = "RO Design"
        Me.rbRODesign2.UseCompatibleTextRendering = True
        Me.rbRODesign2.UseVisualStyleBackColor = True
        Me.rbRODesign2.Visible = False
        '
        'rbOnlineHelp
        '
        Me.rbOnlineHelp.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbOnlineHelp.AutoSize = True
        Me.rbOnlineHelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbOnlineHelp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbOnlineHelp.FlatAppearance.BorderSize = 0
        Me.rbOnlineHelp.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbOnlineHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbOnlineHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbOnlineHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbOnlineHelp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbOnlineHelp.ForeColor = System.Drawing.Color.White
        Me.rbOnlineHelp.Location = New System.Drawing.Point(317, 4)
        Me.rbOnlineHelp.Margin = New System.Windows.Forms.Padding(4)
        Me.rbOnlineHelp.Name = "rbOnlineHelp"
        Me.rbOnlineHelp.Size = New System.Drawing.Size(107, 27)
        Me.rbOnlineHelp.TabIndex = 1064
        Me.rbOnlineHelp.Text = "Online Help"
        Me.rbOnlineHelp.UseCompatibleTextRendering = True
        Me.rbOnlineHelp.UseVisualStyleBackColor = True
        '
        'rbDesignGuidelines
        '
        Me.rbDesignGuidelines.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDesignGuidelines.AutoSize = True
        Me.rbDesignGuidelines.Cursor = System.Windows.Forms.Cursors.Hand
        Me.rbDesignGuidelines.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbDesignGuidelines.FlatAppearance.BorderSize = 0
        Me.rbDesignGuidelines.FlatAppearance.CheckedBackColor = System.Drawing.Color.Transparent
        Me.rbDesignGuidelines.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.rbDesignGuidelines.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.rbDesignGuidelines.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbDesignGuidelines.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDesignGuidelines.ForeColor = System.Drawing.Color.White
        Me.rbDesignGuidelines.Location = New System.Drawing.Point(432, 4)
        Me.rbDesignGuidelines.Margin = New System.Windows.Forms.Padding(4)
        Me.rbDesignGuidelines.Name = "rbDesignGuidelines"
        Me.rbDesignGuidelines.Size = New System.Drawing.Size(158, 27)
        Me.rbDesignGuidelines.TabIndex = 1065
        Me.rbDesignGuidelines.Text = "Design Guidelines"
        Me.rbDesignGuidelines.UseCompatibleTextRendering = True
        Me.rbDesignGuidelines.UseVisualStyleBackColor = True
        '
        'TabControl2
        '
        Me.TabControl2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl2.Controls.Add(Me.tpAnalysisRibbon)
        Me.TabControl2.Controls.Add(Me.tpDesignRibbon)
        Me.TabControl2.Controls.Add(Me.tpCalculationRibbon)
        Me.TabControl2.Controls.Add(Me.tpPostTreatmentRibbon)
        Me.TabControl2.Controls.Add(Me.tpHelpRibbon)
        Me.TabControl2.Font = New System.Drawing.Font("Verdana", 6.0!)
        Me.TabControl2.ItemSize = New System.Drawing.Size(0, 20)
        Me.TabControl2.Location = New System.Drawing.Point(162, 31)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(1138, 150)
        Me.TabControl2.TabIndex = 8
        '
        'tpAnalysisRibbon
        '
        Me.tpAnalysisRibbon.BackgroundImage = My.Resources.Resources.big
        Me.tpAnalysisRibbon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpAnalysisRibbon.Controls.Add(Me.TableLayoutPanel16)
        Me.tpAnalysisRibbon.Location = New System.Drawing.Point(4, 21)
        Me.tpAnalysisRibbon.Margin = New System.Windows.Forms.Padding(4)
        Me.tpAnalysisRibbon.Name = "tpAnalysisRibbon"
        Me.tpAnalysisRibbon.Padding = New System.Windows.Forms.Padding(4)
        Me.tpAnalysisRibbon.Size = New System.Drawing.Size(1130, 125)
        Me.tpAnalysisRibbon.TabIndex = 0
        Me.tpAnalysisRibbon.Text = "Analysis"
        Me.tpAnalysisRibbon.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel16.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TableLayoutPanel16.ColumnCount = 5
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel16.Controls.Add(Me.Label97, 4, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.tlpPanelAnalysisSave, 2, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.PictureBox94, 3, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.rbpAnalysisSave, 2, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.tlpPanelAnalysisOptions, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.PictureBox95, 1, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.PictureBox19, 3, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.rbpAnaOptions, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.PictureBox20, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.rbAna_StandardCalculator, 5, 0)
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(6, -1)
        Me.TableLayoutPanel16.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(1116, 124)
        Me.TableLayoutPanel16.TabIndex = 1
        '
        'Label97
        '
        Me.Label97.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label97.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(554, 105)
        Me.Label97.Margin = New System.Windows.Forms.Padding(0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(562, 19)
        Me.Label97.TabIndex = 115
        '
        'tlpPanelAnalysisSave
        '
        Me.tlpPanelAnalysisSave.AutoSize = True
        Me.tlpPanelAnalysisSave.BackColor = System.Drawing.Color.Transparent
        Me.tlpPanelAnalysisSave.ColumnCount = 2
        Me.tlpPanelAnalysisSave.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpPanelAnalysisSave.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpPanelAnalysisSave.Controls.Add(Me.TableLayoutPanel35, 1, 0)
        Me.tlpPanelAnalysisSave.Controls.Add(Me.TableLayoutPanel36, 0, 0)
        Me.tlpPanelAnalysisSave.Location = New System.Drawing.Point(193, 4)
        Me.tlpPanelAnalysisSave.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPanelAnalysisSave.Name = "tlpPanelAnalysisSave"
        Me.tlpPanelAnalysisSave.RowCount = 1
        Me.tlpPanelAnalysisSave.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPanelAnalysisSave.Size = New System.Drawing.Size(346, 86)
        Me.tlpPanelAnalysisSave.TabIndex = 29
        '
        'TableLayoutPanel35
        '
        Me.TableLayoutPanel35.AutoSize = True
        Me.TableLayoutPanel35.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel35.ColumnCount = 5
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel35.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel35.Controls.Add(Me.rbResetAnalysis, 0, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.rbAS_Print, 1, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.rbAnaPrint, 4, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.rbAS_Save, 3, 1)
        Me.TableLayoutPanel35.Controls.Add(Me.rbASApply, 2, 1)
        Me.TableLayoutPanel35.Location = New System.Drawing.Point(112, 4)
        Me.TableLayoutPanel35.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel35.Name = "TableLayoutPanel35"
        Me.TableLayoutPanel35.RowCount = 2
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel35.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.TableLayoutPanel35.Size = New System.Drawing.Size(230, 55)
        Me.TableLayoutPanel35.TabIndex = 26
        '
        'rbResetAnalysis
        '
        Me.rbResetAnalysis.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbResetAnalysis.AutoSize = True
        Me.rbResetAnalysis.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbResetAnalysis.FlatAppearance.BorderSize = 0
        Me.rbResetAnalysis.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbResetAnalysis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbResetAnalysis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbResetAnalysis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbResetAnalysis.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbResetAnalysis.ForeColor = System.Drawing.Color.Black
        Me.rbResetAnalysis.Image = My.Resources.Resources.IMSD_Ana_Reset
        Me.rbResetAnalysis.Location = New System.Drawing.Point(0, 0)
        Me.rbResetAnalysis.Margin = New System.Windows.Forms.Padding(0)
        Me.rbResetAnalysis.Name = "rbResetAnalysis"
        Me.rbResetAnalysis.Size = New System.Drawing.Size(49, 55)
        Me.rbResetAnalysis.TabIndex = 37
        Me.rbResetAnalysis.Text = "Reset"
        Me.rbResetAnalysis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbResetAnalysis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbAnaPrint
        '
        Me.rbAnaPrint.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAnaPrint.AutoSize = True
        Me.rbAnaPrint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbAnaPrint.FlatAppearance.BorderSize = 0
        Me.rbAnaPrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAnaPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAnaPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAnaPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbAnaPrint.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbAnaPrint.ForeColor = System.Drawing.Color.Black
        Me.rbAnaPrint.Image = My.Resources.Resources.IMSD_Ana_Print
        Me.rbAnaPrint.Location = New System.Drawing.Point(187, 0)
        Me.rbAnaPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.rbAnaPrint.Name = "rbAnaPrint"
        Me.rbAnaPrint.Size = New System.Drawing.Size(43, 55)
        Me.rbAnaPrint.TabIndex = 38
        Me.rbAnaPrint.Text = "Print"
        Me.rbAnaPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbAnaPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.rbAnaPrint.Visible = False
        '
        'PictureBox94
        '
        Me.PictureBox94.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.PictureBox94.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox94.BackgroundImage = My.Resources.Resources.icon_seprator
        Me.PictureBox94.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox94.ErrorImage = Nothing
        Me.PictureBox94.InitialImage = Nothing
        Me.PictureBox94.Location = New System.Drawing.Point(547, 105)
        Me.PictureBox94.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox94.Name = "PictureBox94"
        Me.PictureBox94.Size = New System.Drawing.Size(3, 19)
        Me.PictureBox94.TabIndex = 42
        Me.PictureBox94.TabStop = False
        '
        'rbpAnalysisSave
        '
        Me.rbpAnalysisSave.AutoSize = True
        Me.rbpAnalysisSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.rbpAnalysisSave.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbpAnalysisSave.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpAnalysisSave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.rbpAnalysisSave.Location = New System.Drawing.Point(189, 105)
        Me.rbpAnalysisSave.Margin = New System.Windows.Forms.Padding(0)
        Me.rbpAnalysisSave.Name = "rbpAnalysisSave"
        Me.rbpAnalysisSave.Size = New System.Drawing.Size(354, 19)
        Me.rbpAnalysisSave.TabIndex = 2
        Me.rbpAnalysisSave.Text = "Analysis file"
        Me.rbpAnalysisSave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpPanelAnalysisOptions
        '
        Me.tlpPanelAnalysisOptions.AutoSize = True
        Me.tlpPanelAnalysisOptions.BackColor = System.Drawing.Color.Transparent
        Me.tlpPanelAnalysisOptions.ColumnCount = 3
        Me.tlpPanelAnalysisOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpPanelAnalysisOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpPanelAnalysisOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.tlpPanelAnalysisOptions.Controls.Add(Me.rbPlantData, 2, 1)
        Me.tlpPanelAnalysisOptions.Controls.Add(Me.rbCustomIon, 0, 1)
        Me.tlpPanelAnalysisOptions.Controls.Add(Me.rbMultipleAnalysis, 1, 1)
        Me.tlpPanelAnalysisOptions.Location = New System.Drawing.Point(4, 4)
        Me.tlpPanelAnalysisOptions.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPanelAnalysisOptions.Name = "tlpPanelAnalysisOptions"
        Me.tlpPanelAnalysisOptions.RowCount = 2
        Me.tlpPanelAnalysisOptions.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPanelAnalysisOptions.RowStyles.Add(New System.Windows.Forms.RowStyle)
        Me.tlpPanelAnalysisOptions.Size = New System.Drawing.Size(170, 68)
        Me.tlpPanelAnalysisOptions.TabIndex = 28
        '
        'rbPlantData
        '
        Me.rbPlantData.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPlantData.AutoSize = True
    End Sub

End Class
