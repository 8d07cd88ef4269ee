Partial Public Class frmSummaryCalc
    Inherits frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.LsLabel9 = New GalsaVik.lsLabel(Me.components)
        Me.tcSum = New System.Windows.Forms.TabControl
        Me.tpSummary = New System.Windows.Forms.TabPage
        Me.tpStreamSelection = New System.Windows.Forms.TabPage
        Me.tpPowerParameters = New System.Windows.Forms.TabPage
        Me.gbInputFields = New System.Windows.Forms.Panel
        Me.LsLabel10 = New GalsaVik.lsLabel(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblSum_Temperature = New GalsaVik.lsLabel(Me.components)
        Me.tbTemperatureLow = New TorroNex.imsTextBox
        Me.lblTo1 = New GalsaVik.lsLabel(Me.components)
        Me.tbTemperatureHigh = New TorroNex.imsTextBox
        Me.lblEvery1 = New GalsaVik.lsLabel(Me.components)
        Me.nudTemp = New System.Windows.Forms.NumericUpDown
        Me.lblTempUnit2 = New GalsaVik.lsLabel(Me.components)
        Me.lblSum_Age = New GalsaVik.lsLabel(Me.components)
        Me.tbAgeLow = New TorroNex.imsTextBox
        Me.lblTo2 = New GalsaVik.lsLabel(Me.components)
        Me.tbAgeHigh = New TorroNex.imsTextBox
        Me.lblEvery2 = New GalsaVik.lsLabel(Me.components)
        Me.nudAge = New System.Windows.Forms.NumericUpDown
        Me.lblAgeUnit2 = New GalsaVik.lsLabel(Me.components)
        Me.lblSum_Recovery = New GalsaVik.lsLabel(Me.components)
        Me.tbRecoveryLow = New TorroNex.imsTextBox
        Me.lblTo3 = New GalsaVik.lsLabel(Me.components)
        Me.tbRecoveryHigh = New TorroNex.imsTextBox
        Me.lblEvery3 = New GalsaVik.lsLabel(Me.components)
        Me.nudRecovery = New System.Windows.Forms.NumericUpDown
        Me.lblRecoveryUnit2 = New GalsaVik.lsLabel(Me.components)
        Me.lblSum_FeedPhPass1 = New GalsaVik.lsLabel(Me.components)
        Me.tbFeedpHPass1Low = New TorroNex.imsTextBox
        Me.Label2 = New GalsaVik.lsLabel(Me.components)
        Me.tbFeedpHPass1High = New TorroNex.imsTextBox
        Me.Label4 = New GalsaVik.lsLabel(Me.components)
        Me.nudFeedphPass1 = New System.Windows.Forms.NumericUpDown
        Me.lblSum_FeedPhPass2 = New GalsaVik.lsLabel(Me.components)
        Me.tbFeedpHPass2Low = New TorroNex.imsTextBox
        Me.Label3 = New GalsaVik.lsLabel(Me.components)
        Me.tbFeedpHPass2High = New TorroNex.imsTextBox
        Me.Label5 = New GalsaVik.lsLabel(Me.components)
        Me.nudFeedphPass2 = New System.Windows.Forms.NumericUpDown
        Me.lblSum_RecoveyPass2 = New GalsaVik.lsLabel(Me.components)
        Me.tbRecoveryPass2 = New TorroNex.imsTextBox
        Me.lblRecoveryPass2Unit = New GalsaVik.lsLabel(Me.components)
        Me.gbExportFields = New System.Windows.Forms.Panel
        Me.LsLabel11 = New GalsaVik.lsLabel(Me.components)
        Me.tcExportFields = New System.Windows.Forms.TabControl
        Me.tpRODesign = New System.Windows.Forms.TabPage
        Me.tpPermeateIons = New System.Windows.Forms.TabPage
        Me.chkFeedTemp = New GalsaVik.lsCheckBox(Me.components)
        Me.chkMembraneAge = New GalsaVik.lsCheckBox(Me.components)
        Me.chkPerRec = New GalsaVik.lsCheckBox(Me.components)
        Me.chkFeedpH1 = New GalsaVik.lsCheckBox(Me.components)
        Me.chkFeedpH2 = New GalsaVik.lsCheckBox(Me.components)
        Me.chkPumpSpeEnergy = New GalsaVik.lsCheckBox(Me.components)
        Me.chkFeedPressure = New GalsaVik.lsCheckBox(Me.components)
        Me.chkFeedFlow = New GalsaVik.lsCheckBox(Me.components)
        Me.chkFeedTDS = New GalsaVik.lsCheckBox(Me.components)
        Me.chkPerFlow = New GalsaVik.lsCheckBox(Me.components)
        Me.chkPerTDS = New GalsaVik.lsCheckBox(Me.components)
        Me.chkBrinePressure = New GalsaVik.lsCheckBox(Me.components)
        Me.chkBrineFlow = New GalsaVik.lsCheckBox(Me.components)
        Me.chkBrineTDS = New GalsaVik.lsCheckBox(Me.components)
        Me.chkSumBrineLSI = New GalsaVik.lsCheckBox(Me.components)
        Me.chkSumBrineSDSI = New GalsaVik.lsCheckBox(Me.components)
        Me.dgvCationList = New System.Windows.Forms.DataGridView
        Me.colNotSel = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colIonList = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgvAnionList = New System.Windows.Forms.DataGridView
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.colAnionList = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.chkPass1 = New GalsaVik.lsCheckBox(Me.components)
        Me.chkPass2 = New GalsaVik.lsCheckBox(Me.components)
        Me.chkBlendedProduct = New GalsaVik.lsCheckBox(Me.components)
        Me.chkBlendedStream = New GalsaVik.lsCheckBox(Me.components)
        Me.tlpPowerParameters = New System.Windows.Forms.TableLayoutPanel
        Me.lblPumpEfficiency = New GalsaVik.lsLabel(Me.components)
        Me.lblMotorEfficiency = New GalsaVik.lsLabel(Me.components)
        Me.Label1 = New GalsaVik.lsLabel(Me.components)
        Me.lblPass1 = New GalsaVik.lsLabel(Me.components)
        Me.lblPass2 = New GalsaVik.lsLabel(Me.components)
        Me.tbSumPumpEffiMain = New TorroNex.imsTextBox
        Me.tbSumMotorEffiMain = New TorroNex.imsTextBox
        Me.tbVFDEfficiencyMain = New TorroNex.imsTextBox
        Me.tbSumPumpEfficiencyPass2 = New TorroNex.imsTextBox
        Me.tbSumMotorEfficiencyPass2 = New TorroNex.imsTextBox
        Me.tbVFDEfficiencyPass2 = New TorroNex.imsTextBox
        Me.pnlSumPass2 = New System.Windows.Forms.Panel
        Me.LsLabel3 = New GalsaVik.lsLabel(Me.components)
        Me.pnlSumBooster2 = New System.Windows.Forms.Panel
        Me.LsLabel2 = New GalsaVik.lsLabel(Me.components)
        Me.tbSumPumpEfficiencyBoosterStg2 = New TorroNex.imsTextBox
        Me.tbSumMotorEfficiencyBoosterStg2 = New TorroNex.imsTextBox
        Me.tbVFDEfficiencyBoosterStg2 = New TorroNex.imsTextBox
        Me.LsLabel4 = New GalsaVik.lsLabel(Me.components)
        Me.pnlSumBooster3 = New System.Windows.Forms.Panel
        Me.LsLabel5 = New GalsaVik.lsLabel(Me.components)
        Me.tbSumPumpEfficiencyBoosterStg3 = New TorroNex.imsTextBox
        Me.tbSumMotorEfficiencyBoosterStg3 = New TorroNex.imsTextBox
        Me.tbVFDEfficiencyBoosterStg3 = New TorroNex.imsTextBox
        Me.LsLabel6 = New GalsaVik.lsLabel(Me.components)
        Me.pnlSumBooster4 = New System.Windows.Forms.Panel
        Me.LsLabel7 = New GalsaVik.lsLabel(Me.components)
        Me.tbSumPumpEfficiencyBoosterStg4 = New TorroNex.imsTextBox
        Me.tbSumMotorEfficiencyBoosterStg4 = New TorroNex.imsTextBox
        Me.tbVFDEfficiencyBoosterStg4 = New TorroNex.imsTextBox
        Me.LsLabel8 = New GalsaVik.lsLabel(Me.components)
        Me.pnlSumERDBoost = New System.Windows.Forms.Panel
        Me.LsLabel1 = New GalsaVik.lsLabel(Me.components)
        Me.ImsTextBox1 = New TorroNex.imsTextBox
        Me.ImsTextBox2 = New TorroNex.imsTextBox
        Me.ImsTextBox3 = New TorroNex.imsTextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label6 = New GalsaVik.lsLabel(Me.components)
        Me.lblLoopTempValue = New GalsaVik.lsLabel(Me.components)
        Me.Label8 = New GalsaVik.lsLabel(Me.components)
        Me.lblLoopAgeValue = New GalsaVik.lsLabel(Me.components)
        Me.Label11 = New GalsaVik.lsLabel(Me.components)
        Me.lblLoopRecoveryValue = New GalsaVik.lsLabel(Me.components)
        Me.Label13 = New GalsaVik.lsLabel(Me.components)
        Me.lblLoopPHPass1Value = New GalsaVik.lsLabel(Me.components)
        Me.pnlCalculationStatus = New System.Windows.Forms.Panel
        Me.Label7 = New GalsaVik.lsLabel(Me.components)
        Me.lblCalculationStatus = New GalsaVik.lsLabel(Me.components)
        Me.Label9 = New GalsaVik.lsLabel(Me.components)
        Me.pbSumCalc = New System.Windows.Forms.ProgressBar
        Me.pnlExcel = New System.Windows.Forms.Panel
        Me.LsLabel12 = New GalsaVik.lsLabel(Me.components)
        Me.btnOpenInExcel = New GalsaVik.lsButton(Me.components)
        Me.btnSaveInExcel = New GalsaVik.lsButton(Me.components)
        Me.pnlCSV = New System.Windows.Forms.Panel
        Me.LsLabel13 = New GalsaVik.lsLabel(Me.components)
        Me.btnOpenInCSV = New GalsaVik.lsButton(Me.components)
        Me.btnSaveInCSV = New GalsaVik.lsButton(Me.components)
        Me.btnSumCancel = New GalsaVik.lsButton(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.tcSum.SuspendLayout()
        Me.tpSummary.SuspendLayout()
        Me.tpStreamSelection.SuspendLayout()
        Me.tpPowerParameters.SuspendLayout()
        Me.gbInputFields.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.gbExportFields.SuspendLayout()
        Me.tcExportFields.SuspendLayout()
        Me.tpRODesign.SuspendLayout()
        Me.tpPermeateIons.SuspendLayout()
        Me.tlpPowerParameters.SuspendLayout()
        Me.pnlSumPass2.SuspendLayout()
        Me.pnlSumBooster2.SuspendLayout()
        Me.pnlSumBooster3.SuspendLayout()
        Me.pnlSumBooster4.SuspendLayout()
        Me.pnlSumERDBoost.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlCalculationStatus.SuspendLayout()
        Me.pnlExcel.SuspendLayout()
        Me.pnlCSV.SuspendLayout()
        CType(Me.nudTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRecovery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFeedphPass1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFeedphPass2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvCationList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAnionList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LsLabel9
        '
        Me.LsLabel9.AutoSize = True
        Me.LsLabel9.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LsLabel9.Location = New System.Drawing.Point(12, 10)
        Me.LsLabel9.Name = "LsLabel9"
        Me.LsLabel9.Size = New System.Drawing.Size(110, 14)
        Me.LsLabel9.TabIndex = 0
        Me.LsLabel9.Text = "Summary Calc."
        '
        'tcSum
        '
        Me.tcSum.Controls.Add(Me.tpSummary)
        Me.tcSum.Controls.Add(Me.tpStreamSelection)
        Me.tcSum.Controls.Add(Me.tpPowerParameters)
        Me.tcSum.Location = New System.Drawing.Point(12, 34)
        Me.tcSum.Name = "tcSum"
        Me.tcSum.SelectedIndex = 0
        Me.tcSum.Size = New System.Drawing.Size(596, 440)
        Me.tcSum.TabIndex = 1
        '
        'tpSummary
        '
        Me.tpSummary.Controls.Add(Me.gbInputFields)
        Me.tpSummary.Controls.Add(Me.gbExportFields)
        Me.tpSummary.Location = New System.Drawing.Point(4, 23)
        Me.tpSummary.Name = "tpSummary"
        Me.tpSummary.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSummary.Size = New System.Drawing.Size(588, 413)
        Me.tpSummary.TabIndex = 2
        Me.tpSummary.Text = "Summary"
        Me.tpSummary.UseVisualStyleBackColor = True
        '
        'tpStreamSelection
        '
        Me.tpStreamSelection.Controls.Add(Me.chkPass1)
        Me.tpStreamSelection.Controls.Add(Me.chkPass2)
        Me.tpStreamSelection.Controls.Add(Me.chkBlendedProduct)
        Me.tpStreamSelection.Controls.Add(Me.chkBlendedStream)
        Me.tpStreamSelection.Location = New System.Drawing.Point(4, 23)
        Me.tpStreamSelection.Name = "tpStreamSelection"
        Me.tpStreamSelection.Padding = New System.Windows.Forms.Padding(3)
        Me.tpStreamSelection.Size = New System.Drawing.Size(588, 413)
        Me.tpStreamSelection.TabIndex = 3
        Me.tpStreamSelection.Text = "Stream selection"
        Me.tpStreamSelection.UseVisualStyleBackColor = True
        '
        'tpPowerParameters
        '
        Me.tpPowerParameters.Controls.Add(Me.tlpPowerParameters)
        Me.tpPowerParameters.Controls.Add(Me.pnlSumPass2)
        Me.tpPowerParameters.Controls.Add(Me.pnlSumBooster2)
        Me.tpPowerParameters.Controls.Add(Me.pnlSumBooster3)
        Me.tpPowerParameters.Controls.Add(Me.pnlSumBooster4)
        Me.tpPowerParameters.Controls.Add(Me.pnlSumERDBoost)
        Me.tpPowerParameters.Location = New System.Drawing.Point(4, 23)
        Me.tpPowerParameters.Name = "tpPowerParameters"
        Me.tpPowerParameters.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPowerParameters.Size = New System.Drawing.Size(588, 413)
        Me.tpPowerParameters.TabIndex = 4
        Me.tpPowerParameters.Text = "Power parameters"
        Me.tpPowerParameters.UseVisualStyleBackColor = True
        '
        'gbInputFields
        '
        Me.gbInputFields.BackColor = System.Drawing.Color.Transparent
        Me.gbInputFields.Controls.Add(Me.LsLabel10)
        Me.gbInputFields.Controls.Add(Me.TableLayoutPanel1)
        Me.gbInputFields.Location = New System.Drawing.Point(6, 6)
        Me.gbInputFields.Name = "gbInputFields"
        Me.gbInputFields.Size = New System.Drawing.Size(574, 200)
        Me.gbInputFields.TabIndex = 5
        '
        'LsLabel10
        '
        Me.LsLabel10.AutoSize = True
        Me.LsLabel10.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LsLabel10.Location = New System.Drawing.Point(4, 4)
        Me.LsLabel10.Name = "LsLabel10"
        Me.LsLabel10.Size = New System.Drawing.Size(80, 14)
        Me.LsLabel10.TabIndex = 6
        Me.LsLabel10.Text = "Input fields"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 60.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblSum_Temperature, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbTemperatureLow, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTo1, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbTemperatureHigh, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEvery1, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.nudTemp, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTempUnit2, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSum_Age, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbAgeLow, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTo2, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbAgeHigh, 3, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEvery2, 4, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.nudAge, 5, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblAgeUnit2, 6, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSum_Recovery, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbRecoveryLow, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblTo3, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbRecoveryHigh, 3, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEvery3, 4, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.nudRecovery, 5, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRecoveryUnit2, 6, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSum_FeedPhPass1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tbFeedpHPass1Low, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tbFeedpHPass1High, 3, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 4, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.nudFeedphPass1, 5, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSum_FeedPhPass2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.tbFeedpHPass2Low, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.tbFeedpHPass2High, 3, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 4, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.nudFeedphPass2, 5, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSum_RecoveyPass2, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.tbRecoveryPass2, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRecoveryPass2Unit, 2, 5)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 24)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(566, 168)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'lblSum_Temperature
        '
        Me.lblSum_Temperature.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSum_Temperature.AutoSize = True
        Me.lblSum_Temperature.BackColor = System.Drawing.Color.Transparent
        Me.lblSum_Temperature.Name = "lblSum_Temperature"
        Me.lblSum_Temperature.TabIndex = 8
        Me.lblSum_Temperature.Text = "Feed temperature"
        '
        'tbTemperatureLow
        '
        Me.tbTemperatureLow.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbTemperatureLow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTemperatureLow.DecimalPlaces = 1
        Me.tbTemperatureLow.Min = 0.0R
        Me.tbTemperatureLow.Name = "tbTemperatureLow"
        Me.tbTemperatureLow.Size = New System.Drawing.Size(70, 21)
        Me.tbTemperatureLow.TabIndex = 9
        Me.tbTemperatureLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTemperatureLow.Value = 25.0R
        '
        'lblTo1
        '
        Me.lblTo1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTo1.AutoSize = True
        Me.lblTo1.BackColor = System.Drawing.Color.Transparent
        Me.lblTo1.Name = "lblTo1"
        Me.lblTo1.TabIndex = 10
        Me.lblTo1.Text = "to"
        '
        'tbTemperatureHigh
        '
        Me.tbTemperatureHigh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbTemperatureHigh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTemperatureHigh.DecimalPlaces = 1
        Me.tbTemperatureHigh.Min = 0.0R
        Me.tbTemperatureHigh.Name = "tbTemperatureHigh"
        Me.tbTemperatureHigh.Size = New System.Drawing.Size(70, 21)
        Me.tbTemperatureHigh.TabIndex = 11
        Me.tbTemperatureHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTemperatureHigh.Value = 25.0R
        '
        'lblEvery1
        '
        Me.lblEvery1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEvery1.AutoSize = True
        Me.lblEvery1.BackColor = System.Drawing.Color.Transparent
        Me.lblEvery1.Name = "lblEvery1"
        Me.lblEvery1.TabIndex = 12
        Me.lblEvery1.Text = "every"
        '
        'nudTemp
        '
        Me.nudTemp.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudTemp.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudTemp.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudTemp.Name = "nudTemp"
        Me.nudTemp.Size = New System.Drawing.Size(56, 21)
        Me.nudTemp.TabIndex = 13
        Me.nudTemp.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblTempUnit2
        '
        Me.lblTempUnit2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTempUnit2.AutoSize = True
        Me.lblTempUnit2.BackColor = System.Drawing.Color.Transparent
        Me.lblTempUnit2.Name = "lblTempUnit2"
        Me.lblTempUnit2.TabIndex = 14
        Me.lblTempUnit2.Text = "°C"
        '
        'lblSum_Age
        '
        Me.lblSum_Age.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSum_Age.AutoSize = True
        Me.lblSum_Age.BackColor = System.Drawing.Color.Transparent
        Me.lblSum_Age.Name = "lblSum_Age"
        Me.lblSum_Age.TabIndex = 15
        Me.lblSum_Age.Text = "Element age"
        '
        'tbAgeLow
        '
        Me.tbAgeLow.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbAgeLow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAgeLow.DecimalPlaces = 1
        Me.tbAgeLow.Max = 10.0R
        Me.tbAgeLow.Min = 0.0R
        Me.tbAgeLow.Name = "tbAgeLow"
        Me.tbAgeLow.Size = New System.Drawing.Size(70, 21)
        Me.tbAgeLow.TabIndex = 16
        Me.tbAgeLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAgeLow.Value = 0.0R
        '
        'lblTo2
        '
        Me.lblTo2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTo2.AutoSize = True
        Me.lblTo2.BackColor = System.Drawing.Color.Transparent
        Me.lblTo2.Name = "lblTo2"
        Me.lblTo2.TabIndex = 17
        Me.lblTo2.Text = "to"
        '
        'tbAgeHigh
        '
        Me.tbAgeHigh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbAgeHigh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAgeHigh.DecimalPlaces = 1
        Me.tbAgeHigh.Max = 10.0R
        Me.tbAgeHigh.Min = 0.0R
        Me.tbAgeHigh.Name = "tbAgeHigh"
        Me.tbAgeHigh.Size = New System.Drawing.Size(70, 21)
        Me.tbAgeHigh.TabIndex = 18
        Me.tbAgeHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAgeHigh.Value = 0.0R
        '
        'lblEvery2
        '
        Me.lblEvery2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEvery2.AutoSize = True
        Me.lblEvery2.BackColor = System.Drawing.Color.Transparent
        Me.lblEvery2.Name = "lblEvery2"
        Me.lblEvery2.TabIndex = 19
        Me.lblEvery2.Text = "every"
        '
        'nudAge
        '
        Me.nudAge.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudAge.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudAge.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudAge.Name = "nudAge"
        Me.nudAge.Size = New System.Drawing.Size(56, 21)
        Me.nudAge.TabIndex = 20
        Me.nudAge.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblAgeUnit2
        '
        Me.lblAgeUnit2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAgeUnit2.AutoSize = True
        Me.lblAgeUnit2.BackColor = System.Drawing.Color.Transparent
        Me.lblAgeUnit2.Name = "lblAgeUnit2"
        Me.lblAgeUnit2.TabIndex = 21
        Me.lblAgeUnit2.Text = "years"
        '
        'lblSum_Recovery
        '
        Me.lblSum_Recovery.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSum_Recovery.AutoSize = True
        Me.lblSum_Recovery.BackColor = System.Drawing.Color.Transparent
        Me.lblSum_Recovery.Name = "lblSum_Recovery"
        Me.lblSum_Recovery.TabIndex = 22
        Me.lblSum_Recovery.Text = "Permeate recovery"
        '
        'tbRecoveryLow
        '
        Me.tbRecoveryLow.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbRecoveryLow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRecoveryLow.DecimalPlaces = 1
        Me.tbRecoveryLow.Max = 95.0R
        Me.tbRecoveryLow.Min = 1.0R
        Me.tbRecoveryLow.Name = "tbRecoveryLow"
        Me.tbRecoveryLow.Size = New System.Drawing.Size(70, 21)
        Me.tbRecoveryLow.TabIndex = 23
        Me.tbRecoveryLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRecoveryLow.Value = 75.0R
        '
        'lblTo3
        '
        Me.lblTo3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblTo3.AutoSize = True
        Me.lblTo3.BackColor = System.Drawing.Color.Transparent
        Me.lblTo3.Name = "lblTo3"
        Me.lblTo3.TabIndex = 24
        Me.lblTo3.Text = "to"
        '
        'tbRecoveryHigh
        '
        Me.tbRecoveryHigh.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbRecoveryHigh.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRecoveryHigh.DecimalPlaces = 1
        Me.tbRecoveryHigh.Max = 95.0R
        Me.tbRecoveryHigh.Min = 1.0R
        Me.tbRecoveryHigh.Name = "tbRecoveryHigh"
        Me.tbRecoveryHigh.Size = New System.Drawing.Size(70, 21)
        Me.tbRecoveryHigh.TabIndex = 25
        Me.tbRecoveryHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRecoveryHigh.Value = 75.0R
        '
        'lblEvery3
        '
        Me.lblEvery3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblEvery3.AutoSize = True
        Me.lblEvery3.BackColor = System.Drawing.Color.Transparent
        Me.lblEvery3.Name = "lblEvery3"
        Me.lblEvery3.TabIndex = 26
        Me.lblEvery3.Text = "every"
        '
        'nudRecovery
        '
        Me.nudRecovery.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudRecovery.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.nudRecovery.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRecovery.Name = "nudRecovery"
        Me.nudRecovery.Size = New System.Drawing.Size(56, 21)
        Me.nudRecovery.TabIndex = 27
        Me.nudRecovery.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblRecoveryUnit2
        '
        Me.lblRecoveryUnit2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRecoveryUnit2.AutoSize = True
        Me.lblRecoveryUnit2.BackColor = System.Drawing.Color.Transparent
        Me.lblRecoveryUnit2.Name = "lblRecoveryUnit2"
        Me.lblRecoveryUnit2.TabIndex = 28
        Me.lblRecoveryUnit2.Text = "%"
        '
        'lblSum_FeedPhPass1
        '
        Me.lblSum_FeedPhPass1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSum_FeedPhPass1.AutoSize = True
        Me.lblSum_FeedPhPass1.BackColor = System.Drawing.Color.Transparent
        Me.lblSum_FeedPhPass1.Name = "lblSum_FeedPhPass1"
        Me.lblSum_FeedPhPass1.TabIndex = 29
        Me.lblSum_FeedPhPass1.Text = "Feed water pH, pass 1"
        '
        'tbFeedpHPass1Low
        '
        Me.tbFeedpHPass1Low.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbFeedpHPass1Low.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFeedpHPass1Low.DecimalPlaces = 2
        Me.tbFeedpHPass1Low.Max = 13.0R
        Me.tbFeedpHPass1Low.Min = 2.0R
        Me.tbFeedpHPass1Low.Name = "tbFeedpHPass1Low"
        Me.tbFeedpHPass1Low.Size = New System.Drawing.Size(70, 21)
        Me.tbFeedpHPass1Low.TabIndex = 30
        Me.tbFeedpHPass1Low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFeedpHPass1Low.Value = 7.0R
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "to"
        '
        'tbFeedpHPass1High
        '
        Me.tbFeedpHPass1High.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbFeedpHPass1High.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFeedpHPass1High.DecimalPlaces = 2
        Me.tbFeedpHPass1High.Max = 13.0R
        Me.tbFeedpHPass1High.Min = 2.0R
        Me.tbFeedpHPass1High.Name = "tbFeedpHPass1High"
        Me.tbFeedpHPass1High.Size = New System.Drawing.Size(70, 21)
        Me.tbFeedpHPass1High.TabIndex = 32
        Me.tbFeedpHPass1High.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFeedpHPass1High.Value = 7.0R
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "every"
        '
        'nudFeedphPass1
        '
        Me.nudFeedphPass1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudFeedphPass1.DecimalPlaces = 1
        Me.nudFeedphPass1.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFeedphPass1.Maximum = New Decimal(New Integer() {50, 0, 0, 65536})
        Me.nudFeedphPass1.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFeedphPass1.Name = "nudFeedphPass1"
        Me.nudFeedphPass1.Size = New System.Drawing.Size(56, 21)
        Me.nudFeedphPass1.TabIndex = 34
        Me.nudFeedphPass1.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        '
        'lblSum_FeedPhPass2
        '
        Me.lblSum_FeedPhPass2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSum_FeedPhPass2.AutoSize = True
        Me.lblSum_FeedPhPass2.BackColor = System.Drawing.Color.Transparent
        Me.lblSum_FeedPhPass2.Name = "lblSum_FeedPhPass2"
        Me.lblSum_FeedPhPass2.TabIndex = 35
        Me.lblSum_FeedPhPass2.Text = "Feed water pH, pass 2"
        Me.lblSum_FeedPhPass2.Visible = False
        '
        'tbFeedpHPass2Low
        '
        Me.tbFeedpHPass2Low.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbFeedpHPass2Low.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFeedpHPass2Low.DecimalPlaces = 2
        Me.tbFeedpHPass2Low.Max = 13.0R
        Me.tbFeedpHPass2Low.Min = 2.0R
        Me.tbFeedpHPass2Low.Name = "tbFeedpHPass2Low"
        Me.tbFeedpHPass2Low.Size = New System.Drawing.Size(70, 21)
        Me.tbFeedpHPass2Low.TabIndex = 36
        Me.tbFeedpHPass2Low.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFeedpHPass2Low.Value = 7.0R
        Me.tbFeedpHPass2Low.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 37
        Me.Label3.Text = "to"
        Me.Label3.Visible = False
        '
        'tbFeedpHPass2High
        '
        Me.tbFeedpHPass2High.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbFeedpHPass2High.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFeedpHPass2High.DecimalPlaces = 2
        Me.tbFeedpHPass2High.Max = 13.0R
        Me.tbFeedpHPass2High.Min = 2.0R
        Me.tbFeedpHPass2High.Name = "tbFeedpHPass2High"
        Me.tbFeedpHPass2High.Size = New System.Drawing.Size(70, 21)
        Me.tbFeedpHPass2High.TabIndex = 38
        Me.tbFeedpHPass2High.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFeedpHPass2High.Value = 7.0R
        Me.tbFeedpHPass2High.Visible = False
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 39
        Me.Label5.Text = "every"
        Me.Label5.Visible = False
        '
        'nudFeedphPass2
        '
        Me.nudFeedphPass2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.nudFeedphPass2.DecimalPlaces = 1
        Me.nudFeedphPass2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFeedphPass2.Maximum = New Decimal(New Integer() {50, 0, 0, 65536})
        Me.nudFeedphPass2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.nudFeedphPass2.Name = "nudFeedphPass2"
        Me.nudFeedphPass2.Size = New System.Drawing.Size(56, 21)
        Me.nudFeedphPass2.TabIndex = 40
        Me.nudFeedphPass2.Value = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.nudFeedphPass2.Visible = False
        '
        'lblSum_RecoveyPass2
        '
        Me.lblSum_RecoveyPass2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblSum_RecoveyPass2.AutoSize = True
        Me.lblSum_RecoveyPass2.BackColor = System.Drawing.Color.Transparent
        Me.lblSum_RecoveyPass2.Name = "lblSum_RecoveyPass2"
        Me.lblSum_RecoveyPass2.TabIndex = 41
        Me.lblSum_RecoveyPass2.Text = "Permeate recovery, pass 2"
        Me.lblSum_RecoveyPass2.Visible = False
        '
        'tbRecoveryPass2
        '
        Me.tbRecoveryPass2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbRecoveryPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRecoveryPass2.DecimalPlaces = 1
        Me.tbRecoveryPass2.Max = 95.0R
        Me.tbRecoveryPass2.Min = 1.0R
        Me.tbRecoveryPass2.Name = "tbRecoveryPass2"
        Me.tbRecoveryPass2.Size = New System.Drawing.Size(70, 21)
        Me.tbRecoveryPass2.TabIndex = 42
        Me.tbRecoveryPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRecoveryPass2.Value = 90.0R
        Me.tbRecoveryPass2.Visible = False
        '
        'lblRecoveryPass2Unit
        '
        Me.lblRecoveryPass2Unit.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRecoveryPass2Unit.AutoSize = True
        Me.lblRecoveryPass2Unit.BackColor = System.Drawing.Color.Transparent
        Me.lblRecoveryPass2Unit.Name = "lblRecoveryPass2Unit"
        Me.lblRecoveryPass2Unit.TabIndex = 43
        Me.lblRecoveryPass2Unit.Text = "%"
        Me.lblRecoveryPass2Unit.Visible = False
        '
        'gbExportFields
        '
        Me.gbExportFields.BackColor = System.Drawing.Color.Transparent
        Me.gbExportFields.Controls.Add(Me.LsLabel11)
        Me.gbExportFields.Controls.Add(Me.tcExportFields)
        Me.gbExportFields.Location = New System.Drawing.Point(6, 208)
        Me.gbExportFields.Name = "gbExportFields"
        Me.gbExportFields.Size = New System.Drawing.Size(574, 200)
        Me.gbExportFields.TabIndex = 44
        '
        'LsLabel11
        '
        Me.LsLabel11.AutoSize = True
        Me.LsLabel11.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LsLabel11.Location = New System.Drawing.Point(4, 4)
        Me.LsLabel11.Name = "LsLabel11"
        Me.LsLabel11.Size = New System.Drawing.Size(90, 14)
        Me.LsLabel11.TabIndex = 45
        Me.LsLabel11.Text = "Export fields"
        '
        'tcExportFields
        '
        Me.tcExportFields.Controls.Add(Me.tpRODesign)
        Me.tcExportFields.Controls.Add(Me.tpPermeateIons)
        Me.tcExportFields.Location = New System.Drawing.Point(4, 24)
        Me.tcExportFields.Name = "tcExportFields"
        Me.tcExportFields.SelectedIndex = 0
        Me.tcExportFields.Size = New System.Drawing.Size(566, 172)
        Me.tcExportFields.TabIndex = 46
        '
        'tpRODesign
        '
        Me.tpRODesign.Controls.Add(Me.chkFeedTemp)
        Me.tpRODesign.Controls.Add(Me.chkMembraneAge)
        Me.tpRODesign.Controls.Add(Me.chkPerRec)
        Me.tpRODesign.Controls.Add(Me.chkFeedpH1)
        Me.tpRODesign.Controls.Add(Me.chkFeedpH2)
        Me.tpRODesign.Controls.Add(Me.chkPumpSpeEnergy)
        Me.tpRODesign.Controls.Add(Me.chkFeedPressure)
        Me.tpRODesign.Controls.Add(Me.chkFeedFlow)
        Me.tpRODesign.Controls.Add(Me.chkFeedTDS)
        Me.tpRODesign.Controls.Add(Me.chkPerFlow)
        Me.tpRODesign.Controls.Add(Me.chkPerTDS)
        Me.tpRODesign.Controls.Add(Me.chkBrinePressure)
        Me.tpRODesign.Controls.Add(Me.chkBrineFlow)
        Me.tpRODesign.Controls.Add(Me.chkBrineTDS)
        Me.tpRODesign.Controls.Add(Me.chkSumBrineLSI)
        Me.tpRODesign.Controls.Add(Me.chkSumBrineSDSI)
        Me.tpRODesign.Location = New System.Drawing.Point(4, 23)
        Me.tpRODesign.Name = "tpRODesign"
        Me.tpRODesign.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRODesign.Size = New System.Drawing.Size(558, 145)
        Me.tpRODesign.TabIndex = 47
        Me.tpRODesign.Text = "RO Design"
        Me.tpRODesign.UseVisualStyleBackColor = True
        '
        'tpPermeateIons
        '
        Me.tpPermeateIons.Controls.Add(Me.dgvCationList)
        Me.tpPermeateIons.Controls.Add(Me.dgvAnionList)
        Me.tpPermeateIons.Location = New System.Drawing.Point(4, 23)
        Me.tpPermeateIons.Name = "tpPermeateIons"
        Me.tpPermeateIons.Padding = New System.Windows.Forms.Padding(3)
        Me.tpPermeateIons.Size = New System.Drawing.Size(558, 145)
        Me.tpPermeateIons.TabIndex = 48
        Me.tpPermeateIons.Text = "Permeate ions"
        Me.tpPermeateIons.UseVisualStyleBackColor = True
        '
        'chkFeedTemp
        '
        Me.chkFeedTemp.AutoSize = True
        Me.chkFeedTemp.Checked = True
        Me.chkFeedTemp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFeedTemp.Location = New System.Drawing.Point(8, 8)
        Me.chkFeedTemp.Name = "chkFeedTemp"
        Me.chkFeedTemp.Size = New System.Drawing.Size(176, 17)
        Me.chkFeedTemp.TabIndex = 49
        Me.chkFeedTemp.Text = "Feed temperature"
        Me.chkFeedTemp.UseVisualStyleBackColor = True
        '
        'chkMembraneAge
        '
        Me.chkMembraneAge.AutoSize = True
        Me.chkMembraneAge.Checked = True
        Me.chkMembraneAge.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMembraneAge.Location = New System.Drawing.Point(8, 30)
        Me.chkMembraneAge.Name = "chkMembraneAge"
        Me.chkMembraneAge.Size = New System.Drawing.Size(176, 17)
        Me.chkMembraneAge.TabIndex = 50
        Me.chkMembraneAge.Text = "Element age"
        Me.chkMembraneAge.UseVisualStyleBackColor = True
        '
        'chkPerRec
        '
        Me.chkPerRec.AutoSize = True
        Me.chkPerRec.Checked = True
        Me.chkPerRec.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPerRec.Location = New System.Drawing.Point(8, 52)
        Me.chkPerRec.Name = "chkPerRec"
        Me.chkPerRec.Size = New System.Drawing.Size(176, 17)
        Me.chkPerRec.TabIndex = 51
        Me.chkPerRec.Text = "Permeate recovery"
        Me.chkPerRec.UseVisualStyleBackColor = True
        '
        'chkFeedpH1
        '
        Me.chkFeedpH1.AutoSize = True
        Me.chkFeedpH1.Checked = True
        Me.chkFeedpH1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFeedpH1.Location = New System.Drawing.Point(8, 74)
        Me.chkFeedpH1.Name = "chkFeedpH1"
        Me.chkFeedpH1.Size = New System.Drawing.Size(176, 17)
        Me.chkFeedpH1.TabIndex = 52
        Me.chkFeedpH1.Text = "Feed water pH"
        Me.chkFeedpH1.UseVisualStyleBackColor = True
        '
        'chkFeedpH2
        '
        Me.chkFeedpH2.AutoSize = True
        Me.chkFeedpH2.Checked = True
        Me.chkFeedpH2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFeedpH2.Location = New System.Drawing.Point(8, 96)
        Me.chkFeedpH2.Name = "chkFeedpH2"
        Me.chkFeedpH2.Size = New System.Drawing.Size(176, 17)
        Me.chkFeedpH2.TabIndex = 53
        Me.chkFeedpH2.Text = "Feed water pH, pass 2"
        Me.chkFeedpH2.UseVisualStyleBackColor = True
        '
        'chkPumpSpeEnergy
        '
        Me.chkPumpSpeEnergy.AutoSize = True
        Me.chkPumpSpeEnergy.Checked = True
        Me.chkPumpSpeEnergy.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPumpSpeEnergy.Location = New System.Drawing.Point(8, 118)
        Me.chkPumpSpeEnergy.Name = "chkPumpSpeEnergy"
        Me.chkPumpSpeEnergy.Size = New System.Drawing.Size(176, 17)
        Me.chkPumpSpeEnergy.TabIndex = 54
        Me.chkPumpSpeEnergy.Text = "Specific energy"
        Me.chkPumpSpeEnergy.UseVisualStyleBackColor = True
        '
        'chkFeedPressure
        '
        Me.chkFeedPressure.AutoSize = True
        Me.chkFeedPressure.Checked = True
        Me.chkFeedPressure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFeedPressure.Location = New System.Drawing.Point(192, 8)
        Me.chkFeedPressure.Name = "chkFeedPressure"
        Me.chkFeedPressure.Size = New System.Drawing.Size(176, 17)
        Me.chkFeedPressure.TabIndex = 55
        Me.chkFeedPressure.Text = "Feed pressure"
        Me.chkFeedPressure.UseVisualStyleBackColor = True
        '
        'chkFeedFlow
        '
        Me.chkFeedFlow.AutoSize = True
        Me.chkFeedFlow.Checked = True
        Me.chkFeedFlow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFeedFlow.Location = New System.Drawing.Point(192, 30)
        Me.chkFeedFlow.Name = "chkFeedFlow"
        Me.chkFeedFlow.Size = New System.Drawing.Size(176, 17)
        Me.chkFeedFlow.TabIndex = 56
        Me.chkFeedFlow.Text = "Feed flow"
        Me.chkFeedFlow.UseVisualStyleBackColor = True
        '
        'chkFeedTDS
        '
        Me.chkFeedTDS.AutoSize = True
        Me.chkFeedTDS.Checked = True
        Me.chkFeedTDS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFeedTDS.Location = New System.Drawing.Point(192, 52)
        Me.chkFeedTDS.Name = "chkFeedTDS"
        Me.chkFeedTDS.Size = New System.Drawing.Size(176, 17)
        Me.chkFeedTDS.TabIndex = 57
        Me.chkFeedTDS.Text = "Feed TDS"
        Me.chkFeedTDS.UseVisualStyleBackColor = True
        '
        'chkPerFlow
        '
        Me.chkPerFlow.AutoSize = True
        Me.chkPerFlow.Checked = True
        Me.chkPerFlow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPerFlow.Location = New System.Drawing.Point(192, 74)
        Me.chkPerFlow.Name = "chkPerFlow"
        Me.chkPerFlow.Size = New System.Drawing.Size(176, 17)
        Me.chkPerFlow.TabIndex = 58
        Me.chkPerFlow.Text = "Permeate flow"
        Me.chkPerFlow.UseVisualStyleBackColor = True
        '
        'chkPerTDS
        '
        Me.chkPerTDS.AutoSize = True
        Me.chkPerTDS.Checked = True
        Me.chkPerTDS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPerTDS.Location = New System.Drawing.Point(192, 96)
        Me.chkPerTDS.Name = "chkPerTDS"
        Me.chkPerTDS.Size = New System.Drawing.Size(176, 17)
        Me.chkPerTDS.TabIndex = 59
        Me.chkPerTDS.Text = "Permeate TDS"
        Me.chkPerTDS.UseVisualStyleBackColor = True
        '
        'chkBrinePressure
        '
        Me.chkBrinePressure.AutoSize = True
        Me.chkBrinePressure.Checked = True
        Me.chkBrinePressure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBrinePressure.Location = New System.Drawing.Point(376, 8)
        Me.chkBrinePressure.Name = "chkBrinePressure"
        Me.chkBrinePressure.Size = New System.Drawing.Size(176, 17)
        Me.chkBrinePressure.TabIndex = 60
        Me.chkBrinePressure.Text = "Brine pressure"
        Me.chkBrinePressure.UseVisualStyleBackColor = True
        '
        'chkBrineFlow
        '
        Me.chkBrineFlow.AutoSize = True
        Me.chkBrineFlow.Checked = True
        Me.chkBrineFlow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBrineFlow.Location = New System.Drawing.Point(376, 30)
        Me.chkBrineFlow.Name = "chkBrineFlow"
        Me.chkBrineFlow.Size = New System.Drawing.Size(176, 17)
        Me.chkBrineFlow.TabIndex = 61
        Me.chkBrineFlow.Text = "Brine flow"
        Me.chkBrineFlow.UseVisualStyleBackColor = True
        '
        'chkBrineTDS
        '
        Me.chkBrineTDS.AutoSize = True
        Me.chkBrineTDS.Checked = True
        Me.chkBrineTDS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBrineTDS.Location = New System.Drawing.Point(376, 52)
        Me.chkBrineTDS.Name = "chkBrineTDS"
        Me.chkBrineTDS.Size = New System.Drawing.Size(176, 17)
        Me.chkBrineTDS.TabIndex = 62
        Me.chkBrineTDS.Text = "Brine TDS"
        Me.chkBrineTDS.UseVisualStyleBackColor = True
        '
        'chkSumBrineLSI
        '
        Me.chkSumBrineLSI.AutoSize = True
        Me.chkSumBrineLSI.Checked = True
        Me.chkSumBrineLSI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSumBrineLSI.Location = New System.Drawing.Point(376, 74)
        Me.chkSumBrineLSI.Name = "chkSumBrineLSI"
        Me.chkSumBrineLSI.Size = New System.Drawing.Size(176, 17)
        Me.chkSumBrineLSI.TabIndex = 63
        Me.chkSumBrineLSI.Text = "Brine LSI"
        Me.chkSumBrineLSI.UseVisualStyleBackColor = True
        '
        'chkSumBrineSDSI
        '
        Me.chkSumBrineSDSI.AutoSize = True
        Me.chkSumBrineSDSI.Checked = True
        Me.chkSumBrineSDSI.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSumBrineSDSI.Location = New System.Drawing.Point(376, 96)
        Me.chkSumBrineSDSI.Name = "chkSumBrineSDSI"
        Me.chkSumBrineSDSI.Size = New System.Drawing.Size(176, 17)
        Me.chkSumBrineSDSI.TabIndex = 64
        Me.chkSumBrineSDSI.Text = "Brine SDSI"
        Me.chkSumBrineSDSI.UseVisualStyleBackColor = True
        '
        'dgvCationList
        '
        Me.dgvCationList.AllowUserToAddRows = False
        Me.dgvCationList.AllowUserToDeleteRows = False
        Me.dgvCationList.AllowUserToResizeRows = False
        Me.dgvCationList.BackgroundColor = System.Drawing.Color.White
        Me.dgvCationList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCationList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colNotSel, Me.colIonList})
        Me.dgvCationList.Location = New System.Drawing.Point(8, 6)
        Me.dgvCationList.Name = "dgvCationList"
        Me.dgvCationList.RowHeadersVisible = False
        Me.dgvCationList.RowTemplate.Height = 20
        Me.dgvCationList.Size = New System.Drawing.Size(200, 133)
        Me.dgvCationList.TabIndex = 65
        '
        'colNotSel
        '
        Me.colNotSel.HeaderText = ""
        Me.colNotSel.Name = "colNotSel"
        Me.colNotSel.Width = 30
        '
        'colIonList
        '
        Me.colIonList.HeaderText = "Cations"
        Me.colIonList.Name = "colIonList"
        Me.colIonList.ReadOnly = True
        Me.colIonList.Width = 150
        '
        'dgvAnionList
        '
        Me.dgvAnionList.AllowUserToAddRows = False
        Me.dgvAnionList.AllowUserToDeleteRows = False
        Me.dgvAnionList.AllowUserToResizeRows = False
        Me.dgvAnionList.BackgroundColor = System.Drawing.Color.White
        Me.dgvAnionList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAnionList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewCheckBoxColumn1, Me.colAnionList})
        Me.dgvAnionList.Location = New System.Drawing.Point(220, 6)
        Me.dgvAnionList.Name = "dgvAnionList"
        Me.dgvAnionList.RowHeadersVisible = False
        Me.dgvAnionList.RowTemplate.Height = 20
        Me.dgvAnionList.Size = New System.Drawing.Size(200, 133)
        Me.dgvAnionList.TabIndex = 66
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = ""
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 30
        '
        'colAnionList
        '
        Me.colAnionList.HeaderText = "Anions"
        Me.colAnionList.Name = "colAnionList"
        Me.colAnionList.ReadOnly = True
        Me.colAnionList.Width = 150
        '
        'chkPass1
        '
        Me.chkPass1.AutoSize = True
        Me.chkPass1.Checked = True
        Me.chkPass1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPass1.Location = New System.Drawing.Point(16, 16)
        Me.chkPass1.Name = "chkPass1"
        Me.chkPass1.Size = New System.Drawing.Size(136, 17)
        Me.chkPass1.TabIndex = 67
        Me.chkPass1.Text = "Pass 1 permeate"
        Me.chkPass1.UseVisualStyleBackColor = True
        '
        'chkPass2
        '
        Me.chkPass2.AutoSize = True
        Me.chkPass2.Location = New System.Drawing.Point(16, 42)
        Me.chkPass2.Name = "chkPass2"
        Me.chkPass2.Size = New System.Drawing.Size(136, 17)
        Me.chkPass2.TabIndex = 68
        Me.chkPass2.Text = "Pass 2 permeate"
        Me.chkPass2.UseVisualStyleBackColor = True
        '
        'chkBlendedProduct
        '
        Me.chkBlendedProduct.AutoSize = True
        Me.chkBlendedProduct.Location = New System.Drawing.Point(16, 68)
        Me.chkBlendedProduct.Name = "chkBlendedProduct"
        Me.chkBlendedProduct.Size = New System.Drawing.Size(136, 17)
        Me.chkBlendedProduct.TabIndex = 69
        Me.chkBlendedProduct.Text = "Blended product"
        Me.chkBlendedProduct.UseVisualStyleBackColor = True
        '
        'chkBlendedStream
        '
        Me.chkBlendedStream.AutoSize = True
        Me.chkBlendedStream.Location = New System.Drawing.Point(16, 94)
        Me.chkBlendedStream.Name = "chkBlendedStream"
        Me.chkBlendedStream.Size = New System.Drawing.Size(136, 17)
        Me.chkBlendedStream.TabIndex = 70
        Me.chkBlendedStream.Text = "Blended stream"
        Me.chkBlendedStream.UseVisualStyleBackColor = True
        '
        'tlpPowerParameters
        '
        Me.tlpPowerParameters.BackColor = System.Drawing.Color.Transparent
        Me.tlpPowerParameters.ColumnCount = 4
        Me.tlpPowerParameters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 150.0!))
        Me.tlpPowerParameters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tlpPowerParameters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tlpPowerParameters.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.tlpPowerParameters.Controls.Add(Me.lblPumpEfficiency, 1, 0)
        Me.tlpPowerParameters.Controls.Add(Me.lblMotorEfficiency, 2, 0)
        Me.tlpPowerParameters.Controls.Add(Me.Label1, 3, 0)
        Me.tlpPowerParameters.Controls.Add(Me.lblPass1, 0, 1)
        Me.tlpPowerParameters.Controls.Add(Me.tbSumPumpEffiMain, 1, 1)
        Me.tlpPowerParameters.Controls.Add(Me.tbSumMotorEffiMain, 2, 1)
        Me.tlpPowerParameters.Controls.Add(Me.tbVFDEfficiencyMain, 3, 1)
        Me.tlpPowerParameters.Controls.Add(Me.lblPass2, 0, 2)
        Me.tlpPowerParameters.Controls.Add(Me.tbSumPumpEfficiencyPass2, 1, 2)
        Me.tlpPowerParameters.Controls.Add(Me.tbSumMotorEfficiencyPass2, 2, 2)
        Me.tlpPowerParameters.Controls.Add(Me.tbVFDEfficiencyPass2, 3, 2)
        Me.tlpPowerParameters.Location = New System.Drawing.Point(10, 10)
        Me.tlpPowerParameters.Name = "tlpPowerParameters"
        Me.tlpPowerParameters.RowCount = 3
        Me.tlpPowerParameters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.tlpPowerParameters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpPowerParameters.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.tlpPowerParameters.Size = New System.Drawing.Size(480, 90)
        Me.tlpPowerParameters.TabIndex = 71
        '
        'lblPumpEfficiency
        '
        Me.lblPumpEfficiency.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPumpEfficiency.BackColor = System.Drawing.Color.Transparent
        Me.lblPumpEfficiency.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPumpEfficiency.Name = "lblPumpEfficiency"
        Me.lblPumpEfficiency.Size = New System.Drawing.Size(104, 28)
        Me.lblPumpEfficiency.TabIndex = 72
        Me.lblPumpEfficiency.Text = "Pump efficiency, %"
        '
        'lblMotorEfficiency
        '
        Me.lblMotorEfficiency.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblMotorEfficiency.BackColor = System.Drawing.Color.Transparent
        Me.lblMotorEfficiency.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotorEfficiency.Name = "lblMotorEfficiency"
        Me.lblMotorEfficiency.Size = New System.Drawing.Size(104, 28)
        Me.lblMotorEfficiency.TabIndex = 73
        Me.lblMotorEfficiency.Text = "Motor efficiency, %"
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 28)
        Me.Label1.TabIndex = 74
        Me.Label1.Text = "VFD efficiency, %"
        '
        'lblPass1
        '
        Me.lblPass1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPass1.AutoSize = True
        Me.lblPass1.BackColor = System.Drawing.Color.Transparent
        Me.lblPass1.Name = "lblPass1"
        Me.lblPass1.TabIndex = 75
        Me.lblPass1.Text = "Pass 1"
        '
        'lblPass2
        '
        Me.lblPass2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPass2.AutoSize = True
        Me.lblPass2.BackColor = System.Drawing.Color.Transparent
        Me.lblPass2.Name = "lblPass2"
        Me.lblPass2.TabIndex = 76
        Me.lblPass2.Text = "Pass 2"
        '
        'tbSumPumpEffiMain
        '
        Me.tbSumPumpEffiMain.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbSumPumpEffiMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumPumpEffiMain.DecimalPlaces = 1
        Me.tbSumPumpEffiMain.Max = 98.0R
        Me.tbSumPumpEffiMain.Min = 40.0R
        Me.tbSumPumpEffiMain.Name = "tbSumPumpEffiMain"
        Me.tbSumPumpEffiMain.Size = New System.Drawing.Size(80, 21)
        Me.tbSumPumpEffiMain.TabIndex = 77
        Me.tbSumPumpEffiMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumPumpEffiMain.Value = 87.0R
        '
        'tbSumMotorEffiMain
        '
        Me.tbSumMotorEffiMain.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbSumMotorEffiMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumMotorEffiMain.DecimalPlaces = 1
        Me.tbSumMotorEffiMain.Max = 98.0R
        Me.tbSumMotorEffiMain.Min = 40.0R
        Me.tbSumMotorEffiMain.Name = "tbSumMotorEffiMain"
        Me.tbSumMotorEffiMain.Size = New System.Drawing.Size(80, 21)
        Me.tbSumMotorEffiMain.TabIndex = 78
        Me.tbSumMotorEffiMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumMotorEffiMain.Value = 95.0R
        '
        'tbVFDEfficiencyMain
        '
        Me.tbVFDEfficiencyMain.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbVFDEfficiencyMain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVFDEfficiencyMain.DecimalPlaces = 1
        Me.tbVFDEfficiencyMain.Max = 100.0R
        Me.tbVFDEfficiencyMain.Min = 90.0R
        Me.tbVFDEfficiencyMain.Name = "tbVFDEfficiencyMain"
        Me.tbVFDEfficiencyMain.Size = New System.Drawing.Size(80, 21)
        Me.tbVFDEfficiencyMain.TabIndex = 79
        Me.tbVFDEfficiencyMain.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVFDEfficiencyMain.Value = 97.0R
        '
        'tbSumPumpEfficiencyPass2
        '
        Me.tbSumPumpEfficiencyPass2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbSumPumpEfficiencyPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumPumpEfficiencyPass2.DecimalPlaces = 1
        Me.tbSumPumpEfficiencyPass2.Max = 98.0R
        Me.tbSumPumpEfficiencyPass2.Min = 40.0R
        Me.tbSumPumpEfficiencyPass2.Name = "tbSumPumpEfficiencyPass2"
        Me.tbSumPumpEfficiencyPass2.Size = New System.Drawing.Size(80, 21)
        Me.tbSumPumpEfficiencyPass2.TabIndex = 80
        Me.tbSumPumpEfficiencyPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumPumpEfficiencyPass2.Value = 87.0R
        '
        'tbSumMotorEfficiencyPass2
        '
        Me.tbSumMotorEfficiencyPass2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbSumMotorEfficiencyPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumMotorEfficiencyPass2.DecimalPlaces = 1
        Me.tbSumMotorEfficiencyPass2.Max = 98.0R
        Me.tbSumMotorEfficiencyPass2.Min = 40.0R
        Me.tbSumMotorEfficiencyPass2.Name = "tbSumMotorEfficiencyPass2"
        Me.tbSumMotorEfficiencyPass2.Size = New System.Drawing.Size(80, 21)
        Me.tbSumMotorEfficiencyPass2.TabIndex = 81
        Me.tbSumMotorEfficiencyPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumMotorEfficiencyPass2.Value = 95.0R
        '
        'tbVFDEfficiencyPass2
        '
        Me.tbVFDEfficiencyPass2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tbVFDEfficiencyPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVFDEfficiencyPass2.DecimalPlaces = 1
        Me.tbVFDEfficiencyPass2.Max = 100.0R
        Me.tbVFDEfficiencyPass2.Min = 90.0R
        Me.tbVFDEfficiencyPass2.Name = "tbVFDEfficiencyPass2"
        Me.tbVFDEfficiencyPass2.Size = New System.Drawing.Size(80, 21)
        Me.tbVFDEfficiencyPass2.TabIndex = 82
        Me.tbVFDEfficiencyPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVFDEfficiencyPass2.Value = 97.0R
        '
        'pnlSumPass2
        '
        Me.pnlSumPass2.BackColor = System.Drawing.Color.Transparent
        Me.pnlSumPass2.Controls.Add(Me.LsLabel3)
        Me.pnlSumPass2.Location = New System.Drawing.Point(10, 106)
        Me.pnlSumPass2.Name = "pnlSumPass2"
        Me.pnlSumPass2.Size = New System.Drawing.Size(480, 24)
        Me.pnlSumPass2.TabIndex = 83
        '
        'LsLabel3
        '
        Me.LsLabel3.AutoSize = True
        Me.LsLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.LsLabel3.Location = New System.Drawing.Point(3, 6)
        Me.LsLabel3.Name = "LsLabel3"
        Me.LsLabel3.Size = New System.Drawing.Size(90, 14)
        Me.LsLabel3.TabIndex = 84
        Me.LsLabel3.Text = "Booster Pump"
        '
        'pnlSumBooster2
        '
        Me.pnlSumBooster2.BackColor = System.Drawing.Color.Transparent
        Me.pnlSumBooster2.Controls.Add(Me.LsLabel2)
        Me.pnlSumBooster2.Controls.Add(Me.tbSumPumpEfficiencyBoosterStg2)
        Me.pnlSumBooster2.Controls.Add(Me.tbSumMotorEfficiencyBoosterStg2)
        Me.pnlSumBooster2.Controls.Add(Me.tbVFDEfficiencyBoosterStg2)
        Me.pnlSumBooster2.Controls.Add(Me.LsLabel4)
        Me.pnlSumBooster2.Location = New System.Drawing.Point(10, 132)
        Me.pnlSumBooster2.Name = "pnlSumBooster2"
        Me.pnlSumBooster2.Size = New System.Drawing.Size(490, 28)
        Me.pnlSumBooster2.TabIndex = 85
        '
        'LsLabel2
        '
        Me.LsLabel2.AutoSize = True
        Me.LsLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel2.Location = New System.Drawing.Point(3, 7)
        Me.LsLabel2.Name = "LsLabel2"
        Me.LsLabel2.Size = New System.Drawing.Size(100, 14)
        Me.LsLabel2.TabIndex = 86
        Me.LsLabel2.Text = "Booster stage 2"
        '
        'tbSumPumpEfficiencyBoosterStg2
        '
        Me.tbSumPumpEfficiencyBoosterStg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumPumpEfficiencyBoosterStg2.DecimalPlaces = 1
        Me.tbSumPumpEfficiencyBoosterStg2.Location = New System.Drawing.Point(153, 3)
        Me.tbSumPumpEfficiencyBoosterStg2.Max = 98.0R
        Me.tbSumPumpEfficiencyBoosterStg2.Min = 40.0R
        Me.tbSumPumpEfficiencyBoosterStg2.Name = "tbSumPumpEfficiencyBoosterStg2"
        Me.tbSumPumpEfficiencyBoosterStg2.Size = New System.Drawing.Size(80, 21)
        Me.tbSumPumpEfficiencyBoosterStg2.TabIndex = 87
        Me.tbSumPumpEfficiencyBoosterStg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumPumpEfficiencyBoosterStg2.Value = 87.0R
        '
        'tbSumMotorEfficiencyBoosterStg2
        '
        Me.tbSumMotorEfficiencyBoosterStg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumMotorEfficiencyBoosterStg2.DecimalPlaces = 1
        Me.tbSumMotorEfficiencyBoosterStg2.Location = New System.Drawing.Point(263, 3)
        Me.tbSumMotorEfficiencyBoosterStg2.Max = 98.0R
        Me.tbSumMotorEfficiencyBoosterStg2.Min = 40.0R
        Me.tbSumMotorEfficiencyBoosterStg2.Name = "tbSumMotorEfficiencyBoosterStg2"
        Me.tbSumMotorEfficiencyBoosterStg2.Size = New System.Drawing.Size(80, 21)
        Me.tbSumMotorEfficiencyBoosterStg2.TabIndex = 88
        Me.tbSumMotorEfficiencyBoosterStg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumMotorEfficiencyBoosterStg2.Value = 95.0R
        '
        'tbVFDEfficiencyBoosterStg2
        '
        Me.tbVFDEfficiencyBoosterStg2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVFDEfficiencyBoosterStg2.DecimalPlaces = 1
        Me.tbVFDEfficiencyBoosterStg2.Location = New System.Drawing.Point(373, 3)
        Me.tbVFDEfficiencyBoosterStg2.Max = 100.0R
        Me.tbVFDEfficiencyBoosterStg2.Min = 90.0R
        Me.tbVFDEfficiencyBoosterStg2.Name = "tbVFDEfficiencyBoosterStg2"
        Me.tbVFDEfficiencyBoosterStg2.Size = New System.Drawing.Size(80, 21)
        Me.tbVFDEfficiencyBoosterStg2.TabIndex = 89
        Me.tbVFDEfficiencyBoosterStg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVFDEfficiencyBoosterStg2.Value = 97.0R
        '
        'LsLabel4
        '
        Me.LsLabel4.AutoSize = True
        Me.LsLabel4.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel4.Location = New System.Drawing.Point(456, 7)
        Me.LsLabel4.Name = "LsLabel4"
        Me.LsLabel4.Size = New System.Drawing.Size(16, 14)
        Me.LsLabel4.TabIndex = 90
        '
        'pnlSumBooster3
        '
        Me.pnlSumBooster3.BackColor = System.Drawing.Color.Transparent
        Me.pnlSumBooster3.Controls.Add(Me.LsLabel5)
        Me.pnlSumBooster3.Controls.Add(Me.tbSumPumpEfficiencyBoosterStg3)
        Me.pnlSumBooster3.Controls.Add(Me.tbSumMotorEfficiencyBoosterStg3)
        Me.pnlSumBooster3.Controls.Add(Me.tbVFDEfficiencyBoosterStg3)
        Me.pnlSumBooster3.Controls.Add(Me.LsLabel6)
        Me.pnlSumBooster3.Location = New System.Drawing.Point(10, 162)
        Me.pnlSumBooster3.Name = "pnlSumBooster3"
        Me.pnlSumBooster3.Size = New System.Drawing.Size(490, 28)
        Me.pnlSumBooster3.TabIndex = 91
        '
        'LsLabel5
        '
        Me.LsLabel5.AutoSize = True
        Me.LsLabel5.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel5.Location = New System.Drawing.Point(3, 7)
        Me.LsLabel5.Name = "LsLabel5"
        Me.LsLabel5.Size = New System.Drawing.Size(100, 14)
        Me.LsLabel5.TabIndex = 92
        Me.LsLabel5.Text = "Booster stage 3"
        '
        'tbSumPumpEfficiencyBoosterStg3
        '
        Me.tbSumPumpEfficiencyBoosterStg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumPumpEfficiencyBoosterStg3.DecimalPlaces = 1
        Me.tbSumPumpEfficiencyBoosterStg3.Location = New System.Drawing.Point(153, 3)
        Me.tbSumPumpEfficiencyBoosterStg3.Max = 98.0R
        Me.tbSumPumpEfficiencyBoosterStg3.Min = 40.0R
        Me.tbSumPumpEfficiencyBoosterStg3.Name = "tbSumPumpEfficiencyBoosterStg3"
        Me.tbSumPumpEfficiencyBoosterStg3.Size = New System.Drawing.Size(80, 21)
        Me.tbSumPumpEfficiencyBoosterStg3.TabIndex = 93
        Me.tbSumPumpEfficiencyBoosterStg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumPumpEfficiencyBoosterStg3.Value = 87.0R
        '
        'tbSumMotorEfficiencyBoosterStg3
        '
        Me.tbSumMotorEfficiencyBoosterStg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumMotorEfficiencyBoosterStg3.DecimalPlaces = 1
        Me.tbSumMotorEfficiencyBoosterStg3.Location = New System.Drawing.Point(263, 3)
        Me.tbSumMotorEfficiencyBoosterStg3.Max = 98.0R
        Me.tbSumMotorEfficiencyBoosterStg3.Min = 40.0R
        Me.tbSumMotorEfficiencyBoosterStg3.Name = "tbSumMotorEfficiencyBoosterStg3"
        Me.tbSumMotorEfficiencyBoosterStg3.Size = New System.Drawing.Size(80, 21)
        Me.tbSumMotorEfficiencyBoosterStg3.TabIndex = 94
        Me.tbSumMotorEfficiencyBoosterStg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumMotorEfficiencyBoosterStg3.Value = 95.0R
        '
        'tbVFDEfficiencyBoosterStg3
        '
        Me.tbVFDEfficiencyBoosterStg3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVFDEfficiencyBoosterStg3.DecimalPlaces = 1
        Me.tbVFDEfficiencyBoosterStg3.Location = New System.Drawing.Point(373, 3)
        Me.tbVFDEfficiencyBoosterStg3.Max = 100.0R
        Me.tbVFDEfficiencyBoosterStg3.Min = 90.0R
        Me.tbVFDEfficiencyBoosterStg3.Name = "tbVFDEfficiencyBoosterStg3"
        Me.tbVFDEfficiencyBoosterStg3.Size = New System.Drawing.Size(80, 21)
        Me.tbVFDEfficiencyBoosterStg3.TabIndex = 95
        Me.tbVFDEfficiencyBoosterStg3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVFDEfficiencyBoosterStg3.Value = 97.0R
        '
        'LsLabel6
        '
        Me.LsLabel6.AutoSize = True
        Me.LsLabel6.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel6.Location = New System.Drawing.Point(456, 7)
        Me.LsLabel6.Name = "LsLabel6"
        Me.LsLabel6.Size = New System.Drawing.Size(16, 14)
        Me.LsLabel6.TabIndex = 96
        '
        'pnlSumBooster4
        '
        Me.pnlSumBooster4.BackColor = System.Drawing.Color.Transparent
        Me.pnlSumBooster4.Controls.Add(Me.LsLabel7)
        Me.pnlSumBooster4.Controls.Add(Me.tbSumPumpEfficiencyBoosterStg4)
        Me.pnlSumBooster4.Controls.Add(Me.tbSumMotorEfficiencyBoosterStg4)
        Me.pnlSumBooster4.Controls.Add(Me.tbVFDEfficiencyBoosterStg4)
        Me.pnlSumBooster4.Controls.Add(Me.LsLabel8)
        Me.pnlSumBooster4.Location = New System.Drawing.Point(10, 192)
        Me.pnlSumBooster4.Name = "pnlSumBooster4"
        Me.pnlSumBooster4.Size = New System.Drawing.Size(490, 28)
        Me.pnlSumBooster4.TabIndex = 97
        '
        'LsLabel7
        '
        Me.LsLabel7.AutoSize = True
        Me.LsLabel7.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel7.Location = New System.Drawing.Point(3, 7)
        Me.LsLabel7.Name = "LsLabel7"
        Me.LsLabel7.Size = New System.Drawing.Size(100, 14)
        Me.LsLabel7.TabIndex = 98
        Me.LsLabel7.Text = "Booster stage 4"
        '
        'tbSumPumpEfficiencyBoosterStg4
        '
        Me.tbSumPumpEfficiencyBoosterStg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumPumpEfficiencyBoosterStg4.DecimalPlaces = 1
        Me.tbSumPumpEfficiencyBoosterStg4.Location = New System.Drawing.Point(153, 3)
        Me.tbSumPumpEfficiencyBoosterStg4.Max = 98.0R
        Me.tbSumPumpEfficiencyBoosterStg4.Min = 40.0R
        Me.tbSumPumpEfficiencyBoosterStg4.Name = "tbSumPumpEfficiencyBoosterStg4"
        Me.tbSumPumpEfficiencyBoosterStg4.Size = New System.Drawing.Size(80, 21)
        Me.tbSumPumpEfficiencyBoosterStg4.TabIndex = 99
        Me.tbSumPumpEfficiencyBoosterStg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumPumpEfficiencyBoosterStg4.Value = 87.0R
        '
        'tbSumMotorEfficiencyBoosterStg4
        '
        Me.tbSumMotorEfficiencyBoosterStg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSumMotorEfficiencyBoosterStg4.DecimalPlaces = 1
        Me.tbSumMotorEfficiencyBoosterStg4.Location = New System.Drawing.Point(263, 3)
        Me.tbSumMotorEfficiencyBoosterStg4.Max = 98.0R
        Me.tbSumMotorEfficiencyBoosterStg4.Min = 40.0R
        Me.tbSumMotorEfficiencyBoosterStg4.Name = "tbSumMotorEfficiencyBoosterStg4"
        Me.tbSumMotorEfficiencyBoosterStg4.Size = New System.Drawing.Size(80, 21)
        Me.tbSumMotorEfficiencyBoosterStg4.TabIndex = 100
        Me.tbSumMotorEfficiencyBoosterStg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSumMotorEfficiencyBoosterStg4.Value = 95.0R
        '
        'tbVFDEfficiencyBoosterStg4
        '
        Me.tbVFDEfficiencyBoosterStg4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbVFDEfficiencyBoosterStg4.DecimalPlaces = 1
        Me.tbVFDEfficiencyBoosterStg4.Location = New System.Drawing.Point(373, 3)
        Me.tbVFDEfficiencyBoosterStg4.Max = 100.0R
        Me.tbVFDEfficiencyBoosterStg4.Min = 90.0R
        Me.tbVFDEfficiencyBoosterStg4.Name = "tbVFDEfficiencyBoosterStg4"
        Me.tbVFDEfficiencyBoosterStg4.Size = New System.Drawing.Size(80, 21)
        Me.tbVFDEfficiencyBoosterStg4.TabIndex = 101
        Me.tbVFDEfficiencyBoosterStg4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbVFDEfficiencyBoosterStg4.Value = 97.0R
        '
        'LsLabel8
        '
        Me.LsLabel8.AutoSize = True
        Me.LsLabel8.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel8.Location = New System.Drawing.Point(456, 7)
        Me.LsLabel8.Name = "LsLabel8"
        Me.LsLabel8.Size = New System.Drawing.Size(16, 14)
        Me.LsLabel8.TabIndex = 102
        '
        'pnlSumERDBoost
        '
        Me.pnlSumERDBoost.BackColor = System.Drawing.Color.Transparent
        Me.pnlSumERDBoost.Controls.Add(Me.LsLabel1)
        Me.pnlSumERDBoost.Controls.Add(Me.ImsTextBox1)
        Me.pnlSumERDBoost.Controls.Add(Me.ImsTextBox2)
        Me.pnlSumERDBoost.Controls.Add(Me.ImsTextBox3)
        Me.pnlSumERDBoost.Location = New System.Drawing.Point(10, 222)
        Me.pnlSumERDBoost.Name = "pnlSumERDBoost"
        Me.pnlSumERDBoost.Size = New System.Drawing.Size(490, 28)
        Me.pnlSumERDBoost.TabIndex = 103
        '
        'LsLabel1
        '
        Me.LsLabel1.AutoSize = True
        Me.LsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel1.Location = New System.Drawing.Point(3, 7)
        Me.LsLabel1.Name = "LsLabel1"
        Me.LsLabel1.Size = New System.Drawing.Size(100, 14)
        Me.LsLabel1.TabIndex = 104
        Me.LsLabel1.Text = "ERD boost"
        '
        'ImsTextBox1
        '
        Me.ImsTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox1.DecimalPlaces = 1
        Me.ImsTextBox1.Location = New System.Drawing.Point(153, 3)
        Me.ImsTextBox1.Max = 98.0R
        Me.ImsTextBox1.Min = 40.0R
        Me.ImsTextBox1.Name = "ImsTextBox1"
        Me.ImsTextBox1.Size = New System.Drawing.Size(80, 21)
        Me.ImsTextBox1.TabIndex = 105
        Me.ImsTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox1.Value = 87.0R
        '
        'ImsTextBox2
        '
        Me.ImsTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox2.DecimalPlaces = 1
        Me.ImsTextBox2.Location = New System.Drawing.Point(263, 3)
        Me.ImsTextBox2.Max = 98.0R
        Me.ImsTextBox2.Min = 40.0R
        Me.ImsTextBox2.Name = "ImsTextBox2"
        Me.ImsTextBox2.Size = New System.Drawing.Size(80, 21)
        Me.ImsTextBox2.TabIndex = 106
        Me.ImsTextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox2.Value = 95.0R
        '
        'ImsTextBox3
        '
        Me.ImsTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ImsTextBox3.DecimalPlaces = 1
        Me.ImsTextBox3.Location = New System.Drawing.Point(373, 3)
        Me.ImsTextBox3.Max = 100.0R
        Me.ImsTextBox3.Min = 90.0R
        Me.ImsTextBox3.Name = "ImsTextBox3"
        Me.ImsTextBox3.Size = New System.Drawing.Size(80, 21)
        Me.ImsTextBox3.TabIndex = 107
        Me.ImsTextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ImsTextBox3.Value = 97.0R
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.lblLoopTempValue)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.lblLoopAgeValue)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lblLoopRecoveryValue)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.lblLoopPHPass1Value)
        Me.Panel1.Location = New System.Drawing.Point(12, 480)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 64)
        Me.Panel1.TabIndex = 108
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 14)
        Me.Label6.TabIndex = 109
        Me.Label6.Text = "Temperature"
        '
        'lblLoopTempValue
        '
        Me.lblLoopTempValue.BackColor = System.Drawing.Color.Transparent
        Me.lblLoopTempValue.Location = New System.Drawing.Point(150, 0)
        Me.lblLoopTempValue.Name = "lblLoopTempValue"
        Me.lblLoopTempValue.Size = New System.Drawing.Size(100, 14)
        Me.lblLoopTempValue.TabIndex = 110
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(0, 16)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(140, 14)
        Me.Label8.TabIndex = 111
        Me.Label8.Text = "Element age"
        '
        'lblLoopAgeValue
        '
        Me.lblLoopAgeValue.BackColor = System.Drawing.Color.Transparent
        Me.lblLoopAgeValue.Location = New System.Drawing.Point(150, 16)
        Me.lblLoopAgeValue.Name = "lblLoopAgeValue"
        Me.lblLoopAgeValue.Size = New System.Drawing.Size(100, 14)
        Me.lblLoopAgeValue.TabIndex = 112
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(0, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 14)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "Permeate recovery"
        '
        'lblLoopRecoveryValue
        '
        Me.lblLoopRecoveryValue.BackColor = System.Drawing.Color.Transparent
        Me.lblLoopRecoveryValue.Location = New System.Drawing.Point(150, 32)
        Me.lblLoopRecoveryValue.Name = "lblLoopRecoveryValue"
        Me.lblLoopRecoveryValue.Size = New System.Drawing.Size(100, 14)
        Me.lblLoopRecoveryValue.TabIndex = 114
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(0, 48)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(140, 14)
        Me.Label13.TabIndex = 115
        Me.Label13.Text = "Feed water pH"
        '
        'lblLoopPHPass1Value
        '
        Me.lblLoopPHPass1Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLoopPHPass1Value.Location = New System.Drawing.Point(150, 48)
        Me.lblLoopPHPass1Value.Name = "lblLoopPHPass1Value"
        Me.lblLoopPHPass1Value.Size = New System.Drawing.Size(100, 14)
        Me.lblLoopPHPass1Value.TabIndex = 116
        '
        'pnlCalculationStatus
        '
        Me.pnlCalculationStatus.BackColor = System.Drawing.Color.Transparent
        Me.pnlCalculationStatus.Controls.Add(Me.Label7)
        Me.pnlCalculationStatus.Controls.Add(Me.lblCalculationStatus)
        Me.pnlCalculationStatus.Controls.Add(Me.Label9)
        Me.pnlCalculationStatus.Controls.Add(Me.pbSumCalc)
        Me.pnlCalculationStatus.Location = New System.Drawing.Point(320, 480)
        Me.pnlCalculationStatus.Name = "pnlCalculationStatus"
        Me.pnlCalculationStatus.Size = New System.Drawing.Size(288, 64)
        Me.pnlCalculationStatus.TabIndex = 117
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(0, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 14)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "Status :"
        '
        'lblCalculationStatus
        '
        Me.lblCalculationStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblCalculationStatus.Location = New System.Drawing.Point(70, 4)
        Me.lblCalculationStatus.Name = "lblCalculationStatus"
        Me.lblCalculationStatus.Size = New System.Drawing.Size(218, 14)
        Me.lblCalculationStatus.TabIndex = 119
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(70, 14)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "Progress :"
        '
        'pbSumCalc
        '
        Me.pbSumCalc.Location = New System.Drawing.Point(80, 28)
        Me.pbSumCalc.Name = "pbSumCalc"
        Me.pbSumCalc.Size = New System.Drawing.Size(208, 18)
        Me.pbSumCalc.TabIndex = 121
        '
        'pnlExcel
        '
        Me.pnlExcel.BackColor = System.Drawing.Color.Transparent
        Me.pnlExcel.Controls.Add(Me.LsLabel12)
        Me.pnlExcel.Controls.Add(Me.btnOpenInExcel)
        Me.pnlExcel.Controls.Add(Me.btnSaveInExcel)
        Me.pnlExcel.Location = New System.Drawing.Point(12, 550)
        Me.pnlExcel.Name = "pnlExcel"
        Me.pnlExcel.Size = New System.Drawing.Size(250, 36)
        Me.pnlExcel.TabIndex = 122
        '
        'LsLabel12
        '
        Me.LsLabel12.AutoSize = True
        Me.LsLabel12.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel12.Location = New System.Drawing.Point(0, 11)
        Me.LsLabel12.Name = "LsLabel12"
        Me.LsLabel12.Size = New System.Drawing.Size(50, 14)
        Me.LsLabel12.TabIndex = 123
        Me.LsLabel12.Text = "Excel"
        '
        'btnOpenInExcel
        '
        Me.btnOpenInExcel.BackgroundImage = My.Resources.Resources.Open
        Me.btnOpenInExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOpenInExcel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOpenInExcel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenInExcel.ForeColor = System.Drawing.Color.White
        Me.btnOpenInExcel.Location = New System.Drawing.Point(56, 7)
        Me.btnOpenInExcel.Name = "btnOpenInExcel"
        Me.btnOpenInExcel.Size = New System.Drawing.Size(84, 22)
        Me.btnOpenInExcel.TabIndex = 124
        Me.btnOpenInExcel.Text = "  Open"
        Me.btnOpenInExcel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenInExcel.UseVisualStyleBackColor = True
        '
        'btnSaveInExcel
        '
        Me.btnSaveInExcel.BackgroundImage = My.Resources.Resources.save
        Me.btnSaveInExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSaveInExcel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSaveInExcel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveInExcel.ForeColor = System.Drawing.Color.White
        Me.btnSaveInExcel.Location = New System.Drawing.Point(146, 7)
        Me.btnSaveInExcel.Name = "btnSaveInExcel"
        Me.btnSaveInExcel.Size = New System.Drawing.Size(84, 22)
        Me.btnSaveInExcel.TabIndex = 125
        Me.btnSaveInExcel.Text = "  Save"
        Me.btnSaveInExcel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveInExcel.UseVisualStyleBackColor = True
        '
        'pnlCSV
        '
        Me.pnlCSV.BackColor = System.Drawing.Color.Transparent
        Me.pnlCSV.Controls.Add(Me.LsLabel13)
        Me.pnlCSV.Controls.Add(Me.btnOpenInCSV)
        Me.pnlCSV.Controls.Add(Me.btnSaveInCSV)
        Me.pnlCSV.Location = New System.Drawing.Point(270, 550)
        Me.pnlCSV.Name = "pnlCSV"
        Me.pnlCSV.Size = New System.Drawing.Size(250, 36)
        Me.pnlCSV.TabIndex = 126
        '
        'LsLabel13
        '
        Me.LsLabel13.AutoSize = True
        Me.LsLabel13.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel13.Location = New System.Drawing.Point(0, 11)
        Me.LsLabel13.Name = "LsLabel13"
        Me.LsLabel13.Size = New System.Drawing.Size(50, 14)
        Me.LsLabel13.TabIndex = 127
        Me.LsLabel13.Text = "CSV"
        '
        'btnOpenInCSV
        '
        Me.btnOpenInCSV.BackgroundImage = My.Resources.Resources.Open
        Me.btnOpenInCSV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOpenInCSV.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOpenInCSV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenInCSV.ForeColor = System.Drawing.Color.White
        Me.btnOpenInCSV.Location = New System.Drawing.Point(56, 7)
        Me.btnOpenInCSV.Name = "btnOpenInCSV"
        Me.btnOpenInCSV.Size = New System.Drawing.Size(84, 22)
        Me.btnOpenInCSV.TabIndex = 128
        Me.btnOpenInCSV.Text = "  Open"
        Me.btnOpenInCSV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOpenInCSV.UseVisualStyleBackColor = True
        '
        'btnSaveInCSV
        '
        Me.btnSaveInCSV.BackgroundImage = My.Resources.Resources.save
        Me.btnSaveInCSV.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSaveInCSV.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSaveInCSV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveInCSV.ForeColor = System.Drawing.Color.White
        Me.btnSaveInCSV.Location = New System.Drawing.Point(146, 7)
        Me.btnSaveInCSV.Name = "btnSaveInCSV"
        Me.btnSaveInCSV.Size = New System.Drawing.Size(84, 22)
        Me.btnSaveInCSV.TabIndex = 129
        Me.btnSaveInCSV.Text = "  Save"
        Me.btnSaveInCSV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveInCSV.UseVisualStyleBackColor = True
        '
        'btnSumCancel
        '
        Me.btnSumCancel.BackgroundImage = My.Resources.Resources.cancel_orange
        Me.btnSumCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSumCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSumCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSumCancel.ForeColor = System.Drawing.Color.White
        Me.btnSumCancel.Location = New System.Drawing.Point(524, 557)
        Me.btnSumCancel.Name = "btnSumCancel"
        Me.btnSumCancel.Size = New System.Drawing.Size(84, 22)
        Me.btnSumCancel.TabIndex = 130
        Me.btnSumCancel.Text = " Cancel"
        Me.btnSumCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSumCancel.UseVisualStyleBackColor = True
        '
        'frmSummaryCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(620, 596)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnSumCancel)
        Me.Controls.Add(Me.pnlCSV)
        Me.Controls.Add(Me.pnlExcel)
        Me.Controls.Add(Me.pnlCalculationStatus)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tcSum)
        Me.Controls.Add(Me.LsLabel9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSummaryCalc"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Summary Calc."
        CType(Me.nudTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRecovery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFeedphPass1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFeedphPass2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvCationList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAnionList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcSum.ResumeLayout(False)
        Me.tcSum.PerformLayout()
        Me.tpSummary.ResumeLayout(False)
        Me.tpSummary.PerformLayout()
        Me.tpStreamSelection.ResumeLayout(False)
        Me.tpStreamSelection.PerformLayout()
        Me.tpPowerParameters.ResumeLayout(False)
        Me.tpPowerParameters.PerformLayout()
        Me.gbInputFields.ResumeLayout(False)
        Me.gbInputFields.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.gbExportFields.ResumeLayout(False)
        Me.gbExportFields.PerformLayout()
        Me.tcExportFields.ResumeLayout(False)
        Me.tcExportFields.PerformLayout()
        Me.tpRODesign.ResumeLayout(False)
        Me.tpRODesign.PerformLayout()
        Me.tpPermeateIons.ResumeLayout(False)
        Me.tpPermeateIons.PerformLayout()
        Me.tlpPowerParameters.ResumeLayout(False)
        Me.tlpPowerParameters.PerformLayout()
        Me.pnlSumPass2.ResumeLayout(False)
        Me.pnlSumPass2.PerformLayout()
        Me.pnlSumBooster2.ResumeLayout(False)
        Me.pnlSumBooster2.PerformLayout()
        Me.pnlSumBooster3.ResumeLayout(False)
        Me.pnlSumBooster3.PerformLayout()
        Me.pnlSumBooster4.ResumeLayout(False)
        Me.pnlSumBooster4.PerformLayout()
        Me.pnlSumERDBoost.ResumeLayout(False)
        Me.pnlSumERDBoost.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlCalculationStatus.ResumeLayout(False)
        Me.pnlCalculationStatus.PerformLayout()
        Me.pnlExcel.ResumeLayout(False)
        Me.pnlExcel.PerformLayout()
        Me.pnlCSV.ResumeLayout(False)
        Me.pnlCSV.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
