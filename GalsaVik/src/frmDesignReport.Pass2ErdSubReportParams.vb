' Fills the form's local report viewer for two-pass designs. Each Pass2 method first gets a report
' definition in place, either through ShowReport or by loading embedded rdlc resources. It then
' pushes parameters page by page and finishes with the flow diagram and the power, cost and
' chemical sections. All methods share ReportViewer1.LocalReport, m_Design, refDesForm, gLanguage
' with LangSelected, gPassCount and tmpRwCntWar, so the order of calls matters. A parameter can
' only be set once a definition declaring that name is loaded, which is why report setup always
' comes before the first SetParameters call.
Option Explicit On
Imports System.Data.SqlClient
Imports ImsdObjects
Imports ImsdDatabase
Imports Microsoft.Reporting.WinForms
Imports ZenneTia
Imports TorroNex
Imports DrawObjects
Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

#Region "Report Procedure"

#Region "Passes"

    ''' <summary>
    ''' Builds the two-pass report for the pressure-exchanger ERD with split-partial layout. Unlike
    ''' the turbo variant, it also sets the BlendedWater and ERDReject labels, and it uses the ERD
    ''' split-partial ion routine for the fourth page.
    ''' </summary>
    Public Sub Pass2ERDPressureWorkExchangerAndSpiltPartial()
        ' External images must be enabled before rendering, or the report will not load the bitmap
        ' whose file URI is passed later through the Path parameter.
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Dim picpath As New Uri(Application.CommonAppDataPath & "\abc.bmp")
        Dim p5 As New ReportParameter
        ' The stage counts of Passes(0) and Passes(1) are passed in, so m_Design must hold at
        ' least two passes or the indexing throws before anything is set.
        ShowReport(m_Design.Passes(0).StagesList.Count, m_Design.Passes(1).StagesList.Count)
        Dim p4 As New ReportParameter
        p4.Name = "SplitPartialERDTwoPassReportTitle"
        p4.Values.Add(refDesForm.TwoPassTitle)
        Me.ReportViewer1.LocalReport.SetParameters(p4)
        ' Both labels are looked up through gLanguage for the current LangSelected, so the report
        ' shows them in the chosen language rather than as fixed English text.
        Dim p6 As New ReportParameter
        p6.Name = "BlendedWater"
        p6.Values.Add(gLanguage.GetValue(LangSelected, "Blended Water"))
        Me.ReportViewer1.LocalReport.SetParameters(p6)
        Dim p7 As New ReportParameter
        p7.Name = "ERDReject"
        p7.Values.Add(gLanguage.GetValue(LangSelected, "ERD Reject"))
        Me.ReportViewer1.LocalReport.SetParameters(p7)
        ' SubReportParameters and CommonParameter(True) run after the title and before any page
        ' data, and the later helpers follow the same order in every Pass2 method here.
        Call SubReportParameters()
        Call CommonParameter(True)
        Call SetVersion()
        Call PermeateIonSelectionTitle()
        Call AllFunctionsForFirstAndSecondPageForTwoPass()
        ' The first, second and last arguments match those passed to ThirdPageSaturationData on
        ' the next line, so keep the two calls consistent when changing either.
        Call ThirdPageSplitPartialWithERDIonData(1, 7, 20, 36, 11)
        Call ThirdPageSaturationData(1, 7, 11)
        Call FourthPagePassDataLeftSideTwoPass()
        Call FourthPagePassDataRightSideTwoPass()
        Call FourthPageStageData()

        ' This is the only method here that calls FourthPageIonDataERDSplitPartial; the others
        ' with the same arguments use FourthPageIonData.
        Call FourthPageIonDataERDSplitPartial(27, 8, 37, 12, 35, 61)
        Call FourthPageSaturationData(27, 8, 12)
        Call WarningData()
        ' tmpRwCntWar is read only after WarningData has run, so this parameter takes whatever
        ' value that shared field holds at this point.
        Dim RowErrorSpace As New ReportParameter
        RowErrorSpace.Name = "ErrorStatus"

        RowErrorSpace.Values.Add(tmpRwCntWar)

        Me.ReportViewer1.LocalReport.SetParameters(RowErrorSpace)
        ' p5 was created at the top but is named and filled only here, after the warning rows, and
        ' carries the AbsoluteUri of the bitmap path.
        p5.Name = "Path"
        p5.Values.Add(picpath.AbsoluteUri)

        Me.ReportViewer1.LocalReport.SetParameters(p5)
        ' The flow diagram helpers run after Path is set, in the fixed order temp, element age,
        ' then data.
        Call Flowdiagramtemp()
        Call FlowDiagramElementAge()
        Call FlowDiagramData()
        ' Each later section starts with its own subreport-parameter call, followed by SetVersion,
        ' the first-page pass and stage helpers and the header, then its data call. The same block
        ' is repeated for power, cost and chemicals.
        Call PowerSubReportParameter()
        Call SetVersion()
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call PowerCalculationData()
        ' The cost section sets CostCalculationTitle and PassCount again, although the power
        ' section has already set them, with the same sources.
        Call CostSubReportParameter()
        Call SetVersion()
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call CostInputData()
        Call CostResults()
        Call ChemicalReqSubReportParameter()
        Call SetVersion()
        ' CommonParameter is called with False only in the chemical section, after having been
        ' called with True near the start.
        Call CommonParameter(False)
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call ChemicalInputData()
        Call ChemicalSummary()
    End Sub

    ''' <summary>
    ''' Same sequence as the pressure-exchanger split-partial method, except that it does not set
    ''' BlendedWater or ERDReject. The fourth-page ion data also comes from FourthPageIonData
    ''' instead of the ERD split-partial routine.
    ''' </summary>
    Public Sub Pass2ERDTurboAndSpiltPartial()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Dim picpath As New Uri(Application.CommonAppDataPath & "\abc.bmp")
        Dim p5 As New ReportParameter
        ShowReport(m_Design.Passes(0).StagesList.Count, m_Design.Passes(1).StagesList.Count)
        Dim p4 As New ReportParameter
        p4.Name = "SplitPartialERDTwoPassReportTitle"
        p4.Values.Add(refDesForm.TwoPassTitle)
        Me.ReportViewer1.LocalReport.SetParameters(p4)
        Call SubReportParameters()
        Call CommonParameter(True)
        Call SetVersion()
        Call PermeateIonSelectionTitle()
        Call AllFunctionsForFirstAndSecondPageForTwoPass()
        Call ThirdPageSplitPartialWithERDIonData(1, 7, 20, 36, 11)
        Call ThirdPageSaturationData(1, 7, 11)
        Call FourthPagePassDataLeftSideTwoPass()
        Call FourthPagePassDataRightSideTwoPass()
        Call FourthPageStageData()

        ' Uses the same six arguments as the ERD split-partial routine in the first method, but
        ' the general fourth-page ion routine.
        Call FourthPageIonData(27, 8, 37, 12, 35, 61)
        Call FourthPageSaturationData(27, 8, 12)
        Call WarningData()
        Dim RowErrorSpace As New ReportParameter
        RowErrorSpace.Name = "ErrorStatus"

        RowErrorSpace.Values.Add(tmpRwCntWar)

        Me.ReportViewer1.LocalReport.SetParameters(RowErrorSpace)
        p5.Name = "Path"
        p5.Values.Add(picpath.AbsoluteUri)

        Me.ReportViewer1.LocalReport.SetParameters(p5)
        Call Flowdiagramtemp()
        Call FlowDiagramElementAge()
        Call FlowDiagramData()
        Call PowerSubReportParameter()
        Call SetVersion()
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call PowerCalculationData()
        Call CostSubReportParameter()
        Call SetVersion()
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call CostInputData()
        Call CostResults()
        Call ChemicalReqSubReportParameter()
        Call SetVersion()
        Call CommonParameter(False)
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call ChemicalInputData()
        Call ChemicalSummary()
    End Sub

    ''' <summary>
    ''' Does not call ShowReport; instead it loads SplitPartialTwoPassReport.rdlc and two subreport
    ''' definitions straight from the executing assembly's resources. SubReportParameters is never
    ''' called, and the method stops after the power section, with no cost or chemical sections.
    ''' </summary>
    Public Sub Pass2OtherStagesWithERDInterStageTurboAndSpiltPartial()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Dim picpath As New Uri(Application.CommonAppDataPath & "\abc.bmp")
        Dim p5 As New ReportParameter
        Dim assembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        ' The resource name must match the embedded file exactly, including the GalsaVik prefix.
        ' Otherwise GetManifestResourceStream gives no stream and the StreamReader constructor
        ' fails.
        Dim stream As System.IO.StreamReader = New System.IO.StreamReader(assembly.GetManifestResourceStream("GalsaVik.SplitPartialTwoPassReport.rdlc"))
        ' The whole definition is read as text and re-encoded with ASCII into a memory stream, and
        ' the reader is disposed once the text has been read.
        Dim ms As System.IO.MemoryStream = New System.IO.MemoryStream(System.Text.Encoding.ASCII.GetBytes(stream.ReadToEnd))
        stream.Dispose()
        ' The memory stream is disposed right after LoadReportDefinition, so the load call must
        ' have consumed it by then.
        Me.ReportViewer1.LocalReport.LoadReportDefinition(ms)
        ms.Dispose()
        ' SubreportProcessForFirstPage is attached to SubreportProcessing, the event the viewer
        ' raises to get data for each subreport instance while rendering.
        AddHandler ReportViewer1.LocalReport.SubreportProcessing, AddressOf SubreportProcessForFirstPage
        Dim PowerstreamSub As System.IO.StreamReader = New System.IO.StreamReader(assembly.GetManifestResourceStream("GalsaVik.PowerCalculation.rdlc"))
        ' The names "PowerSubreport" and "PostTreatmentSubreport" must match the subreport
        ' references in the main definition for these loaded definitions to be used.
        Me.ReportViewer1.LocalReport.LoadSubreportDefinition("PowerSubreport", PowerstreamSub)
        PowerstreamSub.Dispose()
        Dim PoststreamSub As System.IO.StreamReader = New System.IO.StreamReader(assembly.GetManifestResourceStream("GalsaVik.PostTreatmentReport.rdlc"))
        Me.ReportViewer1.LocalReport.LoadSubreportDefinition("PostTreatmentSubreport", PoststreamSub)
        PoststreamSub.Dispose()
        Dim pSplitPartialERDTwoPassReportTitle As New ReportParameter
        pSplitPartialERDTwoPassReportTitle.Name = "SplitPartialERDTwoPassReportTitle"
        pSplitPartialERDTwoPassReportTitle.Values.Add(refDesForm.TwoPassTitle)
        Me.ReportViewer1.LocalReport.SetParameters(pSplitPartialERDTwoPassReportTitle)
        ' No SubReportParameters call comes before this, so BlendedProduct, PostTreatment,
        ' Degasser and the concentrate labels are not set by this method.
        Call CommonParameter(True)
        Call SetVersion()
        Call PermeateIonSelectionTitle()
        Call AllFunctionsForFirstAndSecondPageForTwoPass()
        Call ThirdPageSplitPartialWithERDIonData(1, 7, 20, 36, 11)
        Call ThirdPageSaturationData(1, 7, 11)
        Call FourthPagePassDataLeftSideTwoPass()
        Call FourthPagePassDataRightSideTwoPass()
        Call FourthPageStageData()

        Call FourthPageIonData(27, 8, 37, 12, 35, 61)
        Call FourthPageSaturationData(27, 8, 12)
        Call WarningData()
        Dim RowErrorSpace As New ReportParameter
        RowErrorSpace.Name = "ErrorStatus"

        RowErrorSpace.Values.Add(tmpRwCntWar)

        Me.ReportViewer1.LocalReport.SetParameters(RowErrorSpace)
        p5.Name = "Path"
        p5.Values.Add(picpath.AbsoluteUri)

        Me.ReportViewer1.LocalReport.SetParameters(p5)
        Call Flowdiagramtemp()
        Call FlowDiagramElementAge()
        Call FlowDiagramData()
        Call PowerSubReportParameter()
        Call SetVersion()
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        ' The method ends after the power data, with no cost or chemical sections, unlike the
        ' other Pass2 methods.
        Call PowerCalculationData()

    End Sub

    ''' <summary>
    ''' Builds the non-split two-pass report for the pressure-exchanger ERD. It calls
    ''' SubReportParameters before the title, and its title parameter name differs from that of the
    ''' split-partial variants.
    ''' </summary>
    Public Sub Pass2ERDPressureWorkExchanger()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Dim picpath As New Uri(Application.CommonAppDataPath & "\abc.bmp")
        Dim p5 As New ReportParameter
        ShowReport(m_Design.Passes(0).StagesList.Count, m_Design.Passes(1).StagesList.Count)
        Call SubReportParameters()
        Dim p4 As New ReportParameter
        ' ERDTwoPassReportTitle is used here, while the split-partial methods set
        ' SplitPartialERDTwoPassReportTitle, so the loaded definition must declare this name.
        p4.Name = "ERDTwoPassReportTitle"
        p4.Values.Add(refDesForm.TwoPassTitle)
        Me.ReportViewer1.LocalReport.SetParameters(p4)
        Dim p6 As New ReportParameter
        p6.Name = "BlendedWater"
        p6.Values.Add(gLanguage.GetValue(LangSelected, "Blended Water"))
        Me.ReportViewer1.LocalReport.SetParameters(p6)
        Dim p7 As New ReportParameter
        p7.Name = "ERDReject"
        p7.Values.Add(gLanguage.GetValue(LangSelected, "ERD Reject"))
        Me.ReportViewer1.LocalReport.SetParameters(p7)
        Call CommonParameter(True)
        Call SetVersion()
        Call PermeateIonSelectionTitle()
        Call AllFunctionsForFirstAndSecondPageForTwoPass()
        ' Uses the four-argument third-page ion routine rather than the split-partial one. The
        ' arguments 1, 7 and 11 still match the ThirdPageSaturationData call.
        Call ThirdPageIonData(1, 7, 36, 11)
        Call ThirdPageSaturationData(1, 7, 11)
        Call FourthPagePassDataLeftSideTwoPass()
        Call FourthPagePassDataRightSideTwoPass()
        Call FourthPageStageData()
        Call FourthPageIonData(27, 8, 37, 12, 35, 61)
        Call FourthPageSaturationData(27, 8, 12)
        Call WarningData()
        Dim RowErrorSpace As New ReportParameter
        RowErrorSpace.Name = "ErrorStatus"
        RowErrorSpace.Values.Add(tmpRwCntWar)
        Me.ReportViewer1.LocalReport.SetParameters(RowErrorSpace)
        p5.Name = "Path"
        p5.Values.Add(picpath.AbsoluteUri)
        Me.ReportViewer1.LocalReport.SetParameters(p5)
        Call Flowdiagramtemp()
        Call FlowDiagramElementAge()
        Call FlowDiagramData()
        Call PowerSubReportParameter()
        Call SetVersion()
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call PowerCalculationData()
        Call CostSubReportParameter()
        Call SetVersion()
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call CostInputData()
        Call CostResults()
        Call ChemicalReqSubReportParameter()
        Call SetVersion()
        Call CommonParameter(False)
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call ChemicalInputData()
        Call ChemicalSummary()
    End Sub

    ''' <summary>
    ''' Its call sequence is the same as Pass2ERDTurboAndSpiltPartial, without the ERD-specific
    ''' labels.
    ''' </summary>
    Public Sub Pass2SpiltPartial()
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Dim picpath As New Uri(Application.CommonAppDataPath & "\abc.bmp")
        Dim p5 As New ReportParameter
        ShowReport(m_Design.Passes(0).StagesList.Count, m_Design.Passes(1).StagesList.Count)
        Dim p4 As New ReportParameter
        p4.Name = "SplitPartialERDTwoPassReportTitle"
        p4.Values.Add(refDesForm.TwoPassTitle)
        Me.ReportViewer1.LocalReport.SetParameters(p4)
        Call SubReportParameters()
        Call CommonParameter(True)
        Call SetVersion()
        Call PermeateIonSelectionTitle()
        Call AllFunctionsForFirstAndSecondPageForTwoPass()
        Call ThirdPageSplitPartialWithERDIonData(1, 7, 20, 36, 11)
        Call ThirdPageSaturationData(1, 7, 11)
        Call FourthPagePassDataLeftSideTwoPass()
        Call FourthPagePassDataRightSideTwoPass()
        Call FourthPageStageData()
        Call FourthPageIonData(27, 8, 37, 12, 35, 61)
        Call FourthPageSaturationData(27, 8, 12)
        Call WarningData()
        Dim RowErrorSpace As New ReportParameter
        RowErrorSpace.Name = "ErrorStatus"
        RowErrorSpace.Values.Add(tmpRwCntWar)
        Me.ReportViewer1.LocalReport.SetParameters(RowErrorSpace)
        p5.Name = "Path"
        p5.Values.Add(picpath.AbsoluteUri)
        Me.ReportViewer1.LocalReport.SetParameters(p5)
        Call Flowdiagramtemp()
        Call FlowDiagramElementAge()
        Call FlowDiagramData()
        Call PowerSubReportParameter()
        Call SetVersion()
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call PowerCalculationData()
        Call CostSubReportParameter()
        Call SetVersion()
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call CostInputData()
        Call CostResults()
        Call ChemicalReqSubReportParameter()
        Call SetVersion()
        Call CommonParameter(False)
        Call FirstPagePassDataLeftSideTwoPass()
        Call FirstPagePassDataRightSideTwoPass()
        Call FirstPageStageData()
        Call FirstPageHeader1()
        Call ChemicalInputData()
        Call ChemicalSummary()
    End Sub
#End Region

#Region "SubReports"
    ''' <summary>
    ''' Sets the localized captions of the power subreport, one SetParameters call per caption. Each
    ''' name must exist in the loaded definition, or SetParameters throws.
    ''' </summary>
    Public Sub PowerParamater()

        Dim CalculationPR As New ReportParameter
        CalculationPR.Name = "CalculationPR"
        CalculationPR.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION OF POWER REQUIREMENT"))
        Me.ReportViewer1.LocalReport.SetParameters(CalculationPR)

        Dim MainPump As New ReportParameter
        MainPump.Name = "MainPump"
        ' The MainPump parameter gets the localized text "Pass 1", not a pump caption.
        MainPump.Values.Add(gLanguage.GetValue(LangSelected, "Pass 1"))
        Me.ReportViewer1.LocalReport.SetParameters(MainPump)

        Dim ERDBoost As New ReportParameter
        ERDBoost.Name = "ERDBoost"
        ERDBoost.Values.Add(gLanguage.GetValue(LangSelected, "ERD boost"))
        Me.ReportViewer1.LocalReport.SetParameters(ERDBoost)

        Dim BoostStage2 As New ReportParameter
        BoostStage2.Name = "BoostStage2"
        BoostStage2.Values.Add(gLanguage.GetValue(LangSelected, "Booster stage 2"))
        Me.ReportViewer1.LocalReport.SetParameters(BoostStage2)

        Dim BoostStage3 As New ReportParameter
        BoostStage3.Name = "BoostStage3"
        BoostStage3.Values.Add(gLanguage.GetValue(LangSelected, "Booster stage 3"))
        Me.ReportViewer1.LocalReport.SetParameters(BoostStage3)

        Dim BoostStage4 As New ReportParameter
        BoostStage4.Name = "BoostStage4"
        BoostStage4.Values.Add(gLanguage.GetValue(LangSelected, "Booster stage 4"))
        Me.ReportViewer1.LocalReport.SetParameters(BoostStage4)

        Dim BoostStage5 As New ReportParameter
        BoostStage5.Name = "BoostStage5"
        BoostStage5.Values.Add(gLanguage.GetValue(LangSelected, "Booster stage 5"))
        Me.ReportViewer1.LocalReport.SetParameters(BoostStage5)

        Dim BoostStage6 As New ReportParameter
        BoostStage6.Name = "BoostStage6"
        BoostStage6.Values.Add(gLanguage.GetValue(LangSelected, "Booster stage 6"))
        Me.ReportViewer1.LocalReport.SetParameters(BoostStage6)

        Dim TotalSysPwr As New ReportParameter
        TotalSysPwr.Name = "TotalSysPwr"
        TotalSysPwr.Values.Add(gLanguage.GetValue(LangSelected, "Total system power"))
        Me.ReportViewer1.LocalReport.SetParameters(TotalSysPwr)


        ' The parameter name is PassTwo, which is distinct from the "Pass2" flag set in
        ' PowerSubReportParameter.
        Dim Pass2 As New ReportParameter
        Pass2.Name = "PassTwo"
        Pass2.Values.Add(gLanguage.GetValue(LangSelected, "Pass 2"))
        Me.ReportViewer1.LocalReport.SetParameters(Pass2)

    End Sub

    ''' <summary>
    ''' Sets the blending, post-treatment and degasser switches and the localized captions of the
    ''' water-analysis table, including one caption for each of six concentrates.
    ''' </summary>
    Public Sub SubReportParameters()
        Dim BlendedProduct As New ReportParameter
        BlendedProduct.Name = "BlendedProduct"
        ' PermeateBlending comes from the design options, so the BlendedProduct value follows the
        ' current design rather than a form control.
        BlendedProduct.Values.Add(Me.m_Design.DesignOptions.PermeateBlending)
        Me.ReportViewer1.LocalReport.SetParameters(BlendedProduct)
        Dim PostTreatment As New ReportParameter
        PostTreatment.Name = "PostTreatment"
        ' PostTreatment is always False here; ReportParameter.Values is a string collection, so
        ' the report receives the text "False".
        PostTreatment.Values.Add(False)
        Me.ReportViewer1.LocalReport.SetParameters(PostTreatment)
        Dim Degasser As New ReportParameter
        Degasser.Name = "Degasser"
        ' The degasser flag is read from the design form's bflag_Degasser field at the time of the
        ' call.
        Degasser.Values.Add(refDesForm.bflag_Degasser)
        Me.ReportViewer1.LocalReport.SetParameters(Degasser)
        Dim Ion As New ReportParameter
        Ion.Name = "Ion"
        Ion.Values.Add(gLanguage.GetValue(LangSelected, "Ion"))
        Me.ReportViewer1.LocalReport.SetParameters(Ion)
        Dim RawWater1 As New ReportParameter
        RawWater1.Name = "RawWater1"
        RawWater1.Values.Add(gLanguage.GetValue(LangSelected, "Raw Water"))
        Me.ReportViewer1.LocalReport.SetParameters(RawWater1)
        Dim FeedWater1 As New ReportParameter
        FeedWater1.Name = "FeedWater1"
        FeedWater1.Values.Add(gLanguage.GetValue(LangSelected, "Feed Water"))
        Me.ReportViewer1.LocalReport.SetParameters(FeedWater1)
        Dim PermeateWater1 As New ReportParameter
        PermeateWater1.Name = "PermeateWater1"
        PermeateWater1.Values.Add(gLanguage.GetValue(LangSelected, "Permeate Water"))
        Me.ReportViewer1.LocalReport.SetParameters(PermeateWater1)
        Dim ConcentrateWater11 As New ReportParameter
        ConcentrateWater11.Name = "ConcentrateWater11"
        ConcentrateWater11.Values.Add(gLanguage.GetValue(LangSelected, "Concentrate 1"))
        Me.ReportViewer1.LocalReport.SetParameters(ConcentrateWater11)
        Dim ConcentrateWater22 As New ReportParameter
        ConcentrateWater22.Name = "ConcentrateWater22"
        ConcentrateWater22.Values.Add(gLanguage.GetValue(LangSelected, "Concentrate 2"))
        Me.ReportViewer1.LocalReport.SetParameters(ConcentrateWater22)
        Dim ConcentrateWater33 As New ReportParameter
        ConcentrateWater33.Name = "ConcentrateWater33"
        ConcentrateWater33.Values.Add(gLanguage.GetValue(LangSelected, "Concentrate 3"))
        Me.ReportViewer1.LocalReport.SetParameters(ConcentrateWater33)
        Dim ConcentrateWater44 As New ReportParameter
        ConcentrateWater44.Name = "ConcentrateWater44"
        ConcentrateWater44.Values.Add(gLanguage.GetValue(LangSelected, "Concentrate 4"))
        Me.ReportViewer1.LocalReport.SetParameters(ConcentrateWater44)
        Dim ConcentrateWater55 As New ReportParameter
        ConcentrateWater55.Name = "ConcentrateWater55"
        ConcentrateWater55.Values.Add(gLanguage.GetValue(LangSelected, "Concentrate 5"))
        Me.ReportViewer1.LocalReport.SetParameters(ConcentrateWater55)
        Dim ConcentrateWater66 As New ReportParameter
        ConcentrateWater66.Name = "ConcentrateWater66"
        ConcentrateWater66.Values.Add(gLanguage.GetValue(LangSelected, "Concentrate 6"))
        Me.ReportViewer1.LocalReport.SetParameters(ConcentrateWater66)


    End Sub

    ''' <summary>
    ''' Computes string flags for the power subreport and then sets its captions through
    ''' PowerParamater. Each flag is "false" only when the matching item applies, and "true" on
    ''' every other path.
    ''' </summary>
    Public Sub PowerSubReportParameter()
        Dim ERDPx As New ReportParameter
        ERDPx.Name = "ERDPx"
        ' ERDPx gets "false" only when pass 1 has exactly one stage, rbERD is checked, and
        ' lblERDType shows the ERDTypePx text. For example, one stage with the ERD selected and a
        ' different ERD type gives "true", and so does any design with two stages.
        If refDesForm.nudStagesPass1.Value = 1 Then
            If refDesForm.rbERD.Checked = True Then
                If refDesForm.lblERDType.Text = refDesForm.ERDTypePx Then
                    ERDPx.Values.Add("false")
                Else
                    ERDPx.Values.Add("true")
                End If
            Else
                ERDPx.Values.Add("true")
            End If
        Else
            ERDPx.Values.Add("true")
        End If


        Me.ReportViewer1.LocalReport.SetParameters(ERDPx)

        Dim twoPass As New ReportParameter
        twoPass.Name = "Pass2"
        ' "false" is sent only for exactly two passes; a count of 1 or any other value sends
        ' "true".
        If gPassCount.PassCount = 2 Then
            twoPass.Values.Add("false")
        Else
            twoPass.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(twoPass)


        Dim BoosterStage2 As New ReportParameter
        BoosterStage2.Name = "BoosterStage2"
        ' A booster flag is "false" only in manual mode, when pass 1 has at least that many stages
        ' and that stage's booster value is above zero. For example, manual mode with 3 stages and
        ' a stage-2 booster of 5 gives BoosterStage2 "false". With the same design, BoosterStage4
        ' is "true" because 3 is below 4.
        If refDesForm.rbManual.Checked = True Then
            If refDesForm.nudStagesPass1.Value >= 2 Then
                If refDesForm.tbBoosterPrePass1stage2.Value > 0 Then
                    BoosterStage2.Values.Add("false")
                Else
                    BoosterStage2.Values.Add("true")
                End If
            Else
                BoosterStage2.Values.Add("true")
            End If
        Else
            BoosterStage2.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(BoosterStage2)

        Dim BoosterStage3 As New ReportParameter
        BoosterStage3.Name = "BoosterStage3"
        If refDesForm.rbManual.Checked = True Then
            If refDesForm.nudStagesPass1.Value >= 3 Then
                If refDesForm.tbBoosterPrePass1stage3.Value > 0 Then
                    BoosterStage3.Values.Add("false")
                Else
                    BoosterStage3.Values.Add("true")
                End If
            Else
                BoosterStage3.Values.Add("true")
            End If
        Else
            BoosterStage3.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(BoosterStage3)

        Dim BoosterStage4 As New ReportParameter
        BoosterStage4.Name = "BoosterStage4"
        If refDesForm.rbManual.Checked = True Then
            If refDesForm.nudStagesPass1.Value >= 4 Then
                If refDesForm.tbBoosterPrePass1stage4.Value > 0 Then
                    BoosterStage4.Values.Add("false")
                Else
                    BoosterStage4.Values.Add("true")
                End If
            Else
                BoosterStage4.Values.Add("true")
            End If
        Else
            BoosterStage4.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(BoosterStage4)

        Dim BoosterStage5 As New ReportParameter
        BoosterStage5.Name = "BoosterStage5"
        If refDesForm.rbManual.Checked = True Then
            If refDesForm.nudStagesPass1.Value >= 5 Then
                If refDesForm.tbBoosterPrePass1stage5.Value > 0 Then
                    BoosterStage5.Values.Add("false")
                Else
                    BoosterStage5.Values.Add("true")
                End If
            Else
                BoosterStage5.Values.Add("true")
            End If
        Else
            BoosterStage5.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(BoosterStage5)

        Dim BoosterStage6 As New ReportParameter
        BoosterStage6.Name = "BoosterStage6"
        If refDesForm.rbManual.Checked = True Then
            ' Unlike stages 2 to 5, which test with >=, stage 6 requires the stage count to equal
            ' 6.
            If refDesForm.nudStagesPass1.Value = 6 Then
                If refDesForm.tbBoosterPrePass1stage6.Value > 0 Then
                    BoosterStage6.Values.Add("false")
                Else
                    BoosterStage6.Values.Add("true")
                End If
            Else
                BoosterStage6.Values.Add("true")
            End If
        Else
            BoosterStage6.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(BoosterStage6)
        ' CostCalculationTitle uses refDesForm.Title here, and CostSubReportParameter sets it
        ' again from the same source.
        Dim CostCalculationTitle As New ReportParameter
        CostCalculationTitle.Name = "CostCalculationTitle"
        CostCalculationTitle.Values.Add(refDesForm.Title)
        Me.ReportViewer1.LocalReport.SetParameters(CostCalculationTitle)

        ' The integer pass count is added to the string values collection, so the report receives
        ' it as text, for example "2".
        Dim PassCount As New ReportParameter
        PassCount.Name = "PassCount"
        PassCount.Values.Add(gPassCount.PassCount)
        Me.ReportViewer1.LocalReport.SetParameters(PassCount)

        ' The captions are set last, after all visibility flags, through the shared PowerParamater
        ' routine.
        Call PowerParamater()

    End Sub

    ''' <summary>
    ''' Sets the cost section's title, its two localized headings, and the pass count again. It runs
    ''' after the power section has set the same title and count.
    ''' </summary>
    Public Sub CostSubReportParameter()
        Dim CostCalculationTitle As New ReportParameter
        CostCalculationTitle.Name = "CostCalculationTitle"
        CostCalculationTitle.Values.Add(refDesForm.Title)
        Me.ReportViewer1.LocalReport.SetParameters(CostCalculationTitle)
        Dim CalculationCost As New ReportParameter
        CalculationCost.Name = "CalculationCost"
        CalculationCost.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION OF INVESTMENT AND WATER COST"))
        Me.ReportViewer1.LocalReport.SetParameters(CalculationCost)
        Dim CalculationResult As New ReportParameter
        CalculationResult.Name = "CalculationResult"
        CalculationResult.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION RESULTS"))
        Me.ReportViewer1.LocalReport.SetParameters(CalculationResult)
        ' The pass count is read from gPassCount at this call, so if that value changes between
        ' the power and cost sections, the two sections can disagree.
        Dim PassCount As New ReportParameter
        PassCount.Name = "PassCount"
        PassCount.Values.Add(gPassCount.PassCount)
        Me.ReportViewer1.LocalReport.SetParameters(PassCount)
    End Sub

#End Region

#End Region

End Class
