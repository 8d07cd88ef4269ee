Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.clsPostTreatmentCations = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.LsLabel27 = New GalsaVik.lsLabel(Me.components)
        Me.lblPTCation1 = New GalsaVik.lsLabel(Me.components)
        Me.ImsTextBox35 = New TorroNex.imsTextBox()
        Me.ImsTextBox37 = New TorroNex.imsTextBox()
        Me.Label122 = New GalsaVik.lsLabel(Me.components)
        Me.Label123 = New GalsaVik.lsLabel(Me.components)
        Me.Label124 = New GalsaVik.lsLabel(Me.components)
        Me.Label125 = New GalsaVik.lsLabel(Me.components)
        Me.Label126 = New GalsaVik.lsLabel(Me.components)
        Me.Label127 = New GalsaVik.lsLabel(Me.components)
        Me.Label128 = New GalsaVik.lsLabel(Me.components)
        Me.Label129 = New GalsaVik.lsLabel(Me.components)
        Me.ImsTextBox38 = New TorroNex.imsTextBox()
        Me.lblPTCationTotalUnit = New GalsaVik.lsLabel(Me.components)
        Me.ImsTextBox39 = New TorroNex.imsTextBox()
        Me.ImsTextBox40 = New TorroNex.imsTextBox()
        Me.ImsTextBox41 = New TorroNex.imsTextBox()
        Me.ImsTextBox42 = New TorroNex.imsTextBox()
        Me.ImsTextBox43 = New TorroNex.imsTextBox()
        Me.ImsTextBox44 = New TorroNex.imsTextBox()
        Me.ImsTextBox45 = New TorroNex.imsTextBox()
        Me.ImsTextBox46 = New TorroNex.imsTextBox()
        Me.ImsTextBox47 = New TorroNex.imsTextBox()
        Me.ImsTextBox48 = New TorroNex.imsTextBox()
        Me.Label130 = New GalsaVik.lsLabel(Me.components)
        Me.ImsTextBox49 = New TorroNex.imsTextBox()
        Me.tbPTCationTotal = New TorroNex.imsTextBox()
        Me.tbPTCIon1Ppm = New TorroNex.imsTextBox()
        Me.tbPTCIon1PpmCaCO3 = New TorroNex.imsTextBox()
        Me.tbPTCIon2Ppm = New TorroNex.imsTextBox()
        Me.tbPTCIon2PpmCaCO3 = New TorroNex.imsTextBox()
        Me.tbPTCIon3Ppm = New TorroNex.imsTextBox()
        Me.tbPTCIon3PpmCaCO3 = New TorroNex.imsTextBox()
        Me.lblPTCation2 = New GalsaVik.lsLabel(Me.components)
        Me.lblPTCation3 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel48 = New GalsaVik.lsLabel(Me.components)
        Me.tbPTCO3ppmCaCO3 = New TorroNex.imsTextBox()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.ImsTextBox3 = New TorroNex.imsTextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label83 = New GalsaVik.lsLabel(Me.components)
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label84 = New GalsaVik.lsLabel(Me.components)
        Me.Label85 = New GalsaVik.lsLabel(Me.components)
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label86 = New GalsaVik.lsLabel(Me.components)
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.tpChemicalReq = New System.Windows.Forms.TabPage()
        Me.pnlChemReq = New System.Windows.Forms.Panel()
        Me.gbChemNaOHDosingFeed = New System.Windows.Forms.Panel()
        Me.pnlCR_NaOH_Pass2 = New System.Windows.Forms.Panel()
        Me.tbChemConsumptionNaOH_Pass2 = New TorroNex.imsTextBox()
        Me.tbChemSolutionCostNaOHPass2 = New TorroNex.imsTextBox()
        Me.Label204 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemSpecificGravityNaOHPass2 = New TorroNex.imsTextBox()
        Me.tbChemSolutionConcNaOHPass2 = New TorroNex.imsTextBox()
        Me.tbChemDoseNaOHPass2 = New TorroNex.imsTextBox()
        Me.pnlCR_NaOH_Pass1 = New System.Windows.Forms.Panel()
        Me.Label191 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemSolutionCostNaOHPass1 = New TorroNex.imsTextBox()
        Me.tbChemSolutionConcNaOHPass1 = New TorroNex.imsTextBox()
        Me.tbChemSpecificGravityNaOHPass1 = New TorroNex.imsTextBox()
        Me.tbChemDoseNaOHPass1 = New TorroNex.imsTextBox()
        Me.tbChemConsumptionNaOH_Pass1 = New TorroNex.imsTextBox()
        Me.LsLabel42 = New GalsaVik.lsLabel(Me.components)
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label184 = New GalsaVik.lsLabel(Me.components)
        Me.Label186 = New GalsaVik.lsLabel(Me.components)
        Me.Label187 = New GalsaVik.lsLabel(Me.components)
        Me.lblNaOH_SC_Unit = New GalsaVik.lsLabel(Me.components)
        Me.Label189 = New GalsaVik.lsLabel(Me.components)
        Me.Label185 = New GalsaVik.lsLabel(Me.components)
        Me.lblChemConsumptionUnitNaOH = New GalsaVik.lsLabel(Me.components)
        Me.Label188 = New GalsaVik.lsLabel(Me.components)
        Me.Label190 = New GalsaVik.lsLabel(Me.components)
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.pnlChemPass2Flows = New System.Windows.Forms.Panel()
        Me.tbChemTotalProductFlow_Pass2 = New TorroNex.imsTextBox()
        Me.tbChemPermeateFlow_Pass2 = New TorroNex.imsTextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.tbChemFeedFlow_Pass2 = New TorroNex.imsTextBox()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbChemTotalProductFlow_Pass1 = New TorroNex.imsTextBox()
        Me.lblChemTotalProductFlow = New GalsaVik.lsLabel(Me.components)
        Me.tbChemPermeateFlow_Pass1 = New TorroNex.imsTextBox()
        Me.lblChemPermeateFlowPass1 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemFeedFlow_Pass1 = New TorroNex.imsTextBox()
        Me.lblChemFeedFlowPass1 = New GalsaVik.lsLabel(Me.components)
        Me.Label21 = New System.Windows.Forms.Label()
        Me.LsLabel43 = New GalsaVik.lsLabel(Me.components)
        Me.gbChemHClDosingFeed = New System.Windows.Forms.Panel()
        Me.pnlCR_HCl_Pass2 = New System.Windows.Forms.Panel()
        Me.tbChemConsumptionHCl_Pass2 = New TorroNex.imsTextBox()
        Me.tbChemSolutionCostHCl_Pass2 = New TorroNex.imsTextBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.tbChemSpecificGravityHCl_Pass2 = New TorroNex.imsTextBox()
        Me.tbChemSolutionConcHCl_Pass2 = New TorroNex.imsTextBox()
        Me.tbChemDoseHCl_Pass2 = New TorroNex.imsTextBox()
        Me.pnlCR_HCl_Pass1 = New System.Windows.Forms.Panel()
        Me.tbChemSolutionCostHCl_Pass1 = New TorroNex.imsTextBox()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.tbChemSolutionConcHCl_Pass1 = New TorroNex.imsTextBox()
        Me.tbChemSpecificGravityHCl_Pass1 = New TorroNex.imsTextBox()
        Me.tbChemDoseHCl_Pass1 = New TorroNex.imsTextBox()
        Me.tbChemConsumptionHCl_Pass1 = New TorroNex.imsTextBox()
        Me.LsLabel41 = New GalsaVik.lsLabel(Me.components)
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.LsLabel12 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel13 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel14 = New GalsaVik.lsLabel(Me.components)
        Me.lblHCl_SC_Unit = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel16 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel17 = New GalsaVik.lsLabel(Me.components)
        Me.lblChemConsumptionUnitHCl = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel19 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel20 = New GalsaVik.lsLabel(Me.components)
        Me.gbChemH2SO4DosingFeed = New System.Windows.Forms.Panel()
        Me.pnlCR_H2SO4_Pass1 = New System.Windows.Forms.Panel()
        Me.tbChemSolutionCostH2SO4Pass1 = New TorroNex.imsTextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.tbChemSolutionConcH2SO4Pass1 = New TorroNex.imsTextBox()
        Me.tbChemSpecificGravityH2SO4Pass1 = New TorroNex.imsTextBox()
        Me.tbChemDoseH2SO4Pass1 = New TorroNex.imsTextBox()
        Me.tbChemConsumptionH2SO4_Pass1 = New TorroNex.imsTextBox()
        Me.pnlCR_H2SO4_Pass2 = New System.Windows.Forms.Panel()
        Me.tbChemSolutionCostH2SO4Pass2 = New TorroNex.imsTextBox()
        Me.tbChemConsumptionH2SO4_Pass2 = New TorroNex.imsTextBox()
        Me.Label206 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemDoseH2SO4Pass2 = New TorroNex.imsTextBox()
        Me.tbChemSpecificGravityH2SO4Pass2 = New TorroNex.imsTextBox()
        Me.tbChemSolutionConcH2SO4Pass2 = New TorroNex.imsTextBox()
        Me.LsLabel53 = New GalsaVik.lsLabel(Me.components)
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label178 = New GalsaVik.lsLabel(Me.components)
        Me.Label87 = New GalsaVik.lsLabel(Me.components)
        Me.Label141 = New GalsaVik.lsLabel(Me.components)
        Me.lblH2SO4_SC_Unit = New GalsaVik.lsLabel(Me.components)
        Me.Label179 = New GalsaVik.lsLabel(Me.components)
        Me.Label177 = New GalsaVik.lsLabel(Me.components)
        Me.lblChemConsumptionUnitH2SO4 = New GalsaVik.lsLabel(Me.components)
        Me.Label172 = New GalsaVik.lsLabel(Me.components)
        Me.Label181 = New GalsaVik.lsLabel(Me.components)
        Me.gbChemNaOClDosingFeed = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel32 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbChemSolutionCostNaOCl = New TorroNex.imsTextBox()
        Me.Label244 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemDoseNaOCl = New TorroNex.imsTextBox()
        Me.Label246 = New GalsaVik.lsLabel(Me.components)
        Me.Label247 = New GalsaVik.lsLabel(Me.components)
        Me.lblNaOCl_SC_Unit = New GalsaVik.lsLabel(Me.components)
        Me.tbChemSolutionConcNaOCl = New TorroNex.imsTextBox()
        Me.tbChemSpecificGravityNaOCl = New TorroNex.imsTextBox()
        Me.Label249 = New GalsaVik.lsLabel(Me.components)
        Me.lblChemConsumptionUnitNaOCl = New GalsaVik.lsLabel(Me.components)
        Me.Label245 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemConsumptionNaOCl = New TorroNex.imsTextBox()
        Me.Label248 = New GalsaVik.lsLabel(Me.components)
        Me.Label250 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel52 = New GalsaVik.lsLabel(Me.components)
        Me.gbChemAntiscalentDosingFeed = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel30 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbChemSolutionCostAntiscalent = New TorroNex.imsTextBox()
        Me.Label224 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemDoseAntiscalent = New TorroNex.imsTextBox()
        Me.Label226 = New GalsaVik.lsLabel(Me.components)
        Me.Label227 = New GalsaVik.lsLabel(Me.components)
        Me.lblAntiscalent_SC_Unit = New GalsaVik.lsLabel(Me.components)
        Me.tbChemSolutionConcAntiscalent = New TorroNex.imsTextBox()
        Me.tbChemSpecificGravityAntiscalent = New TorroNex.imsTextBox()
        Me.Label229 = New GalsaVik.lsLabel(Me.components)
        Me.lblChemConsumptionUnitAntiscalent = New GalsaVik.lsLabel(Me.components)
        Me.Label225 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemConsumptionAntiscalent = New TorroNex.imsTextBox()
        Me.Label230 = New GalsaVik.lsLabel(Me.components)
        Me.Label228 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel51 = New GalsaVik.lsLabel(Me.components)
        Me.gbChemSMBSDosingFeed = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel27 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblSMBS_SC_Unit = New GalsaVik.lsLabel(Me.components)
        Me.tbChemDoseSMBSPass1 = New TorroNex.imsTextBox()
        Me.Label194 = New GalsaVik.lsLabel(Me.components)
        Me.Label196 = New GalsaVik.lsLabel(Me.components)
        Me.Label197 = New GalsaVik.lsLabel(Me.components)
        Me.Label195 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemSolutionConcSMBSPass1 = New TorroNex.imsTextBox()
        Me.tbChemSpecificGravitySMBSPass1 = New TorroNex.imsTextBox()
        Me.Label199 = New GalsaVik.lsLabel(Me.components)
        Me.Label200 = New GalsaVik.lsLabel(Me.components)
        Me.Label198 = New GalsaVik.lsLabel(Me.components)
        Me.lblChemConsumptionUnitSMBS = New GalsaVik.lsLabel(Me.components)
        Me.tbChemConsumptionSMBS = New TorroNex.imsTextBox()
        Me.tbChemSolutionCostSMBSPass1 = New TorroNex.imsTextBox()
        Me.LsLabel40 = New GalsaVik.lsLabel(Me.components)
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.LsLabel44 = New GalsaVik.lsLabel(Me.components)
        Me.TableLayoutPanel34 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbChemSumPass1PermeateAcreFt = New TorroNex.imsTextBox()
        Me.lblDollerMillionM3 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel21 = New GalsaVik.lsLabel(Me.components)
        Me.lblChem_Sum_Pass2Text = New GalsaVik.lsLabel(Me.components)
        Me.lblChem_Sum_PermeateText = New GalsaVik.lsLabel(Me.components)
        Me.lblDollerMillionUSgal = New GalsaVik.lsLabel(Me.components)
        Me.lblDollerMillionLitres = New GalsaVik.lsLabel(Me.components)
        Me.lblDollerKgal = New GalsaVik.lsLabel(Me.components)
        Me.lblDollerM3 = New GalsaVik.lsLabel(Me.components)
        Me.tbChemSumPass2PermeateMillionLitres = New TorroNex.imsTextBox()
        Me.tbChemSumPass2PermeateKGal = New TorroNex.imsTextBox()
        Me.tbChemSumPass2PermeateM3 = New TorroNex.imsTextBox()
        Me.tbChemSumPass1PermeateM3 = New TorroNex.imsTextBox()
        Me.tbChemSumPass1PermeateMillionLitres = New TorroNex.imsTextBox()
        Me.tbChemSumPass1PermeateKGal = New TorroNex.imsTextBox()
        Me.tbChemSumPass1PermeateMillionUSgal = New TorroNex.imsTextBox()
        Me.tbChemSumTotalProdM3 = New TorroNex.imsTextBox()
        Me.tbChemSumTotalProdKGal = New TorroNex.imsTextBox()
        Me.tbChemSumTotalProdMillionLitres = New TorroNex.imsTextBox()
        Me.tbChemSumTotalProdMillionUSgal = New TorroNex.imsTextBox()
        Me.LsLabel1 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel18 = New GalsaVik.lsLabel(Me.components)
        Me.LsLabel11 = New GalsaVik.lsLabel(Me.components)
        Me.lblDollerAcreFt = New GalsaVik.lsLabel(Me.components)
        Me.tbChemSumPass2PermeateMillionUSgal = New TorroNex.imsTextBox()
        Me.tbChemSumPass1PermeateMillionM3 = New TorroNex.imsTextBox()
        Me.tbChemSumPass2PermeateMillionM3 = New TorroNex.imsTextBox()
        Me.tbChemSumTotalProdMillionM3 = New TorroNex.imsTextBox()
        Me.tbChemSumPass2PermeateAcreFt = New TorroNex.imsTextBox()
        Me.tbChemSumTotalProdAcreFt = New TorroNex.imsTextBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.clsPlantAnionBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.clsPlantCationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.clsAnalysisSaveAnions = New System.Windows.Forms.BindingSource(Me.components)
        Me.clsAnalysisSaveCations = New System.Windows.Forms.BindingSource(Me.components)
        Me.rbAS_Print = New System.Windows.Forms.CheckBox()
        Me.rbAS_Save = New System.Windows.Forms.CheckBox()
        Me.rbASApply = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel36 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbAnalysisSaveAs_anx = New System.Windows.Forms.CheckBox()
        Me.rbAnalysisSave_anx = New System.Windows.Forms.CheckBox()
        Me.rbOpenAnalysis = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel()
        Me.ImsTextBox65 = New TorroNex.imsTextBox()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ImsTextBox66 = New TorroNex.imsTextBox()
        Me.Label212 = New GalsaVik.lsLabel(Me.components)
        Me.Label213 = New GalsaVik.lsLabel(Me.components)
        Me.Label214 = New GalsaVik.lsLabel(Me.components)
        Me.Label215 = New GalsaVik.lsLabel(Me.components)
        Me.Label216 = New GalsaVik.lsLabel(Me.components)
        Me.Label217 = New GalsaVik.lsLabel(Me.components)
        Me.Label218 = New GalsaVik.lsLabel(Me.components)
        Me.ImsTextBox67 = New TorroNex.imsTextBox()
        Me.ImsTextBox68 = New TorroNex.imsTextBox()
        Me.Label219 = New GalsaVik.lsLabel(Me.components)
        Me.Label220 = New GalsaVik.lsLabel(Me.components)
        Me.Label221 = New GalsaVik.lsLabel(Me.components)
        Me.ImsTextBox69 = New TorroNex.imsTextBox()
        Me.ImsTextBox70 = New TorroNex.imsTextBox()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopyToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PasteToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblAnaTemp = New GalsaVik.lsLabel(Me.components)
        Me.lblCalculatedby2 = New GalsaVik.lsLabel(Me.components)
        Me.mspWaterTypes = New System.Windows.Forms.MenuStrip()
        Me.WaterTypesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BrackishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WellToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotSoftendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SurfaceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConventionalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MFUFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WellToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConventionalToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SurfaceToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConventionalToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MFUFToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConventionalToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MFUFToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoPermeateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.tsslAnalysisFileName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslDesignFilename = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslVersion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslRunningStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslblPelderix = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslAnalysisFiles = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tsslDesignFiles = New System.Windows.Forms.ToolStripStatusLabel()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.Label15 = New GalsaVik.lsLabel(Me.components)
        Me.tbCalculatedby2 = New System.Windows.Forms.TextBox()
        Me.lblProjectName = New GalsaVik.lsLabel(Me.components)
        Me.tbProjectName2 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.lblDateText = New GalsaVik.lsLabel(Me.components)
        Me.lblDateActual = New GalsaVik.lsLabel(Me.components)
        Me.lblPTROPermeate = New GalsaVik.lsLabel(Me.components)
        Me.lblTempUnits = New GalsaVik.lsLabel(Me.components)
        Me.tbTemp = New TorroNex.imsTextBox()
        Me.ClsTemperatureBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label16 = New GalsaVik.lsLabel(Me.components)
        Me.ClsTemperatureBindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.ClsSaturationsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.pnlRibbon = New System.Windows.Forms.Panel()
        Me.pbHIcon = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.rbIMSDOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.rbIMSDSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.rbIMSDExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel31 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbtOptions = New System.Windows.Forms.CheckBox()
        Me.rbtHelp = New System.Windows.Forms.CheckBox()
        Me.rbtPostTreatment = New System.Windows.Forms.CheckBox()
        Me.rbtCalculation = New System.Windows.Forms.CheckBox()
        Me.rbtDesign = New System.Windows.Forms.CheckBox()
        Me.rbtAnalysis = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.tlpPanelDesignFile = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel46 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbmiOpen = New System.Windows.Forms.CheckBox()
        Me.rbmiNew = New System.Windows.Forms.CheckBox()
        Me.rbmiSaveAs = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel47 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbmiSave = New System.Windows.Forms.CheckBox()
        Me.PictureBox50 = New System.Windows.Forms.PictureBox()
        Me.PictureBox61 = New System.Windows.Forms.PictureBox()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel33 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbHelpAbout = New System.Windows.Forms.CheckBox()
        Me.rbRODesign2 = New System.Windows.Forms.CheckBox()
        Me.rbOnlineHelp = New System.Windows.Forms.CheckBox()
        Me.rbDesignGuidelines = New System.Windows.Forms.CheckBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.tpAnalysisRibbon = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.tlpPanelAnalysisSave = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel35 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbResetAnalysis = New System.Windows.Forms.CheckBox()
        Me.rbAnaPrint = New System.Windows.Forms.CheckBox()
        Me.PictureBox94 = New System.Windows.Forms.PictureBox()
        Me.rbpAnalysisSave = New System.Windows.Forms.Label()
        Me.tlpPanelAnalysisOptions = New System.Windows.Forms.TableLayoutPanel()
        Me.rbPlantData = New System.Windows.Forms.CheckBox()
        Me.rbCustomIon = New System.Windows.Forms.CheckBox()
        Me.rbMultipleAnalysis = New System.Windows.Forms.CheckBox()
        Me.PictureBox95 = New System.Windows.Forms.PictureBox()
        Me.PictureBox19 = New System.Windows.Forms.PictureBox()
        Me.rbpAnaOptions = New System.Windows.Forms.Label()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.rbAna_StandardCalculator = New System.Windows.Forms.CheckBox()
        Me.tpDesignRibbon = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel39 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.PictureBox25 = New System.Windows.Forms.PictureBox()
        Me.tlpPanelDesignTwoPass = New System.Windows.Forms.TableLayoutPanel()
        Me.rbTwoPass = New System.Windows.Forms.CheckBox()
        Me.rbPartialPass2 = New System.Windows.Forms.CheckBox()
        Me.rbSplitPartial = New System.Windows.Forms.CheckBox()
        Me.Tools = New System.Windows.Forms.Label()
        Me.PictureBox33 = New System.Windows.Forms.PictureBox()
        Me.PictureBox23 = New System.Windows.Forms.PictureBox()
        Me.tlpPanelDesignActions = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFlowDiagramSetup = New System.Windows.Forms.Button()
        Me.btnPrintSetup = New System.Windows.Forms.Button()
        Me.rbFlowDiagram = New System.Windows.Forms.Button()
        Me.rbDesignPrint = New System.Windows.Forms.Button()
        Me.rbRun = New System.Windows.Forms.Button()
        Me.rbFloatDiagram = New System.Windows.Forms.CheckBox()
        Me.rbSummaryCalc = New System.Windows.Forms.CheckBox()
        Me.tlpPanelDesignOptions = New System.Windows.Forms.TableLayoutPanel()
        Me.rbConcRec = New System.Windows.Forms.CheckBox()
        Me.rbPerThrott = New System.Windows.Forms.CheckBox()
        Me.rbPerBlend = New System.Windows.Forms.CheckBox()
        Me.rbManual = New System.Windows.Forms.CheckBox()
        Me.rbERD = New System.Windows.Forms.CheckBox()
        Me.rbHybrid = New System.Windows.Forms.CheckBox()
        Me.rbpSplitPartial = New System.Windows.Forms.Label()
        Me.PictureBox22 = New System.Windows.Forms.PictureBox()
        Me.PictureBox21 = New System.Windows.Forms.PictureBox()
        Me.PictureBox43 = New System.Windows.Forms.PictureBox()
        Me.PictureBox42 = New System.Windows.Forms.PictureBox()
        Me.tlpPanelDesignTools = New System.Windows.Forms.TableLayoutPanel()
        Me.rbtTools = New System.Windows.Forms.Button()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.chkInterPassPump = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkInputRawWaterFlow = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkPermeateToService = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkCenterPort = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkStage2bypass = New System.Windows.Forms.ToolStripMenuItem()
        Me.rbStandardCalculator = New System.Windows.Forms.CheckBox()
        Me.PictureBox34 = New System.Windows.Forms.PictureBox()
        Me.rbpDesignOptions = New System.Windows.Forms.Label()
        Me.rbpDesignActions = New System.Windows.Forms.Label()
        Me.tpCalculationRibbon = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel50 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox97 = New System.Windows.Forms.PictureBox()
        Me.PictureBox96 = New System.Windows.Forms.PictureBox()
        Me.RibbonPanel1 = New System.Windows.Forms.Label()
        Me.tlpPanelCalculationOptions = New System.Windows.Forms.TableLayoutPanel()
        Me.rbCalculationPrint = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel37 = New System.Windows.Forms.TableLayoutPanel()
        Me.cmbCalculationSelectCurrency = New System.Windows.Forms.ComboBox()
        Me.LsLabel29 = New GalsaVik.lsLabel(Me.components)
        Me.rbDefaultValues = New System.Windows.Forms.CheckBox()
        Me.PictureBox64 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tlpPanelCalculations = New System.Windows.Forms.TableLayoutPanel()
        Me.rbChemicalRequirement = New System.Windows.Forms.CheckBox()
        Me.rbCost = New System.Windows.Forms.CheckBox()
        Me.rbPwrReq = New System.Windows.Forms.CheckBox()
        Me.PictureBox70 = New System.Windows.Forms.PictureBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.tpPostTreatmentRibbon = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel55 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox103 = New System.Windows.Forms.PictureBox()
        Me.tlpPanelPostTreatmentOptions = New System.Windows.Forms.TableLayoutPanel()
        Me.rbDegasser = New System.Windows.Forms.CheckBox()
        Me.rbTreatRestore = New System.Windows.Forms.CheckBox()
        Me.rbTreatPrint = New System.Windows.Forms.CheckBox()
        Me.rbSave_PostTreatment = New System.Windows.Forms.CheckBox()
        Me.rbpTreatmentOptions = New System.Windows.Forms.Label()
        Me.PictureBox71 = New System.Windows.Forms.PictureBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tpHelpRibbon = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel58 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbpHlpRegistration = New System.Windows.Forms.Label()
        Me.TableLayoutPanel61 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbHelp = New System.Windows.Forms.CheckBox()
        Me.rbWebsite = New System.Windows.Forms.CheckBox()
        Me.rbAbout = New System.Windows.Forms.CheckBox()
        Me.rbpHelpOptions = New System.Windows.Forms.Label()
        Me.PictureBox101 = New System.Windows.Forms.PictureBox()
        Me.PictureBox102 = New System.Windows.Forms.PictureBox()
        Me.PictureBox75 = New System.Windows.Forms.PictureBox()
        Me.PictureBox77 = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel59 = New System.Windows.Forms.TableLayoutPanel()
        Me.rbRegistration = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()

        CType(Me.NumericUpDown40, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.tpAnalysis.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAnalysisWarningMessageBox.SuspendLayout()
        Me.TableLayoutPanel38.SuspendLayout()
        Me.gbASEnterAnalysis.SuspendLayout()
        CType(Me.pbAnalysisSaveClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEnterASPass2Panel.SuspendLayout()
        Me.pnlPHInputs.SuspendLayout()
        CType(Me.PictureBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClsSegmentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClsBaseAnionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClsBaseCationsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSaturation.SuspendLayout()
        Me.tlpAnaCalc.SuspendLayout()
        Me.gbAnion.SuspendLayout()
        Me.tlpAnions.SuspendLayout()
        Me.gbCation.SuspendLayout()
        Me.tlpCations.SuspendLayout()
        Me.pnlMultipleAnalysis.SuspendLayout()
        CType(Me.pbMARemove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMAAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpAnaInput.SuspendLayout()
        Me.tpDesign.SuspendLayout()
        Me.pnlCalculation.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDesignScreenWarnings.SuspendLayout()
        Me.tlpDesignScreenWarnings.SuspendLayout()
        Me.gbCalculationResult.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.dgvCalculationResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tlpPerConc.SuspendLayout()
        Me.tlpConcPara.SuspendLayout()
        Me.tlpConcParameter.SuspendLayout()
        Me.gbERD.SuspendLayout()
        Me.gbPressureWorkExchanger.SuspendLayout()
        Me.gbTurbo.SuspendLayout()
        Me.tlpTurbo.SuspendLayout()
        Me.gbSystem.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.gbTrains.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tlpPasses.SuspendLayout()
        Me.tlpChemical.SuspendLayout()
        CType(Me.nudChemConc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudChemConc2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpDesignOutput.SuspendLayout()
        Me.tlpDesignInput.SuspendLayout()
        Me.gbSystemSpecs.SuspendLayout()
        Me.pnlSixStageDesign.SuspendLayout()
        Me.pnlPass2Stage5.SuspendLayout()
        Me.pnlPass2Stage6.SuspendLayout()
        Me.pnlPass1Stage5.SuspendLayout()
        Me.pnlPass1Stage1.SuspendLayout()
        CType(Me.pbSeperatorSystemSpecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPass1Stage4.SuspendLayout()
        Me.pnlPass1Stage6.SuspendLayout()
        Me.pnlPass1Stage3.SuspendLayout()
        Me.pnlPass1Stage2.SuspendLayout()
        Me.pnlPass2Stage1.SuspendLayout()
        Me.pnlPass2Stage4.SuspendLayout()
        Me.pnlPass2Stage2.SuspendLayout()
        Me.pnlPass2Stage3.SuspendLayout()
        CType(Me.nudStagesPass2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStagesPass1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPowerRequirement.SuspendLayout()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.plPwrReq.SuspendLayout()
        Me.pnlPwrBoosterstage6.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.pnlPwrBoosterstage5.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        Me.pnlPwrErdBoost.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlPwrBoosterstage2.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.pnlPwrBoosterstage4.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.pnlPwrBoosterstage3.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.pnlPwrPass2.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.tlpPwrReq1.SuspendLayout()
        Me.tpCost.SuspendLayout()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCostCalculationResuls.SuspendLayout()
        Me.tlpCostCalculation.SuspendLayout()
        Me.pnlCost.SuspendLayout()
        Me.tlpCost2.SuspendLayout()
        CType(Me.clsCostBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpCost1.SuspendLayout()
        Me.tpClosePage.SuspendLayout()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPostTreatment.SuspendLayout()
        Me.gbPTChemicalConsumption.SuspendLayout()
        Me.pnlPTH2SO4.SuspendLayout()
        Me.pnlPTNaOCl.SuspendLayout()
        Me.pnlPTCaOH2.SuspendLayout()
        Me.pnlPTNaHCO3.SuspendLayout()
        Me.pnlPTNaOH.SuspendLayout()
        Me.tlpPostTreatmentCC.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.PictureBox24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clsPostTreatmentAnions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTreatment.SuspendLayout()
        Me.tlpTreatment.SuspendLayout()
        CType(Me.nudPTNaOCl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCO2_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHCl_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudH2SO4_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudCaOH2_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNa2CO3_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNaHCO3_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudNaOH_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPTCO2.SuspendLayout()
        Me.pnlPTNa2CO3.SuspendLayout()
        Me.gbPTSaturations.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.pnlPTHCl.SuspendLayout()
        Me.gbPTAnions.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.gbPTCations.SuspendLayout()
        CType(Me.clsPostTreatmentCations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel15.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpChemicalReq.SuspendLayout()
        Me.pnlChemReq.SuspendLayout()
        Me.gbChemNaOHDosingFeed.SuspendLayout()
        Me.pnlCR_NaOH_Pass2.SuspendLayout()
        Me.pnlCR_NaOH_Pass1.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.pnlChemPass2Flows.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        Me.gbChemHClDosingFeed.SuspendLayout()
        Me.pnlCR_HCl_Pass2.SuspendLayout()
        Me.pnlCR_HCl_Pass1.SuspendLayout()
        Me.TableLayoutPanel23.SuspendLayout()
        Me.gbChemH2SO4DosingFeed.SuspendLayout()
        Me.pnlCR_H2SO4_Pass1.SuspendLayout()
        Me.pnlCR_H2SO4_Pass2.SuspendLayout()
        Me.TableLayoutPanel25.SuspendLayout()
        Me.gbChemNaOClDosingFeed.SuspendLayout()
        Me.TableLayoutPanel32.SuspendLayout()
        Me.gbChemAntiscalentDosingFeed.SuspendLayout()
        Me.TableLayoutPanel30.SuspendLayout()
        Me.gbChemSMBSDosingFeed.SuspendLayout()
        Me.TableLayoutPanel27.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.TableLayoutPanel34.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clsPlantAnionBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clsPlantCationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clsAnalysisSaveAnions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clsAnalysisSaveCations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel36.SuspendLayout()
        Me.TableLayoutPanel29.SuspendLayout()
        Me.mspWaterTypes.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.ClsTemperatureBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClsTemperatureBindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClsSaturationsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRibbon.SuspendLayout()
        CType(Me.pbHIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel26.SuspendLayout()
        Me.TableLayoutPanel31.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        Me.tlpPanelDesignFile.SuspendLayout()
        Me.TableLayoutPanel46.SuspendLayout()
        Me.TableLayoutPanel47.SuspendLayout()
        CType(Me.PictureBox50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox61, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        Me.TableLayoutPanel33.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.tpAnalysisRibbon.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        Me.tlpPanelAnalysisSave.SuspendLayout()
        Me.TableLayoutPanel35.SuspendLayout()
        CType(Me.PictureBox94, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPanelAnalysisOptions.SuspendLayout()
        CType(Me.PictureBox95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDesignRibbon.SuspendLayout()
        Me.TableLayoutPanel39.SuspendLayout()
        CType(Me.PictureBox25, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPanelDesignTwoPass.SuspendLayout()
        CType(Me.PictureBox33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox23, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPanelDesignActions.SuspendLayout()
        Me.tlpPanelDesignOptions.SuspendLayout()
        CType(Me.PictureBox22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox42, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPanelDesignTools.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.PictureBox34, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpCalculationRibbon.SuspendLayout()
        Me.TableLayoutPanel50.SuspendLayout()
        CType(Me.PictureBox97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox96, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPanelCalculationOptions.SuspendLayout()
        Me.TableLayoutPanel37.SuspendLayout()
        CType(Me.PictureBox64, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPanelCalculations.SuspendLayout()
        CType(Me.PictureBox70, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpPostTreatmentRibbon.SuspendLayout()
        Me.TableLayoutPanel55.SuspendLayout()
        CType(Me.PictureBox103, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpPanelPostTreatmentOptions.SuspendLayout()
        CType(Me.PictureBox71, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpHelpRibbon.SuspendLayout()
        Me.TableLayoutPanel58.SuspendLayout()
        Me.TableLayoutPanel61.SuspendLayout()
        CType(Me.PictureBox101, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox102, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox77, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel59.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDown40
        '
        Me.NumericUpDown40.DecimalPlaces = 1
        Me.NumericUpDown40.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumericUpDown40.Location = New System.Drawing.Point(254, 3)
        Me.NumericUpDown40.Name = "NumericUpDown40"
        Me.NumericUpDown40.Size = New System.Drawing.Size(77, 22)
        Me.NumericUpDown40.TabIndex = 7
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControl1.Controls.Add(Me.tpAnalysis)
        Me.TabControl1.Controls.Add(Me.tpDesign)
        Me.TabControl1.Controls.Add(Me.tpPowerRequirement)
        Me.TabControl1.Controls.Add(Me.tpCost)
        Me.TabControl1.Controls.Add(Me.tpClosePage)
        Me.TabControl1.Controls.Add(Me.tpPostTreatment)
        Me.TabControl1.Controls.Add(Me.tpChemicalReq)
        Me.TabControl1.Location = New System.Drawing.Point(0, 186)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1296, 749)
        Me.TabControl1.TabIndex = 1
        '
        'tpAnalysis
        '
        Me.tpAnalysis.BackColor = System.Drawing.Color.Transparent
        Me.tpAnalysis.BackgroundImage = My.Resources.Resources.BG2560_x_1440_px_Final
        Me.tpAnalysis.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.tpAnalysis.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tpAnalysis.Controls.Add(Me.tbIonicStrength)
        Me.tpAnalysis.Controls.Add(Me.PictureBox1)
        Me.tpAnalysis.Controls.Add(Me.pnlAnalysisWarningMessageBox)
        Me.tpAnalysis.Controls.Add(Me.gbASEnterAnalysis)
        Me.tpAnalysis.Controls.Add(Me.pnlPHInputs)
        Me.tpAnalysis.Controls.Add(Me.tbTotalsAnionsPpmCaCO3)
        Me.tpAnalysis.Controls.Add(Me.tbTotalCationPpmCaCO3)
        Me.tpAnalysis.Controls.Add(Me.gbSaturation)
        Me.tpAnalysis.Controls.Add(Me.gbAnion)
        Me.tpAnalysis.Controls.Add(Me.gbCation)
        Me.tpAnalysis.Controls.Add(Me.lblIonicStrength)
        Me.tpAnalysis.Controls.Add(Me.Label31)
        Me.tpAnalysis.Controls.Add(Me.ImsTextBox4)
        Me.tpAnalysis.Controls.Add(Me.tbCo3PpmCaCO3)
        Me.tpAnalysis.Controls.Add(Me.pnlMultipleAnalysis)
        Me.tpAnalysis.Controls.Add(Me.tlpAnaInput)
        Me.tpAnalysis.Cursor = System.Windows.Forms.Cursors.Default
        Me.tpAnalysis.Location = New System.Drawing.Point(4, 29)
        Me.tpAnalysis.Margin = New System.Windows.Forms.Padding(4)
        Me.tpAnalysis.Name = "tpAnalysis"
        Me.tpAnalysis.Size = New System.Drawing.Size(1288, 716)
        Me.tpAnalysis.TabIndex = 2
        Me.tpAnalysis.Text = "MelriTix Options"
        '
        'tbIonicStrength
        '
        Me.tbIonicStrength.AllowAboveMaximum = False
        Me.tbIonicStrength.AllowBelowMinimum = False
        Me.tbIonicStrength.AllowBlank = False
        Me.tbIonicStrength.AllowDecimal = False
        Me.tbIonicStrength.AllowNegative = False
        Me.tbIonicStrength.BackColor = System.Drawing.Color.White
        Me.tbIonicStrength.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbIonicStrength.CommaAsDecimal = False
        Me.tbIonicStrength.DecimalPlaces = 3
        Me.tbIonicStrength.Enabled = False
        Me.tbIonicStrength.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbIonicStrength.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbIonicStrength.ErrorMessageMaximumValue = "Value more than Maximum: "
        Me.tbIonicStrength.ErrorMessageMinimumValue = "Value less than Minimum: "
        Me.tbIonicStrength.FixedDecimal = False
        Me.tbIonicStrength.Flashing = False
        Me.tbIonicStrength.FlashSecs = 5
        Me.tbIonicStrength.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbIonicStrength.ForeColor = System.Drawing.Color.Black
        Me.tbIonicStrength.frmLeft = Nothing
        Me.tbIonicStrength.frmRight = Nothing
        Me.tbIonicStrength.gbCalcResult = Nothing
        Me.tbIonicStrength.IsCalculated = False
        Me.tbIonicStrength.IsNumeric = True
        Me.tbIonicStrength.IsPermDisabled = False
        Me.tbIonicStrength.IsPrimary = False
        Me.tbIonicStrength.Location = New System.Drawing.Point(126, 651)
        Me.tbIonicStrength.Margin = New System.Windows.Forms.Padding(4)
        Me.tbIonicStrength.Max = 999999.0R
        Me.tbIonicStrength.Max2 = 1.7976931348623157E+308R
        Me.tbIonicStrength.Max3 = 1.7976931348623157E+308R
        Me.tbIonicStrength.mcMonthCalender = Nothing
        Me.tbIonicStrength.Min = 0.0R
        Me.tbIonicStrength.Name = "tbIonicStrength"
        Me.tbIonicStrength.NormalForeColor = System.Drawing.Color.Black
        Me.tbIonicStrength.PreClickValidationPassed = False
        Me.tbIonicStrength.ReferenceTextBoxes = Nothing
        Me.tbIonicStrength.ResetValueAfterMessage = True
        Me.tbIonicStrength.ReverseMax = False
        Me.tbIonicStrength.ShowMaxError = True
        Me.tbIonicStrength.ShowMinError = True
        Me.tbIonicStrength.Size = New System.Drawing.Size(73, 21)
        Me.tbIonicStrength.TabIndex = 107
        Me.tbIonicStrength.TabStop = False
        Me.tbIonicStrength.Text = "0.000"
        Me.tbIonicStrength.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbIonicStrength.Value = 0.0R
        Me.tbIonicStrength.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.WatermarkFinal2015
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(905, 624)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(373, 65)
        Me.PictureBox1.TabIndex = 1062
        Me.PictureBox1.TabStop = False
        '
        'pnlAnalysisWarningMessageBox
        '
        Me.pnlAnalysisWarningMessageBox.AutoSize = True
        Me.pnlAnalysisWarningMessageBox.BackgroundImage = My.Resources.Resources.warning_470_X_87px
        Me.pnlAnalysisWarningMessageBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlAnalysisWarningMessageBox.Controls.Add(Me.TableLayoutPanel38)
        Me.pnlAnalysisWarningMessageBox.Controls.Add(Me.lblWarningNew)
        Me.pnlAnalysisWarningMessageBox.Location = New System.Drawing.Point(576, 450)
        Me.pnlAnalysisWarningMessageBox.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlAnalysisWarningMessageBox.Name = "pnlAnalysisWarningMessageBox"
        Me.pnlAnalysisWarningMessageBox.Size = New System.Drawing.Size(605, 144)
        Me.pnlAnalysisWarningMessageBox.TabIndex = 1059
        Me.pnlAnalysisWarningMessageBox.Visible = False
        '
        'TableLayoutPanel38
        '
        Me.TableLayoutPanel38.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel38.ColumnCount = 1
        Me.TableLayoutPanel38.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel38.Controls.Add(Me.lblPHInputMessage, 0, 1)
        Me.TableLayoutPanel38.Controls.Add(Me.lblAutobalanceErrmsg, 0, 2)
        Me.TableLayoutPanel38.Controls.Add(Me.lblNotCompleteDataset, 0, 0)
        Me.TableLayoutPanel38.Location = New System.Drawing.Point(4, 31)
        Me.TableLayoutPanel38.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel38.Name = "TableLayoutPanel38"
        Me.TableLayoutPanel38.Padding = New System.Windows.Forms.Padding(0, 7, 0, 0)
        Me.TableLayoutPanel38.RowCount = 3
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel38.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel38.Size = New System.Drawing.Size(597, 109)
        Me.TableLayoutPanel38.TabIndex = 17053
        '
        'lblPHInputMessage
        '
        Me.lblPHInputMessage.AutoSize = True
        Me.lblPHInputMessage.BackColor = System.Drawing.Color.Transparent
        Me.lblPHInputMessage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPHInputMessage.ForeColor = System.Drawing.Color.Black
        Me.lblPHInputMessage.Location = New System.Drawing.Point(4, 24)
        Me.lblPHInputMessage.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPHInputMessage.Name = "lblPHInputMessage"
        Me.lblPHInputMessage.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.lblPHInputMessage.Size = New System.Drawing.Size(455, 27)
        Me.lblPHInputMessage.TabIndex = 1061
        Me.lblPHInputMessage.Text = "• HCO3 ppm value may change when pH is <= 4.3 and >= 8.3."
        Me.lblPHInputMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPHInputMessage.Visible = False
        '
        'lblAutobalanceErrmsg
        '
        Me.lblAutobalanceErrmsg.AutoSize = True
        Me.lblAutobalanceErrmsg.BackColor = System.Drawing.Color.Transparent
        Me.lblAutobalanceErrmsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutobalanceErrmsg.ForeColor = System.Drawing.Color.Black
        Me.lblAutobalanceErrmsg.Location = New System.Drawing.Point(4, 51)
        Me.lblAutobalanceErrmsg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAutobalanceErrmsg.MaximumSize = New System.Drawing.Size(579, 39)
        Me.lblAutobalanceErrmsg.Name = "lblAutobalanceErrmsg"
        Me.lblAutobalanceErrmsg.Padding = New System.Windows.Forms.Padding(0, 12, 0, 0)
        Me.lblAutobalanceErrmsg.Size = New System.Drawing.Size(56, 29)
        Me.lblAutobalanceErrmsg.TabIndex = 102
        Me.lblAutobalanceErrmsg.Text = "• error"
        Me.lblAutobalanceErrmsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAutobalanceErrmsg.Visible = False
        '
        'lblNotCompleteDataset
        '
        Me.lblNotCompleteDataset.AutoSize = True
        Me.lblNotCompleteDataset.BackColor = System.Drawing.Color.Transparent
        Me.lblNotCompleteDataset.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotCompleteDataset.ForeColor = System.Drawing.Color.Black
        Me.lblNotCompleteDataset.Location = New System.Drawing.Point(4, 7)
        Me.lblNotCompleteDataset.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNotCompleteDataset.Name = "lblNotCompleteDataset"
        Me.lblNotCompleteDataset.Size = New System.Drawing.Size(190, 17)
        Me.lblNotCompleteDataset.TabIndex = 1045
        Me.lblNotCompleteDataset.Text = "• Not a complete dataset."
        Me.lblNotCompleteDataset.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNotCompleteDataset.Visible = False
        '
        'lblWarningNew
        '
        Me.lblWarningNew.AutoSize = True
        Me.lblWarningNew.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
    Private WithEvents clsPostTreatmentCations As System.Windows.Forms.BindingSource
    Private WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents LsLabel27 As lsLabel
    Friend WithEvents lblPTCation1 As lsLabel
    Private WithEvents ImsTextBox35 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox37 As TorroNex.imsTextBox
    Private WithEvents Label122 As lsLabel
    Private WithEvents Label123 As lsLabel
    Private WithEvents Label124 As lsLabel
    Private WithEvents Label125 As lsLabel
    Private WithEvents Label126 As lsLabel
    Private WithEvents Label127 As lsLabel
    Private WithEvents Label128 As lsLabel
    Private WithEvents Label129 As lsLabel
    Private WithEvents ImsTextBox38 As TorroNex.imsTextBox
    Friend WithEvents lblPTCationTotalUnit As lsLabel
    Private WithEvents ImsTextBox39 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox40 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox41 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox42 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox43 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox44 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox45 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox46 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox47 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox48 As TorroNex.imsTextBox
    Private WithEvents Label130 As lsLabel
    Private WithEvents ImsTextBox49 As TorroNex.imsTextBox
    Friend WithEvents tbPTCationTotal As TorroNex.imsTextBox
    Friend WithEvents tbPTCIon1Ppm As TorroNex.imsTextBox
    Friend WithEvents tbPTCIon1PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbPTCIon2Ppm As TorroNex.imsTextBox
    Friend WithEvents tbPTCIon2PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbPTCIon3Ppm As TorroNex.imsTextBox
    Friend WithEvents tbPTCIon3PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents lblPTCation2 As lsLabel
    Friend WithEvents lblPTCation3 As lsLabel
    Private WithEvents LsLabel48 As lsLabel
    Private WithEvents tbPTCO3ppmCaCO3 As TorroNex.imsTextBox
    Private WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents ImsTextBox3 As TorroNex.imsTextBox
    Private WithEvents TextBox5 As System.Windows.Forms.TextBox
    Private WithEvents Label83 As lsLabel
    Private WithEvents TextBox6 As System.Windows.Forms.TextBox
    Private WithEvents Label84 As lsLabel
    Private WithEvents Label85 As lsLabel
    Private WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Private WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Private WithEvents Label86 As lsLabel
    Private WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Private WithEvents tpChemicalReq As System.Windows.Forms.TabPage
    Private WithEvents pnlChemReq As System.Windows.Forms.Panel
    Private WithEvents gbChemNaOHDosingFeed As System.Windows.Forms.Panel
    Private WithEvents pnlCR_NaOH_Pass2 As System.Windows.Forms.Panel
    Private WithEvents tbChemConsumptionNaOH_Pass2 As TorroNex.imsTextBox
    Private WithEvents tbChemSolutionCostNaOHPass2 As TorroNex.imsTextBox
    Private WithEvents Label204 As lsLabel
    Private WithEvents tbChemSpecificGravityNaOHPass2 As TorroNex.imsTextBox
    Private WithEvents tbChemSolutionConcNaOHPass2 As TorroNex.imsTextBox
    Private WithEvents tbChemDoseNaOHPass2 As TorroNex.imsTextBox
    Private WithEvents pnlCR_NaOH_Pass1 As System.Windows.Forms.Panel
    Private WithEvents Label191 As lsLabel
    Private WithEvents tbChemSolutionCostNaOHPass1 As TorroNex.imsTextBox
    Private WithEvents tbChemSolutionConcNaOHPass1 As TorroNex.imsTextBox
    Private WithEvents tbChemSpecificGravityNaOHPass1 As TorroNex.imsTextBox
    Private WithEvents tbChemDoseNaOHPass1 As TorroNex.imsTextBox
    Private WithEvents tbChemConsumptionNaOH_Pass1 As TorroNex.imsTextBox
    Private WithEvents LsLabel42 As lsLabel
    Private WithEvents TableLayoutPanel26 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label184 As lsLabel
    Private WithEvents Label186 As lsLabel
    Private WithEvents Label187 As lsLabel
    Private WithEvents lblNaOH_SC_Unit As lsLabel
    Private WithEvents Label189 As lsLabel
    Private WithEvents Label185 As lsLabel
    Private WithEvents lblChemConsumptionUnitNaOH As lsLabel
    Private WithEvents Label188 As lsLabel
    Private WithEvents Label190 As lsLabel
    Private WithEvents Panel17 As System.Windows.Forms.Panel
    Private WithEvents pnlChemPass2Flows As System.Windows.Forms.Panel
    Private WithEvents tbChemTotalProductFlow_Pass2 As TorroNex.imsTextBox
    Private WithEvents tbChemPermeateFlow_Pass2 As TorroNex.imsTextBox
    Private WithEvents Label54 As System.Windows.Forms.Label
    Private WithEvents tbChemFeedFlow_Pass2 As TorroNex.imsTextBox
    Private WithEvents TableLayoutPanel22 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tbChemTotalProductFlow_Pass1 As TorroNex.imsTextBox
    Private WithEvents lblChemTotalProductFlow As lsLabel
    Private WithEvents tbChemPermeateFlow_Pass1 As TorroNex.imsTextBox
    Private WithEvents lblChemPermeateFlowPass1 As lsLabel
    Private WithEvents tbChemFeedFlow_Pass1 As TorroNex.imsTextBox
    Private WithEvents lblChemFeedFlowPass1 As lsLabel
    Private WithEvents Label21 As System.Windows.Forms.Label
    Private WithEvents LsLabel43 As lsLabel
    Private WithEvents gbChemHClDosingFeed As System.Windows.Forms.Panel
    Private WithEvents pnlCR_HCl_Pass2 As System.Windows.Forms.Panel
    Private WithEvents tbChemConsumptionHCl_Pass2 As TorroNex.imsTextBox
    Private WithEvents tbChemSolutionCostHCl_Pass2 As TorroNex.imsTextBox
    Private WithEvents Label135 As System.Windows.Forms.Label
    Private WithEvents tbChemSpecificGravityHCl_Pass2 As TorroNex.imsTextBox
    Private WithEvents tbChemSolutionConcHCl_Pass2 As TorroNex.imsTextBox
    Private WithEvents tbChemDoseHCl_Pass2 As TorroNex.imsTextBox
    Private WithEvents pnlCR_HCl_Pass1 As System.Windows.Forms.Panel
    Private WithEvents tbChemSolutionCostHCl_Pass1 As TorroNex.imsTextBox
    Private WithEvents Label201 As System.Windows.Forms.Label
    Private WithEvents tbChemSolutionConcHCl_Pass1 As TorroNex.imsTextBox
    Private WithEvents tbChemSpecificGravityHCl_Pass1 As TorroNex.imsTextBox
    Private WithEvents tbChemDoseHCl_Pass1 As TorroNex.imsTextBox
    Private WithEvents tbChemConsumptionHCl_Pass1 As TorroNex.imsTextBox
    Private WithEvents LsLabel41 As lsLabel
    Private WithEvents TableLayoutPanel23 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents LsLabel12 As lsLabel
    Private WithEvents LsLabel13 As lsLabel
    Private WithEvents LsLabel14 As lsLabel
    Private WithEvents lblHCl_SC_Unit As lsLabel
    Private WithEvents LsLabel16 As lsLabel
    Private WithEvents LsLabel17 As lsLabel
    Private WithEvents lblChemConsumptionUnitHCl As lsLabel
    Private WithEvents LsLabel19 As lsLabel
    Private WithEvents LsLabel20 As lsLabel
    Private WithEvents gbChemH2SO4DosingFeed As System.Windows.Forms.Panel
    Private WithEvents pnlCR_H2SO4_Pass1 As System.Windows.Forms.Panel
    Private WithEvents tbChemSolutionCostH2SO4Pass1 As TorroNex.imsTextBox
    Private WithEvents Label55 As System.Windows.Forms.Label
    Private WithEvents tbChemSolutionConcH2SO4Pass1 As TorroNex.imsTextBox
    Private WithEvents tbChemSpecificGravityH2SO4Pass1 As TorroNex.imsTextBox
    Private WithEvents tbChemDoseH2SO4Pass1 As TorroNex.imsTextBox
    Private WithEvents tbChemConsumptionH2SO4_Pass1 As TorroNex.imsTextBox
    Private WithEvents pnlCR_H2SO4_Pass2 As System.Windows.Forms.Panel
    Private WithEvents tbChemSolutionCostH2SO4Pass2 As TorroNex.imsTextBox
    Private WithEvents tbChemConsumptionH2SO4_Pass2 As TorroNex.imsTextBox
    Private WithEvents Label206 As lsLabel
    Private WithEvents tbChemDoseH2SO4Pass2 As TorroNex.imsTextBox
    Private WithEvents tbChemSpecificGravityH2SO4Pass2 As TorroNex.imsTextBox
    Private WithEvents tbChemSolutionConcH2SO4Pass2 As TorroNex.imsTextBox
    Private WithEvents LsLabel53 As lsLabel
    Private WithEvents TableLayoutPanel25 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label178 As lsLabel
    Private WithEvents Label87 As lsLabel
    Private WithEvents Label141 As lsLabel
    Private WithEvents lblH2SO4_SC_Unit As lsLabel
    Private WithEvents Label179 As lsLabel
    Private WithEvents Label177 As lsLabel
    Private WithEvents lblChemConsumptionUnitH2SO4 As lsLabel
    Private WithEvents Label172 As lsLabel
    Private WithEvents Label181 As lsLabel
    Private WithEvents gbChemNaOClDosingFeed As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel32 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tbChemSolutionCostNaOCl As TorroNex.imsTextBox
    Private WithEvents Label244 As lsLabel
    Private WithEvents tbChemDoseNaOCl As TorroNex.imsTextBox
    Private WithEvents Label246 As lsLabel
    Private WithEvents Label247 As lsLabel
    Private WithEvents lblNaOCl_SC_Unit As lsLabel
    Private WithEvents tbChemSolutionConcNaOCl As TorroNex.imsTextBox
    Private WithEvents tbChemSpecificGravityNaOCl As TorroNex.imsTextBox
    Private WithEvents Label249 As lsLabel
    Private WithEvents lblChemConsumptionUnitNaOCl As lsLabel
    Private WithEvents Label245 As lsLabel
    Private WithEvents tbChemConsumptionNaOCl As TorroNex.imsTextBox
    Private WithEvents Label248 As lsLabel
    Private WithEvents Label250 As lsLabel
    Private WithEvents LsLabel52 As lsLabel
    Private WithEvents gbChemAntiscalentDosingFeed As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel30 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tbChemSolutionCostAntiscalent As TorroNex.imsTextBox
    Private WithEvents Label224 As lsLabel
    Private WithEvents tbChemDoseAntiscalent As TorroNex.imsTextBox
    Private WithEvents Label226 As lsLabel
    Private WithEvents Label227 As lsLabel
    Private WithEvents lblAntiscalent_SC_Unit As lsLabel
    Private WithEvents tbChemSolutionConcAntiscalent As TorroNex.imsTextBox
    Private WithEvents tbChemSpecificGravityAntiscalent As TorroNex.imsTextBox
    Private WithEvents Label229 As lsLabel
    Private WithEvents lblChemConsumptionUnitAntiscalent As lsLabel
    Private WithEvents Label225 As lsLabel
    Private WithEvents tbChemConsumptionAntiscalent As TorroNex.imsTextBox
    Private WithEvents Label230 As lsLabel
    Private WithEvents Label228 As lsLabel
    Private WithEvents LsLabel51 As lsLabel
    Private WithEvents gbChemSMBSDosingFeed As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel27 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents lblSMBS_SC_Unit As lsLabel
    Private WithEvents tbChemDoseSMBSPass1 As TorroNex.imsTextBox
    Private WithEvents Label194 As lsLabel
    Private WithEvents Label196 As lsLabel
    Private WithEvents Label197 As lsLabel
    Private WithEvents Label195 As lsLabel
    Private WithEvents tbChemSolutionConcSMBSPass1 As TorroNex.imsTextBox
    Private WithEvents tbChemSpecificGravitySMBSPass1 As TorroNex.imsTextBox
    Private WithEvents Label199 As lsLabel
    Private WithEvents Label200 As lsLabel
    Private WithEvents Label198 As lsLabel
    Private WithEvents lblChemConsumptionUnitSMBS As lsLabel
    Private WithEvents tbChemConsumptionSMBS As TorroNex.imsTextBox
    Private WithEvents tbChemSolutionCostSMBSPass1 As TorroNex.imsTextBox
    Private WithEvents LsLabel40 As lsLabel
    Private WithEvents Panel12 As System.Windows.Forms.Panel
    Private WithEvents LsLabel44 As lsLabel
    Private WithEvents TableLayoutPanel34 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents tbChemSumPass1PermeateAcreFt As TorroNex.imsTextBox
    Private WithEvents lblDollerMillionM3 As lsLabel
    Private WithEvents LsLabel21 As lsLabel
    Private WithEvents lblChem_Sum_Pass2Text As lsLabel
    Private WithEvents lblChem_Sum_PermeateText As lsLabel
    Private WithEvents lblDollerMillionUSgal As lsLabel
    Private WithEvents lblDollerMillionLitres As lsLabel
    Private WithEvents lblDollerKgal As lsLabel
    Private WithEvents lblDollerM3 As lsLabel
    Private WithEvents tbChemSumPass2PermeateMillionLitres As TorroNex.imsTextBox
    Private WithEvents tbChemSumPass2PermeateKGal As TorroNex.imsTextBox
    Private WithEvents tbChemSumPass2PermeateM3 As TorroNex.imsTextBox
    Private WithEvents tbChemSumPass1PermeateM3 As TorroNex.imsTextBox
    Private WithEvents tbChemSumPass1PermeateMillionLitres As TorroNex.imsTextBox
    Private WithEvents tbChemSumPass1PermeateKGal As TorroNex.imsTextBox
    Private WithEvents tbChemSumPass1PermeateMillionUSgal As TorroNex.imsTextBox
    Private WithEvents tbChemSumTotalProdM3 As TorroNex.imsTextBox
    Private WithEvents tbChemSumTotalProdKGal As TorroNex.imsTextBox
    Private WithEvents tbChemSumTotalProdMillionLitres As TorroNex.imsTextBox
    Private WithEvents tbChemSumTotalProdMillionUSgal As TorroNex.imsTextBox
    Private WithEvents LsLabel1 As lsLabel
    Private WithEvents LsLabel18 As lsLabel
    Private WithEvents LsLabel11 As lsLabel
    Private WithEvents lblDollerAcreFt As lsLabel
    Private WithEvents tbChemSumPass2PermeateMillionUSgal As TorroNex.imsTextBox
    Private WithEvents tbChemSumPass1PermeateMillionM3 As TorroNex.imsTextBox
    Private WithEvents tbChemSumPass2PermeateMillionM3 As TorroNex.imsTextBox
    Private WithEvents tbChemSumTotalProdMillionM3 As TorroNex.imsTextBox
    Private WithEvents tbChemSumPass2PermeateAcreFt As TorroNex.imsTextBox
    Private WithEvents tbChemSumTotalProdAcreFt As TorroNex.imsTextBox
    Private WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Private WithEvents clsPlantAnionBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents clsPlantCationBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents clsAnalysisSaveAnions As System.Windows.Forms.BindingSource
    Private WithEvents clsAnalysisSaveCations As System.Windows.Forms.BindingSource
    Private WithEvents rbAS_Print As System.Windows.Forms.CheckBox
    Private WithEvents rbAS_Save As System.Windows.Forms.CheckBox
    Private WithEvents rbASApply As System.Windows.Forms.CheckBox
    Private WithEvents TableLayoutPanel36 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbAnalysisSaveAs_anx As System.Windows.Forms.CheckBox
    Private WithEvents rbAnalysisSave_anx As System.Windows.Forms.CheckBox
    Private WithEvents rbOpenAnalysis As System.Windows.Forms.CheckBox
    Private WithEvents TableLayoutPanel29 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents ImsTextBox65 As TorroNex.imsTextBox
    Private WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    Private WithEvents ImsTextBox66 As TorroNex.imsTextBox
    Private WithEvents Label212 As lsLabel
    Private WithEvents Label213 As lsLabel
    Private WithEvents Label214 As lsLabel
    Private WithEvents Label215 As lsLabel
    Private WithEvents Label216 As lsLabel
    Private WithEvents Label217 As lsLabel
    Private WithEvents Label218 As lsLabel
    Private WithEvents ImsTextBox67 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox68 As TorroNex.imsTextBox
    Private WithEvents Label219 As lsLabel
    Private WithEvents Label220 As lsLabel
    Private WithEvents Label221 As lsLabel
    Private WithEvents ImsTextBox69 As TorroNex.imsTextBox
    Private WithEvents ImsTextBox70 As TorroNex.imsTextBox
    Private WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Private WithEvents CutToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents CopyToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents PasteToolStripButton As System.Windows.Forms.ToolStripButton
    Private WithEvents toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents lblAnaTemp As lsLabel
    Private WithEvents lblCalculatedby2 As lsLabel
    Private WithEvents mspWaterTypes As System.Windows.Forms.MenuStrip
    Private WithEvents WaterTypesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents BrackishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents WellToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents SoftendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents NotSoftendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents SurfaceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ConventionalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MFUFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents SeaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents WellToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ConventionalToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents SurfaceToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ConventionalToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MFUFToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents WasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ConventionalToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MFUFToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents RoPermeateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents ImageList1 As System.Windows.Forms.ImageList
    Private WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Private WithEvents tsslAnalysisFileName As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslDesignFilename As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tsslVersion As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslRunningStatus As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslblPelderix As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslAnalysisFiles As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tsslDesignFiles As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Private WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Private WithEvents Label15 As lsLabel
    Friend WithEvents tbCalculatedby2 As System.Windows.Forms.TextBox
    Private WithEvents lblProjectName As lsLabel
    Friend WithEvents tbProjectName2 As System.Windows.Forms.TextBox
    Private WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Private WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private WithEvents Panel15 As System.Windows.Forms.Panel
    Private WithEvents lblDateText As lsLabel
    Friend WithEvents lblDateActual As lsLabel
    Private WithEvents lblPTROPermeate As lsLabel
    Friend WithEvents lblTempUnits As lsLabel
    Friend WithEvents tbTemp As TorroNex.imsTextBox
    Private WithEvents ClsTemperatureBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents Label16 As lsLabel
    Private WithEvents ClsTemperatureBindingSource1 As System.Windows.Forms.BindingSource
    Private WithEvents ClsSaturationsBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents Timer1 As System.Windows.Forms.Timer
    Private WithEvents Timer2 As System.Windows.Forms.Timer
    Private WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Private WithEvents Panel16 As System.Windows.Forms.Panel
    Private WithEvents pnlRibbon As System.Windows.Forms.Panel
    Private WithEvents pbHIcon As System.Windows.Forms.PictureBox
    Private WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Private WithEvents rbIMSDOptions As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents rbIMSDSetup As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents rbIMSDExit As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents Panel26 As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel31 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbtOptions As System.Windows.Forms.CheckBox
    Private WithEvents rbtHelp As System.Windows.Forms.CheckBox
    Friend WithEvents rbtPostTreatment As System.Windows.Forms.CheckBox
    Friend WithEvents rbtCalculation As System.Windows.Forms.CheckBox
    Friend WithEvents rbtDesign As System.Windows.Forms.CheckBox
    Friend WithEvents rbtAnalysis As System.Windows.Forms.CheckBox
    Private WithEvents TableLayoutPanel28 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label131 As System.Windows.Forms.Label

    Private WithEvents tlpPanelDesignFile As System.Windows.Forms.TableLayoutPanel
    Private WithEvents TableLayoutPanel46 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbmiOpen As System.Windows.Forms.CheckBox
    Private WithEvents rbmiNew As System.Windows.Forms.CheckBox
    Private WithEvents rbmiSaveAs As System.Windows.Forms.CheckBox
    Private WithEvents TableLayoutPanel47 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbmiSave As System.Windows.Forms.CheckBox
    Private WithEvents PictureBox50 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox61 As System.Windows.Forms.PictureBox
    Private WithEvents Panel25 As System.Windows.Forms.Panel
    Private WithEvents TableLayoutPanel33 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbHelpAbout As System.Windows.Forms.CheckBox
    Private WithEvents rbRODesign2 As System.Windows.Forms.CheckBox
    Private WithEvents rbOnlineHelp As System.Windows.Forms.CheckBox
    Private WithEvents rbDesignGuidelines As System.Windows.Forms.CheckBox
    Private WithEvents TabControl2 As System.Windows.Forms.TabControl
    Private WithEvents tpAnalysisRibbon As System.Windows.Forms.TabPage
    Private WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label97 As System.Windows.Forms.Label
    Private WithEvents tlpPanelAnalysisSave As System.Windows.Forms.TableLayoutPanel
    Private WithEvents TableLayoutPanel35 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbResetAnalysis As System.Windows.Forms.CheckBox
    Private WithEvents rbAnaPrint As System.Windows.Forms.CheckBox
    Private WithEvents PictureBox94 As System.Windows.Forms.PictureBox
    Private WithEvents rbpAnalysisSave As System.Windows.Forms.Label
    Private WithEvents tlpPanelAnalysisOptions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rbPlantData As System.Windows.Forms.CheckBox
    Friend WithEvents rbCustomIon As System.Windows.Forms.CheckBox
    Friend WithEvents rbMultipleAnalysis As System.Windows.Forms.CheckBox
    Private WithEvents PictureBox95 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox19 As System.Windows.Forms.PictureBox
    Private WithEvents rbpAnaOptions As System.Windows.Forms.Label
    Private WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    Private WithEvents rbAna_StandardCalculator As System.Windows.Forms.CheckBox
    Private WithEvents tpDesignRibbon As System.Windows.Forms.TabPage
    Private WithEvents TableLayoutPanel39 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents Label82 As System.Windows.Forms.Label
    Private WithEvents PictureBox25 As System.Windows.Forms.PictureBox
    Private WithEvents tlpPanelDesignTwoPass As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbTwoPass As System.Windows.Forms.CheckBox
    Friend WithEvents rbPartialPass2 As System.Windows.Forms.CheckBox
    Friend WithEvents rbSplitPartial As System.Windows.Forms.CheckBox
    Private WithEvents Tools As System.Windows.Forms.Label
    Private WithEvents PictureBox33 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox23 As System.Windows.Forms.PictureBox
    Private WithEvents tlpPanelDesignActions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFlowDiagramSetup As System.Windows.Forms.Button
    Private WithEvents btnPrintSetup As System.Windows.Forms.Button
    Friend WithEvents rbFlowDiagram As System.Windows.Forms.Button
    Private WithEvents rbDesignPrint As System.Windows.Forms.Button
    Private WithEvents rbRun As System.Windows.Forms.Button
    Friend WithEvents rbFloatDiagram As System.Windows.Forms.CheckBox
    Friend WithEvents rbSummaryCalc As System.Windows.Forms.CheckBox
    Private WithEvents tlpPanelDesignOptions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rbConcRec As System.Windows.Forms.CheckBox
    Private WithEvents rbPerThrott As System.Windows.Forms.CheckBox
    Friend WithEvents rbPerBlend As System.Windows.Forms.CheckBox
    Friend WithEvents rbManual As System.Windows.Forms.CheckBox
    Friend WithEvents rbERD As System.Windows.Forms.CheckBox
    Friend WithEvents rbHybrid As System.Windows.Forms.CheckBox
    Private WithEvents rbpSplitPartial As System.Windows.Forms.Label
    Private WithEvents PictureBox22 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox21 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox43 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox42 As System.Windows.Forms.PictureBox
    Private WithEvents tlpPanelDesignTools As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbtTools As System.Windows.Forms.Button
    Private WithEvents ContextMenuStrip2 As System.Windows.Forms.ContextMenuStrip
    Private WithEvents chkInterPassPump As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkInputRawWaterFlow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkPermeateToService As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents chkCenterPort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkStage2bypass As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents rbStandardCalculator As System.Windows.Forms.CheckBox
    Private WithEvents PictureBox34 As System.Windows.Forms.PictureBox
    Private WithEvents rbpDesignOptions As System.Windows.Forms.Label
    Private WithEvents rbpDesignActions As System.Windows.Forms.Label
    Private WithEvents tpCalculationRibbon As System.Windows.Forms.TabPage
    Private WithEvents TableLayoutPanel50 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents PictureBox97 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox96 As System.Windows.Forms.PictureBox
    Private WithEvents RibbonPanel1 As System.Windows.Forms.Label
    Private WithEvents tlpPanelCalculationOptions As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbCalculationPrint As System.Windows.Forms.CheckBox
    Private WithEvents TableLayoutPanel37 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbCalculationSelectCurrency As System.Windows.Forms.ComboBox
    Private WithEvents LsLabel29 As lsLabel
    Private WithEvents rbDefaultValues As System.Windows.Forms.CheckBox
    Private WithEvents PictureBox64 As System.Windows.Forms.PictureBox
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents tlpPanelCalculations As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbChemicalRequirement As System.Windows.Forms.CheckBox
    Private WithEvents rbCost As System.Windows.Forms.CheckBox
    Private WithEvents rbPwrReq As System.Windows.Forms.CheckBox
    Private WithEvents PictureBox70 As System.Windows.Forms.PictureBox
    Private WithEvents Label71 As System.Windows.Forms.Label
    Private WithEvents Label98 As System.Windows.Forms.Label
    Private WithEvents tpPostTreatmentRibbon As System.Windows.Forms.TabPage
    Private WithEvents TableLayoutPanel55 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents PictureBox103 As System.Windows.Forms.PictureBox
    Private WithEvents tlpPanelPostTreatmentOptions As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbDegasser As System.Windows.Forms.CheckBox
    Private WithEvents rbTreatRestore As System.Windows.Forms.CheckBox
    Private WithEvents rbTreatPrint As System.Windows.Forms.CheckBox
    Private WithEvents rbSave_PostTreatment As System.Windows.Forms.CheckBox
    Private WithEvents rbpTreatmentOptions As System.Windows.Forms.Label
    Private WithEvents PictureBox71 As System.Windows.Forms.PictureBox
    Private WithEvents Label23 As System.Windows.Forms.Label
    Private WithEvents tpHelpRibbon As System.Windows.Forms.TabPage
    Private WithEvents TableLayoutPanel58 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbpHlpRegistration As System.Windows.Forms.Label
    Private WithEvents TableLayoutPanel61 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbHelp As System.Windows.Forms.CheckBox
    Private WithEvents rbWebsite As System.Windows.Forms.CheckBox
    Private WithEvents rbAbout As System.Windows.Forms.CheckBox
    Private WithEvents rbpHelpOptions As System.Windows.Forms.Label
    Private WithEvents PictureBox101 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox102 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox75 As System.Windows.Forms.PictureBox
    Private WithEvents PictureBox77 As System.Windows.Forms.PictureBox
    Private WithEvents TableLayoutPanel59 As System.Windows.Forms.TableLayoutPanel
    Private WithEvents rbRegistration As System.Windows.Forms.CheckBox
    Private WithEvents Label10 As System.Windows.Forms.Label
    Private WithEvents Label111 As System.Windows.Forms.Label

End Class
