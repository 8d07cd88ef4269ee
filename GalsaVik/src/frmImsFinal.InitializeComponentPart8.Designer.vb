Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart8()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'tbCo3PpmCaCO3
        '
        Me.tbCo3PpmCaCO3.mcMonthCalender = Nothing
        Me.tbCo3PpmCaCO3.Min = CType(0, Double)
        Me.tbCo3PpmCaCO3.Name = "tbCo3PpmCaCO3"
        Me.tbCo3PpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbCo3PpmCaCO3.PreClickValidationPassed = False
        Me.tbCo3PpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbCo3PpmCaCO3.ResetValueAfterMessage = True
        Me.tbCo3PpmCaCO3.ReverseMax = False
        Me.tbCo3PpmCaCO3.ShowMaxError = True
        Me.tbCo3PpmCaCO3.ShowMinError = True
        Me.tbCo3PpmCaCO3.Size = New System.Drawing.Size(77, 21)
        Me.tbCo3PpmCaCO3.TabIndex = 1044
        Me.tbCo3PpmCaCO3.Tag = "Temp_Val"
        Me.tbCo3PpmCaCO3.Text = "0.0"
        Me.tbCo3PpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCo3PpmCaCO3.Value = CType(0, Double)
        Me.tbCo3PpmCaCO3.Visible = False
        '
        'pnlMultipleAnalysis
        '
        Me.pnlMultipleAnalysis.BackColor = System.Drawing.Color.Transparent
        Me.pnlMultipleAnalysis.BackgroundImage = My.Resources.Resources.Multiple_Analysis_bg_Updated
        Me.pnlMultipleAnalysis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlMultipleAnalysis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMultipleAnalysis.Controls.Add(Me.lblMARemove)
        Me.pnlMultipleAnalysis.Controls.Add(Me.lblMAAdd)
        Me.pnlMultipleAnalysis.Controls.Add(Me.pbMARemove)
        Me.pnlMultipleAnalysis.Controls.Add(Me.pbMAAdd)
        Me.pnlMultipleAnalysis.Controls.Add(Me.Label8)
        Me.pnlMultipleAnalysis.Controls.Add(Me.lblMATotalFlow)
        Me.pnlMultipleAnalysis.Controls.Add(Me.DataGridView1)
        Me.pnlMultipleAnalysis.ForeColor = System.Drawing.Color.White
        Me.pnlMultipleAnalysis.Location = New System.Drawing.Point(576, 63)
        Me.pnlMultipleAnalysis.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlMultipleAnalysis.Name = "pnlMultipleAnalysis"
        Me.pnlMultipleAnalysis.Size = New System.Drawing.Size(659, 274)
        Me.pnlMultipleAnalysis.TabIndex = 104
        Me.pnlMultipleAnalysis.Visible = False
        '
        'lblMARemove
        '
        Me.lblMARemove.AutoSize = True
        Me.lblMARemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMARemove.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMARemove.Location = New System.Drawing.Point(166, 7)
        Me.lblMARemove.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMARemove.Name = "lblMARemove"
        Me.lblMARemove.Size = New System.Drawing.Size(76, 18)
        Me.lblMARemove.TabIndex = 1066
        Me.lblMARemove.Text = "Remove"
        '
        'lblMAAdd
        '
        Me.lblMAAdd.AutoSize = True
        Me.lblMAAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMAAdd.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMAAdd.Location = New System.Drawing.Point(57, 7)
        Me.lblMAAdd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMAAdd.Name = "lblMAAdd"
        Me.lblMAAdd.Size = New System.Drawing.Size(40, 18)
        Me.lblMAAdd.TabIndex = 1065
        Me.lblMAAdd.Text = "Add"
        '
        'pbMARemove
        '
        Me.pbMARemove.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMARemove.Image = My.Resources.Resources.RemoveIcon
        Me.pbMARemove.Location = New System.Drawing.Point(125, 1)
        Me.pbMARemove.Margin = New System.Windows.Forms.Padding(4)
        Me.pbMARemove.Name = "pbMARemove"
        Me.pbMARemove.Size = New System.Drawing.Size(41, 29)
        Me.pbMARemove.TabIndex = 1059
        Me.pbMARemove.TabStop = False
        '
        'pbMAAdd
        '
        Me.pbMAAdd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMAAdd.Image = My.Resources.Resources.AddIcon
        Me.pbMAAdd.Location = New System.Drawing.Point(15, 1)
        Me.pbMAAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.pbMAAdd.Name = "pbMAAdd"
        Me.pbMAAdd.Size = New System.Drawing.Size(41, 29)
        Me.pbMAAdd.TabIndex = 1058
        Me.pbMAAdd.TabStop = False
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(498, 246)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 22)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Entries:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMATotalFlow
        '
        Me.lblMATotalFlow.Location = New System.Drawing.Point(40, 246)
        Me.lblMATotalFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMATotalFlow.Name = "lblMATotalFlow"
        Me.lblMATotalFlow.Size = New System.Drawing.Size(321, 22)
        Me.lblMATotalFlow.TabIndex = 5
        Me.lblMATotalFlow.Text = "Total flow:"
        Me.lblMATotalFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.LightGray
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridView1.ColumnHeadersHeight = 26
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmnBlank, Me.clmnAnalysisFile, Me.clmnFlow, Me.colUnit, Me.clmnPercentage})
        Me.DataGridView1.GridColor = System.Drawing.Color.Silver
        Me.DataGridView1.Location = New System.Drawing.Point(0, 35)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidth = 26
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridView1.RowTemplate.Height = 26
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView1.Size = New System.Drawing.Size(657, 203)
        Me.DataGridView1.TabIndex = 0
        Me.DataGridView1.TabStop = False
        '
        'clmnBlank
        '
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle23.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle23.NullValue = False
        Me.clmnBlank.DefaultCellStyle = DataGridViewCellStyle23
        Me.clmnBlank.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.clmnBlank.HeaderText = ""
        Me.clmnBlank.Name = "clmnBlank"
        Me.clmnBlank.Width = 30
        '
        'clmnAnalysisFile
        '
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clmnAnalysisFile.DefaultCellStyle = DataGridViewCellStyle35
        Me.clmnAnalysisFile.HeaderText = "Analysis file name"
        Me.clmnAnalysisFile.Name = "clmnAnalysisFile"
        Me.clmnAnalysisFile.ReadOnly = True
        Me.clmnAnalysisFile.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clmnAnalysisFile.Width = 225
        '
        'clmnFlow
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.clmnFlow.DefaultCellStyle = DataGridViewCellStyle39
        Me.clmnFlow.HeaderText = "Flow"
        Me.clmnFlow.Name = "clmnFlow"
        Me.clmnFlow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clmnFlow.Width = 90
        '
        'colUnit
        '
        Me.colUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.colUnit.HeaderText = "Flow unit"
        Me.colUnit.Items.AddRange(New Object() {"gpm", "gpd", "migd", "mgd", "m3/h", "m3/d", "mld"})
        Me.colUnit.Name = "colUnit"
        Me.colUnit.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.colUnit.Width = 80
        '
        'clmnPercentage
        '
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.clmnPercentage.DefaultCellStyle = DataGridViewCellStyle33
        Me.clmnPercentage.HeaderText = "Percentage"
        Me.clmnPercentage.Name = "clmnPercentage"
        Me.clmnPercentage.ReadOnly = True
        Me.clmnPercentage.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.clmnPercentage.Width = 80
        '
        'tlpAnaInput
        '
        Me.tlpAnaInput.BackColor = System.Drawing.Color.DodgerBlue
        Me.tlpAnaInput.ColumnCount = 9
        Me.tlpAnaInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 91.0!))
        Me.tlpAnaInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 284.0!))
        Me.tlpAnaInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 144.0!))
        Me.tlpAnaInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 167.0!))
        Me.tlpAnaInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 172.0!))
        Me.tlpAnaInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 228.0!))
        Me.tlpAnaInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.tlpAnaInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 55.0!))
        Me.tlpAnaInput.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 102.0!))
        Me.tlpAnaInput.Controls.Add(Me.tbFeedWaterTemp, 7, 0)
        Me.tlpAnaInput.Controls.Add(Me.tbCalculatedBy, 3, 0)
        Me.tlpAnaInput.Controls.Add(Me.lblProject, 0, 0)
        Me.tlpAnaInput.Controls.Add(Me.tbProjectName, 1, 0)
        Me.tlpAnaInput.Controls.Add(Me.lblCalculatedBy, 2, 0)
        Me.tlpAnaInput.Controls.Add(Me.lblFeedWaterType, 4, 0)
        Me.tlpAnaInput.Controls.Add(Me.cmbFeedWater, 5, 0)
        Me.tlpAnaInput.Controls.Add(Me.cmbTempUnit, 8, 0)
        Me.tlpAnaInput.Controls.Add(Me.lblTemp, 6, 0)
        Me.tlpAnaInput.Location = New System.Drawing.Point(-1, -75)
        Me.tlpAnaInput.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpAnaInput.Name = "tlpAnaInput"
        Me.tlpAnaInput.RowCount = 1
        Me.tlpAnaInput.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpAnaInput.Size = New System.Drawing.Size(1318, 34)
        Me.tlpAnaInput.TabIndex = 44
        '
        'tbFeedWaterTemp
        '
        Me.tbFeedWaterTemp.AllowAboveMaximum = False
        Me.tbFeedWaterTemp.AllowBelowMinimum = False
        Me.tbFeedWaterTemp.AllowBlank = False
        Me.tbFeedWaterTemp.AllowDecimal = False
        Me.tbFeedWaterTemp.AllowNegative = False
        Me.tbFeedWaterTemp.BackColor = System.Drawing.Color.White
        Me.tbFeedWaterTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFeedWaterTemp.CommaAsDecimal = False
        Me.tbFeedWaterTemp.DecimalPlaces = 0
        Me.tbFeedWaterTemp.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFeedWaterTemp.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFeedWaterTemp.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbFeedWaterTemp.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbFeedWaterTemp.FixedDecimal = True
        Me.tbFeedWaterTemp.Flashing = False
        Me.tbFeedWaterTemp.FlashSecs = 5
        Me.tbFeedWaterTemp.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFeedWaterTemp.ForeColor = System.Drawing.Color.Black
        Me.tbFeedWaterTemp.frmLeft = Nothing
        Me.tbFeedWaterTemp.frmRight = Nothing
        Me.tbFeedWaterTemp.gbCalcResult = Nothing
        Me.tbFeedWaterTemp.IsCalculated = False
        Me.tbFeedWaterTemp.IsNumeric = True
        Me.tbFeedWaterTemp.IsPermDisabled = False
        Me.tbFeedWaterTemp.IsPrimary = False
        Me.tbFeedWaterTemp.Location = New System.Drawing.Point(1165, 4)
        Me.tbFeedWaterTemp.Margin = New System.Windows.Forms.Padding(4)
        Me.tbFeedWaterTemp.Max = 999999.0R
        Me.tbFeedWaterTemp.Max2 = 1.7976931348623157E+308R
        Me.tbFeedWaterTemp.Max3 = 1.7976931348623157E+308R
        Me.tbFeedWaterTemp.mcMonthCalender = Nothing
        Me.tbFeedWaterTemp.Min = CType(0, Double)
        Me.tbFeedWaterTemp.Name = "tbFeedWaterTemp"
        Me.tbFeedWaterTemp.NormalForeColor = System.Drawing.Color.Black
        Me.tbFeedWaterTemp.PreClickValidationPassed = False
        Me.tbFeedWaterTemp.ReferenceTextBoxes = Nothing
        Me.tbFeedWaterTemp.ResetValueAfterMessage = True
        Me.tbFeedWaterTemp.ReverseMax = False
        Me.tbFeedWaterTemp.ShowMaxError = True
        Me.tbFeedWaterTemp.ShowMinError = True
        Me.tbFeedWaterTemp.Size = New System.Drawing.Size(47, 21)
        Me.tbFeedWaterTemp.TabIndex = 107
        Me.tbFeedWaterTemp.Text = "0"
        Me.tbFeedWaterTemp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFeedWaterTemp.Value = CType(0, Double)
        '
        'tbCalculatedBy
        '
        Me.tbCalculatedBy.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCalculatedBy.Location = New System.Drawing.Point(523, 4)
        Me.tbCalculatedBy.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCalculatedBy.Name = "tbCalculatedBy"
        Me.tbCalculatedBy.Size = New System.Drawing.Size(157, 21)
        Me.tbCalculatedBy.TabIndex = 102
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProject.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.ForeColor = System.Drawing.Color.White
        Me.lblProject.Location = New System.Drawing.Point(4, 0)
        Me.lblProject.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(83, 34)
        Me.lblProject.TabIndex = 0
        Me.lblProject.Text = "Project :"
        Me.lblProject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbProjectName
        '
        Me.tbProjectName.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProjectName.Location = New System.Drawing.Point(95, 4)
        Me.tbProjectName.Margin = New System.Windows.Forms.Padding(4)
        Me.tbProjectName.Name = "tbProjectName"
        Me.tbProjectName.Size = New System.Drawing.Size(275, 21)
        Me.tbProjectName.TabIndex = 100
        Me.tbProjectName.Tag = "Project_Name"
        '
        'lblCalculatedBy
        '
        Me.lblCalculatedBy.AutoSize = True
        Me.lblCalculatedBy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblCalculatedBy.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalculatedBy.ForeColor = System.Drawing.Color.White
        Me.lblCalculatedBy.Location = New System.Drawing.Point(379, 0)
        Me.lblCalculatedBy.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalculatedBy.Name = "lblCalculatedBy"
        Me.lblCalculatedBy.Size = New System.Drawing.Size(136, 34)
        Me.lblCalculatedBy.TabIndex = 101
        Me.lblCalculatedBy.Text = "Calculated by :"
        Me.lblCalculatedBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFeedWaterType
        '
        Me.lblFeedWaterType.AutoSize = True
        Me.lblFeedWaterType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblFeedWaterType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeedWaterType.ForeColor = System.Drawing.Color.White
        Me.lblFeedWaterType.Location = New System.Drawing.Point(690, 0)
        Me.lblFeedWaterType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFeedWaterType.Name = "lblFeedWaterType"
        Me.lblFeedWaterType.Size = New System.Drawing.Size(164, 34)
        Me.lblFeedWaterType.TabIndex = 103
        Me.lblFeedWaterType.Text = "Feed Water Type :"
        Me.lblFeedWaterType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbFeedWater
        '
        Me.cmbFeedWater.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFeedWater.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFeedWater.FormattingEnabled = True
        Me.cmbFeedWater.Items.AddRange(New Object() {"Well Water", "      Surface Water", "RO Permeate", "      Sea Water-Open Intake", "      Sea Water-Well", "Waste Water", "" & Global.Microsoft.VisualBasic.ChrW(9) & "" & Global.Microsoft.VisualBasic.ChrW(9) & ""})
        Me.cmbFeedWater.Location = New System.Drawing.Point(862, 4)
        Me.cmbFeedWater.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFeedWater.Name = "cmbFeedWater"
        Me.cmbFeedWater.Size = New System.Drawing.Size(217, 21)
        Me.cmbFeedWater.TabIndex = 104
        '
        'cmbTempUnit
        '
        Me.cmbTempUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempUnit.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTempUnit.FormattingEnabled = True
        Me.cmbTempUnit.Items.AddRange(New Object() {"°C", "°F"})
        Me.cmbTempUnit.Location = New System.Drawing.Point(1220, 4)
        Me.cmbTempUnit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbTempUnit.Name = "cmbTempUnit"
        Me.cmbTempUnit.Size = New System.Drawing.Size(54, 20)
        Me.cmbTempUnit.TabIndex = 105
        '
        'lblTemp
        '
        Me.lblTemp.AutoSize = True
        Me.lblTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTemp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemp.ForeColor = System.Drawing.Color.White
        Me.lblTemp.Location = New System.Drawing.Point(1090, 0)
        Me.lblTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTemp.Name = "lblTemp"
        Me.lblTemp.Size = New System.Drawing.Size(67, 34)
        Me.lblTemp.TabIndex = 106
        Me.lblTemp.Text = "Temp :"
        Me.lblTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpDesign
        '
        Me.tpDesign.BackColor = System.Drawing.Color.Transparent
        Me.tpDesign.BackgroundImage = My.Resources.Resources.BG2560_x_1440_px_Final
        Me.tpDesign.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpDesign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDesign.Controls.Add(Me.pnlCalculation)
        Me.tpDesign.Controls.Add(Me.pnlDesignScreenWarnings)
        Me.tpDesign.Controls.Add(Me.lblCalcIonicStrength)
        Me.tpDesign.Controls.Add(Me.lblERDType)
        Me.tpDesign.Controls.Add(Me.tbTotalRawWaterFlow)
        Me.tpDesign.Controls.Add(Me.gbCalculationResult)
        Me.tpDesign.Controls.Add(Me.gbERD)
        Me.tpDesign.Controls.Add(Me.lblTotRawWaterFlowUnit)
        Me.tpDesign.Controls.Add(Me.lblTotFeedFlow)
        Me.tpDesign.Controls.Add(Me.gbSystem)
        Me.tpDesign.Controls.Add(Me.gbTrains)
        Me.tpDesign.Controls.Add(Me.tbCalcIonicStrength)
        Me.tpDesign.Controls.Add(Me.lblCalcResultFluxUnit)
        Me.tpDesign.Controls.Add(Me.lblNumberOfTrainsPass2)
        Me.tpDesign.Controls.Add(Me.lblNumberOfTrainsPass1)
        Me.tpDesign.Controls.Add(Me.gbSystemSpecs)
        Me.tpDesign.Controls.Add(Me.cmbCalcuResultFlowUnit)
        Me.tpDesign.Controls.Add(Me.tbTrainsCountPass2)
        Me.tpDesign.Controls.Add(Me.tbTrainsCountPass1)
        Me.tpDesign.Controls.Add(Me.PictureBox7)
        Me.tpDesign.Controls.Add(Me.lblCalcResultPressureUnit)
        Me.tpDesign.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpDesign.Location = New System.Drawing.Point(4, 29)
        Me.tpDesign.Margin = New System.Windows.Forms.Padding(4)
        Me.tpDesign.Name = "tpDesign"
        Me.tpDesign.Padding = New System.Windows.Forms.Padding(4)
        Me.tpDesign.Size = New System.Drawing.Size(1288, 716)
        Me.tpDesign.TabIndex = 4
        Me.tpDesign.Text = "Design"
        '
        'pnlCalculation
        '
        Me.pnlCalculation.BackColor = System.Drawing.Color.Transparent
        Me.pnlCalculation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlCalculation.Controls.Add(Me.ImsTextBox1)
        Me.pnlCalculation.Controls.Add(Me.PictureBox2)
        Me.pnlCalculation.Controls.Add(Me.lblCalCounter)
        Me.pnlCalculation.Controls.Add(Me.lblCalcStageNo)
        Me.pnlCalculation.Controls.Add(Me.lblCalEleNo)
        Me.pnlCalculation.Controls.Add(Me.lblPassNo)
        Me.pnlCalculation.Location = New System.Drawing.Point(913, 214)
        Me.pnlCalculation.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCalculation.Name = "pnlCalculation"
        Me.pnlCalculation.Size = New System.Drawing.Size(367, 62)
        Me.pnlCalculation.TabIndex = 17054
        Me.pnlCalculation.Visible = False
        '
        'ImsTextBox1
        '
        Me.ImsTextBox1.AllowAboveMaximum = False
        Me.ImsTextBox1.AllowBelowMinimum = False
        Me.ImsTextBox1.AllowBlank = False
        Me.ImsTextBox1.AllowDecimal = False
        Me.ImsTextBox1.AllowNegative = False
        Me.ImsTextBox1.BackColor = System.Drawing.Color.White
        Me.ImsTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox1.CommaAsDecimal = False
        Me.ImsTextBox1.DecimalPlaces = 2
        Me.ImsTextBox1.Enabled = False
        Me.ImsTextBox1.ErrorForeColorMax = System.Drawing.Color.Red
        Me.ImsTextBox1.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.ImsTextBox1.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.ImsTextBox1.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.ImsTextBox1.FixedDecimal = True
        Me.ImsTextBox1.Flashing = False
        Me.ImsTextBox1.FlashSecs = 5
        Me.ImsTextBox1.ForeColor = System.Drawing.Color.Black
        Me.ImsTextBox1.frmLeft = Nothing
        Me.ImsTextBox1.frmRight = Nothing
        Me.ImsTextBox1.gbCalcResult = Nothing
        Me.ImsTextBox1.IsCalculated = False
        Me.ImsTextBox1.IsNumeric = True
        Me.ImsTextBox1.IsPermDisabled = False
        Me.ImsTextBox1.IsPrimary = False
        Me.ImsTextBox1.Location = New System.Drawing.Point(305, -12)
        Me.ImsTextBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.ImsTextBox1.Max = 999999.0R
        Me.ImsTextBox1.Max2 = 1.7976931348623157E+308R
        Me.ImsTextBox1.Max3 = 1.7976931348623157E+308R
        Me.ImsTextBox1.mcMonthCalender = Nothing
        Me.ImsTextBox1.Min = -9999.0R
        Me.ImsTextBox1.Name = "ImsTextBox1"
        Me.ImsTextBox1.NormalForeColor = System.Drawing.Color.Black
        Me.ImsTextBox1.PreClickValidationPassed = False
        Me.ImsTextBox1.ReferenceTextBoxes = Nothing
        Me.ImsTextBox1.ResetValueAfterMessage = True
        Me.ImsTextBox1.ReverseMax = False
        Me.ImsTextBox1.ShowMaxError = True
        Me.ImsTextBox1.ShowMinError = True
        Me.ImsTextBox1.Size = New System.Drawing.Size(77, 21)
        Me.ImsTextBox1.TabIndex = 17054
        Me.ImsTextBox1.TabStop = False
        Me.ImsTextBox1.Tag = "Ionic_Strength"
        Me.ImsTextBox1.Text = "0.00"
        Me.ImsTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox1.Value = CType(0, Double)
        Me.ImsTextBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.Resources._130__1_
        Me.PictureBox2.Location = New System.Drawing.Point(139, 1)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(58, 59)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'lblCalCounter
        '
        Me.lblCalCounter.AutoSize = True
        Me.lblCalCounter.Location = New System.Drawing.Point(264, 42)
        Me.lblCalCounter.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalCounter.Name = "lblCalCounter"
        Me.lblCalCounter.Size = New System.Drawing.Size(57, 14)
        Me.lblCalCounter.TabIndex = 3
        Me.lblCalCounter.Text = "Label84"
        '
        'lblCalcStageNo
        '
        Me.lblCalcStageNo.AutoSize = True
        Me.lblCalcStageNo.Location = New System.Drawing.Point(264, 7)
        Me.lblCalcStageNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcStageNo.Name = "lblCalcStageNo"
        Me.lblCalcStageNo.Size = New System.Drawing.Size(57, 14)
        Me.lblCalcStageNo.TabIndex = 2
        Me.lblCalcStageNo.Text = "Label83"
        '
        'lblCalEleNo
        '
        Me.lblCalEleNo.AutoSize = True
        Me.lblCalEleNo.Location = New System.Drawing.Point(8, 42)
        Me.lblCalEleNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalEleNo.Name = "lblCalEleNo"
        Me.lblCalEleNo.Size = New System.Drawing.Size(57, 14)
        Me.lblCalEleNo.TabIndex = 1
        Me.lblCalEleNo.Text = "Label82"
        '
        'lblPassNo
        '
        Me.lblPassNo.AutoSize = True
        Me.lblPassNo.Location = New System.Drawing.Point(8, 7)
        Me.lblPassNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPassNo.Name = "lblPassNo"
        Me.lblPassNo.Size = New System.Drawing.Size(41, 14)
        Me.lblPassNo.TabIndex = 0
        Me.lblPassNo.Text = "Label"
        '
        'pnlDesignScreenWarnings
        '
        Me.pnlDesignScreenWarnings.AutoSize = True
        Me.pnlDesignScreenWarnings.BackgroundImage = My.Resources.Resources.warning_470_X_87px
        Me.pnlDesignScreenWarnings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlDesignScreenWarnings.Controls.Add(Me.LsLabel35)
        Me.pnlDesignScreenWarnings.Controls.Add(Me.tlpDesignScreenWarnings)
        Me.pnlDesignScreenWarnings.Location = New System.Drawing.Point(913, 459)
        Me.pnlDesignScreenWarnings.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlDesignScreenWarnings.Name = "pnlDesignScreenWarnings"
        Me.pnlDesignScreenWarnings.Size = New System.Drawing.Size(371, 168)
        Me.pnlDesignScreenWarnings.TabIndex = 17053
        Me.pnlDesignScreenWarnings.Visible = False
        '
        'LsLabel35
        '
        Me.LsLabel35.AutoSize = True
        Me.LsLabel35.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel35.ForeColor = System.Drawing.Color.White
        Me.LsLabel35.Location = New System.Drawing.Point(31, 8)
        Me.LsLabel35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel35.Name = "LsLabel35"
        Me.LsLabel35.Size = New System.Drawing.Size(86, 18)
        Me.LsLabel35.TabIndex = 1066
        Me.LsLabel35.Text = "Warning :"
        '
        'tlpDesignScreenWarnings
        '
        Me.tlpDesignScreenWarnings.AutoSize = True
        Me.tlpDesignScreenWarnings.BackColor = System.Drawing.Color.Transparent
        Me.tlpDesignScreenWarnings.ColumnCount = 1
        Me.tlpDesignScreenWarnings.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpDesignScreenWarnings.Controls.Add(Me.lblAntiscalentRequired, 0, 2)
        Me.tlpDesignScreenWarnings.Controls.Add(Me.lblDesignLimitsExceeded, 0, 1)
        Me.tlpDesignScreenWarnings.Controls.Add(Me.lblAntiscalentSupplier, 0, 3)
        Me.tlpDesignScreenWarnings.Controls.Add(Me.lblInterPassPumpHasbeenDisabled, 0, 0)
        Me.tlpDesignScreenWarnings.Location = New System.Drawing.Point(4, 37)
        Me.tlpDesignScreenWarnings.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpDesignScreenWarnings.Name = "tlpDesignScreenWarnings"
        Me.tlpDesignScreenWarnings.RowCount = 4
        Me.tlpDesignScreenWarnings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDesignScreenWarnings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDesignScreenWarnings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDesignScreenWarnings.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpDesignScreenWarnings.Size = New System.Drawing.Size(363, 127)
        Me.tlpDesignScreenWarnings.TabIndex = 17052
        '
        'lblAntiscalentRequired
        '
        Me.lblAntiscalentRequired.AutoSize = True
        Me.lblAntiscalentRequired.BackColor = System.Drawing.Color.Transparent
        Me.lblAntiscalentRequired.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAntiscalentRequired.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntiscalentRequired.ForeColor = System.Drawing.Color.Black
        Me.lblAntiscalentRequired.Location = New System.Drawing.Point(4, 51)
        Me.lblAntiscalentRequired.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntiscalentRequired.MaximumSize = New System.Drawing.Size(579, 39)
        Me.lblAntiscalentRequired.Name = "lblAntiscalentRequired"
        Me.lblAntiscalentRequired.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblAntiscalentRequired.Size = New System.Drawing.Size(173, 27)
        Me.lblAntiscalentRequired.TabIndex = 17049
        Me.lblAntiscalentRequired.Text = "• Anti Scalant required."
        Me.lblAntiscalentRequired.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAntiscalentRequired.Visible = False
        '
        'lblDesignLimitsExceeded
        '
        Me.lblDesignLimitsExceeded.AutoSize = True
        Me.lblDesignLimitsExceeded.BackColor = System.Drawing.Color.Transparent
        Me.lblDesignLimitsExceeded.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDesignLimitsExceeded.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignLimitsExceeded.ForeColor = System.Drawing.Color.Black
        Me.lblDesignLimitsExceeded.Location = New System.Drawing.Point(4, 24)
        Me.lblDesignLimitsExceeded.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDesignLimitsExceeded.MaximumSize = New System.Drawing.Size(579, 39)
        Me.lblDesignLimitsExceeded.Name = "lblDesignLimitsExceeded"
        Me.lblDesignLimitsExceeded.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblDesignLimitsExceeded.Size = New System.Drawing.Size(186, 27)
        Me.lblDesignLimitsExceeded.TabIndex = 115
        Me.lblDesignLimitsExceeded.Text = "• Design limits exceeded."
        Me.lblDesignLimitsExceeded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAntiscalentSupplier
        '
        Me.lblAntiscalentSupplier.AutoSize = True
        Me.lblAntiscalentSupplier.BackColor = System.Drawing.Color.Transparent
        Me.lblAntiscalentSupplier.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAntiscalentSupplier.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntiscalentSupplier.ForeColor = System.Drawing.Color.Black
        Me.lblAntiscalentSupplier.Location = New System.Drawing.Point(4, 78)
        Me.lblAntiscalentSupplier.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntiscalentSupplier.MaximumSize = New System.Drawing.Size(579, 39)
        Me.lblAntiscalentSupplier.Name = "lblAntiscalentSupplier"
        Me.lblAntiscalentSupplier.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblAntiscalentSupplier.Size = New System.Drawing.Size(225, 27)
        Me.lblAntiscalentSupplier.TabIndex = 17053
        Me.lblAntiscalentSupplier.Text = "• contact Anti Scalant supplier."
        Me.lblAntiscalentSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAntiscalentSupplier.Visible = False
        '
        'lblInterPassPumpHasbeenDisabled
        '
        Me.lblInterPassPumpHasbeenDisabled.AutoSize = True
        Me.lblInterPassPumpHasbeenDisabled.BackColor = System.Drawing.Color.Transparent
        Me.lblInterPassPumpHasbeenDisabled.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterPassPumpHasbeenDisabled.ForeColor = System.Drawing.Color.Black
        Me.lblInterPassPumpHasbeenDisabled.Location = New System.Drawing.Point(4, 0)
        Me.lblInterPassPumpHasbeenDisabled.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInterPassPumpHasbeenDisabled.MaximumSize = New System.Drawing.Size(579, 39)
        Me.lblInterPassPumpHasbeenDisabled.Name = "lblInterPassPumpHasbeenDisabled"
        Me.lblInterPassPumpHasbeenDisabled.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.lblInterPassPumpHasbeenDisabled.Size = New System.Drawing.Size(276, 24)
        Me.lblInterPassPumpHasbeenDisabled.TabIndex = 17052
        Me.lblInterPassPumpHasbeenDisabled.Text = "• Inter-pass pump has been disabled."
        Me.lblInterPassPumpHasbeenDisabled.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcIonicStrength
        '
        Me.lblCalcIonicStrength.AutoSize = True
        Me.lblCalcIonicStrength.Location = New System.Drawing.Point(472, 684)
        Me.lblCalcIonicStrength.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcIonicStrength.Name = "lblCalcIonicStrength"
        Me.lblCalcIonicStrength.Size = New System.Drawing.Size(95, 14)
        Me.lblCalcIonicStrength.TabIndex = 98
        Me.lblCalcIonicStrength.Text = "Ionic strength"
        Me.lblCalcIonicStrength.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalcIonicStrength.Visible = False
        '
        'lblERDType
        '
        Me.lblERDType.AutoSize = True
        Me.lblERDType.BackColor = System.Drawing.Color.Transparent
        Me.lblERDType.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERDType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.lblERDType.Location = New System.Drawing.Point(663, 681)
        Me.lblERDType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblERDType.Name = "lblERDType"
        Me.lblERDType.Size = New System.Drawing.Size(215, 17)
        Me.lblERDType.TabIndex = 2
        Me.lblERDType.Text = "Pressure/Work Exchanger"
        Me.lblERDType.Visible = False
        '
        'tbTotalRawWaterFlow
        '
        Me.tbTotalRawWaterFlow.AllowAboveMaximum = False
        Me.tbTotalRawWaterFlow.AllowBelowMinimum = False
        Me.tbTotalRawWaterFlow.AllowBlank = False
        Me.tbTotalRawWaterFlow.AllowDecimal = False
        Me.tbTotalRawWaterFlow.AllowNegative = False
        Me.tbTotalRawWaterFlow.BackColor = System.Drawing.Color.White
        Me.tbTotalRawWaterFlow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTotalRawWaterFlow.CommaAsDecimal = False
        Me.tbTotalRawWaterFlow.DecimalPlaces = 0
        Me.tbTotalRawWaterFlow.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTotalRawWaterFlow.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTotalRawWaterFlow.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbTotalRawWaterFlow.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbTotalRawWaterFlow.FixedDecimal = True
        Me.tbTotalRawWaterFlow.Flashing = False
        Me.tbTotalRawWaterFlow.FlashSecs = 5
        Me.tbTotalRawWaterFlow.ForeColor = System.Drawing.Color.Black
        Me.tbTotalRawWaterFlow.frmLeft = Nothing
        Me.tbTotalRawWaterFlow.frmRight = Nothing
        Me.tbTotalRawWaterFlow.gbCalcResult = Nothing
        Me.tbTotalRawWaterFlow.IsCalculated = False
        Me.tbTotalRawWaterFlow.IsNumeric = True
        Me.tbTotalRawWaterFlow.IsPermDisabled = False
        Me.tbTotalRawWaterFlow.IsPrimary = False
        Me.tbTotalRawWaterFlow.Location = New System.Drawing.Point(1178, 251)
        Me.tbTotalRawWaterFlow.Margin = New System.Windows.Forms.Padding(4)
        Me.tbTotalRawWaterFlow.Max = 999999.0R
        Me.tbTotalRawWaterFlow.Max2 = 1.7976931348623157E+308R
        Me.tbTotalRawWaterFlow.Max3 = 1.7976931348623157E+308R
        Me.tbTotalRawWaterFlow.mcMonthCalender = Nothing
        Me.tbTotalRawWaterFlow.Min = CType(0, Double)
        Me.tbTotalRawWaterFlow.Name = "tbTotalRawWaterFlow"
        Me.tbTotalRawWaterFlow.NormalForeColor = System.Drawing.Color.Black
        Me.tbTotalRawWaterFlow.PreClickValidationPassed = False
        Me.tbTotalRawWaterFlow.ReferenceTextBoxes = Nothing
        Me.tbTotalRawWaterFlow.ResetValueAfterMessage = True
        Me.tbTotalRawWaterFlow.ReverseMax = False
        Me.tbTotalRawWaterFlow.ShowMaxError = True
        Me.tbTotalRawWaterFlow.ShowMinError = True
        Me.tbTotalRawWaterFlow.Size = New System.Drawing.Size(82, 21)
        Me.tbTotalRawWaterFlow.TabIndex = 170
        Me.tbTotalRawWaterFlow.Text = "0"
        Me.tbTotalRawWaterFlow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTotalRawWaterFlow.Value = CType(0, Double)
        Me.tbTotalRawWaterFlow.Visible = False
        '
        'gbCalculationResult
        '
        Me.gbCalculationResult.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbCalculationResult.BackgroundImage = My.Resources.Resources.Calculation_Result
        Me.gbCalculationResult.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbCalculationResult.Controls.Add(Me.lblNote)
        Me.gbCalculationResult.Controls.Add(Me.LsLabel30)
        Me.gbCalculationResult.Controls.Add(Me.PictureBox9)
        Me.gbCalculationResult.Controls.Add(Me.LsLabel26)
        Me.gbCalculationResult.Controls.Add(Me.lblCalculationResults)
        Me.gbCalculationResult.Controls.Add(Me.lblCalcPermeateTotTDSUnit)
        Me.gbCalculationResult.Controls.Add(Me.Panel11)
        Me.gbCalculationResult.Controls.Add(Me.dgvCalculationResult)
        Me.gbCalculationResult.Controls.Add(Me.lblDesCCPPUnit)
        Me.gbCalculationResult.Controls.Add(Me.Panel2)
        Me.gbCalculationResult.Controls.Add(Me.tlpPerConc)
        Me.gbCalculationResult.Controls.Add(Me.tlpConcPara)
        Me.gbCalculationResult.Controls.Add(Me.tlpConcParameter)
        Me.gbCalculationResult.Location = New System.Drawing.Point(10, 277)
        Me.gbCalculationResult.Margin = New System.Windows.Forms.Padding(4)
        Me.gbCalculationResult.Name = "gbCalculationResult"
        Me.gbCalculationResult.Size = New System.Drawing.Size(886, 392)
        Me.gbCalculationResult.TabIndex = 4
        Me.gbCalculationResult.Visible = False
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.BackColor = System.Drawing.Color.Transparent
        Me.lblNote.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.ForeColor = System.Drawing.Color.White
        Me.lblNote.Location = New System.Drawing.Point(733, 5)
        Me.lblNote.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(139, 14)
        Me.lblNote.TabIndex = 17051
        Me.lblNote.Text = "(Flows are per vessel)"
        '
        'LsLabel30
        '
        Me.LsLabel30.AutoSize = True
        Me.LsLabel30.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LsLabel30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.LsLabel30.Location = New System.Drawing.Point(14, 285)
        Me.LsLabel30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel30.Name = "LsLabel30"
        Me.LsLabel30.Size = New System.Drawing.Size(322, 17)
        Me.LsLabel30.TabIndex = 17050
        Me.LsLabel30.Text = "Concentrate saturations and parameters"
        Me.LsLabel30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.Separator_Line
        Me.PictureBox9.Location = New System.Drawing.Point(14, 276)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(847, 5)
        Me.PictureBox9.TabIndex = 17049
        Me.PictureBox9.TabStop = False
        '
        'LsLabel26
        '
        Me.LsLabel26.AutoSize = True
        Me.LsLabel26.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LsLabel26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(11, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(137, Byte), Integer))
        Me.LsLabel26.Location = New System.Drawing.Point(14, 143)
        Me.LsLabel26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel26.Name = "LsLabel26"
        Me.LsLabel26.Size = New System.Drawing.Size(196, 17)
        Me.LsLabel26.TabIndex = 17048
        Me.LsLabel26.Text = "Permeate Concentration"
        Me.LsLabel26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalculationResults
        '
        Me.lblCalculationResults.AutoSize = True
        Me.lblCalculationResults.BackColor = System.Drawing.Color.Transparent
        Me.lblCalculationResults.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCalculationResults.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalculationResults.ForeColor = System.Drawing.Color.White
        Me.lblCalculationResults.Location = New System.Drawing.Point(13, 4)
        Me.lblCalculationResults.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalculationResults.Name = "lblCalculationResults"
        Me.lblCalculationResults.Size = New System.Drawing.Size(162, 18)
        Me.lblCalculationResults.TabIndex = 17047
        Me.lblCalculationResults.Text = "Calculation Results"
        Me.lblCalculationResults.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalcPermeateTotTDSUnit
        '
        Me.lblCalcPermeateTotTDSUnit.AutoSize = True
        Me.lblCalcPermeateTotTDSUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblCalcPermeateTotTDSUnit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblCalcPermeateTotTDSUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalcPermeateTotTDSUnit.Location = New System.Drawing.Point(809, 250)
        Me.lblCalcPermeateTotTDSUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalcPermeateTotTDSUnit.Name = "lblCalcPermeateTotTDSUnit"
        Me.lblCalcPermeateTotTDSUnit.Size = New System.Drawing.Size(34, 14)
        Me.lblCalcPermeateTotTDSUnit.TabIndex = 114
        Me.lblCalcPermeateTotTDSUnit.Text = "mg/l"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.lblCalTDSPpm)
        Me.Panel11.Location = New System.Drawing.Point(802, 335)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(42, 26)
        Me.Panel11.TabIndex = 93
        '
        'lblCalTDSPpm
        '
        Me.lblCalTDSPpm.AutoSize = True
        Me.lblCalTDSPpm.BackColor = System.Drawing.Color.Transparent
        Me.lblCalTDSPpm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalTDSPpm.Location = New System.Drawing.Point(3, 7)
        Me.lblCalTDSPpm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalTDSPpm.Name = "lblCalTDSPpm"
        Me.lblCalTDSPpm.Size = New System.Drawing.Size(34, 14)
        Me.lblCalTDSPpm.TabIndex = 115
        Me.lblCalTDSPpm.Text = "mg/l"
        '
        'dgvCalculationResult
        '
        Me.dgvCalculationResult.AllowUserToAddRows = False
        Me.dgvCalculationResult.AllowUserToDeleteRows = False
        Me.dgvCalculationResult.AllowUserToResizeRows = False
        Me.dgvCalculationResult.BackgroundColor = System.Drawing.Color.White
        Me.dgvCalculationResult.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvCalculationResult.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgvCalculationResult.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCalculationResult.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvCalculationResult.ColumnHeadersHeight = 33
        Me.dgvCalculationResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvArray, Me.dgvVessels, Me.dgvFeedPressure, Me.dgvConcPressure, Me.dgvFeedFlow, Me.dgvConcFlow, Me.dgvFlux, Me.dgvHighestFlux, Me.dgvHighestBeta})
        Me.dgvCalculationResult.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.dgvCalculationResult.Location = New System.Drawing.Point(10, 33)
        Me.dgvCalculationResult.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvCalculationResult.Name = "dgvCalculationResult"
        Me.dgvCalculationResult.ReadOnly = True
        Me.dgvCalculationResult.RowHeadersVisible = False
        Me.dgvCalculationResult.RowHeadersWidth = 20
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvCalculationResult.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvCalculationResult.RowTemplate.Height = 16
        Me.dgvCalculationResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvCalculationResult.Size = New System.Drawing.Size(852, 106)
        Me.dgvCalculationResult.TabIndex = 17002
        Me.dgvCalculationResult.TabStop = False
        '
        'dgvArray
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.NullValue = Nothing
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvArray.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvArray.HeaderText = "Array"
        Me.dgvArray.Name = "dgvArray"
        Me.dgvArray.ReadOnly = True
        Me.dgvArray.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvArray.Width = 67
        '
        'dgvVessels
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvVessels.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvVessels.HeaderText = "Vessels"
        Me.dgvVessels.Name = "dgvVessels"
        Me.dgvVessels.ReadOnly = True
        Me.dgvVessels.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvVessels.Width = 67
        '
        'dgvFeedPressure
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvFeedPressure.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvFeedPressure.HeaderText = "Feed"
        Me.dgvFeedPressure.Name = "dgvFeedPressure"
        Me.dgvFeedPressure.ReadOnly = True
        Me.dgvFeedPressure.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFeedPressure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvFeedPressure.Width = 74
        '
        'dgvConcPressure
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvConcPressure.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvConcPressure.HeaderText = "Conc."
        Me.dgvConcPressure.Name = "dgvConcPressure"
        Me.dgvConcPressure.ReadOnly = True
        Me.dgvConcPressure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvConcPressure.Width = 74
        '
        'dgvFeedFlow
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvFeedFlow.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvFeedFlow.HeaderText = "Feed"
        Me.dgvFeedFlow.Name = "dgvFeedFlow"
        Me.dgvFeedFlow.ReadOnly = True
        Me.dgvFeedFlow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvFeedFlow.Width = 74
        '
        'dgvConcFlow
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvConcFlow.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvConcFlow.HeaderText = "Conc."
        Me.dgvConcFlow.Name = "dgvConcFlow"
        Me.dgvConcFlow.ReadOnly = True
        Me.dgvConcFlow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvConcFlow.Width = 74
        '
        'dgvFlux
        '
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvFlux.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgvFlux.HeaderText = "Flux"
        Me.dgvFlux.Name = "dgvFlux"
        Me.dgvFlux.ReadOnly = True
    End Sub

End Class
