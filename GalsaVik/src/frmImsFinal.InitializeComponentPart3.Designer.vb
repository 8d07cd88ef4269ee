Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.lblWarningNew.ForeColor = System.Drawing.Color.White
        Me.lblWarningNew.Location = New System.Drawing.Point(30, 5)
        Me.lblWarningNew.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWarningNew.Name = "lblWarningNew"
        Me.lblWarningNew.Size = New System.Drawing.Size(86, 18)
        Me.lblWarningNew.TabIndex = 1066
        Me.lblWarningNew.Text = "Warning :"
        Me.gbASEnterAnalysis.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.gbASEnterAnalysis.BackgroundImage = Global.GalsaVik.My.Resources.Resources.Enter_Analysis
        Me.gbASEnterAnalysis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gbASEnterAnalysis.Controls.Add(Me.rdbASBackPermeate_1)
        Me.gbASEnterAnalysis.Controls.Add(Me.pbAnalysisSaveClose)
        Me.gbASEnterAnalysis.Controls.Add(Me.lblEnterAnalysisHeader)
        Me.gbASEnterAnalysis.Controls.Add(Me.rdbASRaw_1)
        Me.gbASEnterAnalysis.Controls.Add(Me.rdbASFrontPermeate_1)
        Me.gbASEnterAnalysis.Controls.Add(Me.pnlEnterASPass2Panel)
        Me.gbASEnterAnalysis.Controls.Add(Me.LsLabel22)
        Me.gbASEnterAnalysis.Controls.Add(Me.rdbASConcentrate1_1)
        Me.gbASEnterAnalysis.Controls.Add(Me.rdbASPermeate_1)
        Me.gbASEnterAnalysis.Controls.Add(Me.rdbASFeed_1)
        Me.gbASEnterAnalysis.Controls.Add(Me.rdbASConcentrate4_1)
        Me.gbASEnterAnalysis.Controls.Add(Me.rdbASConcentrate2_1)
        Me.gbASEnterAnalysis.Controls.Add(Me.rdbASConcentrate3_1)
        Me.gbASEnterAnalysis.ForeColor = System.Drawing.Color.White
        Me.gbASEnterAnalysis.Location = New System.Drawing.Point(576, 63)
        Me.gbASEnterAnalysis.Margin = New System.Windows.Forms.Padding(4)
        Me.gbASEnterAnalysis.Name = "gbASEnterAnalysis"
        Me.gbASEnterAnalysis.Size = New System.Drawing.Size(273, 293)
        Me.gbASEnterAnalysis.TabIndex = 1055
        Me.gbASEnterAnalysis.Visible = False
        '
        'rdbASBackPermeate_1
        '
        Me.rdbASBackPermeate_1.AutoSize = True
        Me.rdbASBackPermeate_1.BackColor = System.Drawing.Color.Transparent
        Me.rdbASBackPermeate_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASBackPermeate_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASBackPermeate_1.ForeColor = System.Drawing.Color.Black
        Me.rdbASBackPermeate_1.Location = New System.Drawing.Point(13, 149)
        Me.rdbASBackPermeate_1.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASBackPermeate_1.Name = "rdbASBackPermeate_1"
        Me.rdbASBackPermeate_1.Size = New System.Drawing.Size(121, 18)
        Me.rdbASBackPermeate_1.TabIndex = 1064
        Me.rdbASBackPermeate_1.TabStop = True
        Me.rdbASBackPermeate_1.Text = "Back Permeate"
        Me.rdbASBackPermeate_1.UseVisualStyleBackColor = False
        '
        'pbAnalysisSaveClose
        '
        Me.pbAnalysisSaveClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbAnalysisSaveClose.Image = Global.GalsaVik.My.Resources.Resources.ASClose
        Me.pbAnalysisSaveClose.Location = New System.Drawing.Point(248, 3)
        Me.pbAnalysisSaveClose.Margin = New System.Windows.Forms.Padding(4)
        Me.pbAnalysisSaveClose.Name = "pbAnalysisSaveClose"
        Me.pbAnalysisSaveClose.Size = New System.Drawing.Size(21, 21)
        Me.pbAnalysisSaveClose.TabIndex = 1063
        Me.pbAnalysisSaveClose.TabStop = False
        '
        'lblEnterAnalysisHeader
        '
        Me.lblEnterAnalysisHeader.AutoSize = True
        Me.lblEnterAnalysisHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblEnterAnalysisHeader.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnterAnalysisHeader.Location = New System.Drawing.Point(13, 4)
        Me.lblEnterAnalysisHeader.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEnterAnalysisHeader.Name = "lblEnterAnalysisHeader"
        Me.lblEnterAnalysisHeader.Size = New System.Drawing.Size(131, 18)
        Me.lblEnterAnalysisHeader.TabIndex = 1066
        Me.lblEnterAnalysisHeader.Text = "Select Analysis"
        '
        'rdbASRaw_1
        '
        Me.rdbASRaw_1.AutoSize = True
        Me.rdbASRaw_1.BackColor = System.Drawing.Color.Transparent
        Me.rdbASRaw_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASRaw_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASRaw_1.ForeColor = System.Drawing.Color.Black
        Me.rdbASRaw_1.Location = New System.Drawing.Point(13, 65)
        Me.rdbASRaw_1.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASRaw_1.Name = "rdbASRaw_1"
        Me.rdbASRaw_1.Size = New System.Drawing.Size(54, 18)
        Me.rdbASRaw_1.TabIndex = 1057
        Me.rdbASRaw_1.TabStop = True
        Me.rdbASRaw_1.Text = "Raw"
        Me.rdbASRaw_1.UseVisualStyleBackColor = False
        '
        'rdbASFrontPermeate_1
        '
        Me.rdbASFrontPermeate_1.AutoSize = True
        Me.rdbASFrontPermeate_1.BackColor = System.Drawing.Color.Transparent
        Me.rdbASFrontPermeate_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASFrontPermeate_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASFrontPermeate_1.ForeColor = System.Drawing.Color.Black
        Me.rdbASFrontPermeate_1.Location = New System.Drawing.Point(13, 120)
        Me.rdbASFrontPermeate_1.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASFrontPermeate_1.Name = "rdbASFrontPermeate_1"
        Me.rdbASFrontPermeate_1.Size = New System.Drawing.Size(125, 18)
        Me.rdbASFrontPermeate_1.TabIndex = 1063
        Me.rdbASFrontPermeate_1.TabStop = True
        Me.rdbASFrontPermeate_1.Text = "Front Permeate"
        Me.rdbASFrontPermeate_1.UseVisualStyleBackColor = False
        '
        'pnlEnterASPass2Panel
        '
        Me.pnlEnterASPass2Panel.BackColor = System.Drawing.Color.Transparent
        Me.pnlEnterASPass2Panel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlEnterASPass2Panel.Controls.Add(Me.rdbASRaw_2)
        Me.pnlEnterASPass2Panel.Controls.Add(Me.LsLabel15)
        Me.pnlEnterASPass2Panel.Controls.Add(Me.rdbASConcentrate4_2)
        Me.pnlEnterASPass2Panel.Controls.Add(Me.rdbASConcentrate1_2)
        Me.pnlEnterASPass2Panel.Controls.Add(Me.rdbASFeed_2)
        Me.pnlEnterASPass2Panel.Controls.Add(Me.rdbASPermeate_2)
        Me.pnlEnterASPass2Panel.Controls.Add(Me.rdbASConcentrate3_2)
        Me.pnlEnterASPass2Panel.Controls.Add(Me.rdbASConcentrate2_2)
        Me.pnlEnterASPass2Panel.ForeColor = System.Drawing.Color.White
        Me.pnlEnterASPass2Panel.Location = New System.Drawing.Point(139, 27)
        Me.pnlEnterASPass2Panel.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlEnterASPass2Panel.Name = "pnlEnterASPass2Panel"
        Me.pnlEnterASPass2Panel.Size = New System.Drawing.Size(131, 256)
        Me.pnlEnterASPass2Panel.TabIndex = 1056
        Me.pnlEnterASPass2Panel.Visible = False
        '
        'rdbASRaw_2
        '
        Me.rdbASRaw_2.AutoSize = True
        Me.rdbASRaw_2.BackColor = System.Drawing.Color.Transparent
        Me.rdbASRaw_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASRaw_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASRaw_2.ForeColor = System.Drawing.Color.Black
        Me.rdbASRaw_2.Location = New System.Drawing.Point(8, 38)
        Me.rdbASRaw_2.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASRaw_2.Name = "rdbASRaw_2"
        Me.rdbASRaw_2.Size = New System.Drawing.Size(54, 18)
        Me.rdbASRaw_2.TabIndex = 1058
        Me.rdbASRaw_2.TabStop = True
        Me.rdbASRaw_2.Text = "Raw"
        Me.rdbASRaw_2.UseVisualStyleBackColor = False
        '
        'LsLabel15
        '
        Me.LsLabel15.AutoSize = True
        Me.LsLabel15.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel15.ForeColor = System.Drawing.Color.Black
        Me.LsLabel15.Location = New System.Drawing.Point(4, 8)
        Me.LsLabel15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel15.Name = "LsLabel15"
        Me.LsLabel15.Size = New System.Drawing.Size(54, 17)
        Me.LsLabel15.TabIndex = 7
        Me.LsLabel15.Text = "Pass 2"
        '
        'rdbASConcentrate4_2
        '
        Me.rdbASConcentrate4_2.AutoSize = True
        Me.rdbASConcentrate4_2.BackColor = System.Drawing.Color.Transparent
        Me.rdbASConcentrate4_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASConcentrate4_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASConcentrate4_2.ForeColor = System.Drawing.Color.Black
        Me.rdbASConcentrate4_2.Location = New System.Drawing.Point(8, 208)
        Me.rdbASConcentrate4_2.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASConcentrate4_2.Name = "rdbASConcentrate4_2"
        Me.rdbASConcentrate4_2.Size = New System.Drawing.Size(117, 18)
        Me.rdbASConcentrate4_2.TabIndex = 14
        Me.rdbASConcentrate4_2.TabStop = True
        Me.rdbASConcentrate4_2.Text = "Concentrate 4"
        Me.rdbASConcentrate4_2.UseVisualStyleBackColor = False
        Me.rdbASConcentrate4_2.Visible = False
        '
        'rdbASConcentrate1_2
        '
        Me.rdbASConcentrate1_2.AutoSize = True
        Me.rdbASConcentrate1_2.BackColor = System.Drawing.Color.Transparent
        Me.rdbASConcentrate1_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASConcentrate1_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASConcentrate1_2.ForeColor = System.Drawing.Color.Black
        Me.rdbASConcentrate1_2.Location = New System.Drawing.Point(8, 122)
        Me.rdbASConcentrate1_2.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASConcentrate1_2.Name = "rdbASConcentrate1_2"
        Me.rdbASConcentrate1_2.Size = New System.Drawing.Size(117, 18)
        Me.rdbASConcentrate1_2.TabIndex = 11
        Me.rdbASConcentrate1_2.TabStop = True
        Me.rdbASConcentrate1_2.Text = "Concentrate 1"
        Me.rdbASConcentrate1_2.UseVisualStyleBackColor = False
        Me.rdbASConcentrate1_2.Visible = False
        '
        'rdbASFeed_2
        '
        Me.rdbASFeed_2.AutoSize = True
        Me.rdbASFeed_2.BackColor = System.Drawing.Color.Transparent
        Me.rdbASFeed_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASFeed_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASFeed_2.ForeColor = System.Drawing.Color.Black
        Me.rdbASFeed_2.Location = New System.Drawing.Point(8, 64)
        Me.rdbASFeed_2.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASFeed_2.Name = "rdbASFeed_2"
        Me.rdbASFeed_2.Size = New System.Drawing.Size(58, 18)
        Me.rdbASFeed_2.TabIndex = 3
        Me.rdbASFeed_2.TabStop = True
        Me.rdbASFeed_2.Text = "Feed"
        Me.rdbASFeed_2.UseVisualStyleBackColor = False
        '
        'rdbASPermeate_2
        '
        Me.rdbASPermeate_2.AutoSize = True
        Me.rdbASPermeate_2.BackColor = System.Drawing.Color.Transparent
        Me.rdbASPermeate_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASPermeate_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASPermeate_2.ForeColor = System.Drawing.Color.Black
        Me.rdbASPermeate_2.Location = New System.Drawing.Point(8, 93)
        Me.rdbASPermeate_2.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASPermeate_2.Name = "rdbASPermeate_2"
        Me.rdbASPermeate_2.Size = New System.Drawing.Size(88, 18)
        Me.rdbASPermeate_2.TabIndex = 4
        Me.rdbASPermeate_2.TabStop = True
        Me.rdbASPermeate_2.Text = "Permeate"
        Me.rdbASPermeate_2.UseVisualStyleBackColor = False
        '
        'rdbASConcentrate3_2
        '
        Me.rdbASConcentrate3_2.AutoSize = True
        Me.rdbASConcentrate3_2.BackColor = System.Drawing.Color.Transparent
        Me.rdbASConcentrate3_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASConcentrate3_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASConcentrate3_2.ForeColor = System.Drawing.Color.Black
        Me.rdbASConcentrate3_2.Location = New System.Drawing.Point(8, 179)
        Me.rdbASConcentrate3_2.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASConcentrate3_2.Name = "rdbASConcentrate3_2"
        Me.rdbASConcentrate3_2.Size = New System.Drawing.Size(117, 18)
        Me.rdbASConcentrate3_2.TabIndex = 13
        Me.rdbASConcentrate3_2.TabStop = True
        Me.rdbASConcentrate3_2.Text = "Concentrate 3"
        Me.rdbASConcentrate3_2.UseVisualStyleBackColor = False
        Me.rdbASConcentrate3_2.Visible = False
        '
        'rdbASConcentrate2_2
        '
        Me.rdbASConcentrate2_2.AutoSize = True
        Me.rdbASConcentrate2_2.BackColor = System.Drawing.Color.Transparent
        Me.rdbASConcentrate2_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASConcentrate2_2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASConcentrate2_2.ForeColor = System.Drawing.Color.Black
        Me.rdbASConcentrate2_2.Location = New System.Drawing.Point(8, 150)
        Me.rdbASConcentrate2_2.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASConcentrate2_2.Name = "rdbASConcentrate2_2"
        Me.rdbASConcentrate2_2.Size = New System.Drawing.Size(117, 18)
        Me.rdbASConcentrate2_2.TabIndex = 12
        Me.rdbASConcentrate2_2.TabStop = True
        Me.rdbASConcentrate2_2.Text = "Concentrate 2"
        Me.rdbASConcentrate2_2.UseVisualStyleBackColor = False
        Me.rdbASConcentrate2_2.Visible = False
        '
        'LsLabel22
        '
        Me.LsLabel22.AutoSize = True
        Me.LsLabel22.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel22.ForeColor = System.Drawing.Color.Black
        Me.LsLabel22.Location = New System.Drawing.Point(10, 34)
        Me.LsLabel22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel22.Name = "LsLabel22"
        Me.LsLabel22.Size = New System.Drawing.Size(54, 17)
        Me.LsLabel22.TabIndex = 6
        Me.LsLabel22.Text = "Pass 1"
        '
        'rdbASConcentrate1_1
        '
        Me.rdbASConcentrate1_1.AutoSize = True
        Me.rdbASConcentrate1_1.BackColor = System.Drawing.Color.Transparent
        Me.rdbASConcentrate1_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASConcentrate1_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASConcentrate1_1.ForeColor = System.Drawing.Color.Black
        Me.rdbASConcentrate1_1.Location = New System.Drawing.Point(13, 149)
        Me.rdbASConcentrate1_1.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASConcentrate1_1.Name = "rdbASConcentrate1_1"
        Me.rdbASConcentrate1_1.Size = New System.Drawing.Size(117, 18)
        Me.rdbASConcentrate1_1.TabIndex = 2
        Me.rdbASConcentrate1_1.TabStop = True
        Me.rdbASConcentrate1_1.Text = "Concentrate 1"
        Me.rdbASConcentrate1_1.UseVisualStyleBackColor = False
        Me.rdbASConcentrate1_1.Visible = False
        '
        'rdbASPermeate_1
        '
        Me.rdbASPermeate_1.AutoSize = True
        Me.rdbASPermeate_1.BackColor = System.Drawing.Color.Transparent
        Me.rdbASPermeate_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASPermeate_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASPermeate_1.ForeColor = System.Drawing.Color.Black
        Me.rdbASPermeate_1.Location = New System.Drawing.Point(13, 120)
        Me.rdbASPermeate_1.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASPermeate_1.Name = "rdbASPermeate_1"
        Me.rdbASPermeate_1.Size = New System.Drawing.Size(88, 18)
        Me.rdbASPermeate_1.TabIndex = 1
        Me.rdbASPermeate_1.TabStop = True
        Me.rdbASPermeate_1.Text = "Permeate"
        Me.rdbASPermeate_1.UseVisualStyleBackColor = False
        '
        'rdbASFeed_1
        '
        Me.rdbASFeed_1.AutoSize = True
        Me.rdbASFeed_1.BackColor = System.Drawing.Color.Transparent
        Me.rdbASFeed_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASFeed_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASFeed_1.ForeColor = System.Drawing.Color.Black
        Me.rdbASFeed_1.Location = New System.Drawing.Point(13, 92)
        Me.rdbASFeed_1.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASFeed_1.Name = "rdbASFeed_1"
        Me.rdbASFeed_1.Size = New System.Drawing.Size(58, 18)
        Me.rdbASFeed_1.TabIndex = 0
        Me.rdbASFeed_1.TabStop = True
        Me.rdbASFeed_1.Text = "Feed"
        Me.rdbASFeed_1.UseVisualStyleBackColor = False
        '
        'rdbASConcentrate4_1
        '
        Me.rdbASConcentrate4_1.AutoSize = True
        Me.rdbASConcentrate4_1.BackColor = System.Drawing.Color.Transparent
        Me.rdbASConcentrate4_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASConcentrate4_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASConcentrate4_1.ForeColor = System.Drawing.Color.Black
        Me.rdbASConcentrate4_1.Location = New System.Drawing.Point(13, 235)
        Me.rdbASConcentrate4_1.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASConcentrate4_1.Name = "rdbASConcentrate4_1"
        Me.rdbASConcentrate4_1.Size = New System.Drawing.Size(117, 18)
        Me.rdbASConcentrate4_1.TabIndex = 10
        Me.rdbASConcentrate4_1.TabStop = True
        Me.rdbASConcentrate4_1.Text = "Concentrate 4"
        Me.rdbASConcentrate4_1.UseVisualStyleBackColor = False
        Me.rdbASConcentrate4_1.Visible = False
        '
        'rdbASConcentrate2_1
        '
        Me.rdbASConcentrate2_1.AutoSize = True
        Me.rdbASConcentrate2_1.BackColor = System.Drawing.Color.Transparent
        Me.rdbASConcentrate2_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASConcentrate2_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASConcentrate2_1.ForeColor = System.Drawing.Color.Black
        Me.rdbASConcentrate2_1.Location = New System.Drawing.Point(13, 178)
        Me.rdbASConcentrate2_1.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASConcentrate2_1.Name = "rdbASConcentrate2_1"
        Me.rdbASConcentrate2_1.Size = New System.Drawing.Size(117, 18)
        Me.rdbASConcentrate2_1.TabIndex = 8
        Me.rdbASConcentrate2_1.TabStop = True
        Me.rdbASConcentrate2_1.Text = "Concentrate 2"
        Me.rdbASConcentrate2_1.UseVisualStyleBackColor = False
        Me.rdbASConcentrate2_1.Visible = False
        '
        'rdbASConcentrate3_1
        '
        Me.rdbASConcentrate3_1.AutoSize = True
        Me.rdbASConcentrate3_1.BackColor = System.Drawing.Color.Transparent
        Me.rdbASConcentrate3_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbASConcentrate3_1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbASConcentrate3_1.ForeColor = System.Drawing.Color.Black
        Me.rdbASConcentrate3_1.Location = New System.Drawing.Point(13, 207)
        Me.rdbASConcentrate3_1.Margin = New System.Windows.Forms.Padding(4)
        Me.rdbASConcentrate3_1.Name = "rdbASConcentrate3_1"
        Me.rdbASConcentrate3_1.Size = New System.Drawing.Size(117, 18)
        Me.rdbASConcentrate3_1.TabIndex = 9
        Me.rdbASConcentrate3_1.TabStop = True
        Me.rdbASConcentrate3_1.Text = "Concentrate 3"
        Me.rdbASConcentrate3_1.UseVisualStyleBackColor = False
        Me.rdbASConcentrate3_1.Visible = False
        '
        'pnlPHInputs
        '
        Me.pnlPHInputs.BackColor = System.Drawing.Color.Transparent
        Me.pnlPHInputs.BackgroundImage = Global.GalsaVik.My.Resources.Resources.Analysis_PH
        Me.pnlPHInputs.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlPHInputs.Controls.Add(Me.tbNH3)
        Me.pnlPHInputs.Controls.Add(Me.lblNH3Unit)
        Me.pnlPHInputs.Controls.Add(Me.lblNH3)
        Me.pnlPHInputs.Controls.Add(Me.PictureBox18)
        Me.pnlPHInputs.Controls.Add(Me.PictureBox5)
        Me.pnlPHInputs.Controls.Add(Me.lblEcondUnit)
        Me.pnlPHInputs.Controls.Add(Me.tbEcond)
        Me.pnlPHInputs.Controls.Add(Me.lblAnapH)
        Me.pnlPHInputs.Controls.Add(Me.PictureBox3)
        Me.pnlPHInputs.Controls.Add(Me.lblEcond)
        Me.pnlPHInputs.Controls.Add(Me.tbCo2)
        Me.pnlPHInputs.Controls.Add(Me.tbAlknity)
        Me.pnlPHInputs.Controls.Add(Me.lblAlknity)
        Me.pnlPHInputs.Controls.Add(Me.lblCO2Unit)
        Me.pnlPHInputs.Controls.Add(Me.PictureBox6)
        Me.pnlPHInputs.Controls.Add(Me.lblAlknityUnit)
        Me.pnlPHInputs.Controls.Add(Me.tbAnaPH)
        Me.pnlPHInputs.Controls.Add(Me.tbCO3Ppm)
        Me.pnlPHInputs.Controls.Add(Me.lblCO2)
        Me.pnlPHInputs.Controls.Add(Me.PictureBox4)
        Me.pnlPHInputs.Controls.Add(Me.lblCO3)
        Me.pnlPHInputs.Controls.Add(Me.lblCO3Unit)
        Me.pnlPHInputs.Location = New System.Drawing.Point(10, 13)
        Me.pnlPHInputs.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPHInputs.Name = "pnlPHInputs"
        Me.pnlPHInputs.Size = New System.Drawing.Size(1225, 41)
        Me.pnlPHInputs.TabIndex = 1058
        '
        'tbNH3
        '
        Me.tbNH3.AllowAboveMaximum = False
        Me.tbNH3.AllowBelowMinimum = False
        Me.tbNH3.AllowBlank = False
        Me.tbNH3.AllowDecimal = False
        Me.tbNH3.AllowNegative = False
        Me.tbNH3.BackColor = System.Drawing.Color.White
        Me.tbNH3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbNH3.CommaAsDecimal = False
        Me.tbNH3.DecimalPlaces = 2
        Me.tbNH3.Enabled = False
        Me.tbNH3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbNH3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbNH3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbNH3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbNH3.FixedDecimal = True
        Me.tbNH3.Flashing = False
        Me.tbNH3.FlashSecs = 5
        Me.tbNH3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbNH3.ForeColor = System.Drawing.Color.Black
        Me.tbNH3.frmLeft = Nothing
        Me.tbNH3.frmRight = Nothing
        Me.tbNH3.gbCalcResult = Nothing
        Me.tbNH3.IsCalculated = False
        Me.tbNH3.IsNumeric = True
        Me.tbNH3.IsPermDisabled = False
        Me.tbNH3.IsPrimary = False
        Me.tbNH3.Location = New System.Drawing.Point(564, 8)
        Me.tbNH3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbNH3.Max = 1000.0R
        Me.tbNH3.Max2 = 1.7976931348623157E+308R
        Me.tbNH3.Max3 = 1.7976931348623157E+308R
        Me.tbNH3.MaxLength = 8
        Me.tbNH3.mcMonthCalender = Nothing
        Me.tbNH3.Min = 0R
        Me.tbNH3.Name = "tbNH3"
        Me.tbNH3.NormalForeColor = System.Drawing.Color.Black
        Me.tbNH3.PreClickValidationPassed = False
        Me.tbNH3.ReferenceTextBoxes = Nothing
        Me.tbNH3.ResetValueAfterMessage = True
        Me.tbNH3.ReverseMax = False
        Me.tbNH3.ShowMaxError = True
        Me.tbNH3.ShowMinError = True
        Me.tbNH3.Size = New System.Drawing.Size(87, 21)
        Me.tbNH3.TabIndex = 1065
        Me.tbNH3.TabStop = False
        Me.tbNH3.Text = "0.00"
        Me.tbNH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbNH3.Value = 0.0R
        '
        'lblNH3Unit
        '
        Me.lblNH3Unit.AutoSize = True
        Me.lblNH3Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNH3Unit.ForeColor = System.Drawing.Color.Navy
        Me.lblNH3Unit.Location = New System.Drawing.Point(661, 12)
        Me.lblNH3Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNH3Unit.Name = "lblNH3Unit"
        Me.lblNH3Unit.Size = New System.Drawing.Size(39, 14)
        Me.lblNH3Unit.TabIndex = 1066
        Me.lblNH3Unit.Text = "mg/l"
        Me.lblNH3Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNH3
        '
        Me.lblNH3.AutoSize = True
        Me.lblNH3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNH3.ForeColor = System.Drawing.Color.Navy
        Me.lblNH3.Location = New System.Drawing.Point(527, 12)
        Me.lblNH3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNH3.Name = "lblNH3"
        Me.lblNH3.Size = New System.Drawing.Size(36, 14)
        Me.lblNH3.TabIndex = 1064
        Me.lblNH3.Text = "NH3"
        Me.lblNH3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox18
        '
        Me.PictureBox18.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox18.BackgroundImage = CType(resources.GetObject("PictureBox18.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox18.Location = New System.Drawing.Point(509, 7)
        Me.PictureBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox18.Name = "PictureBox18"
        Me.PictureBox18.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox18.TabIndex = 1063
        Me.PictureBox18.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = CType(resources.GetObject("PictureBox5.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox5.Location = New System.Drawing.Point(971, 7)
        Me.PictureBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox5.TabIndex = 1063
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'lblEcondUnit
        '
        Me.lblEcondUnit.AutoSize = True
        Me.lblEcondUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEcondUnit.ForeColor = System.Drawing.Color.Navy
        Me.lblEcondUnit.Location = New System.Drawing.Point(910, 12)
        Me.lblEcondUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEcondUnit.Name = "lblEcondUnit"
        Me.lblEcondUnit.Size = New System.Drawing.Size(49, 14)
        Me.lblEcondUnit.TabIndex = 102
        Me.lblEcondUnit.Text = "µs/cm"
        Me.lblEcondUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbEcond
        '
        Me.tbEcond.AllowAboveMaximum = False
        Me.tbEcond.AllowBelowMinimum = False
        Me.tbEcond.AllowBlank = False
        Me.tbEcond.AllowDecimal = False
        Me.tbEcond.AllowNegative = False
        Me.tbEcond.BackColor = System.Drawing.Color.White
        Me.tbEcond.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbEcond.CommaAsDecimal = False
        Me.tbEcond.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsSegmentBindingSource, "EConductivity", True))
        Me.tbEcond.DecimalPlaces = 3
        Me.tbEcond.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbEcond.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbEcond.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbEcond.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbEcond.FixedDecimal = False
        Me.tbEcond.Flashing = False
        Me.tbEcond.FlashSecs = 5
        Me.tbEcond.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbEcond.ForeColor = System.Drawing.Color.Black
        Me.tbEcond.frmLeft = Nothing
        Me.tbEcond.frmRight = Nothing
        Me.tbEcond.gbCalcResult = Nothing
        Me.tbEcond.IsCalculated = False
        Me.tbEcond.IsNumeric = True
        Me.tbEcond.IsPermDisabled = False
        Me.tbEcond.IsPrimary = False
        Me.tbEcond.Location = New System.Drawing.Point(828, 9)
        Me.tbEcond.Margin = New System.Windows.Forms.Padding(4)
        Me.tbEcond.Max = 999999.0R
        Me.tbEcond.Max2 = 1.7976931348623157E+308R
        Me.tbEcond.Max3 = 1.7976931348623157E+308R
        Me.tbEcond.mcMonthCalender = Nothing
        Me.tbEcond.Min = 0R
        Me.tbEcond.Name = "tbEcond"
        Me.tbEcond.NormalForeColor = System.Drawing.Color.Black
        Me.tbEcond.PreClickValidationPassed = False
        Me.tbEcond.ReferenceTextBoxes = Nothing
        Me.tbEcond.ResetValueAfterMessage = True
        Me.tbEcond.ReverseMax = False
        Me.tbEcond.ShowMaxError = True
        Me.tbEcond.ShowMinError = True
        Me.tbEcond.Size = New System.Drawing.Size(71, 21)
        Me.tbEcond.TabIndex = 9
        Me.tbEcond.TabStop = False
        Me.tbEcond.Text = "0.000"
        Me.tbEcond.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbEcond.Value = 0.0R
        '
        'ClsSegmentBindingSource
        '
        Me.ClsSegmentBindingSource.DataSource = GetType(ImsdObjects.clsSegment)
        '
        'lblAnapH
        '
        Me.lblAnapH.AutoSize = True
        Me.lblAnapH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnapH.ForeColor = System.Drawing.Color.Navy
        Me.lblAnapH.Location = New System.Drawing.Point(17, 13)
        Me.lblAnapH.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnapH.Name = "lblAnapH"
        Me.lblAnapH.Size = New System.Drawing.Size(25, 14)
        Me.lblAnapH.TabIndex = 0
        Me.lblAnapH.Text = "pH"
        Me.lblAnapH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = CType(resources.GetObject("PictureBox3.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Location = New System.Drawing.Point(127, 7)
        Me.PictureBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox3.TabIndex = 1059
        Me.PictureBox3.TabStop = False
        '
        'lblEcond
        '
        Me.lblEcond.AutoSize = True
        Me.lblEcond.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEcond.ForeColor = System.Drawing.Color.Navy
        Me.lblEcond.Location = New System.Drawing.Point(725, 13)
        Me.lblEcond.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEcond.Name = "lblEcond"
        Me.lblEcond.Size = New System.Drawing.Size(99, 14)
        Me.lblEcond.TabIndex = 101
        Me.lblEcond.Text = "E conductivity"
        Me.lblEcond.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbCo2
        '
        Me.tbCo2.AllowAboveMaximum = False
        Me.tbCo2.AllowBelowMinimum = False
        Me.tbCo2.AllowBlank = False
        Me.tbCo2.AllowDecimal = False
        Me.tbCo2.AllowNegative = False
        Me.tbCo2.BackColor = System.Drawing.Color.White
        Me.tbCo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCo2.CommaAsDecimal = False
        Me.tbCo2.DecimalPlaces = 3
        Me.tbCo2.Enabled = False
        Me.tbCo2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCo2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCo2.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCo2.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCo2.FixedDecimal = True
        Me.tbCo2.Flashing = False
        Me.tbCo2.FlashSecs = 5
        Me.tbCo2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCo2.ForeColor = System.Drawing.Color.Black
        Me.tbCo2.frmLeft = Nothing
        Me.tbCo2.frmRight = Nothing
        Me.tbCo2.gbCalcResult = Nothing
        Me.tbCo2.IsCalculated = False
        Me.tbCo2.IsNumeric = True
        Me.tbCo2.IsPermDisabled = False
        Me.tbCo2.IsPrimary = False
        Me.tbCo2.Location = New System.Drawing.Point(370, 9)
        Me.tbCo2.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCo2.Max = 1000.0R
        Me.tbCo2.Max2 = 1.7976931348623157E+308R
        Me.tbCo2.Max3 = 1.7976931348623157E+308R
        Me.tbCo2.MaxLength = 8
        Me.tbCo2.mcMonthCalender = Nothing
        Me.tbCo2.Min = 0R
        Me.tbCo2.Name = "tbCo2"
        Me.tbCo2.NormalForeColor = System.Drawing.Color.Black
        Me.tbCo2.PreClickValidationPassed = False
        Me.tbCo2.ReferenceTextBoxes = Nothing
        Me.tbCo2.ResetValueAfterMessage = True
        Me.tbCo2.ReverseMax = False
        Me.tbCo2.ShowMaxError = True
        Me.tbCo2.ShowMinError = True
        Me.tbCo2.Size = New System.Drawing.Size(87, 21)
        Me.tbCo2.TabIndex = 8
        Me.tbCo2.TabStop = False
        Me.tbCo2.Text = "0.000"
        Me.tbCo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCo2.Value = 0.0R
        '
        'tbAlknity
        '
        Me.tbAlknity.AllowAboveMaximum = False
        Me.tbAlknity.AllowBelowMinimum = False
        Me.tbAlknity.AllowBlank = False
        Me.tbAlknity.AllowDecimal = False
        Me.tbAlknity.AllowNegative = False
        Me.tbAlknity.BackColor = System.Drawing.Color.White
        Me.tbAlknity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAlknity.CommaAsDecimal = False
        Me.tbAlknity.DecimalPlaces = 3
        Me.tbAlknity.Enabled = False
        Me.tbAlknity.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAlknity.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAlknity.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAlknity.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAlknity.FixedDecimal = True
        Me.tbAlknity.Flashing = False
        Me.tbAlknity.FlashSecs = 5
        Me.tbAlknity.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAlknity.ForeColor = System.Drawing.Color.Black
        Me.tbAlknity.frmLeft = Nothing
        Me.tbAlknity.frmRight = Nothing
        Me.tbAlknity.gbCalcResult = Nothing
        Me.tbAlknity.IsCalculated = False
        Me.tbAlknity.IsNumeric = True
        Me.tbAlknity.IsPermDisabled = False
        Me.tbAlknity.IsPrimary = False
        Me.tbAlknity.Location = New System.Drawing.Point(1058, 9)
        Me.tbAlknity.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAlknity.Max = 75000.0R
        Me.tbAlknity.Max2 = 1.7976931348623157E+308R
        Me.tbAlknity.Max3 = 1.7976931348623157E+308R
        Me.tbAlknity.mcMonthCalender = Nothing
        Me.tbAlknity.Min = 0R
        Me.tbAlknity.Name = "tbAlknity"
        Me.tbAlknity.NormalForeColor = System.Drawing.Color.Black
        Me.tbAlknity.PreClickValidationPassed = False
        Me.tbAlknity.ReferenceTextBoxes = Nothing
        Me.tbAlknity.ResetValueAfterMessage = True
        Me.tbAlknity.ReverseMax = False
        Me.tbAlknity.ShowMaxError = True
        Me.tbAlknity.ShowMinError = True
        Me.tbAlknity.Size = New System.Drawing.Size(71, 21)
        Me.tbAlknity.TabIndex = 6
        Me.tbAlknity.TabStop = False
        Me.tbAlknity.Text = "0.000"
        Me.tbAlknity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAlknity.Value = 0.0R
        Me.tbAlknity.Visible = False
        '
        'lblAlknity
        '
        Me.lblAlknity.AutoSize = True
        Me.lblAlknity.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlknity.ForeColor = System.Drawing.Color.Navy
        Me.lblAlknity.Location = New System.Drawing.Point(982, 13)
        Me.lblAlknity.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlknity.Name = "lblAlknity"
        Me.lblAlknity.Size = New System.Drawing.Size(69, 14)
        Me.lblAlknity.TabIndex = 1
        Me.lblAlknity.Text = "Alkalinity"
        Me.lblAlknity.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAlknity.Visible = False
        '
        'lblCO2Unit
        '
        Me.lblCO2Unit.AutoSize = True
        Me.lblCO2Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCO2Unit.ForeColor = System.Drawing.Color.Navy
        Me.lblCO2Unit.Location = New System.Drawing.Point(467, 13)
        Me.lblCO2Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCO2Unit.Name = "lblCO2Unit"
        Me.lblCO2Unit.Size = New System.Drawing.Size(39, 14)
        Me.lblCO2Unit.TabIndex = 100
        Me.lblCO2Unit.Text = "mg/l"
        Me.lblCO2Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImage = CType(resources.GetObject("PictureBox6.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox6.Location = New System.Drawing.Point(712, 7)
        Me.PictureBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox6.TabIndex = 1062
        Me.PictureBox6.TabStop = False
        '
        'lblAlknityUnit
        '
        Me.lblAlknityUnit.AutoSize = True
        Me.lblAlknityUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlknityUnit.ForeColor = System.Drawing.Color.Navy
        Me.lblAlknityUnit.Location = New System.Drawing.Point(1135, 13)
        Me.lblAlknityUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAlknityUnit.Name = "lblAlknityUnit"
        Me.lblAlknityUnit.Size = New System.Drawing.Size(89, 14)
        Me.lblAlknityUnit.TabIndex = 2
        Me.lblAlknityUnit.Text = "mg/l CaCO3"
        Me.lblAlknityUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAlknityUnit.Visible = False
        '
        'tbAnaPH
        '
        Me.tbAnaPH.AllowAboveMaximum = False
        Me.tbAnaPH.AllowBelowMinimum = False
        Me.tbAnaPH.AllowBlank = False
        Me.tbAnaPH.AllowDecimal = False
        Me.tbAnaPH.AllowNegative = False
        Me.tbAnaPH.BackColor = System.Drawing.Color.Blue
        Me.tbAnaPH.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAnaPH.CommaAsDecimal = False
        Me.tbAnaPH.DecimalPlaces = 2
        Me.tbAnaPH.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAnaPH.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAnaPH.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbAnaPH.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbAnaPH.FixedDecimal = True
        Me.tbAnaPH.Flashing = False
        Me.tbAnaPH.FlashSecs = 5
        Me.tbAnaPH.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAnaPH.ForeColor = System.Drawing.Color.White
        Me.tbAnaPH.frmLeft = Nothing
        Me.tbAnaPH.frmRight = Nothing
        Me.tbAnaPH.gbCalcResult = Nothing
        Me.tbAnaPH.IsCalculated = False
        Me.tbAnaPH.IsNumeric = True
        Me.tbAnaPH.IsPermDisabled = False
        Me.tbAnaPH.IsPrimary = False
        Me.tbAnaPH.Location = New System.Drawing.Point(48, 9)
        Me.tbAnaPH.Margin = New System.Windows.Forms.Padding(4)
        Me.tbAnaPH.Max = 13.0R
        Me.tbAnaPH.Max2 = 1.7976931348623157E+308R
        Me.tbAnaPH.Max3 = 1.7976931348623157E+308R
        Me.tbAnaPH.MaxLength = 5
        Me.tbAnaPH.mcMonthCalender = Nothing
        Me.tbAnaPH.Min = 2.0R
        Me.tbAnaPH.Name = "tbAnaPH"
        Me.tbAnaPH.NormalForeColor = System.Drawing.Color.Black
        Me.tbAnaPH.PreClickValidationPassed = False
        Me.tbAnaPH.ReferenceTextBoxes = Nothing
        Me.tbAnaPH.ResetValueAfterMessage = True
        Me.tbAnaPH.ReverseMax = False
        Me.tbAnaPH.ShowMaxError = True
        Me.tbAnaPH.ShowMinError = True
        Me.tbAnaPH.Size = New System.Drawing.Size(71, 21)
        Me.tbAnaPH.TabIndex = 5
        Me.tbAnaPH.TabStop = False
        Me.tbAnaPH.Tag = "Analysis_Ph"
        Me.tbAnaPH.Text = "0.00"
        Me.tbAnaPH.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAnaPH.Value = 0.0R
        '
        'tbCO3Ppm
        '
        Me.tbCO3Ppm.AllowAboveMaximum = False
        Me.tbCO3Ppm.AllowBelowMinimum = False
        Me.tbCO3Ppm.AllowBlank = False
        Me.tbCO3Ppm.AllowDecimal = False
        Me.tbCO3Ppm.AllowNegative = False
        Me.tbCO3Ppm.BackColor = System.Drawing.Color.White
        Me.tbCO3Ppm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbCO3Ppm.CommaAsDecimal = False
        Me.tbCO3Ppm.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "CO3Ppm", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.000"))
        Me.tbCO3Ppm.DecimalPlaces = 3
        Me.tbCO3Ppm.Enabled = False
        Me.tbCO3Ppm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbCO3Ppm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbCO3Ppm.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbCO3Ppm.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbCO3Ppm.FixedDecimal = False
        Me.tbCO3Ppm.Flashing = False
        Me.tbCO3Ppm.FlashSecs = 5
        Me.tbCO3Ppm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbCO3Ppm.ForeColor = System.Drawing.Color.Black
        Me.tbCO3Ppm.frmLeft = Nothing
        Me.tbCO3Ppm.frmRight = Nothing
        Me.tbCO3Ppm.gbCalcResult = Nothing
        Me.tbCO3Ppm.IsCalculated = False
        Me.tbCO3Ppm.IsNumeric = True
        Me.tbCO3Ppm.IsPermDisabled = False
        Me.tbCO3Ppm.IsPrimary = False
        Me.tbCO3Ppm.Location = New System.Drawing.Point(184, 9)
        Me.tbCO3Ppm.Margin = New System.Windows.Forms.Padding(4)
        Me.tbCO3Ppm.Max = 9999999.0R
        Me.tbCO3Ppm.Max2 = 1.7976931348623157E+308R
        Me.tbCO3Ppm.Max3 = 1.7976931348623157E+308R
        Me.tbCO3Ppm.MaxLength = 9
        Me.tbCO3Ppm.mcMonthCalender = Nothing
        Me.tbCO3Ppm.Min = 0R
        Me.tbCO3Ppm.Name = "tbCO3Ppm"
        Me.tbCO3Ppm.NormalForeColor = System.Drawing.Color.Black
        Me.tbCO3Ppm.PreClickValidationPassed = False
        Me.tbCO3Ppm.ReferenceTextBoxes = Nothing
        Me.tbCO3Ppm.ResetValueAfterMessage = True
        Me.tbCO3Ppm.ReverseMax = False
        Me.tbCO3Ppm.ShowMaxError = True
        Me.tbCO3Ppm.ShowMinError = True
        Me.tbCO3Ppm.Size = New System.Drawing.Size(80, 21)
        Me.tbCO3Ppm.TabIndex = 7
        Me.tbCO3Ppm.TabStop = False
        Me.tbCO3Ppm.Text = "0.000"
        Me.tbCO3Ppm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbCO3Ppm.Value = 0.0R
        '
        'ClsBaseAnionsBindingSource
        '
        Me.ClsBaseAnionsBindingSource.DataSource = GetType(clsBaseAnions)
        '
        'lblCO2
        '
        Me.lblCO2.AutoSize = True
        Me.lblCO2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCO2.ForeColor = System.Drawing.Color.Navy
        Me.lblCO2.Location = New System.Drawing.Point(333, 13)
        Me.lblCO2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCO2.Name = "lblCO2"
        Me.lblCO2.Size = New System.Drawing.Size(36, 14)
        Me.lblCO2.TabIndex = 5
        Me.lblCO2.Text = "CO2"
        Me.lblCO2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Location = New System.Drawing.Point(316, 7)
        Me.PictureBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(5, 34)
        Me.PictureBox4.TabIndex = 1060
        Me.PictureBox4.TabStop = False
        '
        'lblCO3
        '
        Me.lblCO3.AutoSize = True
        Me.lblCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCO3.ForeColor = System.Drawing.Color.Navy
        Me.lblCO3.Location = New System.Drawing.Point(144, 12)
        Me.lblCO3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCO3.Name = "lblCO3"
        Me.lblCO3.Size = New System.Drawing.Size(36, 14)
        Me.lblCO3.TabIndex = 3
        Me.lblCO3.Text = "CO3"
        Me.lblCO3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCO3Unit
        '
        Me.lblCO3Unit.AutoSize = True
        Me.lblCO3Unit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCO3Unit.ForeColor = System.Drawing.Color.Navy
        Me.lblCO3Unit.Location = New System.Drawing.Point(271, 12)
        Me.lblCO3Unit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCO3Unit.Name = "lblCO3Unit"
        Me.lblCO3Unit.Size = New System.Drawing.Size(39, 14)
        Me.lblCO3Unit.TabIndex = 4
        Me.lblCO3Unit.Text = "mg/l"
        Me.lblCO3Unit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbTotalsAnionsPpmCaCO3
        '
        Me.tbTotalsAnionsPpmCaCO3.AllowAboveMaximum = False
        Me.tbTotalsAnionsPpmCaCO3.AllowBelowMinimum = False
        Me.tbTotalsAnionsPpmCaCO3.AllowBlank = False
        Me.tbTotalsAnionsPpmCaCO3.AllowDecimal = False
        Me.tbTotalsAnionsPpmCaCO3.AllowNegative = False
        Me.tbTotalsAnionsPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbTotalsAnionsPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTotalsAnionsPpmCaCO3.CommaAsDecimal = False
        Me.tbTotalsAnionsPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseAnionsBindingSource, "TotalsInPpmCaCO3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.tbTotalsAnionsPpmCaCO3.DecimalPlaces = 2
        Me.tbTotalsAnionsPpmCaCO3.Enabled = False
        Me.tbTotalsAnionsPpmCaCO3.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTotalsAnionsPpmCaCO3.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTotalsAnionsPpmCaCO3.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbTotalsAnionsPpmCaCO3.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbTotalsAnionsPpmCaCO3.FixedDecimal = True
        Me.tbTotalsAnionsPpmCaCO3.Flashing = False
        Me.tbTotalsAnionsPpmCaCO3.FlashSecs = 5
        Me.tbTotalsAnionsPpmCaCO3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTotalsAnionsPpmCaCO3.ForeColor = System.Drawing.Color.Black
        Me.tbTotalsAnionsPpmCaCO3.frmLeft = Nothing
        Me.tbTotalsAnionsPpmCaCO3.frmRight = Nothing
        Me.tbTotalsAnionsPpmCaCO3.gbCalcResult = Nothing
        Me.tbTotalsAnionsPpmCaCO3.IsCalculated = False
        Me.tbTotalsAnionsPpmCaCO3.IsNumeric = True
        Me.tbTotalsAnionsPpmCaCO3.IsPermDisabled = False
        Me.tbTotalsAnionsPpmCaCO3.IsPrimary = False
        Me.tbTotalsAnionsPpmCaCO3.Location = New System.Drawing.Point(463, 399)
        Me.tbTotalsAnionsPpmCaCO3.Margin = New System.Windows.Forms.Padding(4)
        Me.tbTotalsAnionsPpmCaCO3.Max = 9999999.0R
        Me.tbTotalsAnionsPpmCaCO3.Max2 = 1.7976931348623157E+308R
        Me.tbTotalsAnionsPpmCaCO3.Max3 = 1.7976931348623157E+308R
        Me.tbTotalsAnionsPpmCaCO3.MaxLength = 37627
        Me.tbTotalsAnionsPpmCaCO3.mcMonthCalender = Nothing
        Me.tbTotalsAnionsPpmCaCO3.Min = 0R
        Me.tbTotalsAnionsPpmCaCO3.Name = "tbTotalsAnionsPpmCaCO3"
        Me.tbTotalsAnionsPpmCaCO3.NormalForeColor = System.Drawing.Color.Black
        Me.tbTotalsAnionsPpmCaCO3.PreClickValidationPassed = False
        Me.tbTotalsAnionsPpmCaCO3.ReferenceTextBoxes = Nothing
        Me.tbTotalsAnionsPpmCaCO3.ResetValueAfterMessage = True
        Me.tbTotalsAnionsPpmCaCO3.ReverseMax = False
        Me.tbTotalsAnionsPpmCaCO3.ShowMaxError = True
        Me.tbTotalsAnionsPpmCaCO3.ShowMinError = True
        Me.tbTotalsAnionsPpmCaCO3.Size = New System.Drawing.Size(73, 21)
        Me.tbTotalsAnionsPpmCaCO3.TabIndex = 1057
        Me.tbTotalsAnionsPpmCaCO3.TabStop = False
        Me.tbTotalsAnionsPpmCaCO3.Text = "0.00"
        Me.tbTotalsAnionsPpmCaCO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTotalsAnionsPpmCaCO3.Value = 0.0R
        '
        'tbTotalCationPpmCaCO3
        '
        Me.tbTotalCationPpmCaCO3.AllowAboveMaximum = False
        Me.tbTotalCationPpmCaCO3.AllowBelowMinimum = False
        Me.tbTotalCationPpmCaCO3.AllowBlank = False
        Me.tbTotalCationPpmCaCO3.AllowDecimal = False
        Me.tbTotalCationPpmCaCO3.AllowNegative = False
        Me.tbTotalCationPpmCaCO3.BackColor = System.Drawing.Color.White
        Me.tbTotalCationPpmCaCO3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTotalCationPpmCaCO3.CommaAsDecimal = False
        Me.tbTotalCationPpmCaCO3.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ClsBaseCationsBindingSource, "TotalsInPpmCaCO3", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation, Nothing, "#0.00"))
        Me.tbTotalCationPpmCaCO3.DecimalPlaces = 2
        Me.tbTotalCationPpmCaCO3.Enabled = False
    End Sub

End Class
