Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart29()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.LsLabel54.ForeColor = System.Drawing.Color.Navy
        Me.LsLabel54.Location = New System.Drawing.Point(328, 13)
        Me.LsLabel54.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel54.Name = "LsLabel54"
        Me.LsLabel54.Size = New System.Drawing.Size(36, 14)
        Me.LsLabel54.TabIndex = 5
        Me.LsLabel54.Text = "CO2"
        Me.LsLabel54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.BackgroundImage = CType(resources.GetObject("PictureBox12.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox12.Location = New System.Drawing.Point(969, 7)
        Me.PictureBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox12.TabIndex = 1060
        Me.PictureBox12.TabStop = False
        Me.PictureBox12.Visible = False
        '
        'LsLabel56
        '
        Me.LsLabel56.AutoSize = True
        Me.LsLabel56.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel56.ForeColor = System.Drawing.Color.Navy
        Me.LsLabel56.Location = New System.Drawing.Point(145, 13)
        Me.LsLabel56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel56.Name = "LsLabel56"
        Me.LsLabel56.Size = New System.Drawing.Size(36, 14)
        Me.LsLabel56.TabIndex = 3
        Me.LsLabel56.Text = "CO3"
        Me.LsLabel56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LsLabel57
        '
        Me.LsLabel57.AutoSize = True
        Me.LsLabel57.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel57.ForeColor = System.Drawing.Color.Navy
        Me.LsLabel57.Location = New System.Drawing.Point(269, 10)
        Me.LsLabel57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel57.Name = "LsLabel57"
        Me.LsLabel57.Size = New System.Drawing.Size(39, 14)
        Me.LsLabel57.TabIndex = 4
        Me.LsLabel57.Text = "mg/l"
        Me.LsLabel57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPTAlkalinity
        '
        Me.lblPTAlkalinity.AutoSize = True
        Me.lblPTAlkalinity.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTAlkalinity.ForeColor = System.Drawing.Color.Navy
        Me.lblPTAlkalinity.Location = New System.Drawing.Point(915, 517)
        Me.lblPTAlkalinity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTAlkalinity.Name = "lblPTAlkalinity"
        Me.lblPTAlkalinity.Size = New System.Drawing.Size(69, 14)
        Me.lblPTAlkalinity.TabIndex = 1
        Me.lblPTAlkalinity.Text = "Alkalinity"
        Me.lblPTAlkalinity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPTAlkalinity.Visible = False
        '
        'gbTreatment
        '
        Me.gbTreatment.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbTreatment.BackgroundImage = My.Resources.Resources.Dosing_rate_of_chemicals_R1
        Me.gbTreatment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbTreatment.Controls.Add(Me.tlpTreatment)
        Me.gbTreatment.Controls.Add(Me.LsLabel36)
        Me.gbTreatment.ForeColor = System.Drawing.Color.White
        Me.gbTreatment.Location = New System.Drawing.Point(576, 286)
        Me.gbTreatment.Margin = New System.Windows.Forms.Padding(4)
        Me.gbTreatment.Name = "gbTreatment"
        Me.gbTreatment.Size = New System.Drawing.Size(696, 111)
        Me.gbTreatment.TabIndex = 1057
        '
        'tlpTreatment
        '
        Me.tlpTreatment.BackColor = System.Drawing.Color.Transparent
        Me.tlpTreatment.ColumnCount = 8
        Me.tlpTreatment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.tlpTreatment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.tlpTreatment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.tlpTreatment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.tlpTreatment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.tlpTreatment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.tlpTreatment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.tlpTreatment.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 87.0!))
        Me.tlpTreatment.Controls.Add(Me.nudPTNaOCl, 7, 1)
        Me.tlpTreatment.Controls.Add(Me.lblPTNaOCl, 7, 0)
        Me.tlpTreatment.Controls.Add(Me.nudCO2_7, 6, 1)
        Me.tlpTreatment.Controls.Add(Me.nudHCl_6, 5, 1)
        Me.tlpTreatment.Controls.Add(Me.nudH2SO4_5, 4, 1)
        Me.tlpTreatment.Controls.Add(Me.nudCaOH2_4, 3, 1)
        Me.tlpTreatment.Controls.Add(Me.nudNa2CO3_1, 2, 1)
        Me.tlpTreatment.Controls.Add(Me.nudNaHCO3_2, 1, 1)
        Me.tlpTreatment.Controls.Add(Me.nudNaOH_1, 0, 1)
        Me.tlpTreatment.Controls.Add(Me.lblDoseHCL, 5, 0)
        Me.tlpTreatment.Controls.Add(Me.lblDoseCaOH2, 3, 0)
        Me.tlpTreatment.Controls.Add(Me.lblDoseNa2CO3, 2, 0)
        Me.tlpTreatment.Controls.Add(Me.lblDoseNaHCO3, 1, 0)
        Me.tlpTreatment.Controls.Add(Me.lblDoseNaOH, 0, 0)
        Me.tlpTreatment.Controls.Add(Me.lblDoseCO2, 6, 0)
        Me.tlpTreatment.Controls.Add(Me.lblDoseH2SO4, 4, 0)
        Me.tlpTreatment.Location = New System.Drawing.Point(13, 25)
        Me.tlpTreatment.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpTreatment.Name = "tlpTreatment"
        Me.tlpTreatment.RowCount = 2
        Me.tlpTreatment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 39.0!))
        Me.tlpTreatment.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpTreatment.Size = New System.Drawing.Size(626, 75)
        Me.tlpTreatment.TabIndex = 0
        '
        'nudPTNaOCl
        '
        Me.nudPTNaOCl.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudPTNaOCl.DecimalPlaces = 1
        Me.nudPTNaOCl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudPTNaOCl.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudPTNaOCl.Location = New System.Drawing.Point(550, 43)
        Me.nudPTNaOCl.Margin = New System.Windows.Forms.Padding(4)
        Me.nudPTNaOCl.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudPTNaOCl.Name = "nudPTNaOCl"
        Me.nudPTNaOCl.Size = New System.Drawing.Size(69, 24)
        Me.nudPTNaOCl.TabIndex = 1031
        Me.nudPTNaOCl.Tag = "Dose_naoh"
        Me.nudPTNaOCl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPTNaOCl
        '
        Me.lblPTNaOCl.AutoSize = True
        Me.lblPTNaOCl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPTNaOCl.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPTNaOCl.ForeColor = System.Drawing.Color.Black
        Me.lblPTNaOCl.Location = New System.Drawing.Point(550, 0)
        Me.lblPTNaOCl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPTNaOCl.Name = "lblPTNaOCl"
        Me.lblPTNaOCl.Size = New System.Drawing.Size(79, 39)
        Me.lblPTNaOCl.TabIndex = 1049
        Me.lblPTNaOCl.Text = "   NaOCl"
        Me.lblPTNaOCl.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'nudCO2_7
        '
        Me.nudCO2_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCO2_7.DecimalPlaces = 1
        Me.nudCO2_7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCO2_7.Location = New System.Drawing.Point(472, 43)
        Me.nudCO2_7.Margin = New System.Windows.Forms.Padding(4)
        Me.nudCO2_7.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudCO2_7.Name = "nudCO2_7"
        Me.nudCO2_7.Size = New System.Drawing.Size(69, 24)
        Me.nudCO2_7.TabIndex = 1030
        Me.nudCO2_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudHCl_6
        '
        Me.nudHCl_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudHCl_6.DecimalPlaces = 1
        Me.nudHCl_6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudHCl_6.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudHCl_6.Location = New System.Drawing.Point(394, 43)
        Me.nudHCl_6.Margin = New System.Windows.Forms.Padding(4)
        Me.nudHCl_6.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudHCl_6.Name = "nudHCl_6"
        Me.nudHCl_6.Size = New System.Drawing.Size(68, 24)
        Me.nudHCl_6.TabIndex = 1029
        Me.nudHCl_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudH2SO4_5
        '
        Me.nudH2SO4_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudH2SO4_5.DecimalPlaces = 1
        Me.nudH2SO4_5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudH2SO4_5.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudH2SO4_5.Location = New System.Drawing.Point(316, 43)
        Me.nudH2SO4_5.Margin = New System.Windows.Forms.Padding(4)
        Me.nudH2SO4_5.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudH2SO4_5.Name = "nudH2SO4_5"
        Me.nudH2SO4_5.Size = New System.Drawing.Size(69, 24)
        Me.nudH2SO4_5.TabIndex = 1028
        Me.nudH2SO4_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudCaOH2_4
        '
        Me.nudCaOH2_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudCaOH2_4.DecimalPlaces = 1
        Me.nudCaOH2_4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudCaOH2_4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudCaOH2_4.Location = New System.Drawing.Point(238, 43)
        Me.nudCaOH2_4.Margin = New System.Windows.Forms.Padding(4)
        Me.nudCaOH2_4.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudCaOH2_4.Name = "nudCaOH2_4"
        Me.nudCaOH2_4.Size = New System.Drawing.Size(69, 24)
        Me.nudCaOH2_4.TabIndex = 1027
        Me.nudCaOH2_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudNa2CO3_1
        '
        Me.nudNa2CO3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudNa2CO3_1.DecimalPlaces = 1
        Me.nudNa2CO3_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudNa2CO3_1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudNa2CO3_1.Location = New System.Drawing.Point(160, 43)
        Me.nudNa2CO3_1.Margin = New System.Windows.Forms.Padding(4)
        Me.nudNa2CO3_1.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudNa2CO3_1.Name = "nudNa2CO3_1"
        Me.nudNa2CO3_1.Size = New System.Drawing.Size(69, 24)
        Me.nudNa2CO3_1.TabIndex = 1026
        Me.nudNa2CO3_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudNaHCO3_2
        '
        Me.nudNaHCO3_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudNaHCO3_2.DecimalPlaces = 1
        Me.nudNaHCO3_2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudNaHCO3_2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudNaHCO3_2.Location = New System.Drawing.Point(82, 43)
        Me.nudNaHCO3_2.Margin = New System.Windows.Forms.Padding(4)
        Me.nudNaHCO3_2.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudNaHCO3_2.Name = "nudNaHCO3_2"
        Me.nudNaHCO3_2.Size = New System.Drawing.Size(69, 24)
        Me.nudNaHCO3_2.TabIndex = 1025
        Me.nudNaHCO3_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'nudNaOH_1
        '
        Me.nudNaOH_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nudNaOH_1.DecimalPlaces = 1
        Me.nudNaOH_1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nudNaOH_1.Location = New System.Drawing.Point(4, 43)
        Me.nudNaOH_1.Margin = New System.Windows.Forms.Padding(4)
        Me.nudNaOH_1.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.nudNaOH_1.Name = "nudNaOH_1"
        Me.nudNaOH_1.Size = New System.Drawing.Size(69, 24)
        Me.nudNaOH_1.TabIndex = 1024
        Me.nudNaOH_1.Tag = "Dose_naoh"
        Me.nudNaOH_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDoseHCL
        '
        Me.lblDoseHCL.AutoSize = True
        Me.lblDoseHCL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDoseHCL.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoseHCL.ForeColor = System.Drawing.Color.Black
        Me.lblDoseHCL.Location = New System.Drawing.Point(394, 0)
        Me.lblDoseHCL.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDoseHCL.Name = "lblDoseHCL"
        Me.lblDoseHCL.Size = New System.Drawing.Size(70, 39)
        Me.lblDoseHCL.TabIndex = 1049
        Me.lblDoseHCL.Text = "HCl"
        Me.lblDoseHCL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDoseCaOH2
        '
        Me.lblDoseCaOH2.AutoSize = True
        Me.lblDoseCaOH2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDoseCaOH2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoseCaOH2.ForeColor = System.Drawing.Color.Black
        Me.lblDoseCaOH2.Location = New System.Drawing.Point(238, 0)
        Me.lblDoseCaOH2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDoseCaOH2.Name = "lblDoseCaOH2"
        Me.lblDoseCaOH2.Size = New System.Drawing.Size(70, 39)
        Me.lblDoseCaOH2.TabIndex = 1047
        Me.lblDoseCaOH2.Text = "Ca(OH)2"
        Me.lblDoseCaOH2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDoseNa2CO3
        '
        Me.lblDoseNa2CO3.AutoSize = True
        Me.lblDoseNa2CO3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDoseNa2CO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoseNa2CO3.ForeColor = System.Drawing.Color.Black
        Me.lblDoseNa2CO3.Location = New System.Drawing.Point(160, 0)
        Me.lblDoseNa2CO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDoseNa2CO3.Name = "lblDoseNa2CO3"
        Me.lblDoseNa2CO3.Size = New System.Drawing.Size(70, 39)
        Me.lblDoseNa2CO3.TabIndex = 1046
        Me.lblDoseNa2CO3.Text = "Na2CO3"
        Me.lblDoseNa2CO3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDoseNaHCO3
        '
        Me.lblDoseNaHCO3.AutoSize = True
        Me.lblDoseNaHCO3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDoseNaHCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoseNaHCO3.ForeColor = System.Drawing.Color.Black
        Me.lblDoseNaHCO3.Location = New System.Drawing.Point(82, 0)
        Me.lblDoseNaHCO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDoseNaHCO3.Name = "lblDoseNaHCO3"
        Me.lblDoseNaHCO3.Size = New System.Drawing.Size(70, 39)
        Me.lblDoseNaHCO3.TabIndex = 1045
        Me.lblDoseNaHCO3.Text = "NaHCO3"
        Me.lblDoseNaHCO3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDoseNaOH
        '
        Me.lblDoseNaOH.AutoSize = True
        Me.lblDoseNaOH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDoseNaOH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoseNaOH.ForeColor = System.Drawing.Color.Black
        Me.lblDoseNaOH.Location = New System.Drawing.Point(4, 0)
        Me.lblDoseNaOH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDoseNaOH.Name = "lblDoseNaOH"
        Me.lblDoseNaOH.Size = New System.Drawing.Size(70, 39)
        Me.lblDoseNaOH.TabIndex = 1044
        Me.lblDoseNaOH.Text = "NaOH"
        Me.lblDoseNaOH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDoseCO2
        '
        Me.lblDoseCO2.AutoSize = True
        Me.lblDoseCO2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDoseCO2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoseCO2.ForeColor = System.Drawing.Color.Black
        Me.lblDoseCO2.Location = New System.Drawing.Point(472, 0)
        Me.lblDoseCO2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDoseCO2.Name = "lblDoseCO2"
        Me.lblDoseCO2.Size = New System.Drawing.Size(70, 39)
        Me.lblDoseCO2.TabIndex = 1050
        Me.lblDoseCO2.Text = "CO2"
        Me.lblDoseCO2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDoseH2SO4
        '
        Me.lblDoseH2SO4.AutoSize = True
        Me.lblDoseH2SO4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDoseH2SO4.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDoseH2SO4.ForeColor = System.Drawing.Color.Black
        Me.lblDoseH2SO4.Location = New System.Drawing.Point(316, 0)
        Me.lblDoseH2SO4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblDoseH2SO4.Name = "lblDoseH2SO4"
        Me.lblDoseH2SO4.Size = New System.Drawing.Size(70, 39)
        Me.lblDoseH2SO4.TabIndex = 1048
        Me.lblDoseH2SO4.Text = "H2SO4"
        Me.lblDoseH2SO4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LsLabel36
        '
        Me.LsLabel36.AutoSize = True
        Me.LsLabel36.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel36.Location = New System.Drawing.Point(13, 3)
        Me.LsLabel36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel36.Name = "LsLabel36"
        Me.LsLabel36.Size = New System.Drawing.Size(528, 20)
        Me.LsLabel36.TabIndex = 1065
        Me.LsLabel36.Text = "Dosing rate of Chemicals, mg/l (100% Concentration)"
        '
        'pnlPTCO2
        '
        Me.pnlPTCO2.Controls.Add(Me.tbPTChem_SolCost_CO2)
        Me.pnlPTCO2.Controls.Add(Me.tbPTChemConsumption_CO2)
        Me.pnlPTCO2.Controls.Add(Me.tbPTChemDose_CO2)
        Me.pnlPTCO2.Controls.Add(Me.lblPT_CC_CO2)
        Me.pnlPTCO2.Location = New System.Drawing.Point(595, 447)
        Me.pnlPTCO2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPTCO2.Name = "pnlPTCO2"
        Me.pnlPTCO2.Size = New System.Drawing.Size(95, 169)
        Me.pnlPTCO2.TabIndex = 17
        Me.pnlPTCO2.Visible = False
        '
        'tbPTChem_SolCost_CO2
        '
        Me.tbPTChem_SolCost_CO2.AllowAboveMaximum = False
        Me.tbPTChem_SolCost_CO2.AllowBelowMinimum = False
        Me.tbPTChem_SolCost_CO2.AllowBlank = False
        Me.tbPTChem_SolCost_CO2.AllowDecimal = False
        Me.tbPTChem_SolCost_CO2.AllowNegative = False
        Me.tbPTChem_SolCost_CO2.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolCost_CO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolCost_CO2.CommaAsDecimal = False
        Me.tbPTChem_SolCost_CO2.DecimalPlaces = 1
        Me.tbPTChem_SolCost_CO2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolCost_CO2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolCost_CO2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolCost_CO2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolCost_CO2.FixedDecimal = True
        Me.tbPTChem_SolCost_CO2.Flashing = False
        Me.tbPTChem_SolCost_CO2.FlashSecs = 5
        Me.tbPTChem_SolCost_CO2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolCost_CO2.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_CO2.frmLeft = Nothing
        Me.tbPTChem_SolCost_CO2.frmRight = Nothing
        Me.tbPTChem_SolCost_CO2.gbCalcResult = Nothing
        Me.tbPTChem_SolCost_CO2.IsCalculated = False
        Me.tbPTChem_SolCost_CO2.IsNumeric = True
        Me.tbPTChem_SolCost_CO2.IsPermDisabled = False
        Me.tbPTChem_SolCost_CO2.IsPrimary = False
        Me.tbPTChem_SolCost_CO2.Location = New System.Drawing.Point(5, 84)
        Me.tbPTChem_SolCost_CO2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolCost_CO2.Max = 1.0E+22R
        Me.tbPTChem_SolCost_CO2.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_CO2.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_CO2.mcMonthCalender = Nothing
        Me.tbPTChem_SolCost_CO2.Min = 0.0R
        Me.tbPTChem_SolCost_CO2.Name = "tbPTChem_SolCost_CO2"
        Me.tbPTChem_SolCost_CO2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_CO2.PreClickValidationPassed = False
        Me.tbPTChem_SolCost_CO2.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolCost_CO2.ResetValueAfterMessage = True
        Me.tbPTChem_SolCost_CO2.ReverseMax = False
        Me.tbPTChem_SolCost_CO2.ShowMaxError = True
        Me.tbPTChem_SolCost_CO2.ShowMinError = True
        Me.tbPTChem_SolCost_CO2.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolCost_CO2.TabIndex = 1020
        Me.tbPTChem_SolCost_CO2.Text = "0.0"
        Me.tbPTChem_SolCost_CO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolCost_CO2.Value = 0.0R
        '
        'tbPTChemConsumption_CO2
        '
        Me.tbPTChemConsumption_CO2.AllowAboveMaximum = False
        Me.tbPTChemConsumption_CO2.AllowBelowMinimum = False
        Me.tbPTChemConsumption_CO2.AllowBlank = False
        Me.tbPTChemConsumption_CO2.AllowDecimal = False
        Me.tbPTChemConsumption_CO2.AllowNegative = False
        Me.tbPTChemConsumption_CO2.BackColor = System.Drawing.Color.White
        Me.tbPTChemConsumption_CO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemConsumption_CO2.CommaAsDecimal = False
        Me.tbPTChemConsumption_CO2.DecimalPlaces = 1
        Me.tbPTChemConsumption_CO2.Enabled = False
        Me.tbPTChemConsumption_CO2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemConsumption_CO2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemConsumption_CO2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemConsumption_CO2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemConsumption_CO2.FixedDecimal = True
        Me.tbPTChemConsumption_CO2.Flashing = False
        Me.tbPTChemConsumption_CO2.FlashSecs = 5
        Me.tbPTChemConsumption_CO2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemConsumption_CO2.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_CO2.frmLeft = Nothing
        Me.tbPTChemConsumption_CO2.frmRight = Nothing
        Me.tbPTChemConsumption_CO2.gbCalcResult = Nothing
        Me.tbPTChemConsumption_CO2.IsCalculated = False
        Me.tbPTChemConsumption_CO2.IsNumeric = True
        Me.tbPTChemConsumption_CO2.IsPermDisabled = False
        Me.tbPTChemConsumption_CO2.IsPrimary = False
        Me.tbPTChemConsumption_CO2.Location = New System.Drawing.Point(5, 136)
        Me.tbPTChemConsumption_CO2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemConsumption_CO2.Max = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_CO2.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_CO2.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_CO2.mcMonthCalender = Nothing
        Me.tbPTChemConsumption_CO2.Min = 0.0R
        Me.tbPTChemConsumption_CO2.Name = "tbPTChemConsumption_CO2"
        Me.tbPTChemConsumption_CO2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_CO2.PreClickValidationPassed = False
        Me.tbPTChemConsumption_CO2.ReferenceTextBoxes = Nothing
        Me.tbPTChemConsumption_CO2.ResetValueAfterMessage = True
        Me.tbPTChemConsumption_CO2.ReverseMax = False
        Me.tbPTChemConsumption_CO2.ShowMaxError = True
        Me.tbPTChemConsumption_CO2.ShowMinError = True
        Me.tbPTChemConsumption_CO2.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemConsumption_CO2.TabIndex = 1073
        Me.tbPTChemConsumption_CO2.Text = "0.0"
        Me.tbPTChemConsumption_CO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemConsumption_CO2.Value = 0.0R
        '
        'tbPTChemDose_CO2
        '
        Me.tbPTChemDose_CO2.AllowAboveMaximum = False
        Me.tbPTChemDose_CO2.AllowBelowMinimum = False
        Me.tbPTChemDose_CO2.AllowBlank = False
        Me.tbPTChemDose_CO2.AllowDecimal = False
        Me.tbPTChemDose_CO2.AllowNegative = False
        Me.tbPTChemDose_CO2.BackColor = System.Drawing.Color.White
        Me.tbPTChemDose_CO2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemDose_CO2.CommaAsDecimal = False
        Me.tbPTChemDose_CO2.DecimalPlaces = 1
        Me.tbPTChemDose_CO2.Enabled = False
        Me.tbPTChemDose_CO2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemDose_CO2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemDose_CO2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemDose_CO2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemDose_CO2.FixedDecimal = True
        Me.tbPTChemDose_CO2.Flashing = False
        Me.tbPTChemDose_CO2.FlashSecs = 5
        Me.tbPTChemDose_CO2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemDose_CO2.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_CO2.frmLeft = Nothing
        Me.tbPTChemDose_CO2.frmRight = Nothing
        Me.tbPTChemDose_CO2.gbCalcResult = Nothing
        Me.tbPTChemDose_CO2.IsCalculated = False
        Me.tbPTChemDose_CO2.IsNumeric = True
        Me.tbPTChemDose_CO2.IsPermDisabled = False
        Me.tbPTChemDose_CO2.IsPrimary = False
        Me.tbPTChemDose_CO2.Location = New System.Drawing.Point(5, 110)
        Me.tbPTChemDose_CO2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemDose_CO2.Max = 1.7976931348623157E+308R
        Me.tbPTChemDose_CO2.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemDose_CO2.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemDose_CO2.mcMonthCalender = Nothing
        Me.tbPTChemDose_CO2.Min = 0.0R
        Me.tbPTChemDose_CO2.Name = "tbPTChemDose_CO2"
        Me.tbPTChemDose_CO2.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_CO2.PreClickValidationPassed = False
        Me.tbPTChemDose_CO2.ReferenceTextBoxes = Nothing
        Me.tbPTChemDose_CO2.ResetValueAfterMessage = True
        Me.tbPTChemDose_CO2.ReverseMax = False
        Me.tbPTChemDose_CO2.ShowMaxError = True
        Me.tbPTChemDose_CO2.ShowMinError = True
        Me.tbPTChemDose_CO2.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemDose_CO2.TabIndex = 1067
        Me.tbPTChemDose_CO2.Text = "0.0"
        Me.tbPTChemDose_CO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemDose_CO2.Value = 0.0R
        '
        'lblPT_CC_CO2
        '
        Me.lblPT_CC_CO2.AutoSize = True
        Me.lblPT_CC_CO2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPT_CC_CO2.ForeColor = System.Drawing.Color.Black
        Me.lblPT_CC_CO2.Location = New System.Drawing.Point(31, 8)
        Me.lblPT_CC_CO2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPT_CC_CO2.Name = "lblPT_CC_CO2"
        Me.lblPT_CC_CO2.Size = New System.Drawing.Size(36, 14)
        Me.lblPT_CC_CO2.TabIndex = 1077
        Me.lblPT_CC_CO2.Text = "CO2"
        Me.lblPT_CC_CO2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlPTNa2CO3
        '
        Me.pnlPTNa2CO3.Controls.Add(Me.tbPTChem_SolCost_Na2CO3)
        Me.pnlPTNa2CO3.Controls.Add(Me.tbPTChem_SolConc_Na2CO3)
        Me.pnlPTNa2CO3.Controls.Add(Me.LsLabel2)
        Me.pnlPTNa2CO3.Controls.Add(Me.tbPTChem_SpecGravity_Na2CO3)
        Me.pnlPTNa2CO3.Controls.Add(Me.tbPTChemDose_Na2CO3)
        Me.pnlPTNa2CO3.Controls.Add(Me.tbPTChemConsumption_Na2CO3)
        Me.pnlPTNa2CO3.Location = New System.Drawing.Point(792, 447)
        Me.pnlPTNa2CO3.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPTNa2CO3.Name = "pnlPTNa2CO3"
        Me.pnlPTNa2CO3.Size = New System.Drawing.Size(95, 169)
        Me.pnlPTNa2CO3.TabIndex = 1047
        Me.pnlPTNa2CO3.Visible = False
        '
        'tbPTChem_SolCost_Na2CO3
        '
        Me.tbPTChem_SolCost_Na2CO3.AllowAboveMaximum = False
        Me.tbPTChem_SolCost_Na2CO3.AllowBelowMinimum = False
        Me.tbPTChem_SolCost_Na2CO3.AllowBlank = False
        Me.tbPTChem_SolCost_Na2CO3.AllowDecimal = False
        Me.tbPTChem_SolCost_Na2CO3.AllowNegative = False
        Me.tbPTChem_SolCost_Na2CO3.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolCost_Na2CO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolCost_Na2CO3.CommaAsDecimal = False
        Me.tbPTChem_SolCost_Na2CO3.DecimalPlaces = 2
        Me.tbPTChem_SolCost_Na2CO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolCost_Na2CO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolCost_Na2CO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolCost_Na2CO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolCost_Na2CO3.FixedDecimal = True
        Me.tbPTChem_SolCost_Na2CO3.Flashing = False
        Me.tbPTChem_SolCost_Na2CO3.FlashSecs = 5
        Me.tbPTChem_SolCost_Na2CO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolCost_Na2CO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_Na2CO3.frmLeft = Nothing
        Me.tbPTChem_SolCost_Na2CO3.frmRight = Nothing
        Me.tbPTChem_SolCost_Na2CO3.gbCalcResult = Nothing
        Me.tbPTChem_SolCost_Na2CO3.IsCalculated = False
        Me.tbPTChem_SolCost_Na2CO3.IsNumeric = True
        Me.tbPTChem_SolCost_Na2CO3.IsPermDisabled = False
        Me.tbPTChem_SolCost_Na2CO3.IsPrimary = False
        Me.tbPTChem_SolCost_Na2CO3.Location = New System.Drawing.Point(5, 82)
        Me.tbPTChem_SolCost_Na2CO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolCost_Na2CO3.Max = 1.0E+22R
        Me.tbPTChem_SolCost_Na2CO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_Na2CO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolCost_Na2CO3.mcMonthCalender = Nothing
        Me.tbPTChem_SolCost_Na2CO3.Min = 0.0R
        Me.tbPTChem_SolCost_Na2CO3.Name = "tbPTChem_SolCost_Na2CO3"
        Me.tbPTChem_SolCost_Na2CO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolCost_Na2CO3.PreClickValidationPassed = False
        Me.tbPTChem_SolCost_Na2CO3.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolCost_Na2CO3.ResetValueAfterMessage = True
        Me.tbPTChem_SolCost_Na2CO3.ReverseMax = False
        Me.tbPTChem_SolCost_Na2CO3.ShowMaxError = True
        Me.tbPTChem_SolCost_Na2CO3.ShowMinError = True
        Me.tbPTChem_SolCost_Na2CO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolCost_Na2CO3.TabIndex = 1010
        Me.tbPTChem_SolCost_Na2CO3.Text = "0.00"
        Me.tbPTChem_SolCost_Na2CO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolCost_Na2CO3.Value = 0.0R
        '
        'tbPTChem_SolConc_Na2CO3
        '
        Me.tbPTChem_SolConc_Na2CO3.AllowAboveMaximum = False
        Me.tbPTChem_SolConc_Na2CO3.AllowBelowMinimum = False
        Me.tbPTChem_SolConc_Na2CO3.AllowBlank = False
        Me.tbPTChem_SolConc_Na2CO3.AllowDecimal = False
        Me.tbPTChem_SolConc_Na2CO3.AllowNegative = False
        Me.tbPTChem_SolConc_Na2CO3.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SolConc_Na2CO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SolConc_Na2CO3.CommaAsDecimal = False
        Me.tbPTChem_SolConc_Na2CO3.DecimalPlaces = 1
        Me.tbPTChem_SolConc_Na2CO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SolConc_Na2CO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SolConc_Na2CO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SolConc_Na2CO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SolConc_Na2CO3.FixedDecimal = True
        Me.tbPTChem_SolConc_Na2CO3.Flashing = False
        Me.tbPTChem_SolConc_Na2CO3.FlashSecs = 5
        Me.tbPTChem_SolConc_Na2CO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SolConc_Na2CO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_Na2CO3.frmLeft = Nothing
        Me.tbPTChem_SolConc_Na2CO3.frmRight = Nothing
        Me.tbPTChem_SolConc_Na2CO3.gbCalcResult = Nothing
        Me.tbPTChem_SolConc_Na2CO3.IsCalculated = False
        Me.tbPTChem_SolConc_Na2CO3.IsNumeric = True
        Me.tbPTChem_SolConc_Na2CO3.IsPermDisabled = False
        Me.tbPTChem_SolConc_Na2CO3.IsPrimary = False
        Me.tbPTChem_SolConc_Na2CO3.Location = New System.Drawing.Point(5, 30)
        Me.tbPTChem_SolConc_Na2CO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SolConc_Na2CO3.Max = 15.0R
        Me.tbPTChem_SolConc_Na2CO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_Na2CO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SolConc_Na2CO3.mcMonthCalender = Nothing
        Me.tbPTChem_SolConc_Na2CO3.Min = 1.0R
        Me.tbPTChem_SolConc_Na2CO3.Name = "tbPTChem_SolConc_Na2CO3"
        Me.tbPTChem_SolConc_Na2CO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SolConc_Na2CO3.PreClickValidationPassed = False
        Me.tbPTChem_SolConc_Na2CO3.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SolConc_Na2CO3.ResetValueAfterMessage = True
        Me.tbPTChem_SolConc_Na2CO3.ReverseMax = False
        Me.tbPTChem_SolConc_Na2CO3.ShowMaxError = True
        Me.tbPTChem_SolConc_Na2CO3.ShowMinError = True
        Me.tbPTChem_SolConc_Na2CO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SolConc_Na2CO3.TabIndex = 1008
        Me.tbPTChem_SolConc_Na2CO3.Text = "10.0"
        Me.tbPTChem_SolConc_Na2CO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SolConc_Na2CO3.Value = 10.0R
        '
        'LsLabel2
        '
        Me.LsLabel2.AutoSize = True
        Me.LsLabel2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel2.ForeColor = System.Drawing.Color.Black
        Me.LsLabel2.Location = New System.Drawing.Point(19, 8)
        Me.LsLabel2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel2.Name = "LsLabel2"
        Me.LsLabel2.Size = New System.Drawing.Size(63, 14)
        Me.LsLabel2.TabIndex = 1074
        Me.LsLabel2.Text = "Na2CO3"
        Me.LsLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbPTChem_SpecGravity_Na2CO3
        '
        Me.tbPTChem_SpecGravity_Na2CO3.AllowAboveMaximum = False
        Me.tbPTChem_SpecGravity_Na2CO3.AllowBelowMinimum = False
        Me.tbPTChem_SpecGravity_Na2CO3.AllowBlank = False
        Me.tbPTChem_SpecGravity_Na2CO3.AllowDecimal = False
        Me.tbPTChem_SpecGravity_Na2CO3.AllowNegative = False
        Me.tbPTChem_SpecGravity_Na2CO3.BackColor = System.Drawing.Color.White
        Me.tbPTChem_SpecGravity_Na2CO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChem_SpecGravity_Na2CO3.CommaAsDecimal = False
        Me.tbPTChem_SpecGravity_Na2CO3.DecimalPlaces = 2
        Me.tbPTChem_SpecGravity_Na2CO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChem_SpecGravity_Na2CO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChem_SpecGravity_Na2CO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChem_SpecGravity_Na2CO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChem_SpecGravity_Na2CO3.FixedDecimal = True
        Me.tbPTChem_SpecGravity_Na2CO3.Flashing = False
        Me.tbPTChem_SpecGravity_Na2CO3.FlashSecs = 5
        Me.tbPTChem_SpecGravity_Na2CO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChem_SpecGravity_Na2CO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_Na2CO3.frmLeft = Nothing
        Me.tbPTChem_SpecGravity_Na2CO3.frmRight = Nothing
        Me.tbPTChem_SpecGravity_Na2CO3.gbCalcResult = Nothing
        Me.tbPTChem_SpecGravity_Na2CO3.IsCalculated = False
        Me.tbPTChem_SpecGravity_Na2CO3.IsNumeric = True
        Me.tbPTChem_SpecGravity_Na2CO3.IsPermDisabled = False
        Me.tbPTChem_SpecGravity_Na2CO3.IsPrimary = False
        Me.tbPTChem_SpecGravity_Na2CO3.Location = New System.Drawing.Point(5, 56)
        Me.tbPTChem_SpecGravity_Na2CO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChem_SpecGravity_Na2CO3.Max = 1.5R
        Me.tbPTChem_SpecGravity_Na2CO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_Na2CO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChem_SpecGravity_Na2CO3.mcMonthCalender = Nothing
        Me.tbPTChem_SpecGravity_Na2CO3.Min = 1.0R
        Me.tbPTChem_SpecGravity_Na2CO3.Name = "tbPTChem_SpecGravity_Na2CO3"
        Me.tbPTChem_SpecGravity_Na2CO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChem_SpecGravity_Na2CO3.PreClickValidationPassed = False
        Me.tbPTChem_SpecGravity_Na2CO3.ReferenceTextBoxes = Nothing
        Me.tbPTChem_SpecGravity_Na2CO3.ResetValueAfterMessage = True
        Me.tbPTChem_SpecGravity_Na2CO3.ReverseMax = False
        Me.tbPTChem_SpecGravity_Na2CO3.ShowMaxError = True
        Me.tbPTChem_SpecGravity_Na2CO3.ShowMinError = True
        Me.tbPTChem_SpecGravity_Na2CO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChem_SpecGravity_Na2CO3.TabIndex = 1009
        Me.tbPTChem_SpecGravity_Na2CO3.Text = "1.10"
        Me.tbPTChem_SpecGravity_Na2CO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChem_SpecGravity_Na2CO3.Value = 1.1R
        '
        'tbPTChemDose_Na2CO3
        '
        Me.tbPTChemDose_Na2CO3.AllowAboveMaximum = False
        Me.tbPTChemDose_Na2CO3.AllowBelowMinimum = False
        Me.tbPTChemDose_Na2CO3.AllowBlank = False
        Me.tbPTChemDose_Na2CO3.AllowDecimal = False
        Me.tbPTChemDose_Na2CO3.AllowNegative = False
        Me.tbPTChemDose_Na2CO3.BackColor = System.Drawing.Color.White
        Me.tbPTChemDose_Na2CO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemDose_Na2CO3.CommaAsDecimal = False
        Me.tbPTChemDose_Na2CO3.DecimalPlaces = 1
        Me.tbPTChemDose_Na2CO3.Enabled = False
        Me.tbPTChemDose_Na2CO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemDose_Na2CO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemDose_Na2CO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemDose_Na2CO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemDose_Na2CO3.FixedDecimal = True
        Me.tbPTChemDose_Na2CO3.Flashing = False
        Me.tbPTChemDose_Na2CO3.FlashSecs = 5
        Me.tbPTChemDose_Na2CO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemDose_Na2CO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_Na2CO3.frmLeft = Nothing
        Me.tbPTChemDose_Na2CO3.frmRight = Nothing
        Me.tbPTChemDose_Na2CO3.gbCalcResult = Nothing
        Me.tbPTChemDose_Na2CO3.IsCalculated = False
        Me.tbPTChemDose_Na2CO3.IsNumeric = True
        Me.tbPTChemDose_Na2CO3.IsPermDisabled = False
        Me.tbPTChemDose_Na2CO3.IsPrimary = False
        Me.tbPTChemDose_Na2CO3.Location = New System.Drawing.Point(5, 109)
        Me.tbPTChemDose_Na2CO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemDose_Na2CO3.Max = 1.7976931348623157E+308R
        Me.tbPTChemDose_Na2CO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemDose_Na2CO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemDose_Na2CO3.mcMonthCalender = Nothing
        Me.tbPTChemDose_Na2CO3.Min = 0.0R
        Me.tbPTChemDose_Na2CO3.Name = "tbPTChemDose_Na2CO3"
        Me.tbPTChemDose_Na2CO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemDose_Na2CO3.PreClickValidationPassed = False
        Me.tbPTChemDose_Na2CO3.ReferenceTextBoxes = Nothing
        Me.tbPTChemDose_Na2CO3.ResetValueAfterMessage = True
        Me.tbPTChemDose_Na2CO3.ReverseMax = False
        Me.tbPTChemDose_Na2CO3.ShowMaxError = True
        Me.tbPTChemDose_Na2CO3.ShowMinError = True
        Me.tbPTChemDose_Na2CO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemDose_Na2CO3.TabIndex = 1052
        Me.tbPTChemDose_Na2CO3.Text = "0.0"
        Me.tbPTChemDose_Na2CO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemDose_Na2CO3.Value = 0.0R
        '
        'tbPTChemConsumption_Na2CO3
        '
        Me.tbPTChemConsumption_Na2CO3.AllowAboveMaximum = False
        Me.tbPTChemConsumption_Na2CO3.AllowBelowMinimum = False
        Me.tbPTChemConsumption_Na2CO3.AllowBlank = False
        Me.tbPTChemConsumption_Na2CO3.AllowDecimal = False
        Me.tbPTChemConsumption_Na2CO3.AllowNegative = False
        Me.tbPTChemConsumption_Na2CO3.BackColor = System.Drawing.Color.White
        Me.tbPTChemConsumption_Na2CO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPTChemConsumption_Na2CO3.CommaAsDecimal = False
        Me.tbPTChemConsumption_Na2CO3.DecimalPlaces = 1
        Me.tbPTChemConsumption_Na2CO3.Enabled = False
        Me.tbPTChemConsumption_Na2CO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPTChemConsumption_Na2CO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPTChemConsumption_Na2CO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbPTChemConsumption_Na2CO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbPTChemConsumption_Na2CO3.FixedDecimal = True
        Me.tbPTChemConsumption_Na2CO3.Flashing = False
        Me.tbPTChemConsumption_Na2CO3.FlashSecs = 5
        Me.tbPTChemConsumption_Na2CO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPTChemConsumption_Na2CO3.ForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_Na2CO3.frmLeft = Nothing
        Me.tbPTChemConsumption_Na2CO3.frmRight = Nothing
        Me.tbPTChemConsumption_Na2CO3.gbCalcResult = Nothing
        Me.tbPTChemConsumption_Na2CO3.IsCalculated = False
        Me.tbPTChemConsumption_Na2CO3.IsNumeric = True
        Me.tbPTChemConsumption_Na2CO3.IsPermDisabled = False
        Me.tbPTChemConsumption_Na2CO3.IsPrimary = False
        Me.tbPTChemConsumption_Na2CO3.Location = New System.Drawing.Point(5, 135)
        Me.tbPTChemConsumption_Na2CO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbPTChemConsumption_Na2CO3.Max = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_Na2CO3.Max2 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_Na2CO3.Max3 = 1.7976931348623157E+308R
        Me.tbPTChemConsumption_Na2CO3.mcMonthCalender = Nothing
        Me.tbPTChemConsumption_Na2CO3.Min = 0.0R
        Me.tbPTChemConsumption_Na2CO3.Name = "tbPTChemConsumption_Na2CO3"
        Me.tbPTChemConsumption_Na2CO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbPTChemConsumption_Na2CO3.PreClickValidationPassed = False
        Me.tbPTChemConsumption_Na2CO3.ReferenceTextBoxes = Nothing
        Me.tbPTChemConsumption_Na2CO3.ResetValueAfterMessage = True
        Me.tbPTChemConsumption_Na2CO3.ReverseMax = False
        Me.tbPTChemConsumption_Na2CO3.ShowMaxError = True
        Me.tbPTChemConsumption_Na2CO3.ShowMinError = True
        Me.tbPTChemConsumption_Na2CO3.Size = New System.Drawing.Size(84, 21)
        Me.tbPTChemConsumption_Na2CO3.TabIndex = 1050
        Me.tbPTChemConsumption_Na2CO3.Text = "0.0"
        Me.tbPTChemConsumption_Na2CO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPTChemConsumption_Na2CO3.Value = 0.0R
        '
        'gbPTSaturations
        '
        Me.gbPTSaturations.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbPTSaturations.BackgroundImage = My.Resources.Resources.Saturations
        Me.gbPTSaturations.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbPTSaturations.Controls.Add(Me.LsLabel31)
        Me.gbPTSaturations.Controls.Add(Me.TableLayoutPanel13)
        Me.gbPTSaturations.ForeColor = System.Drawing.Color.White
        Me.gbPTSaturations.Location = New System.Drawing.Point(10, 450)
        Me.gbPTSaturations.Margin = New System.Windows.Forms.Padding(4)
        Me.gbPTSaturations.Name = "gbPTSaturations"
        Me.gbPTSaturations.Size = New System.Drawing.Size(549, 187)
        Me.gbPTSaturations.TabIndex = 1056
        '
        'LsLabel31
        '
        Me.LsLabel31.AutoSize = True
        Me.LsLabel31.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel31.Location = New System.Drawing.Point(13, 3)
        Me.LsLabel31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel31.Name = "LsLabel31"
        Me.LsLabel31.Size = New System.Drawing.Size(119, 20)
        Me.LsLabel31.TabIndex = 1065
        Me.LsLabel31.Text = "Saturations"
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel13.ColumnCount = 6
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 84.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 118.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 82.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 31.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.lblPTCCPPUnit, 2, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.lblPTCCPP, 0, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTCCPP, 1, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.Label94, 3, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.Label95, 3, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTCaculatedTDS, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label96, 0, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label99, 2, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label100, 5, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.Label101, 5, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTBaSO4, 4, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTCaSO4, 4, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.Label104, 3, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.Label105, 5, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.Label106, 5, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTSrSO4, 4, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.Label108, 3, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTSilica, 4, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.Label109, 5, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.Label110, 3, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTCaF2, 4, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.lblPTSatIndexUnit, 2, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTSatuarationIndex, 1, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.lblPTSaturationIndex, 0, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.Label103, 0, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.lblPTCa3PO42, 0, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTOsmoticPressure, 1, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.tbPTCaPO42, 1, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.lblPTOsmoticPressureUnit, 2, 1)
        Me.TableLayoutPanel13.ForeColor = System.Drawing.Color.Black
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(13, 34)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 5
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
    End Sub

End Class
