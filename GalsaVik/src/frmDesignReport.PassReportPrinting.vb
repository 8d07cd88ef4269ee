' Fills the form's ReportViewer with the design printouts for one-pass and two-pass designs. Each
' entry point first chooses a report definition and then pushes named ReportParameter values into
' ReportViewer1.LocalReport. It then calls a fixed sequence of helper methods from the same
' partial class. The values come from refDesForm controls, m_Design, gPassCount and gLanguage, all
' read at print time. The combined reports load a main definition plus power, cost, chemical and
' post-treatment subreport definitions. They then repeat the same header, pass and stage helper
' calls once for each section.
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Data
Imports GalsaVik.EdsCde
Imports System.Windows.Forms
Imports ImsdObjects
Imports ImsdObjects.modDesign
Imports ImsdDb
Imports ZenneTia

Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

#Region "Variable declaration"
    'RefrenceVariable
#End Region

#Region "One Pass Design"

    ''' <summary>
    ''' Builds the standalone chemical-requirement printout for a one-pass design, using
    ''' refDesForm.Title and the one-pass left and right pass-data helpers.
    ''' </summary>
    Public Sub Pass1ChemicalCalculationPrinting()
        ' The definition is chosen first because LocalReport.SetParameters checks every name
        ' against the loaded definition. It throws for a parameter the report does not declare, so
        ' all SetParameters calls below depend on this line.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaVik.ChemicalRequirement.rdlc"
        Dim pchemTitle As New ReportParameter
        pchemTitle.Name = "CostCalculationTitle"
        pchemTitle.Values.Add(refDesForm.Title)
        Me.ReportViewer1.LocalReport.SetParameters(pchemTitle)
        Dim Calc As New ReportParameter
        Calc.Name = "CalculationChemCost"
        Calc.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION OF CHEMICAL COST"))
        Me.ReportViewer1.LocalReport.SetParameters(Calc)
        Dim Summ As New ReportParameter
        Summ.Name = "SummaryChemCost"
        Summ.Values.Add(gLanguage.GetValue(LangSelected, "SUMMARY FOR CHEMICAL COST"))
        Me.ReportViewer1.LocalReport.SetParameters(Summ)
        Dim passcount As New ReportParameter
        passcount.Name = "PassCount"
        ' The integer pass count is added to the string collection Values, so the report receives
        ' it as text, for example "1".
        passcount.Values.Add(gPassCount.PassCount)
        ReportViewer1.LocalReport.SetParameters(passcount)
        ' The helper calls come after the title and label parameters. CommonParameter gets False
        ' here, as in every standalone printout below.
        SetVersion()
        CommonParameter(False)
        FirstPagePassDataLeftSideOnePass()
        FirstPagePassDataRightSideOnePass()
        FirstPageStageData()
        FirstPageHeader1()
        ChemicalInputData()
        ChemicalSummary()
        ' Gets the same pass count as PassCount, so for a one-pass design this is "1" too.
        Dim Pass2PermeateVisibility As New ReportParameter
        Pass2PermeateVisibility.Name = "Pass2PermeateVisibility"
        Pass2PermeateVisibility.Values.Add(gPassCount.PassCount)
        Me.ReportViewer1.LocalReport.SetParameters(Pass2PermeateVisibility)
    End Sub
    ''' <summary>
    ''' Builds the standalone power-calculation printout for a one-pass design. It first sets seven
    ''' "true"/"false" flag parameters from refDesForm control state, then the title and pass count,
    ''' then runs the shared helpers.
    ''' </summary>
    Public Sub Pass1PowerRequirementCalculationPrinting()
        ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaVik.PowerCalculation.rdlc"
        Dim erdpx As New ReportParameter
        erdpx.Name = "ERDPx"
        ' ERDPx is "false" only in one case: pass 1 has exactly one stage, rbERD is checked, and
        ' lblERDType shows the same text as ERDTypePx. With two stages, or with rbERD unchecked,
        ' the nested checks fall through to "true".
        If refDesForm.nudStagesPass1.Value = 1 Then
            If refDesForm.rbERD.Checked = True Then
                If refDesForm.lblERDType.Text = refDesForm.ERDTypePx Then
                    erdpx.Values.Add("false")
                Else
                    erdpx.Values.Add("true")
                End If

            Else
                erdpx.Values.Add("true")
            End If
        Else
            erdpx.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(erdpx)

        Dim Pass2 As New ReportParameter
        Pass2.Name = "Pass2"
        ' The flag is inverted against the pass count: PassCount 2 gives "false", and any other
        ' count gives "true".
        If gPassCount.PassCount = 2 Then
            Pass2.Values.Add("false")
        Else
            Pass2.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(Pass2)

        Dim BoosterStage2 As New ReportParameter
        BoosterStage2.Name = "BoosterStage2"
        ' BoosterStage2 is "false" only in manual mode, with pass 1 having at least two stages and
        ' a stage-2 booster value above zero. For example, manual mode, three stages and a booster
        ' of 5 gives "false". The same setup with a booster of 0, or automatic mode, gives "true".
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

        ' Stages 3 to 5 follow the same rule as stage 2, with the stage threshold raised to 3, 4
        ' and 5 and the matching booster control read.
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
        If refDesForm.rbManual.Checked Then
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
        If refDesForm.rbManual.Checked Then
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
        If refDesForm.rbManual.Checked Then
            ' Unlike stages 2 to 5, which use >=, stage 6 is tested with equality. The flag can
            ' only turn "false" when the stage count is exactly 6.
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

        ' The parameter is named CostCalculationTitle even in the power report, so the name must
        ' match what PowerCalculation.rdlc declares.
        Dim Pcltitle As New ReportParameter
        Pcltitle.Name = "CostCalculationTitle"
        Pcltitle.Values.Add(refDesForm.Title)
        Me.ReportViewer1.LocalReport.SetParameters(Pcltitle)

        Dim passcount As New ReportParameter
        passcount.Name = "PassCount"
        passcount.Values.Add(gPassCount.PassCount)
        ReportViewer1.LocalReport.SetParameters(passcount)

        ' CommonParameter(False) and PowerParamater run before the pass and stage helpers, and
        ' PowerCalculationData is called last.
        CommonParameter(False)
        PowerParamater()
        SetVersion()
        FirstPagePassDataLeftSideOnePass()
        FirstPagePassDataRightSideOnePass()
        FirstPageStageData()
        FirstPageHeader1()
        PowerCalculationData()
    End Sub
    ''' <summary>
    ''' Builds the combined one-pass report with ERD, power, cost, chemical and post-treatment
    ''' sections. Unlike the other entry points, it loads its main definition from a stream instead
    ''' of naming an embedded resource.
    ''' </summary>
    Public Sub Pass1Stage1ERDPressureWorkExchanger()
        ' LocalReport refuses external images unless this is enabled, and the flow-diagram image
        ' is passed to the report as a file URI below.
        ReportViewer1.LocalReport.EnableExternalImages = True
        Dim ImagePath = New Uri(Application.CommonAppDataPath & "\abc.bmp")

        Dim imagepare As New ReportParameter
        Dim asm As Assembly = Assembly.GetExecutingAssembly()
        ' The embedded definition is read as text and then handed to LoadReportDefinition as a
        ' MemoryStream of ASCII bytes.
        Dim rsr As New StreamReader(asm.GetManifestResourceStream("GalsaVik.ERDOnePassReport.rdlc"))
        Dim rdef As New MemoryStream(System.Text.Encoding.ASCII.GetBytes(rsr.ReadToEnd()))
        Me.ReportViewer1.LocalReport.LoadReportDefinition(rdef)

        ' Removing the handler before adding it keeps exactly one subscription when this method
        ' runs more than once on the same viewer. RemoveHandler does nothing if the handler was
        ' not attached.
        RemoveHandler Me.ReportViewer1.LocalReport.SubreportProcessing, AddressOf SubreportProcessForFirstPage
        AddHandler Me.ReportViewer1.LocalReport.SubreportProcessing, AddressOf SubreportProcessForFirstPage
        Dim powerpr As New StreamReader(asm.GetManifestResourceStream("GalsaVik.PowerCalculation.rdlc"))
        ' The first argument of LoadSubreportDefinition is matched against the subreport names
        ' used inside the main definition, so these four strings must stay in step with
        ' ERDOnePassReport.rdlc.
        Me.ReportViewer1.LocalReport.LoadSubreportDefinition("PowerSubreport", powerpr)
        Dim costpr As New StreamReader(asm.GetManifestResourceStream("GalsaVik.CostCalculation.rdlc"))
        Me.ReportViewer1.LocalReport.LoadSubreportDefinition("CostSubreport", costpr)
        Dim chemprt As New StreamReader(asm.GetManifestResourceStream("GalsaVik.ChemicalRequirement.rdlc"))
        Me.ReportViewer1.LocalReport.LoadSubreportDefinition("ChemicalReqSubreport", chemprt)
        Dim posttreat As New StreamReader(asm.GetManifestResourceStream("GalsaVik.PostTreatmentReport.rdlc"))
        Me.ReportViewer1.LocalReport.LoadSubreportDefinition("PostTreatmentSubreport", posttreat)

        Dim erdcal As New ReportParameter
        erdcal.Name = "ERDCalculationTitle"
        erdcal.Values.Add(refDesForm.Title)
        Me.ReportViewer1.LocalReport.SetParameters(erdcal)

        Dim blendpr As New ReportParameter
        blendpr.Name = "BlendedProduct"
        blendpr.Values.Add(m_Design.DesignOptions.PermeateBlending)
        Me.ReportViewer1.LocalReport.SetParameters(blendpr)

        Dim postTreat_flag As New ReportParameter
        postTreat_flag.Name = "PostTreatment"
        postTreat_flag.Values.Add(refDesForm.bPost_Treatment)
        Me.ReportViewer1.LocalReport.SetParameters(postTreat_flag)

        Dim degasser_flag As New ReportParameter
        degasser_flag.Name = "Degasser"
        degasser_flag.Values.Add(refDesForm.bflag_Degasser)
        Me.ReportViewer1.LocalReport.SetParameters(degasser_flag)

        Dim blendwater As New ReportParameter
        blendwater.Name = "BlendedWater"
        blendwater.Values.Add(gLanguage.GetValue(LangSelected, "Blended Water"))
        Me.ReportViewer1.LocalReport.SetParameters(blendwater)

        Dim erdreject As New ReportParameter
        erdreject.Name = "ERDReject"
        erdreject.Values.Add(gLanguage.GetValue(LangSelected, "ERD Reject"))
        Me.ReportViewer1.LocalReport.SetParameters(erdreject)
        ' CommonParameter is called with True for the combined report. It is called again with
        ' False just before the chemical section further down.
        CommonParameter(True)
        SetVersion()
        PermeateIonSelectionTitle()

        ' The image URI is set only after the title and flag parameters and just before the
        ' flow-diagram helpers run.
        imagepare.Name = "Path"
        imagepare.Values.Add(ImagePath.AbsoluteUri)
        Me.ReportViewer1.LocalReport.SetParameters(imagepare)

        ' After the flow diagram, each section-specific call is followed by the same SetVersion
        ' and pass, stage and header helpers. The order is power, then cost, then chemical, with
        ' each section's data calls last.
        Flowdiagramtemp()
        FlowDiagramElementAge()
        FlowDiagramData()
        PowerSubReportParameter()
        SetVersion()
        FirstPagePassDataLeftSideOnePass()
        FirstPagePassDataRightSideOnePass()
        FirstPageStageData()
        FirstPageHeader1()
        PowerCalculationData()
        CostSubReportParameter()
        SetVersion()
        FirstPagePassDataLeftSideOnePass()
        FirstPagePassDataRightSideOnePass()
        FirstPageStageData()
        FirstPageHeader1()
        CostInputData()
        CostResults()
        ChemicalReqSubReportParameter()
        SetVersion()
        ' This second CommonParameter call switches the argument back to False before the chemical
        ' data helpers run.
        CommonParameter(False)
        FirstPagePassDataLeftSideOnePass()
        FirstPagePassDataRightSideOnePass()
        FirstPageStageData()
        FirstPageHeader1()
        ChemicalInputData()
        ChemicalSummary()

    End Sub
    ''' <summary>
    ''' Builds the combined one-pass report through ShowReport instead of loading definitions
    ''' directly. It then follows the same parameter and section sequence as the ERD variant,
    ''' without the ERD-specific flags.
    ''' </summary>
    Public Sub Pass1Basic()
        ReportViewer1.LocalReport.EnableExternalImages = True
        Dim ImagePath = New Uri(Application.CommonAppDataPath & "\abc.bmp")
        Dim imagepare As New ReportParameter

        ' ShowReport gets the stage count of the first pass and a literal 1 as its second
        ' argument. Pass2Basic passes the second pass's stage count in that place.
        ShowReport((m_Design.Passes(0).StagesList.Count), 1)
        Dim reptitle As New ReportParameter
        reptitle.Name = "ReportTitle"
        reptitle.Values.Add(refDesForm.Title)
        Me.ReportViewer1.LocalReport.SetParameters(reptitle)
        SubReportParameters()
        CommonParameter(True)
        SetVersion()
        PermeateIonSelectionTitle()



        imagepare.Name = "Path"
        imagepare.Values.Add(ImagePath.AbsoluteUri)
        Me.ReportViewer1.LocalReport.SetParameters(imagepare)

        Flowdiagramtemp()
        FlowDiagramElementAge()
        FlowDiagramData()
        PowerSubReportParameter()
        SetVersion()
        FirstPagePassDataLeftSideOnePass()
        FirstPagePassDataRightSideOnePass()
        FirstPageStageData()
        FirstPageHeader1()
        PowerCalculationData()
        CostSubReportParameter()
        SetVersion()
        FirstPagePassDataLeftSideOnePass()
        FirstPagePassDataRightSideOnePass()
        FirstPageStageData()
        FirstPageHeader1()
        CostInputData()
        CostResults()
        ChemicalReqSubReportParameter()
        SetVersion()
        CommonParameter(False)
        FirstPagePassDataLeftSideOnePass()
        FirstPagePassDataRightSideOnePass()
        FirstPageStageData()
        FirstPageHeader1()
        ChemicalInputData()
        ChemicalSummary()

    End Sub
    ''' <summary>
    ''' Fills the post-treatment section for the last pass. It runs the fixed post-treatment
    ''' helpers, then decides whether the chemical block has data.
    ''' </summary>
    Public Sub CallPostTreatmentSubReport()
        SetCommonParameterPT()
        SetPostTreatmentParameter()
        PostTreatmentHeaderData()
        PostTreatmentInputData()
        PostTreatmentIonData()
        PostTreatmentSaturationData()
        PostTreatmentData()
        Dim ChemicalDataHeader As Integer = 0
        ' The index PassCount - 1 selects the last pass, for example Passes(1) when PassCount is
        ' 2. Because And does not short-circuit, all eight dose properties are read every time.
        If m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.Dose = 0 And _
            m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.Dose = 0 And _
            m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.Dose = 0 And _
            m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.Dose = 0 And _
            m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.Dose = 0 And _
            m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.Dose = 0 And _
            m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.Dose = 0 And _
            m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.Dose = 0 Then
            ChemicalDataHeader = 0
        Else
            ' Any single nonzero dose selects 1. For example, only a CO2 dose of 5 still gives 1
            ' and triggers PostTreatmentChemicalsData. When every dose is zero, that helper is
            ' skipped.
            ChemicalDataHeader = 1
            PostTreatmentChemicalsData()
        End If
        ' The 0 or 1 flag is passed to the report as text, telling it whether chemical rows were
        ' filled.
        Dim ChemicalData As New ReportParameter
        ChemicalData.Name = "ChemicalDataHeader"
        ChemicalData.Values.Add(ChemicalDataHeader)
        Me.ReportViewer1.LocalReport.SetParameters(ChemicalData)
        SetVersion()
    End Sub
#End Region

#Region "Two Pass Design"
    ''' <summary>
    ''' Builds the full two-pass report. It adds third- and fourth-page ion, saturation and warning
    ''' data before the same power, cost and chemical section sequence, and ends with the
    ''' post-treatment section.
    ''' </summary>
    Public Sub Pass2Basic()
        ReportViewer1.LocalReport.EnableExternalImages = True
        Dim ImagePath = New Uri(Application.CommonAppDataPath & "\abc.bmp")
        Dim imagepare As New ReportParameter

        ' Both passes' stage counts are read here, so m_Design.Passes must hold at least two
        ' entries.
        ShowReport((m_Design.Passes(0).StagesList.Count), (m_Design.Passes(1).StagesList.Count))
        Dim reptitle As New ReportParameter
        ' The two-pass definition takes its title under TwoPassReportTitle, fed from
        ' refDesForm.TwoPassTitle instead of Title.
        reptitle.Name = "TwoPassReportTitle"
        reptitle.Values.Add(refDesForm.TwoPassTitle)
        Me.ReportViewer1.LocalReport.SetParameters(reptitle)
        SubReportParameters()
        CommonParameter(True)
        SetVersion()
        PermeateIonSelectionTitle()
        AllFunctionsForFirstAndSecondPageForTwoPass()
        ThirdPageIonData(1, 7, 47, 11)
        ThirdPageSaturationData(1, 7, 11)
        FourthPagePassDataLeftSideTwoPass()
        FourthPagePassDataRightSideTwoPass()
        FourthPageStageData()
        FourthPageIonData(27, 8, 37, 12, 35, 61)
        FourthPageSaturationData(27, 8, 12)
        ' ErrorStatus is read from tmpRwCntWar only after WarningData has run, so the report
        ' receives whatever value that variable holds at this point.
        WarningData()
        Dim Errorstatus As New ReportParameter
        Errorstatus.Name = "ErrorStatus"
        Errorstatus.Values.Add(tmpRwCntWar)
        Me.ReportViewer1.LocalReport.SetParameters(Errorstatus)

        imagepare.Name = "Path"
        imagepare.Values.Add(ImagePath.AbsoluteUri)
        Me.ReportViewer1.LocalReport.SetParameters(imagepare)
        Flowdiagramtemp()
        FlowDiagramElementAge()
        FlowDiagramData()
        PowerSubReportParameter()
        SetVersion()
        ' The two-pass variants of the pass-data helpers replace the one-pass ones in every
        ' section of this report.
        FirstPagePassDataLeftSideTwoPass()
        FirstPagePassDataRightSideTwoPass()
        FirstPageStageData()
        FirstPageHeader1()
        PowerCalculationData()
        CostSubReportParameter()
        SetVersion()
        FirstPagePassDataLeftSideTwoPass()
        FirstPagePassDataRightSideTwoPass()
        FirstPageStageData()
        FirstPageHeader1()
        CostInputData()
        CostResults()
        ChemicalReqSubReportParameter()
        SetVersion()
        CommonParameter(False)
        FirstPagePassDataLeftSideTwoPass()
        FirstPagePassDataRightSideTwoPass()
        FirstPageStageData()
        FirstPageHeader1()
        ChemicalInputData()
        ChemicalSummary()
        ' Only the two-pass combined report ends by calling the post-treatment section; the
        ' one-pass Pass1Basic does not.
        CallPostTreatmentSubReport()
    End Sub
    ''' <summary>
    ''' Builds the standalone cost printout for a two-pass design, with localized section labels
    ''' looked up through gLanguage.
    ''' </summary>
    Public Sub Pass2CostCalculationPrinting()
        ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaVik.CostCalculation.rdlc"
        Dim CCTitle As New ReportParameter
        CCTitle.Name = "CostCalculationTitle"
        CCTitle.Values.Add(refDesForm.TwoPassTitle)
        Me.ReportViewer1.LocalReport.SetParameters(CCTitle)
        Dim CalcTitKey As New ReportParameter
        CalcTitKey.Name = "CalculationCost"
        CalcTitKey.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION OF INVESTMENT AND WATER COST"))
        Me.ReportViewer1.LocalReport.SetParameters(CalcTitKey)
        Dim CalcRes As New ReportParameter
        CalcRes.Name = "CalculationResult"
        CalcRes.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION RESULTS"))
        Me.ReportViewer1.LocalReport.SetParameters(CalcRes)
        Dim passcount As New ReportParameter
        passcount.Name = "PassCount"
        passcount.Values.Add(gPassCount.PassCount)
        ReportViewer1.LocalReport.SetParameters(passcount)
        ' CommonParameter(False) runs before SetVersion here, the reverse of the order used in the
        ' chemical printouts.
        CommonParameter(False)
        SetVersion()
        FirstPagePassDataLeftSideTwoPass()
        FirstPagePassDataRightSideTwoPass()
        FirstPageStageData()
        FirstPageHeader1()
        CostInputData()
        CostResults()

    End Sub
    ''' <summary>
    ''' Mirrors Pass1ChemicalCalculationPrinting but uses TwoPassTitle and the two-pass pass-data
    ''' helpers. Pass2PermeateVisibility again gets the raw pass count, for example "2".
    ''' </summary>
    Public Sub Pass2ChemicalCalculationPrinting()

        ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaVik.ChemicalRequirement.rdlc"
        Dim pchemTitle As New ReportParameter
        pchemTitle.Name = "CostCalculationTitle"
        pchemTitle.Values.Add(refDesForm.TwoPassTitle)
        Me.ReportViewer1.LocalReport.SetParameters(pchemTitle)
        Dim Calc As New ReportParameter
        Calc.Name = "CalculationChemCost"
        Calc.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION OF CHEMICAL COST"))
        Me.ReportViewer1.LocalReport.SetParameters(Calc)
        Dim Summ As New ReportParameter
        Summ.Name = "SummaryChemCost"
        Summ.Values.Add(gLanguage.GetValue(LangSelected, "SUMMARY FOR CHEMICAL COST"))
        Me.ReportViewer1.LocalReport.SetParameters(Summ)
        Dim passcount As New ReportParameter
        passcount.Name = "PassCount"
        passcount.Values.Add(gPassCount.PassCount)
        ReportViewer1.LocalReport.SetParameters(passcount)
        SetVersion()
        CommonParameter(False)
        FirstPagePassDataLeftSideTwoPass()
        FirstPagePassDataRightSideTwoPass()
        FirstPageStageData()
        FirstPageHeader1()
        ChemicalInputData()
        ChemicalSummary()
        Dim Pass2PermeateVisibility As New ReportParameter
        Pass2PermeateVisibility.Name = "Pass2PermeateVisibility"
        Pass2PermeateVisibility.Values.Add(gPassCount.PassCount)
        Me.ReportViewer1.LocalReport.SetParameters(Pass2PermeateVisibility)
    End Sub
    ''' <summary>
    ''' Mirrors Pass1PowerRequirementCalculationPrinting for a two-pass design, changing only the
    ''' title source and the pass-data helpers.
    ''' </summary>
    Public Sub Pass2PowerRequirementCalculationPrinting()
        ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaVik.PowerCalculation.rdlc"
        Dim erdpx As New ReportParameter
        erdpx.Name = "ERDPx"
        ' The ERD and booster flags are still computed only from the pass-1 controls
        ' (nudStagesPass1 and tbBoosterPrePass1stageN), with the same rules as the one-pass
        ' version.
        If refDesForm.nudStagesPass1.Value = 1 Then
            If refDesForm.rbERD.Checked = True Then
                If refDesForm.lblERDType.Text = refDesForm.ERDTypePx Then
                    erdpx.Values.Add("false")
                Else
                    erdpx.Values.Add("true")
                End If

            Else
                erdpx.Values.Add("true")
            End If
        Else
            erdpx.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(erdpx)
        Dim Pass2 As New ReportParameter
        Pass2.Name = "Pass2"
        ' With two passes this flag is normally "false"; it becomes "true" only if
        ' gPassCount.PassCount is not 2 when printing.
        If gPassCount.PassCount = 2 Then
            Pass2.Values.Add("false")
        Else
            Pass2.Values.Add("true")
        End If
        Me.ReportViewer1.LocalReport.SetParameters(Pass2)
        Dim BoosterStage2 As New ReportParameter

        BoosterStage2.Name = "BoosterStage2"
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
        If refDesForm.rbManual.Checked Then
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
        If refDesForm.rbManual.Checked Then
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
        If refDesForm.rbManual.Checked Then
            ' As in the one-pass version, stage 6 needs exactly six stages in pass 1 before its
            ' booster value is looked at.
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
        ' The two-pass title is sent under the same CostCalculationTitle name that
        ' PowerCalculation.rdlc declares.
        Dim Pcltitle As New ReportParameter
        Pcltitle.Name = "CostCalculationTitle"
        Pcltitle.Values.Add(refDesForm.TwoPassTitle)
        Me.ReportViewer1.LocalReport.SetParameters(Pcltitle)
        Dim passcount As New ReportParameter
        passcount.Name = "PassCount"
        passcount.Values.Add(gPassCount.PassCount)
        ReportViewer1.LocalReport.SetParameters(passcount)
        CommonParameter(False)
        PowerParamater()
        SetVersion()
        FirstPagePassDataLeftSideTwoPass()
        FirstPagePassDataRightSideTwoPass()
        FirstPageStageData()
        FirstPageHeader1()
        PowerCalculationData()

    End Sub
#End Region



End Class
