Partial Public Class frmElementSelection
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmElementSelection))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label5 = New GalsaVik.lsLabel(Me.components)
        Me.Label4 = New GalsaVik.lsLabel(Me.components)
        Me.lblHMEM = New GalsaVik.lsLabel(Me.components)
        Me.btnReset = New GalsaVik.lsButton(Me.components)
        Me.btnSelectAll = New GalsaVik.lsButton(Me.components)
        Me.btnWaterAll = New GalsaVik.lsButton(Me.components)
        Me.dgv = New System.Windows.Forms.DataGridView
        Me.colNotSel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colModel = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colNomProd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colRejection = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colElementType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSize = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSqFt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colSpacerThickness = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colTestPressure = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFP = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colPermTds = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnlMembraneNotInProduction = New System.Windows.Forms.Panel
        Me.lblWarningMembraneCurrently = New GalsaVik.lsLabel(Me.components)
        Me.lblHNBullet = New GalsaVik.lsLabel(Me.components)
        Me.lblNotInProductionMembrane = New GalsaVik.lsLabel(Me.components)
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.lblEleSpecification = New System.Windows.Forms.Label
        Me.btnEleOK = New GalsaVik.lsButton(Me.components)
        Me.btnEleCancel = New GalsaVik.lsButton(Me.components)
        Me.cmdMoveToSel = New System.Windows.Forms.PictureBox
        Me.cmdMoveAvl = New System.Windows.Forms.PictureBox
        Me.LsLabel3 = New GalsaVik.lsLabel(Me.components)
        Me.dgvSel = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colModelHybrid = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblSelectedMembranesMessage = New GalsaVik.lsLabel(Me.components)
        Me.btnClearAll = New GalsaVik.lsButton(Me.components)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMembraneNotInProduction.SuspendLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdMoveToSel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmdMoveAvl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(12, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 14)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Element Selection"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 13)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "Recommended Membranes"
        '
        'lblHMEM
        '
        Me.lblHMEM.AutoSize = True
        Me.lblHMEM.BackColor = System.Drawing.Color.Transparent
        Me.lblHMEM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHMEM.ForeColor = System.Drawing.Color.DarkGreen
        Me.lblHMEM.Location = New System.Drawing.Point(300, 44)
        Me.lblHMEM.Name = "lblHMEM"
        Me.lblHMEM.Size = New System.Drawing.Size(0, 13)
        Me.lblHMEM.TabIndex = 2
        Me.lblHMEM.Visible = False
        '
        'btnReset
        '
        Me.btnReset.BackgroundImage = My.Resources.Resources.Reset_Button
        Me.btnReset.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnReset.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnReset.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(506, 38)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(84, 22)
        Me.btnReset.TabIndex = 3
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'btnSelectAll
        '
        Me.btnSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSelectAll.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectAll.Location = New System.Drawing.Point(596, 38)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(90, 22)
        Me.btnSelectAll.TabIndex = 4
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnWaterAll
        '
        Me.btnWaterAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnWaterAll.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWaterAll.Location = New System.Drawing.Point(692, 38)
        Me.btnWaterAll.Name = "btnWaterAll"
        Me.btnWaterAll.Size = New System.Drawing.Size(98, 22)
        Me.btnWaterAll.TabIndex = 5
        Me.btnWaterAll.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.AllowUserToResizeRows = False
        Me.dgv.BackgroundColor = System.Drawing.Color.White
        Me.dgv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv.ColumnHeadersHeight = 40
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNotSel, Me.colSelect, Me.colModel, Me.colNomProd, Me.colRejection, Me.colElementType, Me.colSize, Me.colSqFt, Me.colSpacerThickness, Me.colTestPressure, Me.colFP, Me.colPermTds})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgv.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgv.GridColor = System.Drawing.Color.Silver
        Me.dgv.Location = New System.Drawing.Point(12, 66)
        Me.dgv.MultiSelect = False
        Me.dgv.Name = "dgv"
        Me.dgv.RowHeadersVisible = False
        Me.dgv.RowTemplate.Height = 20
        Me.dgv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv.Size = New System.Drawing.Size(778, 330)
        Me.dgv.TabIndex = 6
        '
        'colNotSel
        '
        Me.colNotSel.HeaderText = ""
        Me.colNotSel.Name = "colNotSel"
        Me.colNotSel.ReadOnly = True
        Me.colNotSel.Width = 20
        '
        'colSelect
        '
        Me.colSelect.HeaderText = "Run"
        Me.colSelect.Name = "colSelect"
        Me.colSelect.Width = 34
        '
        'colModel
        '
        Me.colModel.HeaderText = "Membrane"
        Me.colModel.Name = "colModel"
        Me.colModel.ReadOnly = True
        Me.colModel.Width = 104
        '
        'colNomProd
        '
        Me.colNomProd.HeaderText = "Production, gpd"
        Me.colNomProd.Name = "colNomProd"
        Me.colNomProd.ReadOnly = True
        Me.colNomProd.Width = 74
        '
        'colRejection
        '
        Me.colRejection.HeaderText = "Rejection, %"
        Me.colRejection.Name = "colRejection"
        Me.colRejection.ReadOnly = True
        Me.colRejection.Width = 66
        '
        'colElementType
        '
        Me.colElementType.HeaderText = "Type"
        Me.colElementType.Name = "colElementType"
        Me.colElementType.ReadOnly = True
        Me.colElementType.Width = 110
        '
        'colSize
        '
        Me.colSize.HeaderText = "Size"
        Me.colSize.Name = "colSize"
        Me.colSize.ReadOnly = True
        Me.colSize.Width = 76
        '
        'colSqFt
        '
        Me.colSqFt.HeaderText = "Area, ft2"
        Me.colSqFt.Name = "colSqFt"
        Me.colSqFt.ReadOnly = True
        Me.colSqFt.Width = 50
        '
        'colSpacerThickness
        '
        Me.colSpacerThickness.HeaderText = "Feed spacer mil"
        Me.colSpacerThickness.Name = "colSpacerThickness"
        Me.colSpacerThickness.ReadOnly = True
        Me.colSpacerThickness.Width = 56
        '
        'colTestPressure
        '
        Me.colTestPressure.HeaderText = "Test pressure, psi"
        Me.colTestPressure.Name = "colTestPressure"
        Me.colTestPressure.ReadOnly = True
        Me.colTestPressure.Width = 60
        '
        'colFP
        '
        Me.colFP.HeaderText = "Feed pressure"
        Me.colFP.Name = "colFP"
        Me.colFP.ReadOnly = True
        Me.colFP.Width = 62
        '
        'colPermTds
        '
        Me.colPermTds.HeaderText = "Permeate TDS"
        Me.colPermTds.Name = "colPermTds"
        Me.colPermTds.ReadOnly = True
        Me.colPermTds.Width = 62
        '
        'pnlMembraneNotInProduction
        '
        Me.pnlMembraneNotInProduction.BackColor = System.Drawing.Color.Transparent
        Me.pnlMembraneNotInProduction.Controls.Add(Me.lblWarningMembraneCurrently)
        Me.pnlMembraneNotInProduction.Controls.Add(Me.lblHNBullet)
        Me.pnlMembraneNotInProduction.Controls.Add(Me.lblNotInProductionMembrane)
        Me.pnlMembraneNotInProduction.Location = New System.Drawing.Point(12, 402)
        Me.pnlMembraneNotInProduction.Name = "pnlMembraneNotInProduction"
        Me.pnlMembraneNotInProduction.Size = New System.Drawing.Size(520, 24)
        Me.pnlMembraneNotInProduction.TabIndex = 7
        Me.pnlMembraneNotInProduction.Visible = False
        '
        'lblWarningMembraneCurrently
        '
        Me.lblWarningMembraneCurrently.AutoSize = True
        Me.lblWarningMembraneCurrently.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarningMembraneCurrently.Location = New System.Drawing.Point(0, 5)
        Me.lblWarningMembraneCurrently.Name = "lblWarningMembraneCurrently"
        Me.lblWarningMembraneCurrently.Size = New System.Drawing.Size(68, 13)
        Me.lblWarningMembraneCurrently.TabIndex = 0
        Me.lblWarningMembraneCurrently.Text = "Warning :"
        '
        'lblHNBullet
        '
        Me.lblHNBullet.AutoSize = True
        Me.lblHNBullet.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHNBullet.ForeColor = System.Drawing.Color.Red
        Me.lblHNBullet.Location = New System.Drawing.Point(80, 5)
        Me.lblHNBullet.Name = "lblHNBullet"
        Me.lblHNBullet.Size = New System.Drawing.Size(14, 13)
        Me.lblHNBullet.TabIndex = 1
        Me.lblHNBullet.Text = "*"
        '
        'lblNotInProductionMembrane
        '
        Me.lblNotInProductionMembrane.AutoSize = True
        Me.lblNotInProductionMembrane.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotInProductionMembrane.ForeColor = System.Drawing.Color.Red
        Me.lblNotInProductionMembrane.Location = New System.Drawing.Point(96, 5)
        Me.lblNotInProductionMembrane.Name = "lblNotInProductionMembrane"
        Me.lblNotInProductionMembrane.Size = New System.Drawing.Size(0, 13)
        Me.lblNotInProductionMembrane.TabIndex = 2
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(12, 443)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox8.TabIndex = 8
        Me.PictureBox8.TabStop = False
        '
        'lblEleSpecification
        '
        Me.lblEleSpecification.AutoSize = True
        Me.lblEleSpecification.BackColor = System.Drawing.Color.Transparent
        Me.lblEleSpecification.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEleSpecification.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEleSpecification.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblEleSpecification.Location = New System.Drawing.Point(36, 447)
        Me.lblEleSpecification.Name = "lblEleSpecification"
        Me.lblEleSpecification.Size = New System.Drawing.Size(190, 13)
        Me.lblEleSpecification.TabIndex = 9
        Me.lblEleSpecification.Text = "Element specification sheet"
        '
        'btnEleOK
        '
        Me.btnEleOK.BackgroundImage = My.Resources.Resources.OK
        Me.btnEleOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEleOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEleOK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEleOK.ForeColor = System.Drawing.Color.White
        Me.btnEleOK.Location = New System.Drawing.Point(641, 443)
        Me.btnEleOK.Name = "btnEleOK"
        Me.btnEleOK.Size = New System.Drawing.Size(58, 22)
        Me.btnEleOK.TabIndex = 10
        Me.btnEleOK.Text = " OK"
        Me.btnEleOK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEleOK.UseVisualStyleBackColor = True
        '
        'btnEleCancel
        '
        Me.btnEleCancel.BackgroundImage = My.Resources.Resources.cancel_orange
        Me.btnEleCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEleCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEleCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEleCancel.ForeColor = System.Drawing.Color.White
        Me.btnEleCancel.Location = New System.Drawing.Point(706, 443)
        Me.btnEleCancel.Name = "btnEleCancel"
        Me.btnEleCancel.Size = New System.Drawing.Size(84, 22)
        Me.btnEleCancel.TabIndex = 11
        Me.btnEleCancel.Text = " Cancel"
        Me.btnEleCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEleCancel.UseVisualStyleBackColor = True
        '
        'cmdMoveToSel
        '
        Me.cmdMoveToSel.BackColor = System.Drawing.Color.Transparent
        Me.cmdMoveToSel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMoveToSel.Image = CType(resources.GetObject("cmdMoveToSel.Image"), System.Drawing.Image)
        Me.cmdMoveToSel.Location = New System.Drawing.Point(810, 180)
        Me.cmdMoveToSel.Name = "cmdMoveToSel"
        Me.cmdMoveToSel.Size = New System.Drawing.Size(24, 24)
        Me.cmdMoveToSel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.cmdMoveToSel.TabIndex = 12
        Me.cmdMoveToSel.TabStop = False
        '
        'cmdMoveAvl
        '
        Me.cmdMoveAvl.BackColor = System.Drawing.Color.Transparent
        Me.cmdMoveAvl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMoveAvl.Image = CType(resources.GetObject("cmdMoveAvl.Image"), System.Drawing.Image)
        Me.cmdMoveAvl.Location = New System.Drawing.Point(810, 216)
        Me.cmdMoveAvl.Name = "cmdMoveAvl"
        Me.cmdMoveAvl.Size = New System.Drawing.Size(24, 24)
        Me.cmdMoveAvl.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.cmdMoveAvl.TabIndex = 13
        Me.cmdMoveAvl.TabStop = False
        '
        'LsLabel3
        '
        Me.LsLabel3.AutoSize = True
        Me.LsLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel3.Location = New System.Drawing.Point(838, 44)
        Me.LsLabel3.Name = "LsLabel3"
        Me.LsLabel3.Size = New System.Drawing.Size(119, 13)
        Me.LsLabel3.TabIndex = 14
        Me.LsLabel3.Text = "Selected Membranes"
        '
        'dgvSel
        '
        Me.dgvSel.AllowUserToAddRows = False
        Me.dgvSel.AllowUserToDeleteRows = False
        Me.dgvSel.AllowUserToResizeRows = False
        Me.dgvSel.BackgroundColor = System.Drawing.Color.White
        Me.dgvSel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dgvSel.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSel.ColumnHeadersHeight = 40
        Me.dgvSel.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvSel.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.colModelHybrid, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSel.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSel.GridColor = System.Drawing.Color.Silver
        Me.dgvSel.Location = New System.Drawing.Point(838, 66)
        Me.dgvSel.MultiSelect = False
        Me.dgvSel.Name = "dgvSel"
        Me.dgvSel.ReadOnly = True
        Me.dgvSel.RowHeadersVisible = False
        Me.dgvSel.RowTemplate.Height = 20
        Me.dgvSel.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSel.Size = New System.Drawing.Size(119, 240)
        Me.dgvSel.TabIndex = 15
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = ""
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 20
        '
        'colModelHybrid
        '
        Me.colModelHybrid.HeaderText = "Membrane"
        Me.colModelHybrid.Name = "colModelHybrid"
        Me.colModelHybrid.ReadOnly = True
        Me.colModelHybrid.Width = 97
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Production, gpd"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Rejection, %"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'lblSelectedMembranesMessage
        '
        Me.lblSelectedMembranesMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectedMembranesMessage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedMembranesMessage.Location = New System.Drawing.Point(838, 312)
        Me.lblSelectedMembranesMessage.Name = "lblSelectedMembranesMessage"
        Me.lblSelectedMembranesMessage.Size = New System.Drawing.Size(119, 30)
        Me.lblSelectedMembranesMessage.TabIndex = 16
        '
        'btnClearAll
        '
        Me.btnClearAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClearAll.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAll.Location = New System.Drawing.Point(838, 348)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(84, 22)
        Me.btnClearAll.TabIndex = 17
        Me.btnClearAll.Text = "Clear All"
        Me.btnClearAll.UseVisualStyleBackColor = True
        Me.btnClearAll.Visible = False
        '
        'frmElementSelection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.element_selection_BG_R1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(807, 476)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnClearAll)
        Me.Controls.Add(Me.lblSelectedMembranesMessage)
        Me.Controls.Add(Me.dgvSel)
        Me.Controls.Add(Me.LsLabel3)
        Me.Controls.Add(Me.cmdMoveAvl)
        Me.Controls.Add(Me.cmdMoveToSel)
        Me.Controls.Add(Me.btnEleCancel)
        Me.Controls.Add(Me.btnEleOK)
        Me.Controls.Add(Me.lblEleSpecification)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.pnlMembraneNotInProduction)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.btnWaterAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.lblHMEM)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmElementSelection"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Element Selection"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMembraneNotInProduction.ResumeLayout(False)
        Me.pnlMembraneNotInProduction.PerformLayout()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdMoveToSel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdMoveAvl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
