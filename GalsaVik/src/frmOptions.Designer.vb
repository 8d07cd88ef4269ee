<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits GalsaVik.frmBaseForms

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnOptionsOK = New GalsaVik.lsButton(Me.components)
        Me.btnOptionsCancel = New GalsaVik.lsButton(Me.components)
        Me.paOptions = New System.Windows.Forms.Panel()
        Me.lblGeneralSetting = New GalsaVik.lsLabel(Me.components)
        Me.lblDesignScreen = New GalsaVik.lsLabel(Me.components)
        Me.lblAnalysisScreen = New GalsaVik.lsLabel(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tpAnalysisScreen = New System.Windows.Forms.TabPage()
        Me.rbSI_CCPP = New System.Windows.Forms.RadioButton()
        Me.rbSI_None = New System.Windows.Forms.RadioButton()
        Me.rbSI_Langelier = New System.Windows.Forms.RadioButton()
        Me.rbSI_StiffDavis = New System.Windows.Forms.RadioButton()
        Me.LsLabel2 = New GalsaVik.lsLabel(Me.components)
        Me.btnResetAnalysis = New GalsaVik.lsButton(Me.components)
        Me.chkAutoBalancePrompt = New GalsaVik.lsCheckBox(Me.components)
        Me.Label1 = New GalsaVik.lsLabel(Me.components)
        Me.chkPlantData = New GalsaVik.lsCheckBox(Me.components)
        Me.chkMultipleAnalysis = New GalsaVik.lsCheckBox(Me.components)
        Me.chkCustomIons = New GalsaVik.lsCheckBox(Me.components)
        Me.tpDesignScreen = New System.Windows.Forms.TabPage()
        Me.chkPrintWithFlowDiagram = New GalsaVik.lsCheckBox(Me.components)
        Me.btnResetDesign = New GalsaVik.lsButton(Me.components)
        Me.chkLinearFluxDecline = New GalsaVik.lsCheckBox(Me.components)
        Me.pnlFeatures = New System.Windows.Forms.Panel()
        Me.chkShowAutoFloatingDiagram = New GalsaVik.lsCheckBox(Me.components)
        Me.lblFeatures = New GalsaVik.lsLabel(Me.components)
        Me.chkSummaryCalculation = New GalsaVik.lsCheckBox(Me.components)
        Me.chkPermeateBlending = New GalsaVik.lsCheckBox(Me.components)
        Me.chkFlowDiagram = New GalsaVik.lsCheckBox(Me.components)
        Me.chkHybrid = New GalsaVik.lsCheckBox(Me.components)
        Me.chkConcRecirculation = New GalsaVik.lsCheckBox(Me.components)
        Me.chkERD = New GalsaVik.lsCheckBox(Me.components)
        Me.chkFlotingBlockDiagram = New GalsaVik.lsCheckBox(Me.components)
        Me.chkERDPass2 = New GalsaVik.lsCheckBox(Me.components)
        Me.pnlTotalSystemInput = New System.Windows.Forms.Panel()
        Me.lblTotalSystemInput = New GalsaVik.lsLabel(Me.components)
        Me.chkSplitPartial = New GalsaVik.lsCheckBox(Me.components)
        Me.chkPartialPass2 = New GalsaVik.lsCheckBox(Me.components)
        Me.chkTotalSystemData = New GalsaVik.lsCheckBox(Me.components)
        Me.chkUnequalPass1AndPass2Trains = New GalsaVik.lsCheckBox(Me.components)
        Me.pnlToolsOptions = New System.Windows.Forms.Panel()
        Me.chkCenterPort = New GalsaVik.lsCheckBox(Me.components)
        Me.chkStage2BypassFlow = New GalsaVik.lsCheckBox(Me.components)
        Me.lblToolsOptions = New GalsaVik.lsLabel(Me.components)
        Me.chkRawWaterFlowInput = New GalsaVik.lsCheckBox(Me.components)
        Me.chkPermeateToService = New GalsaVik.lsCheckBox(Me.components)
        Me.chkAutomatePass1 = New GalsaVik.lsCheckBox(Me.components)
        Me.chkCalculateMembraneReplacement = New GalsaVik.lsCheckBox(Me.components)
        Me.chkAutomatePass2 = New GalsaVik.lsCheckBox(Me.components)
        Me.chkAutomateSplitPartial = New GalsaVik.lsCheckBox(Me.components)
        Me.lblAdvanced = New GalsaVik.lsLabel(Me.components)
        Me.lblOthers = New GalsaVik.lsLabel(Me.components)
        Me.chkShowingElementsWaterType = New GalsaVik.lsCheckBox(Me.components)
        Me.chkDifferentMembraneAge = New GalsaVik.lsCheckBox(Me.components)
        Me.tpToolsLevel5 = New System.Windows.Forms.TabPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkCenterFlowForLevel5 = New GalsaVik.lsCheckBox(Me.components)
        Me.chkStage2PassFlowForLevel5 = New GalsaVik.lsCheckBox(Me.components)
        Me.Label2 = New GalsaVik.lsLabel(Me.components)
        Me.tpGeneralSettings = New System.Windows.Forms.TabPage()
        Me.chkShowSplitPartialMessage = New GalsaVik.lsCheckBox(Me.components)
        Me.pnlChangeLevel = New System.Windows.Forms.Panel()
        Me.nudChangeLevel = New System.Windows.Forms.NumericUpDown()
        Me.LsLabel3 = New GalsaVik.lsLabel(Me.components)
        Me.pnlSanROElements = New System.Windows.Forms.Panel()
        Me.rdbAll = New GalsaVik.lsRadioButton(Me.components)
        Me.rdbOnly = New GalsaVik.lsRadioButton(Me.components)
        Me.rdbExcluding = New GalsaVik.lsRadioButton(Me.components)
        Me.LsLabel1 = New GalsaVik.lsLabel(Me.components)
        Me.btnResetGeneral = New GalsaVik.lsButton(Me.components)
        Me.chkShowInterStagePipeLoss = New GalsaVik.lsCheckBox(Me.components)
        Me.btnPipeLossApply = New System.Windows.Forms.Button()
        Me.tbPressureDifference = New TorroNex.imsTextBox()
        Me.lblPressureDifference = New GalsaVik.lsLabel(Me.components)
        Me.chkAutobalanceForcefully = New GalsaVik.lsCheckBox(Me.components)
        Me.chkTooltipForActualValue = New GalsaVik.lsCheckBox(Me.components)
        Me.lblGeneral = New GalsaVik.lsLabel(Me.components)
        Me.btnSetup = New GalsaVik.lsButton(Me.components)
        Me.btnPrintsetup = New GalsaVik.lsButton(Me.components)
        Me.btnRegister = New GalsaVik.lsButton(Me.components)
        Me.btnFlowDiagramsetup = New GalsaVik.lsButton(Me.components)
        Me.paOptions.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tpAnalysisScreen.SuspendLayout()
        Me.tpDesignScreen.SuspendLayout()
        Me.pnlFeatures.SuspendLayout()
        Me.pnlTotalSystemInput.SuspendLayout()
        Me.pnlToolsOptions.SuspendLayout()
        Me.tpToolsLevel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tpGeneralSettings.SuspendLayout()
        Me.pnlChangeLevel.SuspendLayout()
        CType(Me.nudChangeLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSanROElements.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOptionsOK
        '
        Me.btnOptionsOK.BackgroundImage = My.Resources.Resources.OK
        Me.btnOptionsOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOptionsOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOptionsOK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsOK.ForeColor = System.Drawing.Color.White
        Me.btnOptionsOK.Location = New System.Drawing.Point(528, 507)
        Me.btnOptionsOK.Name = "btnOptionsOK"
        Me.btnOptionsOK.Size = New System.Drawing.Size(58, 22)
        Me.btnOptionsOK.TabIndex = 19
        Me.btnOptionsOK.Text = "Save"
        Me.btnOptionsOK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOptionsOK.UseVisualStyleBackColor = True
        '
        'btnOptionsCancel
        '
        Me.btnOptionsCancel.BackgroundImage = My.Resources.Resources.cancel_orange
        Me.btnOptionsCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnOptionsCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOptionsCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsCancel.ForeColor = System.Drawing.Color.White
        Me.btnOptionsCancel.Location = New System.Drawing.Point(593, 507)
        Me.btnOptionsCancel.Name = "btnOptionsCancel"
        Me.btnOptionsCancel.Size = New System.Drawing.Size(84, 22)
        Me.btnOptionsCancel.TabIndex = 18
        Me.btnOptionsCancel.Text = " Cancel"
        Me.btnOptionsCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOptionsCancel.UseVisualStyleBackColor = True
        '
        'paOptions
        '
        Me.paOptions.BackColor = System.Drawing.Color.Transparent
        Me.paOptions.BackgroundImage = My.Resources.Resources.option_left_bg
        Me.paOptions.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.paOptions.Controls.Add(Me.lblGeneralSetting)
        Me.paOptions.Controls.Add(Me.lblDesignScreen)
        Me.paOptions.Controls.Add(Me.lblAnalysisScreen)
        Me.paOptions.Location = New System.Drawing.Point(6, 5)
        Me.paOptions.Name = "paOptions"
        Me.paOptions.Size = New System.Drawing.Size(130, 494)
        Me.paOptions.TabIndex = 0
        '
        'lblGeneralSetting
        '
        Me.lblGeneralSetting.AutoSize = True
        Me.lblGeneralSetting.BackColor = System.Drawing.Color.Transparent
        Me.lblGeneralSetting.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblGeneralSetting.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeneralSetting.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.lblGeneralSetting.Location = New System.Drawing.Point(13, 13)
        Me.lblGeneralSetting.Name = "lblGeneralSetting"
        Me.lblGeneralSetting.Size = New System.Drawing.Size(59, 14)
        Me.lblGeneralSetting.TabIndex = 11
        Me.lblGeneralSetting.Text = "General"
        '
        'lblDesignScreen
        '
        Me.lblDesignScreen.AutoSize = True
        Me.lblDesignScreen.BackColor = System.Drawing.Color.Transparent
        Me.lblDesignScreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblDesignScreen.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignScreen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.lblDesignScreen.Location = New System.Drawing.Point(13, 67)
        Me.lblDesignScreen.Name = "lblDesignScreen"
        Me.lblDesignScreen.Size = New System.Drawing.Size(102, 14)
        Me.lblDesignScreen.TabIndex = 1
        Me.lblDesignScreen.Text = "Design Screen"
        '
        'lblAnalysisScreen
        '
        Me.lblAnalysisScreen.AutoSize = True
        Me.lblAnalysisScreen.BackColor = System.Drawing.Color.Transparent
        Me.lblAnalysisScreen.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblAnalysisScreen.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalysisScreen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.lblAnalysisScreen.Location = New System.Drawing.Point(13, 40)
        Me.lblAnalysisScreen.Name = "lblAnalysisScreen"
        Me.lblAnalysisScreen.Size = New System.Drawing.Size(112, 14)
        Me.lblAnalysisScreen.TabIndex = 0
        Me.lblAnalysisScreen.Text = "Analysis Screen"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.tpAnalysisScreen)
        Me.TabControl1.Controls.Add(Me.tpDesignScreen)
        Me.TabControl1.Controls.Add(Me.tpToolsLevel5)
        Me.TabControl1.Controls.Add(Me.tpGeneralSettings)
        Me.TabControl1.Location = New System.Drawing.Point(138, -20)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(543, 523)
        Me.TabControl1.TabIndex = 20
        '
        'tpAnalysisScreen
        '
        Me.tpAnalysisScreen.BackColor = System.Drawing.Color.White
        Me.tpAnalysisScreen.BackgroundImage = My.Resources.Resources.option_right_bg
        Me.tpAnalysisScreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpAnalysisScreen.Controls.Add(Me.rbSI_CCPP)
        Me.tpAnalysisScreen.Controls.Add(Me.rbSI_None)
        Me.tpAnalysisScreen.Controls.Add(Me.rbSI_Langelier)
        Me.tpAnalysisScreen.Controls.Add(Me.rbSI_StiffDavis)
        Me.tpAnalysisScreen.Controls.Add(Me.LsLabel2)
        Me.tpAnalysisScreen.Controls.Add(Me.btnResetAnalysis)
        Me.tpAnalysisScreen.Controls.Add(Me.chkAutoBalancePrompt)
        Me.tpAnalysisScreen.Controls.Add(Me.Label1)
        Me.tpAnalysisScreen.Controls.Add(Me.chkPlantData)
        Me.tpAnalysisScreen.Controls.Add(Me.chkMultipleAnalysis)
        Me.tpAnalysisScreen.Controls.Add(Me.chkCustomIons)
        Me.tpAnalysisScreen.Location = New System.Drawing.Point(4, 25)
        Me.tpAnalysisScreen.Name = "tpAnalysisScreen"
        Me.tpAnalysisScreen.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAnalysisScreen.Size = New System.Drawing.Size(535, 494)
        Me.tpAnalysisScreen.TabIndex = 0
        Me.tpAnalysisScreen.Text = "TabPage1"
        '
        'rbSI_CCPP
        '
        Me.rbSI_CCPP.AutoSize = True
        Me.rbSI_CCPP.BackColor = System.Drawing.Color.Transparent
        Me.rbSI_CCPP.Location = New System.Drawing.Point(20, 221)
        Me.rbSI_CCPP.Name = "rbSI_CCPP"
        Me.rbSI_CCPP.Size = New System.Drawing.Size(102, 17)
        Me.rbSI_CCPP.TabIndex = 27
        Me.rbSI_CCPP.Text = "CCPP CaCO3"
        Me.rbSI_CCPP.UseVisualStyleBackColor = False
        Me.rbSI_CCPP.Visible = False
        '
        'rbSI_None
        '
        Me.rbSI_None.AutoSize = True
        Me.rbSI_None.BackColor = System.Drawing.Color.Transparent
        Me.rbSI_None.Checked = True
        Me.rbSI_None.Location = New System.Drawing.Point(20, 195)
        Me.rbSI_None.Name = "rbSI_None"
        Me.rbSI_None.Size = New System.Drawing.Size(54, 17)
        Me.rbSI_None.TabIndex = 26
        Me.rbSI_None.TabStop = True
        Me.rbSI_None.Text = "None"
        Me.rbSI_None.UseVisualStyleBackColor = False
        '
        'rbSI_Langelier
        '
        Me.rbSI_Langelier.AutoSize = True
        Me.rbSI_Langelier.BackColor = System.Drawing.Color.Transparent
        Me.rbSI_Langelier.Location = New System.Drawing.Point(20, 169)
        Me.rbSI_Langelier.Name = "rbSI_Langelier"
        Me.rbSI_Langelier.Size = New System.Drawing.Size(77, 17)
        Me.rbSI_Langelier.TabIndex = 25
        Me.rbSI_Langelier.Text = "Langelier"
        Me.rbSI_Langelier.UseVisualStyleBackColor = False
        '
        'rbSI_StiffDavis
        '
        Me.rbSI_StiffDavis.AutoSize = True
        Me.rbSI_StiffDavis.BackColor = System.Drawing.Color.Transparent
        Me.rbSI_StiffDavis.Location = New System.Drawing.Point(20, 247)
        Me.rbSI_StiffDavis.Name = "rbSI_StiffDavis"
        Me.rbSI_StiffDavis.Size = New System.Drawing.Size(109, 17)
        Me.rbSI_StiffDavis.TabIndex = 24
        Me.rbSI_StiffDavis.Text = "Stiff and Davis"
        Me.rbSI_StiffDavis.UseVisualStyleBackColor = False
        Me.rbSI_StiffDavis.Visible = False
        '
        'LsLabel2
        '
        Me.LsLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel2.ForeColor = System.Drawing.Color.Transparent
        Me.LsLabel2.Image = My.Resources.Resources.options_header
        Me.LsLabel2.Location = New System.Drawing.Point(8, 138)
        Me.LsLabel2.Name = "LsLabel2"
        Me.LsLabel2.Size = New System.Drawing.Size(516, 22)
        Me.LsLabel2.TabIndex = 23
        Me.LsLabel2.Text = "Saturation Index for Raw Water TDS > 10000 mg/l"
        Me.LsLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnResetAnalysis
        '
        Me.btnResetAnalysis.BackgroundImage = My.Resources.Resources.Reset_Button
        Me.btnResetAnalysis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnResetAnalysis.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnResetAnalysis.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetAnalysis.ForeColor = System.Drawing.Color.White
        Me.btnResetAnalysis.Location = New System.Drawing.Point(227, 458)
        Me.btnResetAnalysis.Name = "btnResetAnalysis"
        Me.btnResetAnalysis.Size = New System.Drawing.Size(80, 22)
        Me.btnResetAnalysis.TabIndex = 22
        Me.btnResetAnalysis.Text = " Reset"
        Me.btnResetAnalysis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnResetAnalysis.UseVisualStyleBackColor = True
        '
        'chkAutoBalancePrompt
        '
        Me.chkAutoBalancePrompt.AutoSize = True
        Me.chkAutoBalancePrompt.BackColor = System.Drawing.Color.Transparent
        Me.chkAutoBalancePrompt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkAutoBalancePrompt.Location = New System.Drawing.Point(20, 98)
        Me.chkAutoBalancePrompt.Name = "chkAutoBalancePrompt"
        Me.chkAutoBalancePrompt.Size = New System.Drawing.Size(163, 17)
        Me.chkAutoBalancePrompt.TabIndex = 0
        Me.chkAutoBalancePrompt.Text = "Prompt for Auto Balance"
        Me.chkAutoBalancePrompt.UseVisualStyleBackColor = False
        Me.chkAutoBalancePrompt.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Transparent
        Me.Label1.Image = My.Resources.Resources.options_header
        Me.Label1.Location = New System.Drawing.Point(8, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(516, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Options"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPlantData
        '
        Me.chkPlantData.AutoSize = True
        Me.chkPlantData.BackColor = System.Drawing.Color.Transparent
        Me.chkPlantData.Enabled = False
        Me.chkPlantData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkPlantData.Location = New System.Drawing.Point(20, 77)
        Me.chkPlantData.Name = "chkPlantData"
        Me.chkPlantData.Size = New System.Drawing.Size(82, 17)
        Me.chkPlantData.TabIndex = 3
        Me.chkPlantData.Text = "Plant Data"
        Me.chkPlantData.UseVisualStyleBackColor = False
        '
        'chkMultipleAnalysis
        '
        Me.chkMultipleAnalysis.AutoSize = True
        Me.chkMultipleAnalysis.BackColor = System.Drawing.Color.Transparent
        Me.chkMultipleAnalysis.Checked = True
        Me.chkMultipleAnalysis.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMultipleAnalysis.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkMultipleAnalysis.Location = New System.Drawing.Point(20, 56)
        Me.chkMultipleAnalysis.Name = "chkMultipleAnalysis"
        Me.chkMultipleAnalysis.Size = New System.Drawing.Size(163, 17)
        Me.chkMultipleAnalysis.TabIndex = 2
        Me.chkMultipleAnalysis.Text = "Multiple Analysis (Blend)"
        Me.chkMultipleAnalysis.UseVisualStyleBackColor = False
        '
        'chkCustomIons
        '
        Me.chkCustomIons.AutoSize = True
        Me.chkCustomIons.BackColor = System.Drawing.Color.Transparent
        Me.chkCustomIons.Checked = True
        Me.chkCustomIons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCustomIons.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkCustomIons.Location = New System.Drawing.Point(20, 35)
        Me.chkCustomIons.Name = "chkCustomIons"
        Me.chkCustomIons.Size = New System.Drawing.Size(96, 17)
        Me.chkCustomIons.TabIndex = 1
        Me.chkCustomIons.Text = "Custom Ions"
        Me.chkCustomIons.UseVisualStyleBackColor = False
        '
        'tpDesignScreen
        '
        Me.tpDesignScreen.BackColor = System.Drawing.Color.Transparent
        Me.tpDesignScreen.BackgroundImage = My.Resources.Resources.option_right_bg
        Me.tpDesignScreen.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpDesignScreen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpDesignScreen.Controls.Add(Me.chkPrintWithFlowDiagram)
        Me.tpDesignScreen.Controls.Add(Me.btnResetDesign)
        Me.tpDesignScreen.Controls.Add(Me.chkLinearFluxDecline)
        Me.tpDesignScreen.Controls.Add(Me.pnlFeatures)
        Me.tpDesignScreen.Controls.Add(Me.pnlTotalSystemInput)
        Me.tpDesignScreen.Controls.Add(Me.pnlToolsOptions)
        Me.tpDesignScreen.Controls.Add(Me.chkAutomatePass1)
        Me.tpDesignScreen.Controls.Add(Me.chkCalculateMembraneReplacement)
        Me.tpDesignScreen.Controls.Add(Me.chkAutomatePass2)
        Me.tpDesignScreen.Controls.Add(Me.chkAutomateSplitPartial)
        Me.tpDesignScreen.Controls.Add(Me.lblAdvanced)
        Me.tpDesignScreen.Controls.Add(Me.lblOthers)
        Me.tpDesignScreen.Controls.Add(Me.chkShowingElementsWaterType)
        Me.tpDesignScreen.Controls.Add(Me.chkDifferentMembraneAge)
        Me.tpDesignScreen.Location = New System.Drawing.Point(4, 25)
        Me.tpDesignScreen.Name = "tpDesignScreen"
        Me.tpDesignScreen.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDesignScreen.Size = New System.Drawing.Size(535, 494)
        Me.tpDesignScreen.TabIndex = 1
        Me.tpDesignScreen.Text = "TabPage2"
        '
        'chkPrintWithFlowDiagram
        '
        Me.chkPrintWithFlowDiagram.AutoSize = True
        Me.chkPrintWithFlowDiagram.BackColor = System.Drawing.Color.Transparent
        Me.chkPrintWithFlowDiagram.Checked = True
        Me.chkPrintWithFlowDiagram.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintWithFlowDiagram.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkPrintWithFlowDiagram.Location = New System.Drawing.Point(298, 152)
        Me.chkPrintWithFlowDiagram.Name = "chkPrintWithFlowDiagram"
        Me.chkPrintWithFlowDiagram.Size = New System.Drawing.Size(156, 17)
        Me.chkPrintWithFlowDiagram.TabIndex = 34
        Me.chkPrintWithFlowDiagram.Text = "Print with Flow diagram"
        Me.chkPrintWithFlowDiagram.UseVisualStyleBackColor = False
        '
        'btnResetDesign
        '
        Me.btnResetDesign.BackgroundImage = My.Resources.Resources.Reset_Button
        Me.btnResetDesign.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnResetDesign.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnResetDesign.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetDesign.ForeColor = System.Drawing.Color.White
        Me.btnResetDesign.Location = New System.Drawing.Point(227, 458)
        Me.btnResetDesign.Name = "btnResetDesign"
        Me.btnResetDesign.Size = New System.Drawing.Size(80, 22)
        Me.btnResetDesign.TabIndex = 33
        Me.btnResetDesign.Text = " Reset"
        Me.btnResetDesign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnResetDesign.UseVisualStyleBackColor = True
        '
        'chkLinearFluxDecline
        '
        Me.chkLinearFluxDecline.AutoSize = True
        Me.chkLinearFluxDecline.BackColor = System.Drawing.Color.Transparent
        Me.chkLinearFluxDecline.Checked = True
        Me.chkLinearFluxDecline.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLinearFluxDecline.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkLinearFluxDecline.Location = New System.Drawing.Point(298, 130)
        Me.chkLinearFluxDecline.Name = "chkLinearFluxDecline"
        Me.chkLinearFluxDecline.Size = New System.Drawing.Size(127, 17)
        Me.chkLinearFluxDecline.TabIndex = 32
        Me.chkLinearFluxDecline.Text = "Linear flux decline"
        Me.chkLinearFluxDecline.UseVisualStyleBackColor = False
        '
        'pnlFeatures
        '
        Me.pnlFeatures.BackColor = System.Drawing.Color.Transparent
        Me.pnlFeatures.Controls.Add(Me.chkShowAutoFloatingDiagram)
        Me.pnlFeatures.Controls.Add(Me.lblFeatures)
        Me.pnlFeatures.Controls.Add(Me.chkSummaryCalculation)
        Me.pnlFeatures.Controls.Add(Me.chkPermeateBlending)
        Me.pnlFeatures.Controls.Add(Me.chkFlowDiagram)
        Me.pnlFeatures.Controls.Add(Me.chkHybrid)
        Me.pnlFeatures.Controls.Add(Me.chkConcRecirculation)
        Me.pnlFeatures.Controls.Add(Me.chkERD)
        Me.pnlFeatures.Controls.Add(Me.chkFlotingBlockDiagram)
        Me.pnlFeatures.Controls.Add(Me.chkERDPass2)
        Me.pnlFeatures.Location = New System.Drawing.Point(5, 5)
        Me.pnlFeatures.Name = "pnlFeatures"
        Me.pnlFeatures.Size = New System.Drawing.Size(526, 88)
        Me.pnlFeatures.TabIndex = 31
        '
        'chkShowAutoFloatingDiagram
        '
        Me.chkShowAutoFloatingDiagram.AutoSize = True
        Me.chkShowAutoFloatingDiagram.Checked = True
        Me.chkShowAutoFloatingDiagram.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowAutoFloatingDiagram.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkShowAutoFloatingDiagram.Location = New System.Drawing.Point(200, 70)
        Me.chkShowAutoFloatingDiagram.Name = "chkShowAutoFloatingDiagram"
        Me.chkShowAutoFloatingDiagram.Size = New System.Drawing.Size(163, 17)
        Me.chkShowAutoFloatingDiagram.TabIndex = 29
        Me.chkShowAutoFloatingDiagram.Text = "Show auto float diagram"
        Me.chkShowAutoFloatingDiagram.UseVisualStyleBackColor = True
        '
        'lblFeatures
        '
        Me.lblFeatures.BackColor = System.Drawing.Color.Transparent
        Me.lblFeatures.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFeatures.ForeColor = System.Drawing.Color.White
        Me.lblFeatures.Image = My.Resources.Resources.options_header
        Me.lblFeatures.Location = New System.Drawing.Point(3, 5)
        Me.lblFeatures.Name = "lblFeatures"
        Me.lblFeatures.Size = New System.Drawing.Size(516, 20)
        Me.lblFeatures.TabIndex = 9
        Me.lblFeatures.Text = " Features"
        Me.lblFeatures.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSummaryCalculation
        '
        Me.chkSummaryCalculation.AutoSize = True
        Me.chkSummaryCalculation.Checked = True
        Me.chkSummaryCalculation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSummaryCalculation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkSummaryCalculation.Location = New System.Drawing.Point(15, 49)
        Me.chkSummaryCalculation.Name = "chkSummaryCalculation"
        Me.chkSummaryCalculation.Size = New System.Drawing.Size(146, 17)
        Me.chkSummaryCalculation.TabIndex = 3
        Me.chkSummaryCalculation.Text = "Summary Calculation"
        Me.chkSummaryCalculation.UseVisualStyleBackColor = True
        '
        'chkPermeateBlending
        '
        Me.chkPermeateBlending.AutoSize = True
        Me.chkPermeateBlending.Checked = True
        Me.chkPermeateBlending.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPermeateBlending.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkPermeateBlending.Location = New System.Drawing.Point(15, 28)
        Me.chkPermeateBlending.Name = "chkPermeateBlending"
        Me.chkPermeateBlending.Size = New System.Drawing.Size(131, 17)
        Me.chkPermeateBlending.TabIndex = 4
        Me.chkPermeateBlending.Text = "Permeate Blending"
        Me.chkPermeateBlending.UseVisualStyleBackColor = True
        '
        'chkFlowDiagram
        '
        Me.chkFlowDiagram.AutoSize = True
        Me.chkFlowDiagram.Checked = True
        Me.chkFlowDiagram.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFlowDiagram.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkFlowDiagram.Location = New System.Drawing.Point(378, 70)
        Me.chkFlowDiagram.Name = "chkFlowDiagram"
        Me.chkFlowDiagram.Size = New System.Drawing.Size(101, 17)
        Me.chkFlowDiagram.TabIndex = 28
        Me.chkFlowDiagram.Text = "Flow Diagram"
        Me.chkFlowDiagram.UseVisualStyleBackColor = True
        '
        'chkHybrid
        '
        Me.chkHybrid.AutoSize = True
        Me.chkHybrid.Checked = True
        Me.chkHybrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHybrid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkHybrid.Location = New System.Drawing.Point(378, 49)
        Me.chkHybrid.Name = "chkHybrid"
        Me.chkHybrid.Size = New System.Drawing.Size(60, 17)
        Me.chkHybrid.TabIndex = 6
        Me.chkHybrid.Text = "Hybrid"
        Me.chkHybrid.UseVisualStyleBackColor = True
        '
        'chkConcRecirculation
        '
        Me.chkConcRecirculation.AutoSize = True
        Me.chkConcRecirculation.Checked = True
        Me.chkConcRecirculation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkConcRecirculation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkConcRecirculation.Location = New System.Drawing.Point(15, 70)
        Me.chkConcRecirculation.Name = "chkConcRecirculation"
        Me.chkConcRecirculation.Size = New System.Drawing.Size(170, 17)
        Me.chkConcRecirculation.TabIndex = 27
        Me.chkConcRecirculation.Text = "Concentrate Recirculation"
        Me.chkConcRecirculation.UseVisualStyleBackColor = True
        '
        'chkERD
        '
        Me.chkERD.AutoSize = True
        Me.chkERD.Checked = True
        Me.chkERD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkERD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkERD.Location = New System.Drawing.Point(200, 28)
        Me.chkERD.Name = "chkERD"
        Me.chkERD.Size = New System.Drawing.Size(47, 17)
        Me.chkERD.TabIndex = 7
        Me.chkERD.Text = "ERD"
        Me.chkERD.UseVisualStyleBackColor = True
        '
        'chkFlotingBlockDiagram
        '
        Me.chkFlotingBlockDiagram.AutoSize = True
        Me.chkFlotingBlockDiagram.Checked = True
        Me.chkFlotingBlockDiagram.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFlotingBlockDiagram.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkFlotingBlockDiagram.Location = New System.Drawing.Point(200, 49)
        Me.chkFlotingBlockDiagram.Name = "chkFlotingBlockDiagram"
        Me.chkFlotingBlockDiagram.Size = New System.Drawing.Size(103, 17)
        Me.chkFlotingBlockDiagram.TabIndex = 15
        Me.chkFlotingBlockDiagram.Text = "Float Diagram"
        Me.chkFlotingBlockDiagram.UseVisualStyleBackColor = True
        '
        'chkERDPass2
        '
        Me.chkERDPass2.AutoSize = True
        Me.chkERDPass2.Enabled = False
        Me.chkERDPass2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkERDPass2.Location = New System.Drawing.Point(377, 28)
        Me.chkERDPass2.Name = "chkERDPass2"
        Me.chkERDPass2.Size = New System.Drawing.Size(88, 17)
        Me.chkERDPass2.TabIndex = 17
        Me.chkERDPass2.Text = "ERD Pass 2"
        Me.chkERDPass2.UseVisualStyleBackColor = True
        '
        'pnlTotalSystemInput
        '
        Me.pnlTotalSystemInput.BackColor = System.Drawing.Color.Transparent
        Me.pnlTotalSystemInput.Controls.Add(Me.lblTotalSystemInput)
        Me.pnlTotalSystemInput.Controls.Add(Me.chkSplitPartial)
        Me.pnlTotalSystemInput.Controls.Add(Me.chkPartialPass2)
        Me.pnlTotalSystemInput.Controls.Add(Me.chkTotalSystemData)
        Me.pnlTotalSystemInput.Controls.Add(Me.chkUnequalPass1AndPass2Trains)
        Me.pnlTotalSystemInput.Location = New System.Drawing.Point(5, 251)
        Me.pnlTotalSystemInput.Name = "pnlTotalSystemInput"
        Me.pnlTotalSystemInput.Size = New System.Drawing.Size(526, 70)
        Me.pnlTotalSystemInput.TabIndex = 30
        '
        'lblTotalSystemInput
        '
        Me.lblTotalSystemInput.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalSystemInput.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSystemInput.ForeColor = System.Drawing.Color.White
        Me.lblTotalSystemInput.Image = My.Resources.Resources.options_header
        Me.lblTotalSystemInput.Location = New System.Drawing.Point(3, 2)
        Me.lblTotalSystemInput.Name = "lblTotalSystemInput"
        Me.lblTotalSystemInput.Size = New System.Drawing.Size(516, 20)
        Me.lblTotalSystemInput.TabIndex = 20
        Me.lblTotalSystemInput.Text = " Total System Input"
        Me.lblTotalSystemInput.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSplitPartial
        '
        Me.chkSplitPartial.AutoSize = True
        Me.chkSplitPartial.Checked = True
        Me.chkSplitPartial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSplitPartial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkSplitPartial.Location = New System.Drawing.Point(15, 47)
        Me.chkSplitPartial.Name = "chkSplitPartial"
        Me.chkSplitPartial.Size = New System.Drawing.Size(88, 17)
        Me.chkSplitPartial.TabIndex = 8
        Me.chkSplitPartial.Text = "Split Partial"
        Me.chkSplitPartial.UseVisualStyleBackColor = True
        Me.chkSplitPartial.Visible = False
        '
        'chkPartialPass2
        '
        Me.chkPartialPass2.AutoSize = True
        Me.chkPartialPass2.Checked = True
        Me.chkPartialPass2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPartialPass2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkPartialPass2.Location = New System.Drawing.Point(377, 47)
        Me.chkPartialPass2.Name = "chkPartialPass2"
        Me.chkPartialPass2.Size = New System.Drawing.Size(100, 17)
        Me.chkPartialPass2.TabIndex = 10
        Me.chkPartialPass2.Text = "Partial Pass 2"
        Me.chkPartialPass2.UseVisualStyleBackColor = True
        Me.chkPartialPass2.Visible = False
        '
        'chkTotalSystemData
        '
        Me.chkTotalSystemData.AutoSize = True
        Me.chkTotalSystemData.Checked = True
        Me.chkTotalSystemData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTotalSystemData.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkTotalSystemData.Location = New System.Drawing.Point(148, 47)
        Me.chkTotalSystemData.Name = "chkTotalSystemData"
        Me.chkTotalSystemData.Size = New System.Drawing.Size(205, 17)
        Me.chkTotalSystemData.TabIndex = 18
        Me.chkTotalSystemData.Text = "Two Pass Total Plant Data Input"
        Me.chkTotalSystemData.UseVisualStyleBackColor = True
        Me.chkTotalSystemData.Visible = False
        '
        'chkUnequalPass1AndPass2Trains
        '
        Me.chkUnequalPass1AndPass2Trains.AutoSize = True
        Me.chkUnequalPass1AndPass2Trains.Checked = True
        Me.chkUnequalPass1AndPass2Trains.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUnequalPass1AndPass2Trains.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkUnequalPass1AndPass2Trains.Location = New System.Drawing.Point(15, 25)
        Me.chkUnequalPass1AndPass2Trains.Name = "chkUnequalPass1AndPass2Trains"
        Me.chkUnequalPass1AndPass2Trains.Size = New System.Drawing.Size(204, 17)
        Me.chkUnequalPass1AndPass2Trains.TabIndex = 13
        Me.chkUnequalPass1AndPass2Trains.Text = "Unequal pass1 and pass2 trains"
        Me.chkUnequalPass1AndPass2Trains.UseVisualStyleBackColor = True
        Me.chkUnequalPass1AndPass2Trains.Visible = False
        '
        'pnlToolsOptions
        '
        Me.pnlToolsOptions.BackColor = System.Drawing.Color.Transparent
        Me.pnlToolsOptions.Controls.Add(Me.chkCenterPort)
        Me.pnlToolsOptions.Controls.Add(Me.chkStage2BypassFlow)
        Me.pnlToolsOptions.Controls.Add(Me.lblToolsOptions)
        Me.pnlToolsOptions.Controls.Add(Me.chkRawWaterFlowInput)
        Me.pnlToolsOptions.Controls.Add(Me.chkPermeateToService)
        Me.pnlToolsOptions.Location = New System.Drawing.Point(5, 175)
        Me.pnlToolsOptions.Name = "pnlToolsOptions"
        Me.pnlToolsOptions.Size = New System.Drawing.Size(526, 66)
        Me.pnlToolsOptions.TabIndex = 29
        '
        'chkCenterPort
        '
        Me.chkCenterPort.AutoSize = True
        Me.chkCenterPort.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkCenterPort.Location = New System.Drawing.Point(214, 26)
        Me.chkCenterPort.Name = "chkCenterPort"
        Me.chkCenterPort.Size = New System.Drawing.Size(89, 17)
        Me.chkCenterPort.TabIndex = 21
        Me.chkCenterPort.Text = "Center Port"
        Me.chkCenterPort.UseVisualStyleBackColor = True
        '
        'chkStage2BypassFlow
        '
        Me.chkStage2BypassFlow.AutoSize = True
        Me.chkStage2BypassFlow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkStage2BypassFlow.Location = New System.Drawing.Point(15, 26)
        Me.chkStage2BypassFlow.Name = "chkStage2BypassFlow"
        Me.chkStage2BypassFlow.Size = New System.Drawing.Size(138, 17)
        Me.chkStage2BypassFlow.TabIndex = 20
        Me.chkStage2BypassFlow.Text = "Stage 2 bypass flow"
        Me.chkStage2BypassFlow.UseVisualStyleBackColor = True
        '
        'lblToolsOptions
        '
        Me.lblToolsOptions.BackColor = System.Drawing.Color.Transparent
        Me.lblToolsOptions.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToolsOptions.ForeColor = System.Drawing.Color.White
        Me.lblToolsOptions.Image = My.Resources.Resources.options_header
        Me.lblToolsOptions.Location = New System.Drawing.Point(3, 2)
        Me.lblToolsOptions.Name = "lblToolsOptions"
        Me.lblToolsOptions.Size = New System.Drawing.Size(516, 20)
        Me.lblToolsOptions.TabIndex = 19
        Me.lblToolsOptions.Text = " Tools"
        Me.lblToolsOptions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkRawWaterFlowInput
        '
        Me.chkRawWaterFlowInput.AutoSize = True
        Me.chkRawWaterFlowInput.Checked = True
        Me.chkRawWaterFlowInput.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRawWaterFlowInput.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkRawWaterFlowInput.Location = New System.Drawing.Point(214, 47)
        Me.chkRawWaterFlowInput.Name = "chkRawWaterFlowInput"
        Me.chkRawWaterFlowInput.Size = New System.Drawing.Size(141, 17)
        Me.chkRawWaterFlowInput.TabIndex = 12
        Me.chkRawWaterFlowInput.Text = "Input raw water flow"
        Me.chkRawWaterFlowInput.UseVisualStyleBackColor = True
        Me.chkRawWaterFlowInput.Visible = False
        '
        'chkPermeateToService
        '
        Me.chkPermeateToService.AutoSize = True
        Me.chkPermeateToService.Checked = True
        Me.chkPermeateToService.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPermeateToService.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkPermeateToService.Location = New System.Drawing.Point(15, 47)
        Me.chkPermeateToService.Name = "chkPermeateToService"
        Me.chkPermeateToService.Size = New System.Drawing.Size(177, 17)
        Me.chkPermeateToService.TabIndex = 11
        Me.chkPermeateToService.Text = "Pass1 Permeate to Service"
        Me.chkPermeateToService.UseVisualStyleBackColor = True
        Me.chkPermeateToService.Visible = False
        '
        'chkAutomatePass1
        '
        Me.chkAutomatePass1.AutoSize = True
        Me.chkAutomatePass1.BackColor = System.Drawing.Color.Transparent
        Me.chkAutomatePass1.Checked = True
        Me.chkAutomatePass1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutomatePass1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkAutomatePass1.Location = New System.Drawing.Point(20, 393)
        Me.chkAutomatePass1.Name = "chkAutomatePass1"
        Me.chkAutomatePass1.Size = New System.Drawing.Size(280, 17)
        Me.chkAutomatePass1.TabIndex = 26
        Me.chkAutomatePass1.Text = "Automate Pass1 pH adjustment on reject LSI"
        Me.chkAutomatePass1.UseVisualStyleBackColor = False
        '
        'chkCalculateMembraneReplacement
        '
        Me.chkCalculateMembraneReplacement.AutoSize = True
        Me.chkCalculateMembraneReplacement.BackColor = System.Drawing.Color.Transparent
        Me.chkCalculateMembraneReplacement.Checked = True
        Me.chkCalculateMembraneReplacement.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCalculateMembraneReplacement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkCalculateMembraneReplacement.Location = New System.Drawing.Point(20, 414)
        Me.chkCalculateMembraneReplacement.Name = "chkCalculateMembraneReplacement"
        Me.chkCalculateMembraneReplacement.Size = New System.Drawing.Size(423, 17)
        Me.chkCalculateMembraneReplacement.TabIndex = 25
        Me.chkCalculateMembraneReplacement.Text = "Calculate membrane replacement / membrane age from replacement"
        Me.chkCalculateMembraneReplacement.UseVisualStyleBackColor = False
        '
        'chkAutomatePass2
        '
        Me.chkAutomatePass2.AutoSize = True
        Me.chkAutomatePass2.BackColor = System.Drawing.Color.Transparent
        Me.chkAutomatePass2.Checked = True
        Me.chkAutomatePass2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutomatePass2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkAutomatePass2.Location = New System.Drawing.Point(20, 351)
        Me.chkAutomatePass2.Name = "chkAutomatePass2"
        Me.chkAutomatePass2.Size = New System.Drawing.Size(321, 17)
        Me.chkAutomatePass2.TabIndex = 24
        Me.chkAutomatePass2.Text = "Automate Pass2 pH adjustment on Permeate quality"
        Me.chkAutomatePass2.UseVisualStyleBackColor = False
        '
        'chkAutomateSplitPartial
        '
        Me.chkAutomateSplitPartial.AutoSize = True
        Me.chkAutomateSplitPartial.BackColor = System.Drawing.Color.Transparent
        Me.chkAutomateSplitPartial.Checked = True
        Me.chkAutomateSplitPartial.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAutomateSplitPartial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkAutomateSplitPartial.Location = New System.Drawing.Point(20, 372)
        Me.chkAutomateSplitPartial.Name = "chkAutomateSplitPartial"
        Me.chkAutomateSplitPartial.Size = New System.Drawing.Size(419, 17)
        Me.chkAutomateSplitPartial.TabIndex = 23
        Me.chkAutomateSplitPartial.Text = "Automate Split Partial / Partial Pass2 Flow based on permeate quality"
        Me.chkAutomateSplitPartial.UseVisualStyleBackColor = False
        '
        'lblAdvanced
        '
        Me.lblAdvanced.BackColor = System.Drawing.Color.Transparent
        Me.lblAdvanced.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdvanced.ForeColor = System.Drawing.Color.White
        Me.lblAdvanced.Image = My.Resources.Resources.options_header
        Me.lblAdvanced.Location = New System.Drawing.Point(6, 327)
        Me.lblAdvanced.Name = "lblAdvanced"
        Me.lblAdvanced.Size = New System.Drawing.Size(516, 20)
        Me.lblAdvanced.TabIndex = 22
        Me.lblAdvanced.Text = " Advanced"
        Me.lblAdvanced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOthers
        '
        Me.lblOthers.BackColor = System.Drawing.Color.Transparent
        Me.lblOthers.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOthers.ForeColor = System.Drawing.Color.White
        Me.lblOthers.Image = My.Resources.Resources.options_header
        Me.lblOthers.Location = New System.Drawing.Point(8, 106)
        Me.lblOthers.Name = "lblOthers"
        Me.lblOthers.Size = New System.Drawing.Size(516, 20)
        Me.lblOthers.TabIndex = 21
        Me.lblOthers.Text = " Others"
        Me.lblOthers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowingElementsWaterType
        '
        Me.chkShowingElementsWaterType.AutoSize = True
        Me.chkShowingElementsWaterType.BackColor = System.Drawing.Color.Transparent
        Me.chkShowingElementsWaterType.Checked = True
        Me.chkShowingElementsWaterType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowingElementsWaterType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkShowingElementsWaterType.Location = New System.Drawing.Point(20, 130)
        Me.chkShowingElementsWaterType.Name = "chkShowingElementsWaterType"
        Me.chkShowingElementsWaterType.Size = New System.Drawing.Size(266, 17)
        Me.chkShowingElementsWaterType.TabIndex = 16
        Me.chkShowingElementsWaterType.Text = "Showing elements according to water type"
        Me.chkShowingElementsWaterType.UseVisualStyleBackColor = False
        '
        'chkDifferentMembraneAge
        '
        Me.chkDifferentMembraneAge.AutoSize = True
        Me.chkDifferentMembraneAge.BackColor = System.Drawing.Color.Transparent
        Me.chkDifferentMembraneAge.Checked = True
        Me.chkDifferentMembraneAge.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDifferentMembraneAge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkDifferentMembraneAge.Location = New System.Drawing.Point(20, 152)
        Me.chkDifferentMembraneAge.Name = "chkDifferentMembraneAge"
        Me.chkDifferentMembraneAge.Size = New System.Drawing.Size(255, 17)
        Me.chkDifferentMembraneAge.TabIndex = 14
        Me.chkDifferentMembraneAge.Text = "Different Membrane Age for both passes"
        Me.chkDifferentMembraneAge.UseVisualStyleBackColor = False
        Me.chkDifferentMembraneAge.Visible = False
        '
        'tpToolsLevel5
        '
        Me.tpToolsLevel5.BackColor = System.Drawing.Color.White
        Me.tpToolsLevel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpToolsLevel5.Controls.Add(Me.Panel2)
        Me.tpToolsLevel5.Location = New System.Drawing.Point(4, 25)
        Me.tpToolsLevel5.Name = "tpToolsLevel5"
        Me.tpToolsLevel5.Size = New System.Drawing.Size(535, 494)
        Me.tpToolsLevel5.TabIndex = 2
        Me.tpToolsLevel5.Text = "TabPage3"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkCenterFlowForLevel5)
        Me.Panel2.Controls.Add(Me.chkStage2PassFlowForLevel5)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(3, 18)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(546, 61)
        Me.Panel2.TabIndex = 30
        '
        'chkCenterFlowForLevel5
        '
        Me.chkCenterFlowForLevel5.AutoSize = True
        Me.chkCenterFlowForLevel5.Checked = True
        Me.chkCenterFlowForLevel5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCenterFlowForLevel5.Location = New System.Drawing.Point(316, 33)
        Me.chkCenterFlowForLevel5.Name = "chkCenterFlowForLevel5"
        Me.chkCenterFlowForLevel5.Size = New System.Drawing.Size(92, 17)
        Me.chkCenterFlowForLevel5.TabIndex = 21
        Me.chkCenterFlowForLevel5.Text = "Center port"
        Me.chkCenterFlowForLevel5.UseVisualStyleBackColor = True
        '
        'chkStage2PassFlowForLevel5
        '
        Me.chkStage2PassFlowForLevel5.AutoSize = True
        Me.chkStage2PassFlowForLevel5.Checked = True
        Me.chkStage2PassFlowForLevel5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkStage2PassFlowForLevel5.Location = New System.Drawing.Point(32, 33)
        Me.chkStage2PassFlowForLevel5.Name = "chkStage2PassFlowForLevel5"
        Me.chkStage2PassFlowForLevel5.Size = New System.Drawing.Size(141, 17)
        Me.chkStage2PassFlowForLevel5.TabIndex = 20
        Me.chkStage2PassFlowForLevel5.Text = "Stage 2 bypass flow"
        Me.chkStage2PassFlowForLevel5.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Navy
        Me.Label2.Location = New System.Drawing.Point(3, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(540, 20)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = " Tools Options"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpGeneralSettings
        '
        Me.tpGeneralSettings.BackColor = System.Drawing.Color.White
        Me.tpGeneralSettings.BackgroundImage = My.Resources.Resources.option_right_bg
        Me.tpGeneralSettings.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpGeneralSettings.Controls.Add(Me.chkShowSplitPartialMessage)
        Me.tpGeneralSettings.Controls.Add(Me.pnlChangeLevel)
        Me.tpGeneralSettings.Controls.Add(Me.pnlSanROElements)
        Me.tpGeneralSettings.Controls.Add(Me.btnResetGeneral)
        Me.tpGeneralSettings.Controls.Add(Me.chkShowInterStagePipeLoss)
        Me.tpGeneralSettings.Controls.Add(Me.btnPipeLossApply)
        Me.tpGeneralSettings.Controls.Add(Me.tbPressureDifference)
        Me.tpGeneralSettings.Controls.Add(Me.lblPressureDifference)
        Me.tpGeneralSettings.Controls.Add(Me.chkAutobalanceForcefully)
        Me.tpGeneralSettings.Controls.Add(Me.chkTooltipForActualValue)
        Me.tpGeneralSettings.Controls.Add(Me.lblGeneral)
        Me.tpGeneralSettings.Location = New System.Drawing.Point(4, 25)
        Me.tpGeneralSettings.Name = "tpGeneralSettings"
        Me.tpGeneralSettings.Size = New System.Drawing.Size(535, 494)
        Me.tpGeneralSettings.TabIndex = 3
        Me.tpGeneralSettings.Text = "TabPage4"
        '
        'chkShowSplitPartialMessage
        '
        Me.chkShowSplitPartialMessage.AutoSize = True
        Me.chkShowSplitPartialMessage.BackColor = System.Drawing.Color.Transparent
        Me.chkShowSplitPartialMessage.Checked = True
        Me.chkShowSplitPartialMessage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowSplitPartialMessage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkShowSplitPartialMessage.Location = New System.Drawing.Point(20, 102)
        Me.chkShowSplitPartialMessage.Name = "chkShowSplitPartialMessage"
        Me.chkShowSplitPartialMessage.Size = New System.Drawing.Size(344, 17)
        Me.chkShowSplitPartialMessage.TabIndex = 33
        Me.chkShowSplitPartialMessage.Text = "Show message for enable split partial and partial pass 2"
        Me.chkShowSplitPartialMessage.UseVisualStyleBackColor = False
        '
        'pnlChangeLevel
        '
        Me.pnlChangeLevel.BackColor = System.Drawing.Color.Transparent
        Me.pnlChangeLevel.Controls.Add(Me.nudChangeLevel)
        Me.pnlChangeLevel.Controls.Add(Me.LsLabel3)
        Me.pnlChangeLevel.Location = New System.Drawing.Point(4, 200)
        Me.pnlChangeLevel.Name = "pnlChangeLevel"
        Me.pnlChangeLevel.Size = New System.Drawing.Size(526, 56)
        Me.pnlChangeLevel.TabIndex = 32
        '
        'nudChangeLevel
        '
        Me.nudChangeLevel.Location = New System.Drawing.Point(16, 28)
        Me.nudChangeLevel.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudChangeLevel.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudChangeLevel.Name = "nudChangeLevel"
        Me.nudChangeLevel.Size = New System.Drawing.Size(44, 21)
        Me.nudChangeLevel.TabIndex = 21
        Me.nudChangeLevel.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LsLabel3
        '
        Me.LsLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel3.ForeColor = System.Drawing.Color.White
        Me.LsLabel3.Image = My.Resources.Resources.options_header
        Me.LsLabel3.Location = New System.Drawing.Point(2, 2)
        Me.LsLabel3.Name = "LsLabel3"
        Me.LsLabel3.Size = New System.Drawing.Size(516, 20)
        Me.LsLabel3.TabIndex = 20
        Me.LsLabel3.Text = "Change Level"
        Me.LsLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSanROElements
        '
        Me.pnlSanROElements.BackColor = System.Drawing.Color.Transparent
        Me.pnlSanROElements.Controls.Add(Me.rdbAll)
        Me.pnlSanROElements.Controls.Add(Me.rdbOnly)
        Me.pnlSanROElements.Controls.Add(Me.rdbExcluding)
        Me.pnlSanROElements.Controls.Add(Me.LsLabel1)
        Me.pnlSanROElements.Location = New System.Drawing.Point(4, 131)
        Me.pnlSanROElements.Name = "pnlSanROElements"
        Me.pnlSanROElements.Size = New System.Drawing.Size(526, 56)
        Me.pnlSanROElements.TabIndex = 31
        '
        'rdbAll
        '
        Me.rdbAll.AutoSize = True
        Me.rdbAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbAll.Location = New System.Drawing.Point(170, 26)
        Me.rdbAll.Name = "rdbAll"
        Me.rdbAll.Size = New System.Drawing.Size(38, 17)
        Me.rdbAll.TabIndex = 34
        Me.rdbAll.TabStop = True
        Me.rdbAll.Text = "All"
        Me.rdbAll.UseVisualStyleBackColor = True
        '
        'rdbOnly
        '
        Me.rdbOnly.AutoSize = True
        Me.rdbOnly.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbOnly.Location = New System.Drawing.Point(106, 26)
        Me.rdbOnly.Name = "rdbOnly"
        Me.rdbOnly.Size = New System.Drawing.Size(50, 17)
        Me.rdbOnly.TabIndex = 33
        Me.rdbOnly.TabStop = True
        Me.rdbOnly.Text = "Only"
        Me.rdbOnly.UseVisualStyleBackColor = True
        '
        'rdbExcluding
        '
        Me.rdbExcluding.AutoSize = True
        Me.rdbExcluding.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbExcluding.Location = New System.Drawing.Point(14, 26)
        Me.rdbExcluding.Name = "rdbExcluding"
        Me.rdbExcluding.Size = New System.Drawing.Size(78, 17)
        Me.rdbExcluding.TabIndex = 32
        Me.rdbExcluding.TabStop = True
        Me.rdbExcluding.Text = "Excluding"
        Me.rdbExcluding.UseVisualStyleBackColor = True
        '
        'LsLabel1
        '
        Me.LsLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LsLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel1.ForeColor = System.Drawing.Color.White
        Me.LsLabel1.Image = My.Resources.Resources.options_header
        Me.LsLabel1.Location = New System.Drawing.Point(2, 2)
        Me.LsLabel1.Name = "LsLabel1"
        Me.LsLabel1.Size = New System.Drawing.Size(516, 20)
        Me.LsLabel1.TabIndex = 20
        Me.LsLabel1.Text = "SanRO Elements"
        Me.LsLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnResetGeneral
        '
        Me.btnResetGeneral.BackgroundImage = My.Resources.Resources.Reset_Button
        Me.btnResetGeneral.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnResetGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnResetGeneral.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResetGeneral.ForeColor = System.Drawing.Color.White
        Me.btnResetGeneral.Location = New System.Drawing.Point(227, 458)
        Me.btnResetGeneral.Name = "btnResetGeneral"
        Me.btnResetGeneral.Size = New System.Drawing.Size(80, 22)
        Me.btnResetGeneral.TabIndex = 27
        Me.btnResetGeneral.Text = " Reset"
        Me.btnResetGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnResetGeneral.UseVisualStyleBackColor = True
        '
        'chkShowInterStagePipeLoss
        '
        Me.chkShowInterStagePipeLoss.AutoSize = True
        Me.chkShowInterStagePipeLoss.BackColor = System.Drawing.Color.Transparent
        Me.chkShowInterStagePipeLoss.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkShowInterStagePipeLoss.Location = New System.Drawing.Point(20, 78)
        Me.chkShowInterStagePipeLoss.Name = "chkShowInterStagePipeLoss"
        Me.chkShowInterStagePipeLoss.Size = New System.Drawing.Size(176, 17)
        Me.chkShowInterStagePipeLoss.TabIndex = 26
        Me.chkShowInterStagePipeLoss.Text = "Show Inter-stage pipe loss"
        Me.chkShowInterStagePipeLoss.UseVisualStyleBackColor = False
        '
        'btnPipeLossApply
        '
        Me.btnPipeLossApply.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPipeLossApply.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPipeLossApply.Location = New System.Drawing.Point(456, 76)
        Me.btnPipeLossApply.Name = "btnPipeLossApply"
        Me.btnPipeLossApply.Size = New System.Drawing.Size(68, 22)
        Me.btnPipeLossApply.TabIndex = 25
        Me.btnPipeLossApply.Text = "Apply"
        Me.btnPipeLossApply.UseVisualStyleBackColor = True
        Me.btnPipeLossApply.Visible = False
        '
        'tbPressureDifference
        '
        Me.tbPressureDifference.AllowAboveMaximum = False
        Me.tbPressureDifference.AllowBelowMinimum = False
        Me.tbPressureDifference.AllowBlank = False
        Me.tbPressureDifference.AllowDecimal = False
        Me.tbPressureDifference.AllowNegative = False
        Me.tbPressureDifference.BackColor = System.Drawing.Color.White
        Me.tbPressureDifference.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPressureDifference.CommaAsDecimal = False
        Me.tbPressureDifference.DecimalPlaces = 0
        Me.tbPressureDifference.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPressureDifference.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPressureDifference.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbPressureDifference.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbPressureDifference.FixedDecimal = True
        Me.tbPressureDifference.Flashing = False
        Me.tbPressureDifference.FlashSecs = 5
        Me.tbPressureDifference.ForeColor = System.Drawing.Color.Black
        Me.tbPressureDifference.frmLeft = Nothing
        Me.tbPressureDifference.frmRight = Nothing
        Me.tbPressureDifference.gbCalcResult = Nothing
        Me.tbPressureDifference.IsCalculated = False
        Me.tbPressureDifference.IsNumeric = True
        Me.tbPressureDifference.IsPermDisabled = False
        Me.tbPressureDifference.IsPrimary = False
        Me.tbPressureDifference.Location = New System.Drawing.Point(422, 76)
        Me.tbPressureDifference.Max = 99.0R
        Me.tbPressureDifference.Max2 = Double.MaxValue
        Me.tbPressureDifference.Max3 = Double.MaxValue
        Me.tbPressureDifference.mcMonthCalender = Nothing
        Me.tbPressureDifference.Min = 1.0R
        Me.tbPressureDifference.Name = "tbPressureDifference"
        Me.tbPressureDifference.NormalForeColor = System.Drawing.Color.Black
        Me.tbPressureDifference.PreClickValidationPassed = False
        Me.tbPressureDifference.ReferenceTextBoxes = Nothing
        Me.tbPressureDifference.ResetValueAfterMessage = True
        Me.tbPressureDifference.ReverseMax = False
        Me.tbPressureDifference.ShowMaxError = True
        Me.tbPressureDifference.ShowMinError = True
        Me.tbPressureDifference.Size = New System.Drawing.Size(29, 21)
        Me.tbPressureDifference.TabIndex = 24
        Me.tbPressureDifference.Text = "1"
        Me.tbPressureDifference.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPressureDifference.Value = 1.0R
        Me.tbPressureDifference.Visible = False
        '
        'lblPressureDifference
        '
        Me.lblPressureDifference.AutoSize = True
        Me.lblPressureDifference.BackColor = System.Drawing.Color.Transparent
        Me.lblPressureDifference.Location = New System.Drawing.Point(212, 79)
        Me.lblPressureDifference.Name = "lblPressureDifference"
        Me.lblPressureDifference.Size = New System.Drawing.Size(207, 13)
        Me.lblPressureDifference.TabIndex = 23
        Me.lblPressureDifference.Text = "Default inter-stage pipe loss (psi) :"
        Me.lblPressureDifference.Visible = False
        '
        'chkAutobalanceForcefully
        '
        Me.chkAutobalanceForcefully.AutoSize = True
        Me.chkAutobalanceForcefully.BackColor = System.Drawing.Color.Transparent
        Me.chkAutobalanceForcefully.FlatAppearance.CheckedBackColor = System.Drawing.Color.Black
        Me.chkAutobalanceForcefully.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkAutobalanceForcefully.Location = New System.Drawing.Point(20, 55)
        Me.chkAutobalanceForcefully.Name = "chkAutobalanceForcefully"
        Me.chkAutobalanceForcefully.Size = New System.Drawing.Size(150, 17)
        Me.chkAutobalanceForcefully.TabIndex = 22
        Me.chkAutobalanceForcefully.Text = "Autobalance forcefully"
        Me.chkAutobalanceForcefully.UseVisualStyleBackColor = False
        '
        'chkTooltipForActualValue
        '
        Me.chkTooltipForActualValue.AutoSize = True
        Me.chkTooltipForActualValue.BackColor = System.Drawing.Color.Transparent
        Me.chkTooltipForActualValue.Checked = True
        Me.chkTooltipForActualValue.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTooltipForActualValue.FlatAppearance.CheckedBackColor = System.Drawing.Color.Black
        Me.chkTooltipForActualValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkTooltipForActualValue.Location = New System.Drawing.Point(20, 34)
        Me.chkTooltipForActualValue.Name = "chkTooltipForActualValue"
        Me.chkTooltipForActualValue.Size = New System.Drawing.Size(155, 17)
        Me.chkTooltipForActualValue.TabIndex = 21
        Me.chkTooltipForActualValue.Text = "Tooltip for Actual value"
        Me.chkTooltipForActualValue.UseVisualStyleBackColor = False
        '
        'lblGeneral
        '
        Me.lblGeneral.BackColor = System.Drawing.Color.Transparent
        Me.lblGeneral.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGeneral.ForeColor = System.Drawing.Color.White
        Me.lblGeneral.Image = My.Resources.Resources.options_header
        Me.lblGeneral.Location = New System.Drawing.Point(8, 9)
        Me.lblGeneral.Name = "lblGeneral"
        Me.lblGeneral.Size = New System.Drawing.Size(516, 20)
        Me.lblGeneral.TabIndex = 20
        Me.lblGeneral.Text = "General"
        Me.lblGeneral.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSetup
        '
        Me.btnSetup.BackgroundImage = My.Resources.Resources.Setup_button
        Me.btnSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnSetup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSetup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetup.ForeColor = System.Drawing.Color.White
        Me.btnSetup.Location = New System.Drawing.Point(6, 507)
        Me.btnSetup.Name = "btnSetup"
        Me.btnSetup.Size = New System.Drawing.Size(82, 22)
        Me.btnSetup.TabIndex = 23
        Me.btnSetup.Text = " Setup"
        Me.btnSetup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSetup.UseVisualStyleBackColor = True
        '
        'btnPrintsetup
        '
        Me.btnPrintsetup.BackgroundImage = My.Resources.Resources.Print_Setup_button
        Me.btnPrintsetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPrintsetup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnPrintsetup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrintsetup.ForeColor = System.Drawing.Color.White
        Me.btnPrintsetup.Location = New System.Drawing.Point(222, 507)
        Me.btnPrintsetup.Name = "btnPrintsetup"
        Me.btnPrintsetup.Size = New System.Drawing.Size(114, 22)
        Me.btnPrintsetup.TabIndex = 22
        Me.btnPrintsetup.Text = " Print setup"
        Me.btnPrintsetup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrintsetup.UseVisualStyleBackColor = True
        '
        'btnRegister
        '
        Me.btnRegister.BackgroundImage = My.Resources.Resources.Registration_button
        Me.btnRegister.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnRegister.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnRegister.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRegister.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.ForeColor = System.Drawing.Color.White
        Me.btnRegister.Location = New System.Drawing.Point(94, 507)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(122, 22)
        Me.btnRegister.TabIndex = 24
        Me.btnRegister.Text = " Registration"
        Me.btnRegister.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRegister.UseVisualStyleBackColor = True
        '
        'btnFlowDiagramsetup
        '
        Me.btnFlowDiagramsetup.BackgroundImage = My.Resources.Resources.Flow_Diagram_setup_Button_172_x_22_px
        Me.btnFlowDiagramsetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnFlowDiagramsetup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFlowDiagramsetup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnFlowDiagramsetup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlowDiagramsetup.ForeColor = System.Drawing.Color.White
        Me.btnFlowDiagramsetup.Location = New System.Drawing.Point(342, 507)
        Me.btnFlowDiagramsetup.Name = "btnFlowDiagramsetup"
        Me.btnFlowDiagramsetup.Size = New System.Drawing.Size(172, 22)
        Me.btnFlowDiagramsetup.TabIndex = 26
        Me.btnFlowDiagramsetup.Text = " Flow diagram setup"
        Me.btnFlowDiagramsetup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFlowDiagramsetup.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.options_BG
        Me.ClientSize = New System.Drawing.Size(683, 535)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnFlowDiagramsetup)
        Me.Controls.Add(Me.btnSetup)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.btnPrintsetup)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnOptionsOK)
        Me.Controls.Add(Me.btnOptionsCancel)
        Me.Controls.Add(Me.paOptions)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.Text = "MelriTix Options"
        Me.paOptions.ResumeLayout(False)
        Me.paOptions.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.tpAnalysisScreen.ResumeLayout(False)
        Me.tpAnalysisScreen.PerformLayout()
        Me.tpDesignScreen.ResumeLayout(False)
        Me.tpDesignScreen.PerformLayout()
        Me.pnlFeatures.ResumeLayout(False)
        Me.pnlFeatures.PerformLayout()
        Me.pnlTotalSystemInput.ResumeLayout(False)
        Me.pnlTotalSystemInput.PerformLayout()
        Me.pnlToolsOptions.ResumeLayout(False)
        Me.pnlToolsOptions.PerformLayout()
        Me.tpToolsLevel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tpGeneralSettings.ResumeLayout(False)
        Me.tpGeneralSettings.PerformLayout()
        Me.pnlChangeLevel.ResumeLayout(False)
        CType(Me.nudChangeLevel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSanROElements.ResumeLayout(False)
        Me.pnlSanROElements.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents paOptions As System.Windows.Forms.Panel
    Friend WithEvents btnOptionsCancel As lsButton
    Friend WithEvents btnOptionsOK As lsButton
    Friend WithEvents lblDesignScreen As lsLabel
    Friend WithEvents lblAnalysisScreen As lsLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tpAnalysisScreen As System.Windows.Forms.TabPage
    Friend WithEvents chkMultipleAnalysis As lsCheckBox
    Friend WithEvents chkCustomIons As lsCheckBox
    Friend WithEvents tpDesignScreen As System.Windows.Forms.TabPage
    Friend WithEvents chkSplitPartial As lsCheckBox
    Friend WithEvents chkERD As lsCheckBox
    Friend WithEvents chkHybrid As lsCheckBox
    Friend WithEvents chkPermeateBlending As lsCheckBox
    Friend WithEvents chkSummaryCalculation As lsCheckBox
    Friend WithEvents lblFeatures As lsLabel
    Friend WithEvents chkShowingElementsWaterType As lsCheckBox
    Friend WithEvents chkFlotingBlockDiagram As lsCheckBox
    Friend WithEvents chkDifferentMembraneAge As lsCheckBox
    Friend WithEvents chkUnequalPass1AndPass2Trains As lsCheckBox
    Friend WithEvents chkRawWaterFlowInput As lsCheckBox
    Friend WithEvents chkPermeateToService As lsCheckBox
    Friend WithEvents chkPartialPass2 As lsCheckBox
    Friend WithEvents chkPlantData As lsCheckBox
    Friend WithEvents chkERDPass2 As lsCheckBox
    Friend WithEvents lblTotalSystemInput As lsLabel
    Friend WithEvents lblToolsOptions As lsLabel
    Friend WithEvents chkTotalSystemData As lsCheckBox
    Friend WithEvents lblOthers As lsLabel
    Friend WithEvents Label1 As lsLabel
    Friend WithEvents chkAutomatePass1 As lsCheckBox
    Friend WithEvents chkCalculateMembraneReplacement As lsCheckBox
    Friend WithEvents chkAutomatePass2 As lsCheckBox
    Friend WithEvents chkAutomateSplitPartial As lsCheckBox
    Friend WithEvents lblAdvanced As lsLabel
    Friend WithEvents chkAutoBalancePrompt As lsCheckBox
    Friend WithEvents chkFlowDiagram As lsCheckBox
    Friend WithEvents chkConcRecirculation As lsCheckBox
    Friend WithEvents pnlToolsOptions As System.Windows.Forms.Panel
    Friend WithEvents pnlTotalSystemInput As System.Windows.Forms.Panel
    Friend WithEvents pnlFeatures As System.Windows.Forms.Panel
    Friend WithEvents chkCenterPort As lsCheckBox
    Friend WithEvents chkStage2BypassFlow As lsCheckBox
    Friend WithEvents tpToolsLevel5 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkCenterFlowForLevel5 As lsCheckBox
    Friend WithEvents chkStage2PassFlowForLevel5 As lsCheckBox
    Friend WithEvents Label2 As lsLabel
    Friend WithEvents btnPrintsetup As lsButton
    Friend WithEvents btnSetup As lsButton
    Friend WithEvents btnRegister As lsButton
    Friend WithEvents lblGeneralSetting As lsLabel
    Friend WithEvents tpGeneralSettings As System.Windows.Forms.TabPage
    Friend WithEvents lblGeneral As lsLabel
    Friend WithEvents chkTooltipForActualValue As lsCheckBox
    Friend WithEvents chkAutobalanceForcefully As lsCheckBox
    Friend WithEvents lblPressureDifference As lsLabel
    Friend WithEvents tbPressureDifference As TorroNex.imsTextBox
    Friend WithEvents chkShowAutoFloatingDiagram As lsCheckBox
    Friend WithEvents chkLinearFluxDecline As lsCheckBox
    Friend WithEvents btnPipeLossApply As System.Windows.Forms.Button
    Friend WithEvents chkShowInterStagePipeLoss As lsCheckBox
    Friend WithEvents btnFlowDiagramsetup As lsButton
    Friend WithEvents btnResetAnalysis As lsButton
    Friend WithEvents btnResetDesign As lsButton
    Friend WithEvents btnResetGeneral As lsButton
    Friend WithEvents pnlSanROElements As System.Windows.Forms.Panel
    Friend WithEvents LsLabel1 As lsLabel
    Friend WithEvents rdbOnly As lsRadioButton
    Friend WithEvents rdbExcluding As lsRadioButton
    Friend WithEvents rdbAll As lsRadioButton
    Friend WithEvents chkPrintWithFlowDiagram As lsCheckBox
    Friend WithEvents rbSI_None As RadioButton
    Friend WithEvents rbSI_Langelier As RadioButton
    Friend WithEvents rbSI_StiffDavis As RadioButton
    Friend WithEvents LsLabel2 As lsLabel
    Friend WithEvents pnlChangeLevel As System.Windows.Forms.Panel
    Friend WithEvents LsLabel3 As lsLabel
    Friend WithEvents nudChangeLevel As NumericUpDown
    Friend WithEvents chkShowSplitPartialMessage As lsCheckBox
    Friend WithEvents rbSI_CCPP As System.Windows.Forms.RadioButton
End Class
