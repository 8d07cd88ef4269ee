Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart43()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.rbPlantData.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbPlantData.FlatAppearance.BorderSize = 0
        Me.rbPlantData.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPlantData.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPlantData.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPlantData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbPlantData.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbPlantData.ForeColor = System.Drawing.Color.Black
        Me.rbPlantData.Image = My.Resources.Resources.IMSD_Ana_Plant_Data
        Me.rbPlantData.Location = New System.Drawing.Point(125, 0)
        Me.rbPlantData.Margin = New System.Windows.Forms.Padding(0)
        Me.rbPlantData.Name = "rbPlantData"
        Me.rbPlantData.Size = New System.Drawing.Size(45, 68)
        Me.rbPlantData.TabIndex = 37
        Me.rbPlantData.Text = "Plant" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Data"
        Me.rbPlantData.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbPlantData.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbCustomIon
        '
        Me.rbCustomIon.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCustomIon.AutoSize = True
        Me.rbCustomIon.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbCustomIon.FlatAppearance.BorderSize = 0
        Me.rbCustomIon.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbCustomIon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbCustomIon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbCustomIon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbCustomIon.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbCustomIon.ForeColor = System.Drawing.Color.Black
        Me.rbCustomIon.Image = My.Resources.Resources.IMSD_Ana_Custom_Ions
        Me.rbCustomIon.Location = New System.Drawing.Point(0, 0)
        Me.rbCustomIon.Margin = New System.Windows.Forms.Padding(0)
        Me.rbCustomIon.Name = "rbCustomIon"
        Me.rbCustomIon.Size = New System.Drawing.Size(61, 68)
        Me.rbCustomIon.TabIndex = 38
        Me.rbCustomIon.Text = "Custom" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ions"
        Me.rbCustomIon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCustomIon.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbMultipleAnalysis
        '
        Me.rbMultipleAnalysis.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbMultipleAnalysis.AutoSize = True
        Me.rbMultipleAnalysis.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbMultipleAnalysis.FlatAppearance.BorderSize = 0
        Me.rbMultipleAnalysis.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbMultipleAnalysis.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbMultipleAnalysis.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbMultipleAnalysis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbMultipleAnalysis.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbMultipleAnalysis.ForeColor = System.Drawing.Color.Black
        Me.rbMultipleAnalysis.Image = My.Resources.Resources.IMSD_Ana_Multiple_Analysis
        Me.rbMultipleAnalysis.Location = New System.Drawing.Point(61, 0)
        Me.rbMultipleAnalysis.Margin = New System.Windows.Forms.Padding(0)
        Me.rbMultipleAnalysis.Name = "rbMultipleAnalysis"
        Me.rbMultipleAnalysis.Size = New System.Drawing.Size(64, 68)
        Me.rbMultipleAnalysis.TabIndex = 37
        Me.rbMultipleAnalysis.Text = "Multiple" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Analysis"
        Me.rbMultipleAnalysis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbMultipleAnalysis.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PictureBox95
        '
        Me.PictureBox95.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox95.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox95.BackgroundImage = My.Resources.Resources.icon_seprator
        Me.PictureBox95.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox95.ErrorImage = Nothing
        Me.PictureBox95.InitialImage = Nothing
        Me.PictureBox95.Location = New System.Drawing.Point(182, 105)
        Me.PictureBox95.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox95.Name = "PictureBox95"
        Me.PictureBox95.Size = New System.Drawing.Size(3, 19)
        Me.PictureBox95.TabIndex = 41
        Me.PictureBox95.TabStop = False
        '
        'PictureBox19
        '
        Me.PictureBox19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox19.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox19.BackgroundImage = CType(resources.GetObject("PictureBox19.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox19.ErrorImage = Nothing
        Me.PictureBox19.InitialImage = Nothing
        Me.PictureBox19.Location = New System.Drawing.Point(547, 0)
        Me.PictureBox19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox19.Name = "PictureBox19"
        Me.PictureBox19.Size = New System.Drawing.Size(3, 105)
        Me.PictureBox19.TabIndex = 22
        Me.PictureBox19.TabStop = False
        '
        'rbpAnaOptions
        '
        Me.rbpAnaOptions.AutoSize = True
        Me.rbpAnaOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.rbpAnaOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbpAnaOptions.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpAnaOptions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.rbpAnaOptions.Location = New System.Drawing.Point(0, 105)
        Me.rbpAnaOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.rbpAnaOptions.Name = "rbpAnaOptions"
        Me.rbpAnaOptions.Size = New System.Drawing.Size(178, 19)
        Me.rbpAnaOptions.TabIndex = 1
        Me.rbpAnaOptions.Text = "Option-Pick One Only"
        Me.rbpAnaOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox20
        '
        Me.PictureBox20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox20.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox20.BackgroundImage = CType(resources.GetObject("PictureBox20.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox20.ErrorImage = Nothing
        Me.PictureBox20.InitialImage = Nothing
        Me.PictureBox20.Location = New System.Drawing.Point(182, 0)
        Me.PictureBox20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(3, 105)
        Me.PictureBox20.TabIndex = 24
        Me.PictureBox20.TabStop = False
        '
        'rbAna_StandardCalculator
        '
        Me.rbAna_StandardCalculator.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAna_StandardCalculator.AutoSize = True
        Me.rbAna_StandardCalculator.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbAna_StandardCalculator.FlatAppearance.BorderSize = 0
        Me.rbAna_StandardCalculator.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAna_StandardCalculator.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAna_StandardCalculator.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAna_StandardCalculator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbAna_StandardCalculator.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbAna_StandardCalculator.ForeColor = System.Drawing.Color.Black
        Me.rbAna_StandardCalculator.Image = My.Resources.Resources.IMSD_Standard_Calculator
        Me.rbAna_StandardCalculator.Location = New System.Drawing.Point(554, 0)
        Me.rbAna_StandardCalculator.Margin = New System.Windows.Forms.Padding(0)
        Me.rbAna_StandardCalculator.Name = "rbAna_StandardCalculator"
        Me.rbAna_StandardCalculator.Size = New System.Drawing.Size(131, 55)
        Me.rbAna_StandardCalculator.TabIndex = 116
        Me.rbAna_StandardCalculator.Text = "Standard Calculator"
        Me.rbAna_StandardCalculator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbAna_StandardCalculator.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tpDesignRibbon
        '
        Me.tpDesignRibbon.BackgroundImage = CType(resources.GetObject("tpDesignRibbon.BackgroundImage"), System.Drawing.Image)
        Me.tpDesignRibbon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpDesignRibbon.Controls.Add(Me.TableLayoutPanel39)
        Me.tpDesignRibbon.Location = New System.Drawing.Point(4, 21)
        Me.tpDesignRibbon.Margin = New System.Windows.Forms.Padding(4)
        Me.tpDesignRibbon.Name = "tpDesignRibbon"
        Me.tpDesignRibbon.Padding = New System.Windows.Forms.Padding(4)
        Me.tpDesignRibbon.Size = New System.Drawing.Size(1130, 125)
        Me.tpDesignRibbon.TabIndex = 1
        Me.tpDesignRibbon.Text = "Design"
        Me.tpDesignRibbon.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel39
        '
        Me.TableLayoutPanel39.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel39.AutoSize = True
        Me.TableLayoutPanel39.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TableLayoutPanel39.ColumnCount = 10
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel39.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel39.Controls.Add(Me.Label82, 9, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.PictureBox25, 8, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.tlpPanelDesignTwoPass, 5, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.Tools, 7, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.PictureBox33, 8, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.PictureBox23, 6, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.tlpPanelDesignActions, 3, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.tlpPanelDesignOptions, 1, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.rbpSplitPartial, 5, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.PictureBox22, 4, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.PictureBox21, 2, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.PictureBox43, 2, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.PictureBox42, 4, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.tlpPanelDesignTools, 7, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.PictureBox34, 6, 0)
        Me.TableLayoutPanel39.Controls.Add(Me.rbpDesignOptions, 1, 1)
        Me.TableLayoutPanel39.Controls.Add(Me.rbpDesignActions, 3, 1)
        Me.TableLayoutPanel39.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel39.Location = New System.Drawing.Point(6, -1)
        Me.TableLayoutPanel39.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel39.Name = "TableLayoutPanel39"
        Me.TableLayoutPanel39.RowCount = 2
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel39.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel39.Size = New System.Drawing.Size(1266, 124)
        Me.TableLayoutPanel39.TabIndex = 2
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label82.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label82.Location = New System.Drawing.Point(1095, 105)
        Me.Label82.Margin = New System.Windows.Forms.Padding(0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(171, 19)
        Me.Label82.TabIndex = 115
        '
        'PictureBox25
        '
        Me.PictureBox25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox25.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox25.BackgroundImage = CType(resources.GetObject("PictureBox25.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox25.ErrorImage = Nothing
        Me.PictureBox25.InitialImage = Nothing
        Me.PictureBox25.Location = New System.Drawing.Point(1088, 105)
        Me.PictureBox25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox25.Name = "PictureBox25"
        Me.PictureBox25.Size = New System.Drawing.Size(3, 19)
        Me.PictureBox25.TabIndex = 1063
        Me.PictureBox25.TabStop = False
        '
        'tlpPanelDesignTwoPass
        '
        Me.tlpPanelDesignTwoPass.AutoSize = True
        Me.tlpPanelDesignTwoPass.ColumnCount = 3
        Me.tlpPanelDesignTwoPass.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignTwoPass.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignTwoPass.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignTwoPass.Controls.Add(Me.rbTwoPass, 0, 1)
        Me.tlpPanelDesignTwoPass.Controls.Add(Me.rbPartialPass2, 1, 1)
        Me.tlpPanelDesignTwoPass.Controls.Add(Me.rbSplitPartial, 2, 1)
        Me.tlpPanelDesignTwoPass.Location = New System.Drawing.Point(750, 4)
        Me.tlpPanelDesignTwoPass.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPanelDesignTwoPass.Name = "tlpPanelDesignTwoPass"
        Me.tlpPanelDesignTwoPass.RowCount = 2
        Me.tlpPanelDesignTwoPass.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanelDesignTwoPass.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanelDesignTwoPass.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPanelDesignTwoPass.Size = New System.Drawing.Size(161, 70)
        Me.tlpPanelDesignTwoPass.TabIndex = 9
        '
        'rbTwoPass
        '
        Me.rbTwoPass.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTwoPass.AutoSize = True
        Me.rbTwoPass.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbTwoPass.FlatAppearance.BorderSize = 0
        Me.rbTwoPass.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbTwoPass.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbTwoPass.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbTwoPass.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbTwoPass.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbTwoPass.ForeColor = System.Drawing.Color.Black
        Me.rbTwoPass.Image = My.Resources.Resources.IMSD_Design_Two_pass
        Me.rbTwoPass.Location = New System.Drawing.Point(0, 0)
        Me.rbTwoPass.Margin = New System.Windows.Forms.Padding(0)
        Me.rbTwoPass.Name = "rbTwoPass"
        Me.rbTwoPass.Size = New System.Drawing.Size(47, 55)
        Me.rbTwoPass.TabIndex = 37
        Me.rbTwoPass.Text = "Basic"
        Me.rbTwoPass.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbTwoPass.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbPartialPass2
        '
        Me.rbPartialPass2.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPartialPass2.AutoSize = True
        Me.rbPartialPass2.Enabled = False
        Me.rbPartialPass2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbPartialPass2.FlatAppearance.BorderSize = 0
        Me.rbPartialPass2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPartialPass2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPartialPass2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPartialPass2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbPartialPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPartialPass2.ForeColor = System.Drawing.Color.Black
        Me.rbPartialPass2.Image = My.Resources.Resources.IMSD_Design_ParttialPass2
        Me.rbPartialPass2.Location = New System.Drawing.Point(47, 0)
        Me.rbPartialPass2.Margin = New System.Windows.Forms.Padding(0)
        Me.rbPartialPass2.Name = "rbPartialPass2"
        Me.rbPartialPass2.Size = New System.Drawing.Size(57, 56)
        Me.rbPartialPass2.TabIndex = 38
        Me.rbPartialPass2.Text = "Partial" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rbPartialPass2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbPartialPass2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbSplitPartial
        '
        Me.rbSplitPartial.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbSplitPartial.AutoSize = True
        Me.rbSplitPartial.Enabled = False
        Me.rbSplitPartial.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbSplitPartial.FlatAppearance.BorderSize = 0
        Me.rbSplitPartial.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbSplitPartial.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbSplitPartial.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbSplitPartial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbSplitPartial.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSplitPartial.ForeColor = System.Drawing.Color.Black
        Me.rbSplitPartial.Image = My.Resources.Resources.IMSD_Design_Split_Parttial
        Me.rbSplitPartial.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbSplitPartial.Location = New System.Drawing.Point(104, 0)
        Me.rbSplitPartial.Margin = New System.Windows.Forms.Padding(0)
        Me.rbSplitPartial.Name = "rbSplitPartial"
        Me.rbSplitPartial.Size = New System.Drawing.Size(57, 70)
        Me.rbSplitPartial.TabIndex = 37
        Me.rbSplitPartial.Text = "Split" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Partial"
        Me.rbSplitPartial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbSplitPartial.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tools
        '
        Me.Tools.AutoSize = True
        Me.Tools.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Tools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tools.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tools.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Tools.Location = New System.Drawing.Point(929, 105)
        Me.Tools.Margin = New System.Windows.Forms.Padding(0)
        Me.Tools.Name = "Tools"
        Me.Tools.Size = New System.Drawing.Size(155, 19)
        Me.Tools.TabIndex = 1065
        Me.Tools.Text = "Tools"
        Me.Tools.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox33
        '
        Me.PictureBox33.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox33.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox33.BackgroundImage = CType(resources.GetObject("PictureBox33.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox33.ErrorImage = Nothing
        Me.PictureBox33.InitialImage = Nothing
        Me.PictureBox33.Location = New System.Drawing.Point(1088, 0)
        Me.PictureBox33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox33.Name = "PictureBox33"
        Me.PictureBox33.Size = New System.Drawing.Size(3, 105)
        Me.PictureBox33.TabIndex = 23
        Me.PictureBox33.TabStop = False
        '
        'PictureBox23
        '
        Me.PictureBox23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox23.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox23.BackgroundImage = CType(resources.GetObject("PictureBox23.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox23.ErrorImage = Nothing
        Me.PictureBox23.InitialImage = Nothing
        Me.PictureBox23.Location = New System.Drawing.Point(919, 105)
        Me.PictureBox23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox23.Name = "PictureBox23"
        Me.PictureBox23.Size = New System.Drawing.Size(6, 19)
        Me.PictureBox23.TabIndex = 1062
        Me.PictureBox23.TabStop = False
        '
        'tlpPanelDesignActions
        '
        Me.tlpPanelDesignActions.AutoSize = True
        Me.tlpPanelDesignActions.BackColor = System.Drawing.Color.Transparent
        Me.tlpPanelDesignActions.ColumnCount = 7
        Me.tlpPanelDesignActions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignActions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignActions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignActions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignActions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignActions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignActions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignActions.Controls.Add(Me.btnFlowDiagramSetup, 6, 1)
        Me.tlpPanelDesignActions.Controls.Add(Me.btnPrintSetup, 4, 1)
        Me.tlpPanelDesignActions.Controls.Add(Me.rbFlowDiagram, 5, 1)
        Me.tlpPanelDesignActions.Controls.Add(Me.rbDesignPrint, 3, 1)
        Me.tlpPanelDesignActions.Controls.Add(Me.rbRun, 0, 1)
        Me.tlpPanelDesignActions.Controls.Add(Me.rbFloatDiagram, 1, 1)
        Me.tlpPanelDesignActions.Controls.Add(Me.rbSummaryCalc, 2, 1)
        Me.tlpPanelDesignActions.Location = New System.Drawing.Point(320, 4)
        Me.tlpPanelDesignActions.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPanelDesignActions.Name = "tlpPanelDesignActions"
        Me.tlpPanelDesignActions.RowCount = 2
        Me.tlpPanelDesignActions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanelDesignActions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanelDesignActions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPanelDesignActions.Size = New System.Drawing.Size(411, 97)
        Me.tlpPanelDesignActions.TabIndex = 30
        '
        'btnFlowDiagramSetup
        '
        Me.btnFlowDiagramSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnFlowDiagramSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnFlowDiagramSetup.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.btnFlowDiagramSetup.FlatAppearance.BorderSize = 0
        Me.btnFlowDiagramSetup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnFlowDiagramSetup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnFlowDiagramSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFlowDiagramSetup.ForeColor = System.Drawing.Color.Transparent
        Me.btnFlowDiagramSetup.Image = My.Resources.Resources.IMSD_Design_Tools_Arrow
        Me.btnFlowDiagramSetup.Location = New System.Drawing.Point(379, 0)
        Me.btnFlowDiagramSetup.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFlowDiagramSetup.Name = "btnFlowDiagramSetup"
        Me.btnFlowDiagramSetup.Size = New System.Drawing.Size(32, 99)
        Me.btnFlowDiagramSetup.TabIndex = 1069
        Me.btnFlowDiagramSetup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'btnPrintSetup
        '
        Me.btnPrintSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrintSetup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnPrintSetup.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.btnPrintSetup.FlatAppearance.BorderSize = 0
        Me.btnPrintSetup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnPrintSetup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnPrintSetup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrintSetup.ForeColor = System.Drawing.Color.Transparent
        Me.btnPrintSetup.Image = My.Resources.Resources.IMSD_Design_Tools_Arrow
        Me.btnPrintSetup.Location = New System.Drawing.Point(256, 0)
        Me.btnPrintSetup.Margin = New System.Windows.Forms.Padding(0)
        Me.btnPrintSetup.Name = "btnPrintSetup"
        Me.btnPrintSetup.Size = New System.Drawing.Size(32, 99)
        Me.btnPrintSetup.TabIndex = 1068
        Me.btnPrintSetup.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbFlowDiagram
        '
        Me.rbFlowDiagram.AutoSize = True
        Me.rbFlowDiagram.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbFlowDiagram.FlatAppearance.BorderSize = 0
        Me.rbFlowDiagram.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbFlowDiagram.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbFlowDiagram.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbFlowDiagram.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbFlowDiagram.Image = My.Resources.Resources.IMSD_Design_Flow_Diagram
        Me.rbFlowDiagram.Location = New System.Drawing.Point(288, 0)
        Me.rbFlowDiagram.Margin = New System.Windows.Forms.Padding(0)
        Me.rbFlowDiagram.Name = "rbFlowDiagram"
        Me.rbFlowDiagram.Size = New System.Drawing.Size(91, 99)
        Me.rbFlowDiagram.TabIndex = 1066
        Me.rbFlowDiagram.Text = "Flow" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Diagram"
        Me.rbFlowDiagram.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbDesignPrint
        '
        Me.rbDesignPrint.AutoSize = True
        Me.rbDesignPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbDesignPrint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbDesignPrint.FlatAppearance.BorderSize = 0
        Me.rbDesignPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbDesignPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbDesignPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbDesignPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbDesignPrint.Image = My.Resources.Resources.IMSD_Ana_Print
        Me.rbDesignPrint.Location = New System.Drawing.Point(196, 0)
        Me.rbDesignPrint.Margin = New System.Windows.Forms.Padding(0)
        Me.rbDesignPrint.Name = "rbDesignPrint"
        Me.rbDesignPrint.Size = New System.Drawing.Size(60, 77)
        Me.rbDesignPrint.TabIndex = 1065
        Me.rbDesignPrint.Text = "Print"
        Me.rbDesignPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbRun
        '
        Me.rbRun.AutoSize = True
        Me.rbRun.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.rbRun.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbRun.FlatAppearance.BorderSize = 0
        Me.rbRun.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbRun.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbRun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbRun.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbRun.Image = My.Resources.Resources.IMSD_Design_Run
        Me.rbRun.Location = New System.Drawing.Point(0, 0)
        Me.rbRun.Margin = New System.Windows.Forms.Padding(0)
        Me.rbRun.Name = "rbRun"
        Me.rbRun.Size = New System.Drawing.Size(57, 77)
        Me.rbRun.TabIndex = 1064
        Me.rbRun.Text = "Run"
        Me.rbRun.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbFloatDiagram
        '
        Me.rbFloatDiagram.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbFloatDiagram.AutoSize = True
        Me.rbFloatDiagram.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbFloatDiagram.FlatAppearance.BorderSize = 0
        Me.rbFloatDiagram.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbFloatDiagram.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbFloatDiagram.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbFloatDiagram.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbFloatDiagram.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbFloatDiagram.ForeColor = System.Drawing.Color.Black
        Me.rbFloatDiagram.Image = My.Resources.Resources.IMSD_Design_Float_Diagram
        Me.rbFloatDiagram.Location = New System.Drawing.Point(57, 0)
        Me.rbFloatDiagram.Margin = New System.Windows.Forms.Padding(0)
        Me.rbFloatDiagram.Name = "rbFloatDiagram"
        Me.rbFloatDiagram.Size = New System.Drawing.Size(66, 68)
        Me.rbFloatDiagram.TabIndex = 41
        Me.rbFloatDiagram.Text = "Floating" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Diagram"
        Me.rbFloatDiagram.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbFloatDiagram.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbSummaryCalc
        '
        Me.rbSummaryCalc.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbSummaryCalc.AutoSize = True
        Me.rbSummaryCalc.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbSummaryCalc.FlatAppearance.BorderSize = 0
        Me.rbSummaryCalc.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbSummaryCalc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbSummaryCalc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbSummaryCalc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbSummaryCalc.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbSummaryCalc.ForeColor = System.Drawing.Color.Black
        Me.rbSummaryCalc.Image = My.Resources.Resources.IMSD_Design_Summary_Calculation
        Me.rbSummaryCalc.Location = New System.Drawing.Point(123, 0)
        Me.rbSummaryCalc.Margin = New System.Windows.Forms.Padding(0)
        Me.rbSummaryCalc.Name = "rbSummaryCalc"
        Me.rbSummaryCalc.Size = New System.Drawing.Size(73, 68)
        Me.rbSummaryCalc.TabIndex = 42
        Me.rbSummaryCalc.Text = "Summary" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Calc."
        Me.rbSummaryCalc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbSummaryCalc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tlpPanelDesignOptions
        '
        Me.tlpPanelDesignOptions.AutoSize = True
        Me.tlpPanelDesignOptions.BackColor = System.Drawing.Color.Transparent
        Me.tlpPanelDesignOptions.ColumnCount = 4
        Me.tlpPanelDesignOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignOptions.Controls.Add(Me.rbConcRec, 1, 2)
        Me.tlpPanelDesignOptions.Controls.Add(Me.rbPerThrott, 1, 1)
        Me.tlpPanelDesignOptions.Controls.Add(Me.rbPerBlend, 1, 0)
        Me.tlpPanelDesignOptions.Controls.Add(Me.rbManual, 3, 2)
        Me.tlpPanelDesignOptions.Controls.Add(Me.rbERD, 3, 1)
        Me.tlpPanelDesignOptions.Controls.Add(Me.rbHybrid, 3, 0)
        Me.tlpPanelDesignOptions.Location = New System.Drawing.Point(0, 0)
        Me.tlpPanelDesignOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpPanelDesignOptions.Name = "tlpPanelDesignOptions"
        Me.tlpPanelDesignOptions.RowCount = 3
        Me.tlpPanelDesignOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.tlpPanelDesignOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.tlpPanelDesignOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.tlpPanelDesignOptions.Size = New System.Drawing.Size(305, 99)
        Me.tlpPanelDesignOptions.TabIndex = 28
        '
        'rbConcRec
        '
        Me.rbConcRec.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbConcRec.AutoSize = True
        Me.rbConcRec.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbConcRec.FlatAppearance.BorderSize = 0
        Me.rbConcRec.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbConcRec.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbConcRec.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbConcRec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbConcRec.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbConcRec.ForeColor = System.Drawing.Color.Black
        Me.rbConcRec.Image = My.Resources.Resources.IMSD_Design_Concentrate_Recirculation
        Me.rbConcRec.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbConcRec.Location = New System.Drawing.Point(0, 66)
        Me.rbConcRec.Margin = New System.Windows.Forms.Padding(0)
        Me.rbConcRec.Name = "rbConcRec"
        Me.rbConcRec.Size = New System.Drawing.Size(167, 26)
        Me.rbConcRec.TabIndex = 37
        Me.rbConcRec.Text = " Conc. Recirculation  "
        Me.rbConcRec.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbPerThrott
        '
        Me.rbPerThrott.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPerThrott.AutoSize = True
        Me.rbPerThrott.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbPerThrott.FlatAppearance.BorderSize = 0
        Me.rbPerThrott.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPerThrott.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPerThrott.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPerThrott.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbPerThrott.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbPerThrott.ForeColor = System.Drawing.Color.Black
        Me.rbPerThrott.Image = My.Resources.Resources.IMSD_Design_Permeate_Pressure
        Me.rbPerThrott.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbPerThrott.Location = New System.Drawing.Point(0, 33)
        Me.rbPerThrott.Margin = New System.Windows.Forms.Padding(0)
        Me.rbPerThrott.Name = "rbPerThrott"
        Me.rbPerThrott.Size = New System.Drawing.Size(165, 26)
        Me.rbPerThrott.TabIndex = 37
        Me.rbPerThrott.Text = " Perm. Pressure         "
        Me.rbPerThrott.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbPerBlend
        '
        Me.rbPerBlend.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPerBlend.AutoSize = True
        Me.rbPerBlend.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbPerBlend.FlatAppearance.BorderSize = 0
        Me.rbPerBlend.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPerBlend.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPerBlend.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPerBlend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbPerBlend.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbPerBlend.ForeColor = System.Drawing.Color.Black
        Me.rbPerBlend.Image = My.Resources.Resources.IMSD_Design_Permeate_Blending
        Me.rbPerBlend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbPerBlend.Location = New System.Drawing.Point(0, 0)
        Me.rbPerBlend.Margin = New System.Windows.Forms.Padding(0)
        Me.rbPerBlend.Name = "rbPerBlend"
        Me.rbPerBlend.Size = New System.Drawing.Size(124, 26)
        Me.rbPerBlend.TabIndex = 37
        Me.rbPerBlend.Text = "Perm. Blending"
        Me.rbPerBlend.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbManual
        '
        Me.rbManual.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbManual.AutoSize = True
        Me.rbManual.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbManual.FlatAppearance.BorderSize = 0
        Me.rbManual.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbManual.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbManual.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbManual.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbManual.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbManual.ForeColor = System.Drawing.Color.Black
        Me.rbManual.Image = My.Resources.Resources.IMSD_Design_Booster_Pump
        Me.rbManual.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbManual.Location = New System.Drawing.Point(167, 66)
        Me.rbManual.Margin = New System.Windows.Forms.Padding(0)
        Me.rbManual.Name = "rbManual"
        Me.rbManual.Size = New System.Drawing.Size(133, 26)
        Me.rbManual.TabIndex = 36
        Me.rbManual.Text = "  Booster Pump  "
        Me.rbManual.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbERD
        '
        Me.rbERD.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbERD.AutoSize = True
        Me.rbERD.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbERD.FlatAppearance.BorderSize = 0
        Me.rbERD.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbERD.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbERD.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbERD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbERD.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbERD.ForeColor = System.Drawing.Color.Black
        Me.rbERD.Image = My.Resources.Resources.IMSD_Design_ERD
        Me.rbERD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbERD.Location = New System.Drawing.Point(167, 33)
        Me.rbERD.Margin = New System.Windows.Forms.Padding(0)
        Me.rbERD.Name = "rbERD"
        Me.rbERD.Size = New System.Drawing.Size(137, 26)
        Me.rbERD.TabIndex = 36
        Me.rbERD.Text = " ERD                  "
        Me.rbERD.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbHybrid
        '
        Me.rbHybrid.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbHybrid.AutoSize = True
        Me.rbHybrid.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbHybrid.FlatAppearance.BorderSize = 0
        Me.rbHybrid.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbHybrid.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbHybrid.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbHybrid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbHybrid.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbHybrid.ForeColor = System.Drawing.Color.Black
        Me.rbHybrid.Image = My.Resources.Resources.IMSD_Design_Hybrid
        Me.rbHybrid.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rbHybrid.Location = New System.Drawing.Point(167, 0)
        Me.rbHybrid.Margin = New System.Windows.Forms.Padding(0)
        Me.rbHybrid.Name = "rbHybrid"
        Me.rbHybrid.Size = New System.Drawing.Size(138, 26)
        Me.rbHybrid.TabIndex = 1
        Me.rbHybrid.Text = " Hybrid               "
        Me.rbHybrid.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rbpSplitPartial
        '
        Me.rbpSplitPartial.AutoSize = True
        Me.rbpSplitPartial.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.rbpSplitPartial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbpSplitPartial.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpSplitPartial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.rbpSplitPartial.Location = New System.Drawing.Point(746, 105)
        Me.rbpSplitPartial.Margin = New System.Windows.Forms.Padding(0)
        Me.rbpSplitPartial.Name = "rbpSplitPartial"
        Me.rbpSplitPartial.Size = New System.Drawing.Size(169, 19)
        Me.rbpSplitPartial.TabIndex = 1063
        Me.rbpSplitPartial.Text = "Two Pass"
        Me.rbpSplitPartial.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox22
        '
        Me.PictureBox22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox22.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox22.BackgroundImage = CType(resources.GetObject("PictureBox22.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox22.ErrorImage = Nothing
        Me.PictureBox22.InitialImage = Nothing
        Me.PictureBox22.Location = New System.Drawing.Point(739, 105)
        Me.PictureBox22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox22.Name = "PictureBox22"
        Me.PictureBox22.Size = New System.Drawing.Size(3, 19)
        Me.PictureBox22.TabIndex = 1061
        Me.PictureBox22.TabStop = False
        '
        'PictureBox21
        '
        Me.PictureBox21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox21.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox21.BackgroundImage = CType(resources.GetObject("PictureBox21.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox21.ErrorImage = Nothing
        Me.PictureBox21.InitialImage = Nothing
        Me.PictureBox21.Location = New System.Drawing.Point(309, 105)
        Me.PictureBox21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox21.Name = "PictureBox21"
        Me.PictureBox21.Size = New System.Drawing.Size(3, 19)
        Me.PictureBox21.TabIndex = 1060
        Me.PictureBox21.TabStop = False
        '
        'PictureBox43
        '
        Me.PictureBox43.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox43.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox43.BackgroundImage = CType(resources.GetObject("PictureBox43.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox43.ErrorImage = Nothing
        Me.PictureBox43.InitialImage = Nothing
        Me.PictureBox43.Location = New System.Drawing.Point(309, 0)
        Me.PictureBox43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox43.Name = "PictureBox43"
        Me.PictureBox43.Size = New System.Drawing.Size(3, 105)
        Me.PictureBox43.TabIndex = 24
        Me.PictureBox43.TabStop = False
        '
        'PictureBox42
        '
        Me.PictureBox42.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox42.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox42.BackgroundImage = CType(resources.GetObject("PictureBox42.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox42.ErrorImage = Nothing
        Me.PictureBox42.InitialImage = Nothing
        Me.PictureBox42.Location = New System.Drawing.Point(739, 0)
        Me.PictureBox42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox42.Name = "PictureBox42"
        Me.PictureBox42.Size = New System.Drawing.Size(3, 105)
        Me.PictureBox42.TabIndex = 22
        Me.PictureBox42.TabStop = False
        '
        'tlpPanelDesignTools
        '
        Me.tlpPanelDesignTools.AutoSize = True
        Me.tlpPanelDesignTools.ColumnCount = 2
        Me.tlpPanelDesignTools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignTools.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelDesignTools.Controls.Add(Me.rbtTools, 0, 0)
        Me.tlpPanelDesignTools.Controls.Add(Me.rbStandardCalculator, 1, 1)
        Me.tlpPanelDesignTools.Location = New System.Drawing.Point(929, 0)
        Me.tlpPanelDesignTools.Margin = New System.Windows.Forms.Padding(0)
        Me.tlpPanelDesignTools.Name = "tlpPanelDesignTools"
        Me.tlpPanelDesignTools.RowCount = 2
        Me.tlpPanelDesignTools.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanelDesignTools.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanelDesignTools.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.tlpPanelDesignTools.Size = New System.Drawing.Size(155, 98)
        Me.tlpPanelDesignTools.TabIndex = 25
        '
        'rbtTools
        '
        Me.rbtTools.AutoSize = True
        Me.rbtTools.BackgroundImage = My.Resources.Resources.IMSD_Design_Tools_R1
        Me.rbtTools.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.rbtTools.ContextMenuStrip = Me.ContextMenuStrip2
        Me.rbtTools.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbtTools.FlatAppearance.BorderSize = 0
        Me.rbtTools.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbtTools.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbtTools.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbtTools.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rbtTools.Image = My.Resources.Resources.IMSD_Design_Tools_Arrow
        Me.rbtTools.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbtTools.Location = New System.Drawing.Point(0, 0)
        Me.rbtTools.Margin = New System.Windows.Forms.Padding(0)
        Me.rbtTools.Name = "rbtTools"
        Me.tlpPanelDesignTools.SetRowSpan(Me.rbtTools, 2)
        Me.rbtTools.Size = New System.Drawing.Size(68, 98)
        Me.rbtTools.TabIndex = 1063
        Me.rbtTools.Text = "Tools"
        Me.rbtTools.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.rbtTools.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.rbtTools.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuStrip2.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.chkInterPassPump, Me.chkInputRawWaterFlow, Me.chkPermeateToService, Me.chkCenterPort, Me.chkStage2bypass})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(236, 134)
        '
        'chkInterPassPump
        '
        Me.chkInterPassPump.CheckOnClick = True
        Me.chkInterPassPump.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInterPassPump.Image = My.Resources.Resources.IMSD_Design_Inter_passpump
        Me.chkInterPassPump.Name = "chkInterPassPump"
        Me.chkInterPassPump.Size = New System.Drawing.Size(235, 26)
        Me.chkInterPassPump.Text = "Inter-pass Pump"
        Me.chkInterPassPump.TextDirection = System.Windows.Forms.ToolStripTextDirection.Horizontal
        '
        'chkInputRawWaterFlow
        '
        Me.chkInputRawWaterFlow.CheckOnClick = True
        Me.chkInputRawWaterFlow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInputRawWaterFlow.Image = My.Resources.Resources.IMSD_Design_Input_Raw_Water_Flow
        Me.chkInputRawWaterFlow.Name = "chkInputRawWaterFlow"
        Me.chkInputRawWaterFlow.Size = New System.Drawing.Size(235, 26)
        Me.chkInputRawWaterFlow.Text = "Input Raw Water Flow"
        Me.chkInputRawWaterFlow.Visible = False
        '
        'chkPermeateToService
        '
        Me.chkPermeateToService.CheckOnClick = True
        Me.chkPermeateToService.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPermeateToService.Image = My.Resources.Resources.IMSD_Design_Permeate_Service
        Me.chkPermeateToService.Name = "chkPermeateToService"
        Me.chkPermeateToService.Size = New System.Drawing.Size(235, 26)
        Me.chkPermeateToService.Text = "Permeate To Service"
        Me.chkPermeateToService.Visible = False
        '
        'chkCenterPort
        '
        Me.chkCenterPort.CheckOnClick = True
        Me.chkCenterPort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCenterPort.Image = My.Resources.Resources.IMSD_Design_Center_Port
        Me.chkCenterPort.Name = "chkCenterPort"
        Me.chkCenterPort.Size = New System.Drawing.Size(235, 26)
        Me.chkCenterPort.Text = "Center Port"
        '
        'chkStage2bypass
        '
        Me.chkStage2bypass.CheckOnClick = True
        Me.chkStage2bypass.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStage2bypass.Image = My.Resources.Resources.IMSD_Design_Stage_2_Bypass
        Me.chkStage2bypass.Name = "chkStage2bypass"
        Me.chkStage2bypass.Size = New System.Drawing.Size(235, 26)
        Me.chkStage2bypass.Text = "Stage 2 By Pass"
        '
        'rbStandardCalculator
        '
        Me.rbStandardCalculator.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbStandardCalculator.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbStandardCalculator.FlatAppearance.BorderSize = 0
        Me.rbStandardCalculator.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbStandardCalculator.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
    End Sub
End Class
