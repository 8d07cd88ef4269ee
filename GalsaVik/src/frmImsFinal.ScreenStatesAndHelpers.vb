Imports ImsdObjects
Imports ImsdDatabase

Partial Public Class frmImsFinal
    Inherits frmBaseForms

#Region "Declarations"
    ''' <summary>
    ''' Report and flow diagram titles, built by OnePassTitles and TwoPassTitles.
    ''' </summary>
    Public Title As String = ""
    Public TwoPassTitle As String = ""
    ''' <summary>
    ''' Set by the post-treatment degasser option; the diagrams and reports draw the degasser.
    ''' </summary>
    Public bflag_Degasser As Boolean = False
    ''' <summary>
    ''' Share of the pass 1 permeate that feeds pass 2, in %, as ShowPercentagePass1PermeateGoingToPass2Feed shows it.
    ''' </summary>
    Public PercentagePass1PermeateGoingToPass2Feed As Single = 0
    ''' <summary>
    ''' The fouling factors (0.35 to 1) GetFluxLoss and the fouling factor boxes last worked out;
    ''' GetDesignObject stores them in the passes.
    ''' </summary>
    Private Org_foulingFactorValue1 As Single = 1
    Private Org_foulingFactorValue2 As Single = 1
    Private bAnaPHEqualToDesingPH As Boolean = False
    Private Retrieving As Boolean = False
    Private mnucnt As Integer = 0
    Private wterType As String = ""
    Private tmpwatertypeindex As Integer = 0
    ''' <summary>
    ''' Ion imbalance in % that IsDifference last found.
    ''' </summary>
    Private DiffValue As Single = 0
#End Region

#Region "Messages and titles"
    ''' <summary>
    ''' Message box whose text and title are looked up as language keys.
    ''' </summary>
    Public Sub ShowErrorMessage(ByVal _ErrMsg As String, ByRef mbs As MsgBoxStyle, ByVal _ErrTitle As String)
        MsgBox(gLanguage.GetValue(LangSelected, _ErrMsg), mbs, gLanguage.GetValue(LangSelected, _ErrTitle))
    End Sub

    Public Sub Message_PostTreatmentH2SO4_HCL_Disabled_WhenHC3_LessThanOne()
        nudH2SO4_5.Value = 0
        nudHCl_6.Value = 0
        nudH2SO4_5.Enabled = False
        nudHCl_6.Enabled = False
        ShowErrorMessage("H2SO4 and HCl dosing are disabled because HCO3 is less than 1 mg/l.", MsgBoxStyle.Information, "Post Treatment")
    End Sub

    ''' <summary>
    ''' The blending flow in the design is read in the permeate flow unit.
    ''' </summary>
    Public ReadOnly Property tmpBlendFlowUnit As String
        Get
            Return cmbPermeateFlow.Text
        End Get
    End Property

    ''' <summary>
    ''' Major.minor of the program, as the start page and the prints give it; the status bar adds
    ''' the data version.
    ''' </summary>
    Public ReadOnly Property RevAppProdVersionfinal As String
        Get
            Return My.Application.Info.Version.ToString(2)
        End Get
    End Property

    Public ReadOnly Property ScreenResolutionForScreen As String
        Get
            Return Screen.PrimaryScreen.Bounds.Width & " x " & Screen.PrimaryScreen.Bounds.Height
        End Get
    End Property

    ''' <summary>
    ''' The options dialog calls this once it has stored its choice, before it sets the globals.
    ''' </summary>
    Public Sub ShowHideTooltip()
        ToolTip1.Active = CBool(gSysdata.GetData("TOOL_TIP_ACTUAL_VALUE", CStr(True)))
    End Sub
#End Region

#Region "Screen states"
    ''' <summary>
    ''' The project header (name, calculated by, temperature, water type) is edited on the analysis
    ''' and design screens only.
    ''' </summary>
    Public Sub HeaderEnable()
        HeaderEnableDisable(True)
    End Sub

    Public Sub HeaderDisable()
        HeaderEnableDisable(False)
    End Sub

    Private Sub HeaderEnableDisable(ByVal bEnable As Boolean)
        tbProjectName2.Enabled = bEnable
        tbCalculatedby2.Enabled = bEnable
        tbTemp.Enabled = bEnable And Not rbMultipleAnalysis.Checked
        mspWaterTypes.Enabled = bEnable
    End Sub

    ''' <summary>
    ''' The ion inputs other than Na and Cl; a custom ion box only while its ion is chosen.
    ''' </summary>
    Public Sub CationsAnionsEnable()
        CationsAnionsEnableDisable(True)
    End Sub

    Public Sub CationsAnionsDisable()
        CationsAnionsEnableDisable(False)
    End Sub

    Private Sub CationsAnionsEnableDisable(ByVal bEnable As Boolean)
        For Each tb As Control In {tbCaPpm, tbCaPpmCaCO3, tbMgPpm, tbMgPpmCaCO3, tbKPpm, tbKPpmCaCO3, tbNH4Ppm, tbNH4PpmCaCO3, tbBaPpm, tbBaPpmCaCO3, tbSrPpm, tbSrPpmCaCO3,
                                   tbSO4Ppm, tbSO4PpmCaCO3, tbFPpm, tbFPpmCaCO3, tbNO3Ppm, tbNO3PpmCaCO3, tbPO4Ppm, tbPO4PpmCaCO3, tbSiO2Ppm, tbBPpm}
            tb.Enabled = bEnable
        Next
        Dim custom As New Dictionary(Of ComboBox, Control()) From {
            {cmbCation1, {tbCIon1Ppm, tbCIon1PpmCaCO3}}, {cmbCation2, {tbCIon2Ppm, tbCIon2PpmCaCO3}}, {cmbCation3, {tbCIon3Ppm, tbCIon3PpmCaCO3}},
            {cmbAnion1, {tbAnCIon1Ppm, tbAnCIon1PpmCaCO3}}, {cmbAnion2, {tbAnCIon2Ppm, tbAnCIon2PpmCaCO3}}}
        For Each pair In custom
            For Each tb As Control In pair.Value
                tb.Enabled = bEnable And pair.Key.Text <> ""
            Next
        Next
    End Sub

    ''' <summary>
    ''' TDS and conductivity can be typed (and the ions worked back from them as NaCl) while the
    ''' analysis holds no ions but Na, Cl and the carbonate species, or once one of them was typed.
    ''' </summary>
    Public Sub TDSEnableDisable()
        If m_Inputs Is Nothing Then Exit Sub
        Dim bOnlyNaCl As Boolean = True
        For i As Integer = 0 To ION_CONST_B
            If Not {ION_CONST_Na, ION_CONST_Cl, ION_CONST_HCO3, ION_CONST_CO3, ION_CONST_H, ION_CONST_OH}.Contains(i) And m_Inputs.Ion(i) <> 0 Then bOnlyNaCl = False
        Next
        Dim bEnable As Boolean = Not rbMultipleAnalysis.Checked And (bOnlyNaCl Or bInputInTDSTextBox Or bInputInEcondTextBox)
        tbCalculatedTDS.Enabled = bEnable
        tbEcond.Enabled = bEnable
    End Sub

    ''' <summary>
    ''' Marks the projection out of date: results hidden and the Run button back to "Run".
    ''' </summary>
    Public Sub CalculationResultVisibleFalse()
        ResultFalseOnAutobalancing(False)
    End Sub

    ''' <summary>
    ''' Sets the "Not a complete dataset" warning once an analysis has been entered.
    ''' </summary>
    Public Sub CompleteDataset()
        If m_Inputs Is Nothing Then Exit Sub
        bNotShow_Control = m_Inputs.Tds > 0
        AnalysisWarningBoxStatus(IsDifference(ValCations.Totals, ValAnions.Totals, 10))
    End Sub

    Public Sub WarningMessagePanelVisibility()
        WarningForInterPassPump()
        lblInterPassPumpHasbeenDisabled.Visible = bFlag_WarningForInterPassPump
        lblAntiscalentSupplier.Visible = False
    End Sub

    Public Sub ResetAntiscalentResults()
        tbChemConsumptionAntiscalent.Value = 0
    End Sub

    ''' <summary>
    ''' Back to the plain two-pass layout, without split partial or partial pass 2.
    ''' </summary>
    Public Sub BasicEnableDisable()
        SplitPartialANDPartialPass2VisibilityFalse()
        ShowPercentagePass1PermeateGoingToPass2Feed()
    End Sub

    ''' <summary>
    ''' A hybrid first stage (pass 1) lists the element of each position of its vessels, of up to
    ''' three types; it starts as the one element repeated. Leaving hybrid keeps the first of them.
    ''' </summary>
    Public Sub HybridEnableDisable()
        tbEleTypeStg1Pass1.IsHybrid = rbHybrid.Checked
        If rbHybrid.Checked AndAlso tbEleTypeStg1Pass1.ElementsList.Count = 1 Then
            For i As Integer = 2 To CInt(tbElementpVesselsPass1Stg1.Value)
                tbEleTypeStg1Pass1.ElementsList.Add(tbEleTypeStg1Pass1.ElementsList(0))
            Next
        ElseIf Not rbHybrid.Checked AndAlso tbEleTypeStg1Pass1.ElementsList.Count > 1 Then
            Dim first As clsElements = tbEleTypeStg1Pass1.ElementsList(0)
            tbEleTypeStg1Pass1.ElementsList.Clear()
            tbEleTypeStg1Pass1.ElementsList.Add(first)
            If first IsNot Nothing Then tbEleTypeStg1Pass1.Text = first.Ename
        End If
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' Custom ion pickers and boxes show only with custom ions on; turning them off clears them.
    ''' </summary>
    Public Sub CustomIonsEnableDisable()
        For Each ctl As Control In {cmbCation1, cmbCation2, cmbCation3, cmbAnion1, cmbAnion2, tbCIon1Ppm, tbCIon1PpmCaCO3, tbCIon2Ppm, tbCIon2PpmCaCO3,
                                    tbCIon3Ppm, tbCIon3PpmCaCO3, tbAnCIon1Ppm, tbAnCIon1PpmCaCO3, tbAnCIon2Ppm, tbAnCIon2PpmCaCO3}
            ctl.Visible = rbCustomIon.Checked
        Next
        If Not rbCustomIon.Checked Then
            For Each cmb As ComboBox In {cmbCation1, cmbCation2, cmbCation3, cmbAnion1, cmbAnion2}
                Dim ion As Integer = FindDynamicIon(cmb.Text)
                If ion >= 0 And m_Inputs IsNot Nothing Then m_Inputs.Ion(ion) = 0
                cmb.Text = ""
            Next
            ClsBaseCationsBindingSource.ResetBindings(False)
            ClsBaseAnionsBindingSource.ResetBindings(False)
        End If
        rbMultipleAnalysis.Enabled = Not rbCustomIon.Checked
        Autobalance()
    End Sub

    ''' <summary>
    ''' The multiple analysis panel shows with the option on; with it off the single analysis can be
    ''' edited again.
    ''' </summary>
    Public Sub MultipleDataEnableDisable()
        pnlMultipleAnalysis.Visible = rbMultipleAnalysis.Checked
        If rbMultipleAnalysis.Checked Then CationsAnionsDisable() Else CationsAnionsEnable()
        For Each ctl As Control In {tbNaPpm, tbNaPpmCaCO3, tbClPpm, tbClPpmCaCO3, tbTemp, tbAnaPH}
            ctl.Enabled = Not rbMultipleAnalysis.Checked
        Next
        rbCustomIon.Enabled = Not rbMultipleAnalysis.Checked
        TDSEnableDisable()
    End Sub

    Public Sub InterStagePipeLossVisibility(ByVal bVisible As Boolean)
        lblInterStagePipeLossDesign.Visible = bVisible
        tbInterStagePipeLossDesign.Visible = bVisible
        lblInterStagePipeLossUnitDesign.Visible = bVisible
        SystemGroupBoxVisibility()
    End Sub

    ''' <summary>
    ''' The system box holds the two-pass totals and the inter-stage pipe loss; it shows when either
    ''' applies.
    ''' </summary>
    Public Sub SystemGroupBoxVisibility()
        Dim bTwoPass As Boolean = gPassCount.PassCount = 2
        gbSystem.Visible = bTwoPass Or gShowInterStagePipeLossOnDesign
        lblTotProduct.Visible = bTwoPass
        tbTotalProduct.Visible = bTwoPass
        tbNumberTrainsCommonForPass.Visible = bTwoPass
    End Sub

    Public Sub Stage2BypassFlowVisibility(ByVal bVisible As Boolean)
        lblStage2BypassFlow.Visible = bVisible
        tbStage2BypassFlow.Visible = bVisible
        lblStage2BypassFlowUnit.Visible = bVisible
        lblStage2BypassFlowUnit.Text = cmbPermeateFlow.Text
    End Sub

    ''' <summary>
    ''' Leaving manual pumps hides the booster pressure boxes.
    ''' </summary>
    Public Sub PumpWithTurboBoostVisible()
        For Each tb As Control In {tbBoosterPrePass1stage2, tbBoosterPrePass1stage3, tbBoosterPrePass1stage4, tbBoosterPrePass1stage5, tbBoosterPrePass1stage6}
            tb.Visible = False
        Next
    End Sub

    ''' <summary>
    ''' Dose concentration limits of the commercial chemical: HCl up to 37 %, NaOH up to 50 %.
    ''' </summary>
    Public Sub ChemicalConcLimitDependingUponChemType()
        For Each pair In {Tuple.Create(cmbChemType1, nudChemConc1), Tuple.Create(cmbChemType2, nudChemConc2)}
            Dim max As Decimal = 100
            If pair.Item1.Text = "HCl" Then max = 37
            If pair.Item1.Text = "NaOH" Then max = 50
            If pair.Item2.Value > max Then pair.Item2.Value = max
            pair.Item2.Maximum = max
        Next
    End Sub

    ''' <summary>
    ''' Replaces the previous currency code in the cost labels with the one chosen for the
    ''' calculation; bSetup (currency from the setup dialog) also makes it the program's currency.
    ''' </summary>
    Public Sub SetCurrencyToCalculation(ByVal bSetup As Boolean)
        If cmbCalculationSelectCurrency.Text.Length < 3 Then Exit Sub
        Dim code As String = cmbCalculationSelectCurrency.Text.Substring(0, 3)
        Dim prev As String = If(PrevCurrencyCode = "", "$", PrevCurrencyCode)
        For Each lbl As Control In {lblMembraneCost, lblPowerCost, lblInvestment, lblSpecificInvestment, lblPT_SolutionCostUnit, lblHCl_SC_Unit, lblSMBS_SC_Unit,
                                    lblDollerMillionM3, lblDollerMillionUSgal, lblDollerMillionLitres, lblDollerKgal, lblDollerM3, lblDollerAcreFt, Label212,
                                    lblNaOH_SC_Unit, lblH2SO4_SC_Unit, lblNaOCl_SC_Unit, lblAntiscalent_SC_Unit, cmbCapitalCostUnit, Label11, Label17, Label18, Label19, Label20}
            lbl.Text = lbl.Text.Replace(prev, code)
        Next
        For Each cmb As ComboBox In {cmbAcidCost, cmbInhibitorCost}
            For i As Integer = 0 To cmb.Items.Count - 1
                cmb.Items(i) = cmb.Items(i).ToString.Replace(prev, code)
            Next
        Next
        If bSetup Then SelectedCurrencyCode = code
        PrevCurrencyCode = code
    End Sub
#End Region

#Region "Floating diagram"
    ''' <summary>
    ''' Shows the floating diagram again where the user keeps it open on the design screen;
    ''' bRefresh redraws it at once.
    ''' </summary>
    Public Sub ShowFloatDiagram(ByVal bRefresh As Boolean)
        If Not gAllowFloatingDiagram Or Not rbFloatDiagram.Checked Or Not rbtDesign.Checked Then Exit Sub
        FloatDiagramShow(False, False)
        If bRefresh Then DrawFloatingDiagram()
    End Sub

    Public Sub HideFloatDiagram()
        If gFloatDiagram IsNot Nothing AndAlso Not gFloatDiagram.IsDisposed Then gFloatDiagram.Hide()
    End Sub

    ''' <summary>
    ''' Shows the diagram owned by this window and lets the refresh timer redraw it.
    ''' </summary>
    Public Sub FloatDiagramShow(ByVal bIsExit As Boolean, ByVal bDontResize As Boolean)
        If gFloatDiagram Is Nothing OrElse gFloatDiagram.IsDisposed Then gFloatDiagram = New frmFloatingDiagram
        gFloatDiagram.refImsFinalForm = Me
        gFloatDiagram.IsExit = bIsExit
        gFloatDiagram.bDontResize = bDontResize
        If gFloatDiagram.Owner Is Nothing Then AddOwnedForm(gFloatDiagram)
        gFloatDiagram.Show()
        tmrRefreshFloatDia.Enabled = True
    End Sub

    ''' <summary>
    ''' Redraws the floating diagram from the current design.
    ''' </summary>
    Public Sub DrawFloatingDiagram()
        With gFloatDiagram
            .refImsFinalForm = Me
            .LoadNew()
            .SetFlagsForFeatures()
            .DrawPass1FlowDiagram()
            If gPassCount.PassCount = 2 Then .DrawPass2FlowDiagram()
            .RenumberingTotheNumberControl()
        End With
    End Sub

    ''' <summary>
    ''' Saves the diagram's picture, which the design report prints.
    ''' </summary>
    Public Sub LoadFloatDiagram()
        gFloatDiagram.SavePanel(False)
    End Sub

    ''' <summary>
    ''' Prepares the flow diagram form for drawing; bClear empties its panel first.
    ''' </summary>
    Public Sub FlowDiagramDisplay(ByVal bClear As Boolean)
        pnl = f_FlowDiagram.Panel1
        If bClear Then f_FlowDiagram.LoadNew()
        f_FlowDiagram.SetFlagsForFeatures()
    End Sub
#End Region

#Region "Analysis"
    ''' <summary>
    ''' True when the two totals differ by more than Percent of the larger; the difference is kept
    ''' in DiffValue.
    ''' </summary>
    Public Function IsDifference(ByVal Totals1 As Single, ByVal Totals2 As Single, ByVal Percent As Single) As Boolean
        Dim larger As Single = Math.Max(Totals1, Totals2)
        DiffValue = If(larger = 0, 0, Math.Abs(Totals1 - Totals2) / larger * 100)
        Return DiffValue > Percent
    End Function

    ''' <summary>
    ''' Rebuilds the ions as NaCl from a typed TDS or conductivity.
    ''' </summary>
    Public Sub BackCalculationBalance()
        If bInputInTDSTextBox Then
            m_Inputs.SetTds(CSng(tbCalculatedTDS.Value))
        ElseIf bInputInEcondTextBox Then
            m_Inputs.SetEconductivity(CSng(tbEcond.Value))
        End If
        ClsBaseCationsBindingSource.ResetBindings(False)
        ClsBaseAnionsBindingSource.ResetBindings(False)
    End Sub

    ''' <summary>
    ''' Works out CO3, CO2, alkalinity and acidity from the HCO3 and pH of the analysis and shows
    ''' them. Sender is the box that changed.
    ''' </summary>
    Public Sub CalculateAlklinityCO3HCO3(ByVal sender As Object, ByVal iFlag As Integer)
        If m_Inputs Is Nothing Then Exit Sub
        m_Inputs.PH = CSng(tbAnaPH.Value)
        Dim data As New IMSD2.ClsModuleData
        data.pH = m_Inputs.PH
        data.Temp = m_Inputs.Temperature.Celsius
        data.TDS = m_Inputs.Tds
        data.Boron = m_Inputs.Ion(ION_CONST_B)
        data.HCO3 = m_Inputs.Ion(ION_CONST_HCO3)
        data.IonicStrength = m_Inputs.IonicStrength
        Dim water As IMSD2.WaterType = IMSD2.WaterType.BrackishWater
        If m_Inputs.Tds > 15000 And tmpwatertype1 IsNot Nothing AndAlso tmpwatertype1.StartsWith("Sea") Then water = IMSD2.WaterType.SeaWater
        Dim result As IMSD2.ClsModuleData = New IMSD2.ClsCalc().Calculate(IMSD2.OperationType.HCO3Alk, water, data)
        m_Inputs.Ion(ION_CONST_CO3) = result.CO3_2
        m_Inputs.Co2 = result.CO2_2
        m_Inputs.Alkalinity = result.Alkalinity
        m_Inputs.Acidity = result.Acidity
        tbCo2.Value = m_Inputs.Co2
        ClsBaseCationsBindingSource.ResetBindings(False)
        ClsBaseAnionsBindingSource.ResetBindings(False)
        AlkalinityOrAcidity(m_Inputs)
    End Sub

    ''' <summary>
    ''' A blank analysis: no ions but the default HCO3, pH 7 and 25 °C (77 °F).
    ''' </summary>
    Public Sub MakeAnalysisDataBlank()
        Dim blank As New clsSegment(ImsdData)
        blank.Ion(ION_CONST_HCO3) = tmpDefaultHco3ppm
        blank.PH = 7
        blank.Temperature.Celsius = 25
        bInputInTDSTextBox = False
        bInputInEcondTextBox = False
        SetAnalysisInputs(blank)
        For Each cmb As ComboBox In {cmbCation1, cmbCation2, cmbCation3, cmbAnion1, cmbAnion2}
            cmb.Text = ""
        Next
        Autobalance()
        TDSEnableDisable()
    End Sub

    ''' <summary>
    ''' Shows an analysis read from a file (.anx or the analysis of a design): its project data,
    ''' units, water type, custom ions and ions.
    ''' </summary>
    Public Sub MultipleAnaxFiles(ByVal analysis As clsAnalysis)
        With analysis
            If .ProjectName <> "" Then tbProjectName2.Text = .ProjectName
            If .CreatedBy <> "" Then tbCalculatedby2.Text = .CreatedBy
            lblTempUnits.Text = .TemperatureUnit
            lblOsmoPressureUnit.Text = .OsmoticPressureUnit
            m_AnlysisOption.CopyData(.AnalysisOptions)
            ' The file's ions stand until its own TDS/conductivity flags are set below, not the ones
            ' of a TDS typed before (Autobalance would rebuild the ions from that TDS box).
            bInputInTDSTextBox = False
            bInputInEcondTextBox = False
            SetAnalysisInputs(.Inputs)
            ' The totals show in the file's unit: the unit label's click shows the boxes of that unit too.
            If lblCationTotalUnit.Text <> .CationTotalUnit Then lblCationTotalUnit_Click(lblCationTotalUnit, EventArgs.Empty)
            InitializeCustomCations(cmbCation1)
            InitializeCustomCations(cmbCation2)
            InitializeCustomCations(cmbCation3)
            InitializeCustomAnion(cmbAnion1)
            InitializeCustomAnion(cmbAnion2)
            cmbCation1.Text = .CustomCation1
            cmbCation2.Text = .CustomCation2
            cmbCation3.Text = .CustomCation3
            cmbAnion1.Text = .CustomAnion1
            cmbAnion2.Text = .CustomAnion2
            rbCustomIon.Checked = .AnalysisOptions.CustomIons Or (.CustomCation1 & .CustomCation2 & .CustomCation3 & .CustomAnion1 & .CustomAnion2) <> ""
            CustomIonsEnableDisable()
            bInputInTDSTextBox = .bIsBackcalculationTDS
            bInputInEcondTextBox = .bIsBackcalculationEcond
            lblWaterType = If(.WaterType <> "", .WaterType, New clsWaterTypes().SetWaterTypeString(.WaterTypeIndex))
        End With
        WaterTypeCode()
        Autobalance()
        TDSEnableDisable()
    End Sub

    ''' <summary>
    ''' Makes inputs the analysis of the screen: the ion boxes bind to it, pH and temperature show
    ''' its values.
    ''' </summary>
    Private Sub SetAnalysisInputs(ByVal inputs As clsImsdPoint)
        m_Inputs = New clsSegment(ImsdData)
        m_Inputs.CopyData(inputs)
        ' Set first: the ion boxes' TextChanged autobalance reads pH and temperature back.
        tbAnaPH.Value = m_Inputs.PH
        tbTemp.Value = If(lblTempUnits.Text.Contains("C"), m_Inputs.Temperature.Celsius, m_Inputs.Temperature.Farenheit)
        ValCations = New clsBaseCations(m_Inputs)
        ValAnions = New clsBaseAnions(m_Inputs)
        tbAnaPH.Value = m_Inputs.PH
        tbTemp.Value = If(lblTempUnits.Text.Contains("C"), m_Inputs.Temperature.Celsius, m_Inputs.Temperature.Farenheit)
        tbCo2.Value = m_Inputs.Co2
        ClsSegmentBindingSource.DataSource = m_Inputs
        ClsBaseCationsBindingSource.DataSource = ValCations
        ClsBaseAnionsBindingSource.DataSource = ValAnions
    End Sub

    ''' <summary>
    ''' With multiple analysis on, the feed becomes the blend of the ticked analyses at their flows.
    ''' False, after a message, when a ticked analysis cannot be read or has no flow.
    ''' </summary>
    Public Function AddAnalysis() As Boolean
        If Not rbMultipleAnalysis.Checked Then Return True
        Dim blend As New clsStream(ImsdData)
        Try
            For Each row As DataGridViewRow In DataGridView1.Rows
                If Not CBool(If(row.Cells(0).Value, False)) Then Continue For
                Dim anax As New clsAnalysisFile(ImsdData)
                anax.LoadFile(CStr(row.Cells(1).Value))
                anax.Analysis.Inputs.Flow.ValueInUnits(CStr(row.Cells(3).Value)) = CSng(Val(row.Cells(2).Value))
                If anax.Analysis.Inputs.Flow.Value(FlowUnits.GallonsPerDay) <= 0 Then Throw New ArgumentException(gLanguage.GetValue(LangSelected, "Flow of the analysis must be more than zero."))
                blend.AddStreams(anax.Analysis.Inputs, False, True)
            Next
        Catch ex As Exception
            ShowErrorMessage("Error: " & ex.Message, MsgBoxStyle.Critical, "Multiple Analysis")
            Return False
        End Try
        If blend.Flow.Value(FlowUnits.GallonsPerDay) > 0 Then
            SetAnalysisInputs(blend)
            Autobalance()
        End If
        Return True
    End Function

    ''' <summary>
    ''' False, after a message, when multiple analysis is on and no analysis is ticked.
    ''' </summary>
    Public Function MultipleAnalysisNotSelectedFile() As Boolean
        If Not rbMultipleAnalysis.Checked Then Return True
        For Each row As DataGridViewRow In DataGridView1.Rows
            If CBool(If(row.Cells(0).Value, False)) Then Return True
        Next
        ShowErrorMessage("Please select an analysis file.", MsgBoxStyle.Information, "Multiple Analysis")
        AnalysisScreenTabSelection()
        Return False
    End Function

    ''' <summary>
    ''' Name of a custom ion as the post-treatment bindings use it (e.g. "Cu" for CuPpm); Sign is
    ''' the charge sign an ion name may carry.
    ''' </summary>
    Public Function FindCustomIon(ByVal IonName As String, ByVal Sign As String) As String
        Return IonName.Replace(Sign, "")
    End Function

    Public Function GetWaterType(ByVal sWaterType As String) As WaterTypes
        Dim wt As New clsWaterTypes
        wt.SetWaterTypeValue(sWaterType)
        Return wt.WaterType
    End Function

    ''' <summary>
    ''' Sea water takes no caustic dosing beyond pH 9 (scaling); other waters the full range.
    ''' </summary>
    Public Sub SetSeaWaterPHLimit()
        Dim max As Double = If(tmpwatertype1 IsNot Nothing AndAlso tmpwatertype1.StartsWith("Sea "), 9, 13)
        tbDesPh1.Max = max
        tbDesPh2.Max = max
    End Sub
#End Region

#Region "Element age and flux decline"
    ''' <summary>
    ''' Element age limit: 10 years or 3650 days, as the age label reads.
    ''' </summary>
    Public Sub SetAgeLimit(ByVal tbAge As TorroNex.imsTextBox)
        tbAge.Min = 0
        tbAge.Max = If(lblYearsDays.Text = gLanguage.GetValue(LangSelected, "days"), 3650, 10)
    End Sub

    ''' <summary>
    ''' bSwitch turns the age unit between years and days, converting both ages; the limits follow.
    ''' </summary>
    Public Sub SetMembraneAgeUnit(ByVal bSwitch As Boolean)
        If bSwitch Then
            Dim toDays As Boolean = lblYearsDays.Text <> gLanguage.GetValue(LangSelected, "days")
            lblYearsDays.Text = gLanguage.GetValue(LangSelected, If(toDays, "days", "years"))
            Dim factor As Double = If(toDays, 365, 1 / 365)
            SetAgeLimit(tbElementAge1)
            SetAgeLimit(tbElementAge2)
            tbElementAge1.Value = tbElementAge1.Value * factor
            tbElementAge2.Value = tbElementAge2.Value * factor
        Else
            SetAgeLimit(tbElementAge1)
            SetAgeLimit(tbElementAge2)
        End If
    End Sub

    ''' <summary>
    ''' Age in years for the flux decline rules.
    ''' </summary>
    Private Function AgeInYears(ByVal Age As Single) As Single
        Return If(lblYearsDays.Text = gLanguage.GetValue(LangSelected, "days"), Age / 365, Age)
    End Function

    ''' <summary>
    ''' Part of the flux left after Age at FluxDecline %, as clsDesign.ArrayPbpSbp works it out: per
    ''' year linear, first year on the decaying curve.
    ''' </summary>
    Public Function FoulingFactor(ByVal FluxDecline As Single, ByVal Age As Single) As Single
        Age = AgeInYears(Age)
        If FluxDecline = 0 Or Age = 0 Then Return 1
        If lblFluxDeclineUnit.Text = FluxDeclineText Then Return 1 - FluxDecline / 100 * Age
        Return 1 - FluxDecline / 10 * FirstYearCurve(Age)
    End Function

    Private Function FirstYearCurve(ByVal Age As Single) As Single
        Return 1 - (0.852330634 - 0.0103 * Age + 0.15006 * Math.Exp(-Age))
    End Function

    ''' <summary>
    ''' The fouling box value for a flux decline and element age: the fouling factor, or the flux
    ''' loss in % as the label reads. It is also kept for the pass's design unless bCheckOnly.
    ''' </summary>
    Public Function GetFluxLoss(ByVal FluxDecline As Single, ByVal Age As Single, ByVal PassNo As Integer, Optional ByVal bCheckOnly As Boolean = False) As Single
        Dim ff As Single = FoulingFactor(FluxDecline, Age)
        If Not bCheckOnly Then
            If PassNo = 1 Then Org_foulingFactorValue1 = ff Else Org_foulingFactorValue2 = ff
        End If
        If lblFoulingFactor.Text = FluxLossText Then Return (1 - ff) * 100
        Return ff
    End Function

    ''' <summary>
    ''' The flux decline (%) that gives the fouling box value at Age; the reverse of GetFluxLoss.
    ''' </summary>
    Public Function GetFluxDecline(ByVal FoulingValue As Single, ByVal Age As Single) As Single
        Dim ff As Single = If(lblFoulingFactor.Text = FluxLossText, 1 - FoulingValue / 100, FoulingValue)
        Age = AgeInYears(Age)
        If Age = 0 Then Return 0
        If lblFluxDeclineUnit.Text = FluxDeclineText Then Return (1 - ff) * 100 / Age
        Return (1 - ff) * 10 / FirstYearCurve(Age)
    End Function
#End Region

#Region "Flows and flux"
    ''' <summary>
    ''' Average flux of a pass: permeate per train over the membrane area of its stages. With
    ''' bCheckWarnings the design warnings follow the new flux.
    ''' </summary>
    Public Sub reCalFlux(ByVal PassNo As Integer, ByVal bCheckWarnings As Boolean)
        Dim area As Single = 0
        Dim stages As Integer = CInt(If(PassNo = 1, nudStagesPass1.Value, nudStagesPass2.Value))
        For s As Integer = 1 To stages
            Dim ele As TorroNex.imsElementsTextBox = FindControl(If(PassNo = 1, "tbEleTypeStg" & s & "Pass1", "tbElementTypeStg" & s & "Pass2"))
            Dim vessels As Double = FindControl("tbVesselsPass" & PassNo & "Stg" & s).Value
            Dim perVessel As Double = FindControl("tbElementpVesselsPass" & PassNo & "Stg" & s).Value
            Dim elements = ele.ElementsList.Where(Function(el) el IsNot Nothing).ToList
            If elements.Count = 0 Then Continue For
            ' A hybrid stage lists each element of the vessel; otherwise one element stands for all.
            If ele.IsHybrid And elements.Count > 1 Then
                area += CSng(vessels * elements.Sum(Function(el) el.area))
            Else
                area += CSng(vessels * perVessel * elements(0).area)
            End If
        Next
        Dim flow As New clsFlow
        flow.ValueInUnits(cmbPermeateFlow.Text) = CSng(If(PassNo = 1, tbPermeateFlowPass1.Value, tbPermeateFlowPass2.Value))
        Dim flux As New clsFlux
        flux.Value(FluxUnits.gfd) = If(area = 0, 0, flow.Value(FlowUnits.GallonsPerDay) / area)
        If PassNo = 1 Then tbAverageFluxRate1.Value = flux.ValueInUnits(lblAvgFluxUnit.Text) Else tbAverageFluxRate2.Value = flux.ValueInUnits(lblAvgFluxUnit.Text)
        If bCheckWarnings Then WarningMessageVisibilityStatusBeforeRun()
    End Sub

    Private Function FindControl(ByVal Name As String) As Object
        Return Controls.Find(Name, True)(0)
    End Function

    ''' <summary>
    ''' Two-pass flows from the input that drives them: raw water, pass 2 permeate, total product
    ''' or pass 1 permeate. bRecovery: pass 2 recovery was changed, so pass 1 permeate keeps.
    ''' </summary>
    Public Sub FlowCalculationforTwoPass(ByVal bRecovery As Boolean)
        If gPassCount.PassCount <> 2 Then
            CalculatePass1TotalProductFlow()
        ElseIf tbTotalRawWaterFlow.IsPrimary And tbTotalRawWaterFlow.Visible Then
            CalculateTotalRawWaterFlow()
        ElseIf tbPermeateFlowPass2.IsPrimary And Not bRecovery Then
            CalculateOnPass2PermeateFlow()
        ElseIf tbTotalProduct.IsPrimary And Not bRecovery Then
            CalculateTotalPlantProductFlow()
        Else
            CalculatePass1TotalProductFlow()
        End If
        ShowPercentagePass1PermeateGoingToPass2Feed()
    End Sub

    ''' <summary>
    ''' From the pass 1 permeate: one pass gives the product (with blending); two passes feed pass 2
    ''' with what pass 1 sends on, as CalculateOnPass2PermeateFlow balances it the other way.
    ''' </summary>
    Public Sub CalculatePass1TotalProductFlow()
        Dim unit As String = cmbPermeateFlow.Text
        If gPassCount.PassCount <> 2 Then
            Dim total As New clsFlow
            total.ValueInUnits(unit) = CSng(tbPermeateFlowPass1.Value * tbTrainsCountPass1.Value)
            Dim blend As New clsFlow
            blend.ValueInUnits(cmbBlendingFlowUnit.Text) = CSng(tbBlendingFlow.Value)
            tbTotalProduct.Value = total.ValueInUnits(unit) + If(rbPerBlend.Checked, blend.ValueInUnits(unit), 0)
            Exit Sub
        End If
        ' Pass 1 permeate of all trains, less what goes to service and the split front flow or the
        ' part passing pass 2 by, feeds pass 2.
        Dim toPass2 As Double = tbPermeateFlowPass1.Value * tbTrainsCountPass1.Value - tbPass1PermeateToService.Value
        If rbSplitPartial.Checked Or rbPartialPass2.Checked Then toPass2 -= tbPartialPass2.Value
        Dim feed2 As Double = toPass2 / Math.Max(1, tbTrainsCountPass2.Value)
        tbPermeateFlowPass2.Value = feed2 * tbPermeateRecoveryPass2.Value / 100
        tbFeedFlow2.Value = feed2
        tbRejectFlow2.Value = feed2 - tbPermeateFlowPass2.Value
        If Not bRecirculationFlowCalculation And Not bFlag_RecFlow2ToPass1 Then tbRecFlow2.Value = tbRejectFlow2.Value
        tbTotalProduct.Value = tbPermeateFlowPass2.Value * tbTrainsCountPass2.Value + If(rbSplitPartial.Checked Or rbPartialPass2.Checked, tbPartialPass2.Value, 0)
    End Sub

    ''' <summary>
    ''' From the total product of a two-pass plant: pass 2 permeate per train, then the flows back
    ''' to the pass 1 permeate.
    ''' </summary>
    Public Sub CalculateTotalPlantProductFlow()
        Dim partialFlow As Double = If(rbSplitPartial.Checked Or rbPartialPass2.Checked, tbPartialPass2.Value, 0)
        tbPermeateFlowPass2.Value = (tbTotalProduct.Value - partialFlow) / Math.Max(1, tbTrainsCountPass2.Value)
        tbFeedFlow2.Value = If(tbPermeateRecoveryPass2.Value = 0, 0, tbPermeateFlowPass2.Value / tbPermeateRecoveryPass2.Value * 100)
        tbRejectFlow2.Value = tbFeedFlow2.Value - tbPermeateFlowPass2.Value
        If Not bRecirculationFlowCalculation And Not bFlag_RecFlow2ToPass1 Then tbRecFlow2.Value = tbRejectFlow2.Value
        tbPermeateFlowPass1.Value = (tbFeedFlow2.Value * tbTrainsCountPass2.Value + partialFlow + tbPass1PermeateToService.Value) / Math.Max(1, tbTrainsCountPass1.Value)
        tbFeedFlow1.Value = If(tbPermeateRecoveryPass1.Value = 0, 0, tbPermeateFlowPass1.Value / tbPermeateRecoveryPass1.Value * 100)
        tbRejectFlow1.Value = tbFeedFlow1.Value - tbPermeateFlowPass1.Value
    End Sub

    Public Sub ShowPercentagePass1PermeateGoingToPass2Feed()
        Dim bShow As Boolean = gPassCount.PassCount = 2 And (rbSplitPartial.Checked Or rbPartialPass2.Checked)
        Dim pass1 As Double = tbPermeateFlowPass1.Value * tbTrainsCountPass1.Value
        PercentagePass1PermeateGoingToPass2Feed = CSng(If(pass1 = 0, 0, tbFeedFlow2.Value * tbTrainsCountPass2.Value / pass1 * 100))
        tbPass1PercGoingToPass2Feed.Value = PercentagePass1PermeateGoingToPass2Feed
        tbPass1PercGoingToPass2Feed.Visible = bShow
        lblpass1permeategoingtopass2feed.Visible = bShow
    End Sub

    ''' <summary>
    ''' The split partial / partial pass 2 flow is the chosen % of the total product.
    ''' </summary>
    Public Sub ApplySplitPartialPercChange()
        tbPartialPass2.Value = tbTotalProduct.Value * nudPartialPass2.Value / 100
        FlowCalculationforTwoPass(False)
    End Sub

    ''' <summary>
    ''' The % of the total product that the typed split partial / partial pass 2 flow is.
    ''' </summary>
    Public Sub CalculatePartialPass2Percentage()
        If tbTotalProduct.Value = 0 Then Exit Sub
        nudPartialPass2.Value = tbPartialPass2.Value * 100 / tbTotalProduct.Value
    End Sub

    ''' <summary>
    ''' Split partial and partial pass 2 are offered with two passes where the options allow them;
    ''' the partial flow inputs show while one of them is chosen.
    ''' </summary>
    Public Sub ApplySplitPartialandPartialPass2()
        Dim bTwoPass As Boolean = gPassCount.PassCount = 2 And gLevel <> 5
        rbSplitPartial.Enabled = bTwoPass And gAllowSplitPartial
        rbPartialPass2.Enabled = bTwoPass And gAllowPartialPass2
        If Not rbSplitPartial.Enabled Then rbSplitPartial.Checked = False
        If Not rbPartialPass2.Enabled Then rbPartialPass2.Checked = False
        If rbSplitPartial.Checked Or rbPartialPass2.Checked Then
            lblPartialPass2.Text = If(rbSplitPartial.Checked, rbSplitPartial.Text, rbPartialPass2.Text)
            lblPartialPass2.Visible = True
            tbPartialPass2.Visible = True
            nudPartialPass2.Visible = True
            ShowPercentagePass1PermeateGoingToPass2Feed()
        Else
            SplitPartialANDPartialPass2VisibilityFalse()
        End If
        SystemGroupBoxVisibility()
    End Sub

    Public Sub SplitPartialANDPartialPass2VisibilityFalse()
        For Each ctl As Control In {lblPartialPass2, tbPartialPass2, nudPartialPass2, lblpass1permeategoingtopass2feed, tbPass1PercGoingToPass2Feed}
            ctl.Visible = False
        Next
        tbPartialPass2.Value = 0
    End Sub
#End Region

#Region "Design file"
    ''' <summary>
    ''' Writes the design, the analysis shown and any plant data to fname (.desx).
    ''' </summary>
    Public Sub SaveDesxFile(ByVal fname As String)
        Dim designFile As New clsDesignFile(ImsdData)
        designFile.Design = GetDesignObject(True)
        Dim anaxFile As New clsAnalysisFile(ImsdData)
        With anaxFile.Analysis
            .ProjectName = tbProjectName2.Text.Trim()
            .CreatedBy = tbCalculatedby2.Text.Trim()
            .CreatedOn = lblDateActual.Text
            .WaterType = lblWaterType
            .WaterTypeIndex = New clsWaterTypes().WaterTypeValue(tmpwatertype1)
            .TemperatureUnit = lblTempUnits.Text
            .OsmoticPressureUnit = lblOsmoPressureUnit.Text
            .CustomCation1 = cmbCation1.Text
            .CustomCation2 = cmbCation2.Text
            .CustomCation3 = cmbCation3.Text
            .CustomAnion1 = cmbAnion1.Text
            .CustomAnion2 = cmbAnion2.Text
            .CationTotalUnit = lblCationTotalUnit.Text
            .AnionTotalUnit = lblAnionTotalUnit.Text
            .bIsBackcalculationTDS = bInputInTDSTextBox
            .bIsBackcalculationEcond = bInputInEcondTextBox
            m_Inputs.PH = CSng(tbAnaPH.Value)
            .Inputs.CopyData(m_Inputs)
            .AnalysisOptions.CopyData(m_AnlysisOption)
        End With
        designFile.AnalysisFileList.Add(anaxFile)
        designFile.AnalysisCnt = designFile.AnalysisFileList.Count
        If ImsPlantData IsNot Nothing Then
            designFile.PlantDataFile = New clsPlantDataFile(ImsdData)
            designFile.PlantDataFile.PlantData = ImsPlantData
        End If
        designFile.SaveFile(fname)
        ' The copy a language change reloads from is no save of the user's design.
        If fname <> gLanaguageTranferFile Then saved = False
    End Sub

    ''' <summary>
    ''' The stage element boxes look elements up in ImsdData and open the element selection (left
    ''' click) and element information (right click) on their own pass and stage, which the
    ''' designer leaves at pass 1, stage 1 for every box.
    ''' </summary>
    Public Sub InitializeElementTextBox()
        Dim fSelection As New frmElementSelection
        Dim fInfo As New frmElementInfo
        For s As Integer = 1 To 6
            For Each box As TorroNex.imsElementsTextBox In {FindControl("tbEleTypeStg" & s & "Pass1"), FindControl("tbElementTypeStg" & s & "Pass2")}
                box.ImsdData = ImsdData
                box.StageNo = s
                box.PassNo = If(box.Name.EndsWith("Pass2"), 2, 1)
                box.frmLeft = fSelection
                box.frmRight = fInfo
            Next
        Next
    End Sub

    ''' <summary>
    ''' The checks a calculation run needs: with bCheckAnalysis the analysis guards, then the
    ''' recovery and design data of each pass.
    ''' </summary>
    Public Function CheckRunDataValidity(ByVal bCheckAnalysis As Boolean) As Boolean
        If bCheckAnalysis AndAlso Not (AddAnalysis() AndAlso MultipleAnalysisNotSelectedFile()) Then Return False
        If Not (RecoveryInRange(tbPermeateRecoveryPass1) AndAlso CheckDesignDatapass1()) Then Return False
        Return gPassCount.PassCount = 1 OrElse (RecoveryInRange(tbPermeateRecoveryPass2) AndAlso CheckDesignDatapass2())
    End Function

    ''' <summary>
    ''' A recovery above zero and within the box's limits; otherwise the box's own message.
    ''' </summary>
    Private Function RecoveryInRange(ByVal tbRecovery As TorroNex.imsTextBox) As Boolean
        If tbRecovery.Value > tbRecovery.Min And tbRecovery.Value <= tbRecovery.Max Then Return True
        ShowErrorMessage(If(tbRecovery.Value > tbRecovery.Max, tbRecovery.ErrorMessageMaximumValue & tbRecovery.Max, tbRecovery.ErrorMessageMinimumValue & tbRecovery.Min), MsgBoxStyle.Critical, "MelriTix")
        tbRecovery.Focus()
        Return False
    End Function

    ''' <summary>
    ''' Feed pressure alarm (psi) of the pass 1 lead element at the feed temperature: its maximum
    ''' feed pressure, which holds up to its maximum temperature (a warmer feed is reported through
    ''' bflag_HighPressTemp instead).
    ''' </summary>
    Public ReadOnly Property HighPressureAlarmAsFunctionOfTemperature As Single
        Get
            If tbEleTypeStg1Pass1.ElementsList.Count = 0 OrElse tbEleTypeStg1Pass1.ElementsList(0) Is Nothing Then Return 0
            Return tbEleTypeStg1Pass1.ElementsList(0).fp_max
        End Get
    End Property
#End Region

#Region "Power, chemicals and cost"
    ''' <summary>
    ''' Fills the power calculation from the design after the run and the efficiencies on screen,
    ''' and shows the pressures and flows it works with.
    ''' </summary>
    Public Sub PowerCalculationFields()
        If m_PowerCalc Is Nothing Then m_PowerCalc = New clsPowerCalculation
        With m_PowerCalc
            .p_design = m_Design
            .pwrFeedPressureMain = m_Design.Passes(0).FeedPressure
            ' The high-pressure pump carries stream 5: the feed with the recirculated concentrate, less
            ' what the pressure exchanger brings to pressure.
            .pwrPumpFeedFlowMain = ROStreams(5).Flow
            .pwrPermeateFlowMain = m_Design.Passes(0).PermeateFlow
            .pwrRecoveryRatioMain = m_Design.Passes(0).PermeateRecoveryPercentage
            .pwrPumpEfficiencyMain = CSng(tbPwrPumpEfficiencyMain.Value)
            .pwrMotorEfficiencyMain = CSng(tbPwrMotorEfficiencyMain.Value)
            .pwrVFDEfficiencyMain = CSng(tbPwrVFDEfficiencyMain.Value)
            .pwrPumpFeedFlowERDBoost = m_Design.Passes(0).RejectFlow
            .pwrPumpEfficiencyERDBoost = CSng(tbPwrPumpEfficiencyErdBoost.Value)
            .pwrMotorEfficiencyERDBoost = CSng(tbPwrMotorEfficiencyERDBoost.Value)
            .pwrVFDEfficiencyERDBoost = CSng(tbPwrVFDEfficiencyERDBoost.Value)
            .pwrPumpEfficiencyBoosterStage1 = CSng(tbPwrPumpEfficiencyBoosterStage2.Value)
            .pwrPumpEfficiencyBoosterStage2 = CSng(tbPwrPumpEfficiencyBoosterStage3.Value)
            .pwrPumpEfficiencyBoosterStage3 = CSng(tbPwrPumpEfficiencyBoosterStage4.Value)
            .pwrPumpEfficiencyBoosterStage4 = CSng(tbPwrPumpEfficiencyBoosterStage5.Value)
            .pwrPumpEfficiencyBoosterStage5 = CSng(tbPwrPumpEfficiencyBoosterStage6.Value)
            .pwrMotorEfficiencyBoosterStage1 = CSng(tbPwrMotorEfficiencyBoosterstage2.Value)
            .pwrMotorEfficiencyBoosterStage2 = CSng(tbPwrMotorEfficiencyBoosterstage3.Value)
            .pwrMotorEfficiencyBoosterStage3 = CSng(tbPwrMotorEfficiencyBoosterstage4.Value)
            .pwrMotorEfficiencyBoosterStage4 = CSng(tbPwrMotorEfficiencyBoosterstage5.Value)
            .pwrMotorEfficiencyBoosterStage5 = CSng(tbPwrMotorEfficiencyBoosterstage6.Value)
            .pwrVFDEfficiencyBoosterStage1 = CSng(tbPwrVFDEfficiencyBoosterStage2.Value)
            .pwrVFDEfficiencyBoosterStage2 = CSng(tbPwrVFDEfficiencyBoosterStage3.Value)
            .pwrVFDEfficiencyBoosterStage3 = CSng(tbPwrVFDEfficiencyBoosterStage4.Value)
            .pwrVFDEfficiencyBoosterStage4 = CSng(tbPwrVFDEfficiencyBoosterStage5.Value)
            .pwrVFDEfficiencyBoosterStage5 = CSng(tbPwrVFDEfficiencyBoosterStage6.Value)
            ' A booster feeds the stage it stands before with that stage's feed flow (per tube).
            Dim boosterFlows() As clsFlow = {.pwrPumpFeedFlowBoosterStage1, .pwrPumpFeedFlowBoosterStage2, .pwrPumpFeedFlowBoosterStage3, .pwrPumpFeedFlowBoosterStage4, .pwrPumpFeedFlowBoosterStage5}
            For s As Integer = 1 To Math.Min(5, m_Design.Passes(0).StagesList.Count - 1)
                boosterFlows(s - 1).Value(FlowUnits.GallonsPerDay) = m_Design.Passes(0).StagesList(s).FeedFlow.Value(FlowUnits.GallonsPerDay) * m_Design.Passes(0).StagesList(s).TubesList.Count
            Next
            If m_Design.PassCount = 2 Then
                .pwrFeedPressurePass2 = m_Design.Passes(1).FeedPressure
                .pwrPumpFeedFlowPass2 = m_Design.Passes(1).FeedFlow
                .pwrPermeateFlowPass2 = m_Design.Passes(1).PermeateFlow
                .pwrRecoveryRatioPass2 = m_Design.Passes(1).PermeateRecoveryPercentage
                .pwrPumpEfficiencyPass2 = CSng(tbPwrPumpEfficiencyPass2.Value)
                .pwrMotorEfficiencyPass2 = CSng(tbPwrMotorEfficiencyPass2.Value)
                .pwrVFDEfficiencyPass2 = CSng(tbPwrVFDEfficiencyPass2.Value)
                ._TotalPlantProductFlow.ValueInUnits(lblTotProUnit.Text) = CSng(tbTotalProduct.Value)
            End If
            tbPwrFeedPressureMain.Value = .pwrFeedPressureMain.ValueInUnits(lblPwrFeedPressureUnit.Text)
            tbPwrPumpFeedFlowMain.Value = .pwrPumpFeedFlowMain.ValueInUnits(lblPwrPerFlowUnit.Text)
            lblPwrPumpFeedFlow.Text = lblPwrPerFlowUnit.Text
            tbPwrPermeateFlowMain.Value = .pwrPermeateFlowMain.ValueInUnits(lblPwrPerFlowUnit.Text)
            tbPwrRecoveryRatioMain.Value = .pwrRecoveryRatioMain
            If m_Design.PassCount = 2 Then
                tbPwrFeedPressurePass2.Value = .pwrFeedPressurePass2.ValueInUnits(lblPwrFeedPressureUnit.Text)
                tbPwrPumpFeedFlowPass2.Value = .pwrPumpFeedFlowPass2.ValueInUnits(lblPwrPerFlowUnit.Text)
                tbPwrPermeateFlowPass2.Value = .pwrPermeateFlowPass2.ValueInUnits(lblPwrPerFlowUnit.Text)
                tbPwrRecoveryRatioPass2.Value = .pwrRecoveryRatioPass2
            End If
        End With
    End Sub

    ''' <summary>
    ''' The power flow boxes show flows of any size in any unit.
    ''' </summary>
    Public Sub SetPowerReqFlowsMaxMin()
        For Each tb As TorroNex.imsTextBox In {tbPwrPumpFeedFlowMain, tbPwrPermeateFlowMain, tbPwrPumpFeedFlowPass2, tbPwrPermeateFlowPass2, tbPwrPumpFeedFlowERDBoost,
                                              tbPwrPumpFeedFlowBoosterStage2, tbPwrPumpFeedFlowBoosterStage3, tbPwrPumpFeedFlowBoosterStage4, tbPwrPumpFeedFlowBoosterStage5, tbPwrPumpFeedFlowBoosterStage6}
            tb.Min = 0
            tb.Max = Double.MaxValue
        Next
    End Sub

    ''' <summary>
    ''' bPowerDefaultsChange: an efficiency differs from its default (pump 87, motor 95, VFD 97 %).
    ''' </summary>
    Public Sub PowerCalculationDefaultsChange()
        Dim defaults As New Dictionary(Of Double, TorroNex.imsTextBox()) From {
            {87, {tbPwrPumpEfficiencyMain, tbPwrPumpEfficiencyPass2, tbPwrPumpEfficiencyErdBoost, tbPwrPumpEfficiencyBoosterStage2, tbPwrPumpEfficiencyBoosterStage3, tbPwrPumpEfficiencyBoosterStage4, tbPwrPumpEfficiencyBoosterStage5, tbPwrPumpEfficiencyBoosterStage6}},
            {95, {tbPwrMotorEfficiencyMain, tbPwrMotorEfficiencyPass2, tbPwrMotorEfficiencyERDBoost, tbPwrMotorEfficiencyBoosterstage2, tbPwrMotorEfficiencyBoosterstage3, tbPwrMotorEfficiencyBoosterstage4, tbPwrMotorEfficiencyBoosterstage5, tbPwrMotorEfficiencyBoosterstage6}},
            {97, {tbPwrVFDEfficiencyMain, tbPwrVFDEfficiencyPass2, tbPwrVFDEfficiencyERDBoost, tbPwrVFDEfficiencyBoosterStage2, tbPwrVFDEfficiencyBoosterStage3, tbPwrVFDEfficiencyBoosterStage4, tbPwrVFDEfficiencyBoosterStage5, tbPwrVFDEfficiencyBoosterStage6}}}
        bPowerDefaultsChange = defaults.Any(Function(d) d.Value.Any(Function(tb) tb.Value <> d.Key))
    End Sub

    ''' <summary>
    ''' The cost inputs and their defaults, those of a new clsDesign.
    ''' </summary>
    Private Function CostInputs() As Dictionary(Of TorroNex.imsTextBox, Single)
        Dim d As New clsDesign
        Return New Dictionary(Of TorroNex.imsTextBox, Single) From {
            {tbSpecificInvestment, d.SpecificInvestment}, {tbInterestRate, d.InterestRate}, {tbPlantFactor, d.PlantFactor}, {tbPowerCost, d.PowerCost},
            {tbPwrConsumption, d.PowerConsumption}, {tbMaintenance, d.Maintainance}, {tbPlantLife, d.PlantLife}, {tbMembraneLife, d.MembraneLife},
            {tbMembraneCost, d.MembraneCost}, {tbInhibitorCost, d.InhibitorCost}, {tbInhibitorDosing, d.InhibitorDosing}, {tbAcidCost, d.AcidCost}, {tbAcidDosing, d.AcidDosing}}
    End Function

    Public Sub SetCostCalculationDefaultValues()
        For Each entry In CostInputs()
            entry.Key.Value = entry.Value
        Next
        ' Doses in mg/l, prices per kg.
        cmbInhibitorDosing.SelectedIndex = 0 : cmbAcidDosing.SelectedIndex = 0
        cmbInhibitorCost.SelectedIndex = 1 : cmbAcidCost.SelectedIndex = 1
        bCostDefaultsChange = False
    End Sub

    Public Sub CostCalculationDefaultValuesChange()
        bCostDefaultsChange = CostInputs().Any(Function(entry) CSng(entry.Key.Value) <> entry.Value)
    End Sub

    Public Sub ClearCostData()
        For Each tb As TorroNex.imsTextBox In {tbCapitalCost, tbChemCost, tbCalcMaintenance, tbMembraneReplacement, tbCalculatePowerCost, tbTotWtrCost}
            tb.Value = 0
        Next
    End Sub

    ''' <summary>
    ''' The pH chemical of pass 1 gets the dose of the run, the other two none; the feed
    ''' chemicals take the pass 1 feed flow.
    ''' </summary>
    Public Sub CalculateChemicalDosePass1()
        SetPHChemicalDose(m_Design.Passes(0), tbChemDoseH2SO4Pass1, tbChemDoseHCl_Pass1, tbChemDoseNaOHPass1)
    End Sub

    Public Sub CalculateChemicalDosePass2()
        SetPHChemicalDose(m_Design.Passes(1), tbChemDoseH2SO4Pass2, tbChemDoseHCl_Pass2, tbChemDoseNaOHPass2)
    End Sub

    Private Sub SetPHChemicalDose(ByVal pass As clsPass, ByVal tbH2SO4 As TorroNex.imsTextBox, ByVal tbHCl As TorroNex.imsTextBox, ByVal tbNaOH As TorroNex.imsTextBox)
        Dim dose As Single = pass.ChemicalConcentrationPercentage.ValueInUnits("mg/l")
        Dim chem As String = If(pass.ChemicalType, "").ToUpper
        tbH2SO4.Value = If(chem = "H2SO4", dose, 0)
        tbHCl.Value = If(chem = "HCL", dose, 0)
        tbNaOH.Value = If(chem = "NAOH", dose, 0)
        ' The chemical page shows the boxes (the pass's panel) of the chemical dosed only.
        tbH2SO4.Parent.Visible = chem = "H2SO4"
        tbHCl.Parent.Visible = chem = "HCL"
        tbNaOH.Parent.Visible = chem = "NAOH"
        With pass.FeedChemicals
            .Flow = pass.FeedFlow
            .H2SO4.Dose = CSng(tbH2SO4.Value)
            .HCL.Dose = CSng(tbHCl.Value)
            .NaOH.Dose = CSng(tbNaOH.Value)
        End With
    End Sub
#End Region

End Class
