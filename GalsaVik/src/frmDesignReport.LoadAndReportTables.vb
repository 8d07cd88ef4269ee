Imports System.IO
Imports System.Reflection
Imports ImsdObjects
Imports Microsoft.Reporting.WinForms

Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Column names of the three stage tables (first, third and fourth page), in the order
    ''' StageRow returns the values.
    ''' </summary>
    Private ReadOnly StageColumns() As String = {"StageNo", "PermFlow", "FlowFeed", "FlowFeedActual", "FlowFeedLimit", "FlowConc", "FlowConcActual", "Flux", "FluxLimit", "Beta", "BetaLimit", "DP", "NDP", "ThrotPress", "BoosterPress", "ConcPress", "PermTDS", "ElementType", "ElementQuantity", "ElementArray", "FlowPermUnit", "FlowFeedUnit", "FlowConcUnit", "FluxUnit1", "PressureUnit1", "FluxUnit2", "PressureUnit2", "PressureUnit3", "PressureUnit4", "IonUnit", "FlowRejectLimit"}

#Region "Form events"

    ''' <summary>
    ''' The design print (DesignDataPrint) hands in the flow diagram; the calculation print does
    ''' not, and then the report is the calculation on the main window's tab: cost, power or
    ''' chemicals. The tables are filled and handed to the viewer before the report is drawn.
    ''' </summary>
    Private Sub frmDesignReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim TwoPass As Boolean = (gPassCount.PassCount = 2)
        With ReportViewer1.LocalReport
            If refFlowDiagram Is Nothing Then
                If refDesForm.TabControl1.SelectedTab Is refDesForm.tpCost Then
                    If TwoPass Then Pass2CostCalculationPrinting() Else Pass1CostCalculationPrinting()
                    AddDataSources(.DataSources, dtCostInputs, dtCostResults)
                ElseIf refDesForm.TabControl1.SelectedTab Is refDesForm.tpPowerRequirement Then
                    If TwoPass Then Pass2PowerRequirementCalculationPrinting() Else Pass1PowerRequirementCalculationPrinting()
                    AddDataSources(.DataSources, dtPowerData)
                Else
                    If TwoPass Then Pass2ChemicalCalculationPrinting() Else Pass1ChemicalCalculationPrinting()
                    AddDataSources(.DataSources, dtChemicalInputs, dtChemicalSummary)
                End If
                AddDataSources(.DataSources, dtHeader1, dtHeader2, dtStageData, dtHeader3)
            Else
                ' Up to five ions of the print setup list ("Ca,Mg,Na,Cl,") head the element table.
                Dim k As Integer = 0
                For Each IonName As String In If(lstIonsPrinting, "").Split(","c)
                    If IonName <> "" AndAlso k < 5 Then ionNamesToPrint(k) = IonName : k += 1
                Next
                Dim OneStagePx As Boolean = refDesForm.rbERD.Checked AndAlso refDesForm.nudStagesPass1.Value = 1 AndAlso refDesForm.lblERDType.Text = refDesForm.ERDTypePx
                If Not TwoPass Then
                    If OneStagePx Then Pass1Stage1ERDPressureWorkExchanger() Else Pass1Basic()
                    ' The one-pass layouts leave the ions, saturations, elements and warnings of
                    ' their first pages to this point. Stream 36 is the permeate, 47 the product
                    ' with blending.
                    FirstPageIonData(1, 7, 36, 11, 47)
                    FirstPageSaturationData()
                    SecondPageMembraneData()
                    WarningData()
                    SetReportParameter("ErrorStatus", tmpRwCntWar)
                ElseIf refDesForm.rbSplitPartial.Checked AndAlso refDesForm.rbERD.Checked Then
                    ' Pass 1 with more than one stage carries an inter-stage turbo.
                    If refDesForm.nudStagesPass1.Value > 1 Then
                        Pass2OtherStagesWithERDInterStageTurboAndSpiltPartial()
                    ElseIf OneStagePx Then
                        Pass2ERDPressureWorkExchangerAndSpiltPartial()
                    Else
                        Pass2ERDTurboAndSpiltPartial()
                    End If
                ElseIf refDesForm.rbSplitPartial.Checked Then
                    Pass2SpiltPartial()
                ElseIf OneStagePx Then
                    Pass2ERDPressureWorkExchanger()
                Else
                    Pass2Basic()
                End If
                AddDataSources(.DataSources, dtHeader1, dtHeader2, dtHeader3, dtSatData, dtIonData, dtStageData, dtSecondPageData,
                               dtThirdPageLeftSideData, dtThirdPageRightSideData, dtThirdPageStageData, dtThirdPageIonData, dtThirdPageSatData,
                               dtFourthPageLeftSideData, dtFourthPageRightSideData, dtFourthPageStageData, dtFourthPageIonData, dtFourthPageSatData,
                               dtWarningData, dtFlowsWarningData, dtSaturationWarningData, dtFlowDiagramData, dtFlowDiagramTemp, dtFlowDiagramElementAge)
            End If
        End With
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.PageWidth
        ReportViewer1.RefreshReport()
    End Sub

    ''' <summary>
    ''' The viewer's own export is cancelled. The chosen format is kept in E1 and the save dialog
    ''' opens from tmr, once the viewer has finished with its export menu.
    ''' </summary>
    Private Sub ReportViewer1_ReportExport(ByVal sender As Object, ByVal e As ReportExportEventArgs) Handles ReportViewer1.ReportExport
        e.Cancel = True
        E1 = e
        tmr.Interval = 100
        tmr.Start()
    End Sub

    Private Sub tmr_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmr.Tick
        tmr.Stop()
        Dim SaveReportFile As New SaveFileDialog()
        If (E1.Extension.Name.ToLower() = "excel") Then
            SaveReportFile.Filter = "Excel Workbook (*.xls)|*.xls|All files (*.*)|*.*"
        ElseIf (E1.Extension.Name.ToLower() = "pdf") Then
            SaveReportFile.Filter = "PDF files (*.pdf)|*.pdf|All files (*.*)|*.*"
        ElseIf (E1.Extension.Name.ToLower() = "word") Then
            SaveReportFile.Filter = "Word Documents (*.doc)|*.doc|All files (*.*)|*.*"
        End If
        SaveReportFile.FilterIndex = 1
        If SaveReportFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveReportFile.OpenFile().Close()
            ReportViewer1.ExportDialog(E1.Extension, E1.DeviceInfo, SaveReportFile.FileName)
            ' Opened with the program associated with its extension; where there is none (Mono
            ' then throws) the written file stands.
            Try
                System.Diagnostics.Process.Start(SaveReportFile.FileName)
            Catch ex As System.ComponentModel.Win32Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Copies the page the viewer draws (its RenderingPanel) to the clipboard as a picture.
    ''' </summary>
    Private Sub btnClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClipboard.Click
        tmpHierarchy = ""
        tmpLevel = 0
        tmpRepCtrl = Nothing
        Dim tmpControl As Control = Me.ReportViewer1
        FindChildControl(tmpControl)
        If tmpRepCtrl Is Nothing Then
            MsgBox("Unable to copy to Clipboard", MsgBoxStyle.Critical, "Report")
        Else
            Try
                Dim newRect As Rectangle = tmpRepCtrl.Bounds
                Dim myBitmap As New Bitmap(newRect.Width, newRect.Height)
                tmpRepCtrl.DrawToBitmap(myBitmap, New Rectangle(0, 0, newRect.Width, newRect.Height))
                My.Computer.Clipboard.SetImage(myBitmap)
                Dim msgform As New frmClipboard
                msgform.lblMessage.Text = "Page copied to Clipboard"
                If Not bAllowClipboardMessage Then
                    If msgform.ShowDialog() = Windows.Forms.DialogResult.Cancel Then msgform.Close()
                End If
                msgform.Dispose()
            Catch ex As Exception
                MsgBox("Unable to copy to Clipboard" & Chr(13) + Chr(10) + "Error: " & ex.Message, MsgBoxStyle.Critical, "Report")
            End Try
        End If
    End Sub

    Private Sub btnClipboard_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClipboard.MouseHover
        ToolTip1.SetToolTip(btnClipboard, gLanguage.GetValue(LangSelected, "Copy the page to the clipboard"))
    End Sub

    ''' <summary>
    ''' Depth-first search of the viewer's controls for the panel that draws the page; the result
    ''' is left in tmpRepCtrl.
    ''' </summary>
    Public Function FindChildControl(ByRef tmp As Control) As Control
        tmpLevel += 1
        For Each cntrl As Control In tmp.Controls
            tmpHierarchy += New String(" "c, tmpLevel * 8) & tmp.GetType.FullName & vbCr & vbLf
            If cntrl.GetType.FullName = "Microsoft.Reporting.WinForms.ReportPanel+RenderingPanel" Then
                tmpRepCtrl = cntrl
                Return Nothing
            ElseIf tmpRepCtrl IsNot Nothing Then
                Return Nothing
            Else
                FindChildControl(cntrl)
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region "Report definitions"

    ''' <summary>
    ''' Loads the design report for the pass count (the one-pass or the two-pass definition) with
    ''' its power, cost, chemical and post-treatment subreports, and tells it how many stages each
    ''' pass has, so that it shows as many concentrate columns.
    ''' </summary>
    Public Sub ShowReport(ByVal Pass1StageCount As Integer, ByVal Pass2StageCount As Integer)
        Dim asm As Assembly = Assembly.GetExecutingAssembly()
        Dim ReportName As String = If(gPassCount.PassCount = 2, "SplitPartialTwoPassReport", "ERDOnePassReport")
        Dim rsr As New StreamReader(asm.GetManifestResourceStream("GalsaVik." & ReportName & ".rdlc"))
        ' Re-encoded as ASCII like the other loads, so the definitions hold ASCII only.
        Me.ReportViewer1.LocalReport.LoadReportDefinition(New MemoryStream(System.Text.Encoding.ASCII.GetBytes(rsr.ReadToEnd())))
        AddHandler Me.ReportViewer1.LocalReport.SubreportProcessing, AddressOf SubreportProcessForFirstPage
        ' Subreport names as the main definitions use them, with their report definitions.
        Dim Subreports(,) As String = {{"PowerSubreport", "PowerCalculation"}, {"CostSubreport", "CostCalculation"}, {"ChemicalReqSubreport", "ChemicalRequirement"}, {"PostTreatmentSubreport", "PostTreatmentReport"}}
        For i As Integer = 0 To Subreports.GetUpperBound(0)
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition(Subreports(i, 0), New StreamReader(asm.GetManifestResourceStream("GalsaVik." & Subreports(i, 1) & ".rdlc")))
        Next
        SetReportParameter("Pass1StageCount", Pass1StageCount)
        SetReportParameter("Pass2StageCount", Pass2StageCount)
    End Sub

    ''' <summary>
    ''' Hands each subreport its tables: every calculation subreport shows the first page header
    ''' data above its own tables.
    ''' </summary>
    Public Sub SubreportProcessForFirstPage(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)
        Select Case e.ReportPath
            Case "PowerSubreport"
                AddDataSources(e.DataSources, dtHeader1, dtHeader2, dtStageData, dtHeader3, dtPowerData)
            Case "CostSubreport"
                AddDataSources(e.DataSources, dtHeader1, dtHeader2, dtStageData, dtHeader3, dtCostInputs, dtCostResults)
            Case "ChemicalReqSubreport"
                AddDataSources(e.DataSources, dtHeader1, dtHeader2, dtStageData, dtHeader3, dtChemicalInputs, dtChemicalSummary)
            Case "PostTreatmentSubreport"
                ' The same data set names as the post-treatment report of frmAnalysisPrintReport.
                AddDataSources(e.DataSources, dtPTHeader1, dtPTHeader2, dtPTHeader3, dtHeader5, dtTreatmentData, dtPTChemicalData, dtHeader3)
                e.DataSources.Add(New ReportDataSource("SaturationsDataset", dtSaturations))
        End Select
    End Sub

    ''' <summary>
    ''' Each table goes in under its TableName, the data set name the definitions use.
    ''' </summary>
    Private Shared Sub AddDataSources(ByVal Sources As IList(Of ReportDataSource), ByVal ParamArray Tables() As DataTable)
        For Each dt As DataTable In Tables
            Sources.Add(New ReportDataSource(dt.TableName, dt))
        Next
    End Sub

    Private Sub SetReportParameter(ByVal Name As String, ByVal Value As String)
        Dim param As New ReportParameter
        param.Name = Name
        param.Values.Add(Value)
        Me.ReportViewer1.LocalReport.SetParameters(param)
    End Sub

#End Region

#Region "Pages"

    ''' <summary>
    ''' The first page of a two-pass report (both passes), its element page, and the operating data
    ''' and stages of pass 1 that head its third page.
    ''' </summary>
    Public Sub AllFunctionsForFirstAndSecondPageForTwoPass()
        FirstPagePassDataLeftSideTwoPass()
        FirstPagePassDataRightSideTwoPass()
        FirstPageStageData()
        FirstPageHeader1()
        ' Stream 34 is the product of both passes; post-treated and degassed water as on page four.
        FirstPageIonData(1, 7, 34, 11, 47, 35, 61)
        FirstPageSaturationData()
        SecondPageMembraneData()
        ThirdPagePassDataLeftSideOnePass()
        ThirdPagePassDataRightSideOnePass()
        ThirdPageStageData()
    End Sub

    Private Sub ThirdPageStageData()
        PrepareTable(dtThirdPageStageData, StageColumns)
        With refDesForm
            AddUnitRowInThirdPageStageData(.cmbCalcuResultFlowUnit.Text, .cmbCalcuResultFlowUnit.Text, .cmbCalcuResultFlowUnit.Text, .lblCalcResultFluxUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, "mg/l")
        End With
        For s As Integer = 0 To m_Design.Passes(0).StagesList.Count - 1
            Dim v() As String = StageRow(0, s)
            AddThirdPageStagesData(v(0), v(1), v(2), v(3), v(4), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), v(13), v(14), v(15), v(16), v(17), v(18), v(19), v(20), v(21), v(22), v(23), v(24), v(25), v(26), v(27), v(28), v(29), v(30))
        Next
    End Sub

    ''' <summary>
    ''' The saturations of raw water, feed and pass 1 concentrate: the same rows as the third page.
    ''' </summary>
    Private Sub FirstPageSaturationData()
        ThirdPageSaturationData(1, 7, 11)
        dtSatData = dtThirdPageSatData.Copy()
        dtSatData.TableName = "SatData"
    End Sub

    ''' <summary>
    ''' A units row, then one row per stage of every pass, with the flows, flux and pressures per
    ''' vessel in the units of the main window's results grid.
    ''' </summary>
    Public Sub FirstPageStageData()
        PrepareTable(dtStageData, StageColumns)
        With refDesForm
            AddUnitRowInFirstPageStageData(.cmbCalcuResultFlowUnit.Text, .cmbCalcuResultFlowUnit.Text, .cmbCalcuResultFlowUnit.Text, .lblCalcResultFluxUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, "mg/l")
        End With
        For p As Integer = 0 To m_Design.PassCount - 1
            For s As Integer = 0 To m_Design.Passes(p).StagesList.Count - 1
                dtStageData.Rows.Add(StageRow(p, s))
            Next
        Next
    End Sub

    Public Sub FourthPageStageData()
        PrepareTable(dtFourthPageStageData, StageColumns)
        With refDesForm
            AddUnitRowInFourthPageStageData(.cmbCalcuResultFlowUnit.Text, .cmbCalcuResultFlowUnit.Text, .cmbCalcuResultFlowUnit.Text, .lblCalcResultFluxUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, .lblCalcResultPressureUnit.Text, "mg/l")
        End With
        For s As Integer = 0 To m_Design.Passes(1).StagesList.Count - 1
            Dim v() As String = StageRow(1, s)
            AddFourthPageStagesData(v(0), v(1), v(2), v(3), v(5), v(6), v(7), v(8), v(9), v(10), v(11), v(12), v(13), v(14), v(15), v(16), v(17), v(18), v(19), v(20), v(21), v(22), v(23), v(24), v(25), v(26), v(27), v(28), v(29))
        Next
    End Sub

    ''' <summary>
    ''' One stage (0-based pass and stage) in StageColumns order. Flows are per vessel, as in the
    ''' results grid; the beta limit is that of the stage's element family and of the water the
    ''' pass treats.
    ''' </summary>
    Private Function StageRow(ByVal iPass As Integer, ByVal iStage As Integer) As String()
        Dim Stage As clsStage = m_Design.Passes(iPass).StagesList(iStage)
        Dim FlowUnit As String = refDesForm.cmbCalcuResultFlowUnit.Text
        Dim PressUnit As String = refDesForm.lblCalcResultPressureUnit.Text
        Dim FluxUnit As String = refDesForm.lblCalcResultFluxUnit.Text
        Dim wt As New clsWaterTypes
        wt.SetWaterTypeValue(If(iPass = 0, refDesForm.tmpwatertype1, "RO Permeate"))
        Dim Elements As List(Of clsMembrane) = Stage.TubesList(0).MembraneList
        Dim BetaLimit As Single = gLimits.GetValue(If(m_imsddata.ElementList.ElementDataByID(Elements(0).ElementId).Family = 8, "Calc_Beta_Family_8", "Calc_Beta"), wt.WaterType, gLevel, "")
        Return {(iPass + 1) & "-" & (iStage + 1), Stage.PermeateFlow.ValueInUnits(FlowUnit).ToString("#0.0"),
                Stage.FeedFlow.ValueInUnits(FlowUnit).ToString("#0.0"), CStr(Stage.FeedFlow.ValueInUnits(FlowUnit)), "",
                Stage.ConcentrateFlow.ValueInUnits(FlowUnit).ToString("#0.0"), CStr(Stage.ConcentrateFlow.ValueInUnits(FlowUnit)),
                Stage.Flux.ValueInUnits(FluxUnit).ToString("#0.0"), "", Stage.Beta.ToString("#0.00"), BetaLimit.ToString("#0.00"),
                Stage.DP.ValueInUnits(PressUnit).ToString("#0.0"), Stage.TubesList(0).NDP.ValueInUnits(PressUnit).ToString("#0.0"),
                Stage.PermeatePressure.ValueInUnits(PressUnit).ToString("#0.0"), Stage.BoosterTurboPressure.ValueInUnits(PressUnit).ToString("#0.0"),
                Stage.RejectPressure.ValueInUnits(PressUnit).ToString("#0.0"), Stage.Permeate.Tds.ToString("#0.0"),
                String.Join("/", Elements.Select(Function(m) m.ElementName).Distinct()), CStr(Stage.TubesList.Count * Elements.Count),
                Stage.TubesList.Count & " x " & Elements.Count, FlowUnit, FlowUnit, FlowUnit, FluxUnit, PressUnit, FluxUnit, PressUnit, PressUnit, PressUnit, "mg/l", ""}
    End Function

    ''' <summary>
    ''' One row per element of the first vessel of every stage, and a total row per stage; the
    ''' permeate is passwise cumulative, stagewise cumulative or per element as PermeateQuality
    ''' says (the print setup), and its up to five ions are those of ionNamesToPrint.
    ''' </summary>
    Private Sub SecondPageMembraneData()
        PrepareTable(dtSecondPageData, {"ElementNo", "ElementName", "FeedFlow", "PermeateFlow", "ConcFlow", "FeedPressure", "PressureDrop", "NDP", "Flux", "Beta", "PermeateTDS", "Ion1", "Ion2", "Ion3", "Ion4", "Ion5"})
        Dim FlowUnit As String = refDesForm.cmbCalcuResultFlowUnit.Text
        Dim PressUnit As String = refDesForm.lblCalcResultPressureUnit.Text
        For p As Integer = 0 To m_Design.PassCount - 1
            For s As Integer = 0 To m_Design.Passes(p).StagesList.Count - 1
                Dim Stage As clsStage = m_Design.Passes(p).StagesList(s)
                Dim m As Integer = 0
                For Each Element As clsMembrane In Stage.TubesList(0).MembraneList
                    m += 1
                    Dim Perm As clsImsdPoint = Element.Permeate
                    Select Case PermeateQuality
                        Case 0 : Perm = Element.PermeateElement
                        Case 1 : Perm = Element.PermeateStage
                        Case 2 : Perm = Element.PermeatePass
                    End Select
                    Dim Row As DataRow = dtSecondPageData.Rows.Add((p + 1) & "-" & (s + 1) & "-" & m, Element.ElementName,
                        Element.Feed.Flow.ValueInUnits(FlowUnit).ToString("#0.00"), Element.Permeate.Flow.ValueInUnits(FlowUnit).ToString("#0.00"),
                        Element.Reject.Flow.ValueInUnits(FlowUnit).ToString("#0.00"), Element.Feed.Pressure.ValueInUnits(PressUnit).ToString("#0.0"),
                        Element.PressureDrop.ValueInUnits(PressUnit).ToString("#0.00"), Element.NDP.ValueInUnits(PressUnit).ToString("#0.0"),
                        Element.PermeateFlux.ValueInUnits(refDesForm.lblCalcResultFluxUnit.Text).ToString("#0.0"), Element.Beta.ToString("#0.00"), Perm.Tds.ToString("#0.00"))
                    For k As Integer = 0 To 4
                        If ionNamesToPrint(k) <> "" AndAlso FindDynamicIon(ionNamesToPrint(k)) >= 0 Then Row("Ion" & (k + 1)) = Perm.Ion(FindDynamicIon(ionNamesToPrint(k))).ToString("#0.000")
                    Next
                Next
                ' The total row carries the stage's flows and its pressure drop over all elements.
                dtSecondPageData.Rows.Add((p + 1) & "-" & (s + 1), gLanguage.GetValue(LangSelected, "Total"),
                    Stage.FeedFlow.ValueInUnits(FlowUnit).ToString("#0.00"), "", Stage.ConcentrateFlow.ValueInUnits(FlowUnit).ToString("#0.00"), "",
                    Stage.DP.ValueInUnits(PressUnit).ToString("#0.00"))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Right-hand operating data of pass 2, the same rows as the pass 2 column of the first page.
    ''' </summary>
    Public Sub FourthPagePassDataRightSideTwoPass()
        PrepareTable(dtFourthPageRightSideData, {"FfldName", "FfldPass1Value", "FfldPass2Value", "FfldUnit"})
        FlowFormat()
        Dim Pass2 As clsPass = m_Design.Passes(1)
        Dim FlowUnit As String = refDesForm.cmbPermeateFlow.Text
        Dim AddRow = Sub(Name As String, Value As String, Unit As String) dtFourthPageRightSideData.Rows.Add(gLanguage.GetValue(LangSelected, Name), "", Value, Unit)
        AddRow("Permeate flow/train", Pass2.PermeateFlow.ValueInUnits(FlowUnit).ToString(strFormatFlow), FlowUnit)
        ' Stream 28 is the feed pass 2 takes from pass 1.
        AddRow("Raw water flow/train", ROStreams(28).Flow.ValueInUnits(FlowUnit).ToString(strFormatFlow), FlowUnit)
        If refDesForm.rbPartialPass2.Checked Or refDesForm.rbSplitPartial.Checked Then
            AddRow("P1 Permeate to P2 Feed", Val(gMainForm.PercentagePass1PermeateGoingToPass2Feed).ToString("#0.0"), "%")
            AddRow("Blended permeate flow", m_Design.TotalPlantProductFlow.ValueInUnits(FlowUnit).ToString(strFormatFlow), FlowUnit)
        End If
        AddRow("Permeate recovery", Pass2.PermeateRecoveryPercentage.ToString("#0.00"), "%")
        AddRow("Total system recovery", Val(ROStreams(35).Flow.ValueInUnits(FlowUnit) / ROStreams(1).Flow.ValueInUnits(FlowUnit) * 100).ToString("#0.0"), "%")
        AddRow("Element age", Val(refDesForm.tbElementAge2.Value).ToString("#0.0"), refDesForm.lblYearsDays.Text)
        dtFourthPageRightSideData.Rows.Add(gLanguage.GetValue(LangSelected, gLanguage.GetValue(LangSelected, "Flux decline %") & ", " & refDesForm.lblFluxDeclineUnit.Text), "", Pass2.FluxDeclinePercentage.ToString("#0.0"), "")
        AddRow(refDesForm.lblFoulingFactor.Text, Val(refDesForm.tbFoulingFactor2.Value).ToString("#0.00"), If(Pass2.FForFluxLoss = 1, "", "%"))
        AddRow("SP increase, per year", Pass2.SPIncrease.ToString("#0.0"), " %")
        If Pass2.StagesList.Count > 1 Then
            AddRow("Inter-stage pipe loss", refDesForm.tbInterStagePipeLossDesign.Value.ToString("#0.000"), refDesForm.lblInterStagePipeLossUnitDesign.Text)
        End If
    End Sub

#End Region

#Region "Ion tables"

    ''' <summary>
    ''' One dtIonData row; the columns are those FirstPageIonData creates.
    ''' </summary>
    Public Sub AddIonData(ByVal IonName As String, ByVal RawWaterVal As Single, ByVal FeedWaterVal As Single, ByVal PermeateWaterVal As Single, ByVal ConcWaterVal1 As Single, ByVal RawWaterTDS As Single, ByVal FeedWaterTDS As Single, ByVal PermeateWaterTDS As Single, ByVal ConcWaterTDS1 As Single, ByVal RawWaterPh As Single, ByVal FeedWaterPh As Single, ByVal PermeateWaterPh As Single, ByVal ConcWaterPH1 As Single, Optional ByVal ConcWaterVal2 As Single = Nothing, Optional ByVal ConcWaterVal3 As Single = Nothing, Optional ByVal ConcWaterVal4 As Single = Nothing, Optional ByVal ConcWaterVal5 As Single = Nothing, Optional ByVal ConcWaterVal6 As Single = Nothing, Optional ByVal ConcWaterTDS2 As Single = Nothing, Optional ByVal ConcWaterTDS3 As Single = Nothing, Optional ByVal ConcWaterTDS4 As Single = Nothing, Optional ByVal ConcWaterTDS5 As Single = Nothing, Optional ByVal ConcWaterTDS6 As Single = Nothing, Optional ByVal ConcWaterPH2 As Single = Nothing, Optional ByVal ConcWaterPH3 As Single = Nothing, Optional ByVal ConcWaterPH4 As Single = Nothing, Optional ByVal ConcWaterPH5 As Single = Nothing, Optional ByVal ConcWaterPH6 As Single = Nothing, Optional ByVal BPValue As Single = Nothing, Optional ByVal BPTDS As Single = Nothing, Optional ByVal BPPh As Single = Nothing, Optional ByVal PTValue As Single = Nothing, Optional ByVal PTTDS As Single = Nothing, Optional ByVal PTPh As Single = Nothing, Optional ByVal DegassedValue As Single = Nothing, Optional ByVal DegassedTDS As Single = Nothing, Optional ByVal DegassedPh As Single = Nothing)
        Dim Values() As Single = {RawWaterVal, FeedWaterVal, PermeateWaterVal, ConcWaterVal1, ConcWaterVal2, ConcWaterVal3, ConcWaterVal4, ConcWaterVal5, ConcWaterVal6, BPValue, PTValue, DegassedValue}
        Dim TDS() As Single = {RawWaterTDS, FeedWaterTDS, PermeateWaterTDS, ConcWaterTDS1, ConcWaterTDS2, ConcWaterTDS3, ConcWaterTDS4, ConcWaterTDS5, ConcWaterTDS6, BPTDS, PTTDS, DegassedTDS}
        Dim PH() As Single = {RawWaterPh, FeedWaterPh, PermeateWaterPh, ConcWaterPH1, ConcWaterPH2, ConcWaterPH3, ConcWaterPH4, ConcWaterPH5, ConcWaterPH6, BPPh, PTPh, DegassedPh}
        Dim Waters As List(Of String()) = IonWaters({"BlendedProduct", "BlendedProductTDS", "BlendedProductPh"}, {"PostTreatment", "PostTreatmentTDS", "PostTreatmentPh"}, {"DegasserValue", "DegasserTDS", "DegasserPH"})
        Dim Row As DataRow = dtIonData.Rows.Add()
        Row("IonName") = IonName
        ' The decimals of the pass tables: three for permeate and for Ba and Sr in raw water and
        ' feed, one for concentrate, two for the rest.
        For i As Integer = 0 To Waters.Count - 1
            Row(Waters(i)(0)) = Values(i).ToString(If(i = 2 Or (i < 2 And (IonName = "Ba" Or IonName = "Sr")), "0.000", If(i >= 3 And i <= 8, "0.0", "0.00")))
            Row(Waters(i)(1)) = TDS(i).ToString("0.00")
            Row(Waters(i)(2)) = PH(i).ToString("0.00")
        Next
    End Sub

    ''' <summary>
    ''' Pass 1 on the third page: raw water, feed, permeate and pass concentrate streams; the
    ''' concentrate of stages 2 to 6 comes from the stages.
    ''' </summary>
    Public Sub ThirdPageIonData(ByVal RawWaterStreamNo As Integer, ByVal FeedWaterStreamNo As Integer, ByVal PermeateWaterStreamNo As Integer, ByVal ConcWaterStreamNo As Integer)
        PrepareIonTable(dtThirdPageIonData, WaterColumns("PermeateFrontWater"), WaterColumns("PermeateBackWater"), WaterColumns("ConcentrateWater"))
        For Each Ion In ReportIons()
            Dim v(), t(), h() As Single
            PassIonValues(Ion.Value, 0, {RawWaterStreamNo, FeedWaterStreamNo, PermeateWaterStreamNo, ConcWaterStreamNo}, v, t, h)
            AddThirdPageIonData(Ion.Key, v(0), v(1), v(2), v(3), t(0), t(1), t(2), t(3), h(0), h(1), h(2), h(3), v(4), v(5), v(6), v(7), v(8), t(4), t(5), t(6), t(7), t(8), h(4), h(5), h(6), h(7), h(8))
        Next
    End Sub

    ''' <summary>
    ''' Pass 1 of a split partial design: the front permeate goes to the product, the back permeate
    ''' to pass 2.
    ''' </summary>
    Public Sub ThirdPageSplitPartialWithERDIonData(ByVal RawWaterStreamNo As Integer, ByVal FeedWaterStreamNo As Integer, ByVal PermeateFrontStreamNo As Integer, ByVal PermeateBackStreamNo As Integer, ByVal ConcWaterStreamNo As Integer)
        PrepareIonTable(dtThirdPageIonData, WaterColumns("PermeateFrontWater"), WaterColumns("PermeateBackWater"), WaterColumns("ConcentrateWater"))
        For Each Ion In ReportIons()
            Dim v(), t(), h() As Single
            PassIonValues(Ion.Value, 0, {RawWaterStreamNo, FeedWaterStreamNo, PermeateFrontStreamNo, PermeateBackStreamNo, ConcWaterStreamNo}, v, t, h)
            AddThirdPageSplitPartialERDIonData(Ion.Key, v(0), v(1), v(2), v(3), v(4), t(0), t(1), t(2), t(3), t(4), h(0), h(1), h(2), h(3), h(4))
        Next
    End Sub

    ''' <summary>
    ''' Pass 2 on the fourth page, with the post-treated and the degassed water.
    ''' </summary>
    Public Sub FourthPageIonData(ByVal RawWaterStreamNo As Integer, ByVal FeedWaterStreamNo As Integer, ByVal PermeateWaterStreamNo As Integer, ByVal ConcWaterStreamNo As Integer, ByVal PTStream As Integer, ByVal DegassedStream As Integer)
        PrepareIonTable(dtFourthPageIonData, {"PostTreatment", "PostTreatmentTDS", "PostTreatmentPh"}, {"DegasserValue", "DegasserTDS", "DegasserPH"})
        For Each Ion In ReportIons()
            Dim v(), t(), h() As Single
            PassIonValues(Ion.Value, 1, {RawWaterStreamNo, FeedWaterStreamNo, PermeateWaterStreamNo, ConcWaterStreamNo, PTStream, DegassedStream}, v, t, h)
            AddFourthPageIonData(Ion.Key, v(0), v(1), v(2), v(3), t(0), t(1), t(2), t(3), h(0), h(1), h(2), h(3), v(6), v(7), v(8), v(9), v(10), t(6), t(7), t(8), t(9), t(10), h(6), h(7), h(8), h(9), h(10), v(4), t(4), h(4), v(5), t(5), h(5))
        Next
    End Sub

    ''' <summary>
    ''' The pressure/work exchanger sits on pass 1, so pass 2 of such a split partial design holds
    ''' the same waters as any other pass 2.
    ''' </summary>
    Public Sub FourthPageIonDataERDSplitPartial(ByVal RawWaterStreamNo As Integer, ByVal FeedWaterStreamNo As Integer, ByVal PermeateWaterStreamNo As Integer, ByVal ConcWaterStreamNo As Integer, ByVal PTStream As Integer, ByVal DegassedStream As Integer)
        FourthPageIonData(RawWaterStreamNo, FeedWaterStreamNo, PermeateWaterStreamNo, ConcWaterStreamNo, PTStream, DegassedStream)
    End Sub

    ''' <summary>
    ''' The ion rows in the order of the first page: hardness, ions 0 to 6, the chosen cations, ion
    ''' 24, ions 30 to 36, 45, 49 and 50, CO2, NH3, then the chosen anions.
    ''' </summary>
    Private Function ReportIons() As List(Of KeyValuePair(Of String, Func(Of clsImsdPoint, Single)))
        Dim Ions As New List(Of KeyValuePair(Of String, Func(Of clsImsdPoint, Single)))
        Dim AddIon = Sub(Name As String, Value As Func(Of clsImsdPoint, Single)) Ions.Add(New KeyValuePair(Of String, Func(Of clsImsdPoint, Single))(Name, Value))
        Dim AddIndex = Sub(Name As String, i As Integer) AddIon(Name, Function(pt) pt.Ion(i))
        AddIon(HardnessText, Function(pt) pt.IonCaCO3(ION_CONST_Ca) + pt.IonCaCO3(ION_CONST_Mg))
        For i As Integer = 0 To 6
            AddIndex(m_imsddata.IonsDataName(i), i)
        Next
        For Each Cation As String In {refDesForm.cmbCation1.Text, refDesForm.cmbCation2.Text, refDesForm.cmbCation3.Text}
            If Cation <> "" Then AddIndex(Cation, FindDynamicIon(Cation))
        Next
        For Each i As Integer In {24, 30, 31, 32, 33, 34, 35, 36, 45, 49, 50}
            AddIndex(m_imsddata.IonsDataName(i), i)
        Next
        AddIon("CO2", Function(pt) pt.Co2)
        AddIon("NH3", Function(pt) pt.NH3asNH3)
        For Each Anion As String In {refDesForm.cmbAnion1.Text, refDesForm.cmbAnion2.Text}
            If Anion <> "" Then AddIndex(Anion, FindDynamicIon(Anion))
        Next
        Return Ions
    End Function

    ''' <summary>
    ''' Value, TDS and pH of one ion in the given streams, followed by the concentrate of stages 2
    ''' to 6 of the pass (0 where the stage is missing).
    ''' </summary>
    Private Sub PassIonValues(ByVal Ion As Func(Of clsImsdPoint, Single), ByVal iPass As Integer, ByVal Streams() As Integer, ByRef v() As Single, ByRef t() As Single, ByRef h() As Single)
        Dim Points As New List(Of clsImsdPoint)(Streams.Select(Function(n) CType(ROStreams(n), clsImsdPoint)))
        For s As Integer = 1 To 5
            Points.Add(If(s < m_Design.Passes(iPass).StagesList.Count, m_Design.Passes(iPass).StagesList(s).Concentrate, Nothing))
        Next
        v = Points.Select(Function(pt) If(pt Is Nothing, 0!, Ion(pt))).ToArray()
        t = Points.Select(Function(pt) If(pt Is Nothing, 0!, pt.Tds)).ToArray()
        h = Points.Select(Function(pt) If(pt Is Nothing, 0!, pt.PH)).ToArray()
    End Sub

    ''' <summary>
    ''' Empties an ion table, creating on first use the value, TDS and pH columns of raw water,
    ''' feed, permeate, the six concentrates and the given further waters.
    ''' </summary>
    Private Sub PrepareIonTable(ByVal dt As DataTable, ByVal ParamArray Extra()() As String)
        PrepareTable(dt, {"IonName"}.Concat(IonWaters(Extra).SelectMany(Function(w) w)).ToArray())
    End Sub

    Private Shared Function IonWaters(ByVal ParamArray Extra()() As String) As List(Of String())
        Dim Waters As New List(Of String()) From {WaterColumns("RawWater"), WaterColumns("FeedWater"), WaterColumns("PermeateWater")}
        For n As Integer = 1 To 6
            Waters.Add(WaterColumns("ConcentrateWater", CStr(n)))
        Next
        Waters.AddRange(Extra)
        Return Waters
    End Function

    ''' <summary>
    ''' Value, TDS and pH column of a water, e.g. ConcentrateWaterValue2, ConcentrateWaterTDS2,
    ''' ConcentrateWaterPh2.
    ''' </summary>
    Private Shared Function WaterColumns(ByVal Water As String, Optional ByVal No As String = "") As String()
        Return {Water & "Value" & No, Water & "TDS" & No, Water & "Ph" & No}
    End Function

    ''' <summary>
    ''' Creates the String columns on first use and empties the table.
    ''' </summary>
    Private Shared Sub PrepareTable(ByVal dt As DataTable, ByVal Columns() As String)
        If dt.Columns.Count = 0 Then
            For Each Name As String In Columns
                dt.Columns.Add(Name, GetType(String))
            Next
        End If
        dt.Rows.Clear()
    End Sub

#End Region

#Region "Calculations"

    ''' <summary>
    ''' A units row, then each pump of the power calculation (pass 1, ERD boost, the boosters of
    ''' stages 2 to 6, pass 2), the total system power and the specific energy the main window
    ''' shows. The report hides the pumps a design lacks through its ERDPx, BoosterStage and Pass2
    ''' flags.
    ''' </summary>
    Public Sub PowerCalculationData()
        PrepareTable(dtPowerData, {"PumpName", "FeedFlow", "FeedPressure", "PumpEfficiency", "MotorEfficiency", "VFDEfficiency", "Power"})
        Dim US As Boolean = {"gpd", "gpm", "mgd", "migd"}.Contains(refDesForm.cmbPermeateFlow.Text)
        Dim FlowUnit As String = If(US, "gpm", "m3/h")
        Dim PressUnit As String = If(US, "psi", "bar")
        Dim PowerUnit As String = refDesForm.lblPowerStagePassUnitkw.Text
        dtPowerData.Rows.Add("", FlowUnit, PressUnit, "%", "%", "%", PowerUnit)
        Dim AddPump = Sub(Name As String, Flow As clsFlow, Press As clsPressure, PumpEff As Single, MotorEff As Single, VFDEff As Single, Power As clsPowerUnits) _
            dtPowerData.Rows.Add(gLanguage.GetValue(LangSelected, Name), Flow.ValueInUnits(FlowUnit).ToString("#0.00"), Press.ValueInUnits(PressUnit).ToString("#0.0"),
                                 PumpEff.ToString("#0.0"), MotorEff.ToString("#0.0"), VFDEff.ToString("#0.0"), Power.ValueInUnits(PowerUnit).ToString("#0.00"))
        With m_PowerCalculation
            AddPump("Pass 1", .pwrPumpFeedFlowMain, .pwrFeedPressureMain, .pwrPumpEfficiencyMain, .pwrMotorEfficiencyMain, .pwrVFDEfficiencyMain, .pwrPowerStagePassMain)
            AddPump("ERD boost", .pwrPumpFeedFlowERDBoost, .pwrFeedPressureERDBoost, .pwrPumpEfficiencyERDBoost, .pwrMotorEfficiencyERDBoost, .pwrVFDEfficiencyERDBoost, .pwrPowerStagePassERDBoost)
            ' Booster stage N is the power calculation's BoosterStage N-1.
            AddPump("Booster stage 2", .pwrPumpFeedFlowBoosterStage1, .pwrFeedPressureBoosterStage1, .pwrPumpEfficiencyBoosterStage1, .pwrMotorEfficiencyBoosterStage1, .pwrVFDEfficiencyBoosterStage1, .pwrPowerStagePassBoosterStage1)
            AddPump("Booster stage 3", .pwrPumpFeedFlowBoosterStage2, .pwrFeedPressureBoosterStage2, .pwrPumpEfficiencyBoosterStage2, .pwrMotorEfficiencyBoosterStage2, .pwrVFDEfficiencyBoosterStage2, .pwrPowerStagePassBoosterStage2)
            AddPump("Booster stage 4", .pwrPumpFeedFlowBoosterStage3, .pwrFeedPressureBoosterStage3, .pwrPumpEfficiencyBoosterStage3, .pwrMotorEfficiencyBoosterStage3, .pwrVFDEfficiencyBoosterStage3, .pwrPowerStagePassBoosterStage3)
            AddPump("Booster stage 5", .pwrPumpFeedFlowBoosterStage4, .pwrFeedPressureBoosterStage4, .pwrPumpEfficiencyBoosterStage4, .pwrMotorEfficiencyBoosterStage4, .pwrVFDEfficiencyBoosterStage4, .pwrPowerStagePassBoosterStage4)
            AddPump("Booster stage 6", .pwrPumpFeedFlowBoosterStage5, .pwrFeedPressureBoosterStage5, .pwrPumpEfficiencyBoosterStage5, .pwrMotorEfficiencyBoosterStage5, .pwrVFDEfficiencyBoosterStage5, .pwrPowerStagePassBoosterStage5)
            AddPump("Pass 2", .pwrPumpFeedFlowPass2, .pwrFeedPressurePass2, .pwrPumpEfficiencyPass2, .pwrMotorEfficiencyPass2, .pwrVFDEfficiencyPass2, .pwrPowerStagePassPass2)
            dtPowerData.Rows.Add(gLanguage.GetValue(LangSelected, "Total system power"), "", "", "", "", "", .pwrPumpingPowerMain.ValueInUnits(PowerUnit).ToString("#0.00"))
            ' Two passes show the specific energy of the whole plant, as the main window does.
            Dim SpecificEnergy As clsEnergyUnits = If(gPassCount.PassCount = 2, .pwrPumpingSpecificEnergyForPass2, .pwrPumpingSpecificEnergy)
            dtPowerData.Rows.Add(gLanguage.GetValue(LangSelected, "Specific energy"), "", "", "", "", "", SpecificEnergy.ValueInUnits(refDesForm.lblPwrSpecificEnergyUnit.Text).ToString("#0.00") & " " & refDesForm.lblPwrSpecificEnergyUnit.Text)
        End With
    End Sub

    ''' <summary>
    ''' A heading row, then the feed chemicals of pass 1 and, for two passes, the pH chemicals of
    ''' pass 2, each with its solution data, dose and consumption in kg/h.
    ''' </summary>
    Public Sub ChemicalInputData()
        PrepareTable(dtChemicalInputs, {"Chemicals", "Pass", "SolutionConcentration", "SpecGravity", "SolutionCost", "Dose", "Consumption"})
        dtChemicalInputs.Rows.Add("", gLanguage.GetValue(LangSelected, "Pass"), gLanguage.GetValue(LangSelected, "Solution conc %"), gLanguage.GetValue(LangSelected, "Specific Gravity"),
                                  gLanguage.GetValue(LangSelected, "Solution Cost,") & " " & m_Design.CurrencyCode & "/l", gLanguage.GetValue(LangSelected, "Dose, 100% basis"), gLanguage.GetValue(LangSelected, "Consumption, ") & "kg/h")
        Dim AddChemical = Sub(Name As String, PassNo As Integer, Chem As clsChemicalProperties) _
            dtChemicalInputs.Rows.Add(Name, PassNo, ShowInUniversalValueFormat(Chem.SolutionConcentration), ShowInUniversalValueFormat(Chem.SpecificGravity),
                                      ShowInUniversalValueFormat(Chem.SolutionCost), ShowInUniversalValueFormat(Chem.Dose), ShowInUniversalValueFormat(Chem.Consumption("kg/h")))
        With m_Design.Passes(0).FeedChemicals
            AddChemical("SMBS", 1, .SMBS)
            AddChemical(gLanguage.GetValue(LangSelected, "Antiscalant"), 1, .AntiScalant)
            AddChemical("NaOCl", 1, .NaOCL)
            AddChemical("H2SO4", 1, .H2SO4)
            AddChemical("HCl", 1, .HCL)
            AddChemical("NaOH", 1, .NaOH)
        End With
        If gPassCount.PassCount = 2 Then
            With m_Design.Passes(1).FeedChemicals
                AddChemical("H2SO4", 2, .H2SO4)
                AddChemical("HCl", 2, .HCL)
                AddChemical("NaOH", 2, .NaOH)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Chemical cost per volume of pass 1 permeate, pass 2 permeate and total product, worked out
    ''' as the main window's chemical summary: cost per hour over the flow of stream 36, 37 and the
    ''' product (39 for one pass with its post-treatment chemicals, 35 for two).
    ''' </summary>
    Public Sub ChemicalSummary()
        PrepareTable(dtChemicalSummary, {"fldName", "Pass1Permeate", "Pass2Permeate", "TotalProduct"})
        Dim Chems As clsChemicals = m_Design.Passes(0).FeedChemicals
        Dim Pass1 As Single = Chems.CostPerHour / ROStreams(36).Flow.ValueInUnits("m3/h")
        Dim Pass2, Total As Single
        If gPassCount.PassCount = 2 Then
            Pass2 = (Chems.CostPerHour + m_Design.Passes(1).FeedChemicals.CostPerHour) / ROStreams(37).Flow.ValueInUnits("m3/h")
            Total = (Chems.CostPerHour + m_Design.Passes(1).FeedChemicals.CostPerHour + m_Design.Passes(1).PostTreatmentChemicals.CostPerHour) / ROStreams(35).Flow.ValueInUnits("m3/h")
        Else
            Total = (Chems.CostPerHour + m_Design.Passes(0).PostTreatmentChemicals.CostPerHour) / ROStreams(39).Flow.ValueInUnits("m3/h")
        End If
        Dim AddRate = Sub(Unit As String, Rate As Func(Of Single, Single)) _
            dtChemicalSummary.Rows.Add(m_Design.CurrencyCode & "/" & Unit, ShowInUniversalValueFormat(Rate(Pass1)), If(gPassCount.PassCount = 2, ShowInUniversalValueFormat(Rate(Pass2)), ""), ShowInUniversalValueFormat(Rate(Total)))
        AddRate("m3", Function(c) c)
        AddRate("kgal", Function(c) Chems.RatePerKiloGallon(c))
        AddRate(gLanguage.GetValue(LangSelected, "million liters"), Function(c) Chems.RatePerMillionLitres(c))
        AddRate(gLanguage.GetValue(LangSelected, "million US gal"), Function(c) Chems.RatePerMillionUSGallon(c))
        AddRate(gLanguage.GetValue(LangSelected, "million m3"), Function(c) Chems.RatePerMillionMeterCube(c))
        AddRate(gLanguage.GetValue(LangSelected, "acre-ft"), Function(c) Chems.RatePerAcreFeet(c))
    End Sub

    ''' <summary>
    ''' One flow diagram row: a stream number and the up to seven values of its column in the flow
    ''' diagram grid.
    ''' </summary>
    Public Sub AddFlowDiagramData(ByVal StreamNo As Integer, ByVal Value1 As Object, ByVal Value2 As Object, ByVal Value3 As Object, ByVal Value4 As Object, ByVal Value5 As Object, ByVal Value6 As Object, ByVal Value7 As Object)
        dtFlowDiagramData.Rows.Add(StreamNo, Value1, Value2, Value3, Value4, Value5, Value6, Value7)
    End Sub

    ''' <summary>
    ''' The smallest margin between concentrate pressure and concentrate osmotic pressure the main
    ''' window accepts (the Element_NDP limit, held in psi), in the unit of its results pressure
    ''' label.
    ''' </summary>
    Private ReadOnly Property tmpOsmoticPressureDiff As String
        Get
            Dim wt As New clsWaterTypes
            wt.SetWaterTypeValue(refDesForm.tmpwatertype1)
            Dim Diff As New clsPressure
            Diff.ValueInUnits("psi") = gLimits.GetValue("Element_NDP", wt.WaterType, gLevel, "psi")
            Return Diff.ValueInUnits(If(refDesForm.lblCalcResultPressureUnit.Text = "psi", "psi", "bar")).ToString("#0.0")
        End Get
    End Property

#End Region

#Region "Post treatment subreport"

    ''' <summary>
    ''' The post-treatment subreport holds the same tables as the post-treatment report of
    ''' frmAnalysisPrintReport, filled from m_PostTreatment and the main window's post-treatment
    ''' tab; the parameters CommonParameter already sets are not repeated.
    ''' </summary>
    Public Sub SetCommonParameterPT()
        SetReportParameter("Ba", "Ba")
        SetReportParameter("Sr", "Sr")
        SetReportParameter("cat1", If(gMainForm.cmbCation1.Text <> "", gMainForm.cmbCation1.Text, "cat1"))
        SetReportParameter("cat2", If(gMainForm.cmbCation2.Text <> "", gMainForm.cmbCation2.Text, "cat2"))
        SetReportParameter("cat3", If(gMainForm.cmbCation3.Text <> "", gMainForm.cmbCation3.Text, "cat3"))
        SetReportParameter("anion1", If(gMainForm.cmbAnion1.Text <> "", gMainForm.cmbAnion1.Text, "anion1"))
        SetReportParameter("anion2", If(gMainForm.cmbAnion2.Text <> "", gMainForm.cmbAnion2.Text, "anion2"))
        SetReportParameter("CO3", "CO3")
        SetReportParameter("Boron", "B")
        SetReportParameter("WaterSource", gLanguage.GetValue(LangSelected, "Water source"))
        SetReportParameter("SaturationsInformation", gLanguage.GetValue(LangSelected, "Saturations Information"))
    End Sub

    Public Sub SetPostTreatmentParameter()
        SetReportParameter("PTWaterAnalysis", gLanguage.GetValue(LangSelected, "Post Treatment Water Analysis"))
        SetReportParameter("ChemicalsAdded", gLanguage.GetValue(LangSelected, "Chemicals Added"))
        SetReportParameter("CalculationChemical", gLanguage.GetValue(LangSelected, "CALCULATION OF CHEMICAL COST"))
    End Sub

    Public Sub PostTreatmentHeaderData()
        PrepareTable(dtHeader5, {"fldProjectNameValue", "fldWaterSourceValue", "fldDateTime"})
        dtHeader5.Rows.Add(gMainForm.tbProjectName2.Text.Trim.Replace(vbCr, "").Replace(vbLf, ""),
                           gLanguage.GetValue(LangSelected, "RO Permeate") & If(gMainForm.bflag_Degasser, " - After Degasser", ""),
                           "Created on : " & gMainForm.lblDateActual.Text.Trim.Replace(vbCr, "").Replace(vbLf, ""))
    End Sub

    Public Sub PostTreatmentInputData()
        PrepareTable(dtPTHeader1, {"fldName", "fldValue", "fldUnit"})
        With dtPTHeader1.Rows
            .Add("pH", m_PostTreatment.PH.ToString("#0.00"), "")
            .Add(gLanguage.GetValue(LangSelected, "E.cond"), m_PostTreatment.EConductivity.ToString("#0.0"), "µs/cm")
            .Add("CO2", Val(gMainForm.tbPTCO2.Value).ToString("#0.000"), "mg/l")
            .Add("NH3", Val(gMainForm.tbPTNH3.Value).ToString("#0.000"), "mg/l")
            .Add(gLanguage.GetValue(LangSelected, "Temperature"), Val(gMainForm.tbTemp.Value).ToString("#0.0"), gMainForm.lblTempUnits.Text)
            .Add("TDS", m_PostTreatment.Tds.ToString(If(m_PostTreatment.Tds <= 1000, "#0.0", "#0")), "mg/l")
        End With
    End Sub

    ''' <summary>
    ''' Cations 0 to 6 and the chosen cations in dtPTHeader2, anions 30 to 36, 49, 50 and the chosen
    ''' anions in dtPTHeader3; the first row of each carries the total in the unit of the tab.
    ''' </summary>
    Public Sub PostTreatmentIonData()
        PrepareTable(dtPTHeader2, {"IonName", "ppmValue", "ppmCaCO3Value", "CationsTotal", "CationsTotalUnit"})
        PrepareTable(dtPTHeader3, {"IonName", "ppmValue", "ppmCaCO3Value", "AnionsTotal", "AnionsTotalUnit"})
        With gMainForm
            For i As Integer = 0 To 6
                AddCationData(m_imsddata.IonsDataName(i), m_PostTreatment.Ion(i), m_PostTreatment.IonCaCO3(i))
            Next
            If .cmbCation1.Text <> "" Then AddCationData(.lblPTCation1.Text, Val(.tbPTCIon1Ppm.Value).ToString("#0.000"), .tbPTCIon1PpmCaCO3.Value)
            If .cmbCation2.Text <> "" Then AddCationData(.lblPTCation2.Text, Val(.tbPTCIon2Ppm.Value).ToString("#0.000"), .tbPTCIon2PpmCaCO3.Value)
            If .cmbCation3.Text <> "" Then AddCationData(.lblPTCation3.Text, Val(.tbPTCIon3Ppm.Value).ToString("#0.000"), .tbPTCIon3PpmCaCO3.Value)
            dtPTHeader2.Rows(0)("CationsTotal") = If(.lblPTCationTotalUnit.Text = "mg/l CaCO3", .tbPTCationTotalPpmCaCO3.Value, .tbPTCationTotal.Value)
            dtPTHeader2.Rows(0)("CationsTotalUnit") = gLanguage.GetValue(LangSelected, "Total, ") + .lblPTCationTotalUnit.Text
            For Each i As Integer In {30, 31, 32, 33, 34, 35, 36, 49, 50}
                AddAnionData(m_imsddata.IonsDataName(i), m_PostTreatment.Ion(i), If(i < 49, m_PostTreatment.IonCaCO3(i), 0))
            Next
            If .cmbAnion1.Text <> "" Then AddAnionData(.lblPTAnion1.Text, Val(.tbPTAnCIon1Ppm.Value).ToString("#0.000"), .tbPTAnCIon1PpmCaCO3.Value)
            If .cmbAnion2.Text <> "" Then AddAnionData(.lblPTAnion2.Text, Val(.tbPTAnCIon2Ppm.Value).ToString("#0.000"), .tbPTAnCIon2PpmCaCO3.Value)
            dtPTHeader3.Rows(0)("AnionsTotal") = If(.lblPTAnionTotalUnit.Text = "mg/l CaCO3", .tbPTAnionTotalPpmCaCO3.Value, .tbPTAnionTotal.Value)
            dtPTHeader3.Rows(0)("AnionsTotalUnit") = gLanguage.GetValue(LangSelected, "Total, ") + .lblPTAnionTotalUnit.Text
        End With
    End Sub

    Public Sub PostTreatmentSaturationData()
        PrepareTable(dtSaturations, {"fldName", "fldValue", "fldUnit"})
        With m_PostTreatment.Saturations
            dtSaturations.Rows.Add("CaSO4 / KSP * 100", .CaSO4.ToString("#0"), "%")
            dtSaturations.Rows.Add("BaSO4 / KSP * 100", .BaSO4.ToString("#0"), "%")
            dtSaturations.Rows.Add("SrSO4 / KSP * 100", .SrSO4.ToString("#0"), "%")
            dtSaturations.Rows.Add("CaF2 / KSP * 100", .CaF2.ToString("#0"), "%")
            dtSaturations.Rows.Add(gLanguage.GetValue(LangSelected, "SiO2 saturation"), .SiO2.ToString("#0"), "%")
            dtSaturations.Rows.Add("Ca3(PO4)2 " & gLanguage.GetValue(LangSelected, "saturation index"), .Ca_PO4.ToString("#0.0"), "")
            dtSaturations.Rows.Add(gLanguage.GetValue(LangSelected, "CCPP, mg/l"), .CCPP.ToString("#0.00"), "")
            dtSaturations.Rows.Add(gLanguage.GetValue(LangSelected, "Langelier saturation index"), .Langlier.ToString("#0.00"), "")
            dtSaturations.Rows.Add("Ryznar " & gLanguage.GetValue(LangSelected, "saturation index"), .Ryznar.ToString("#0.00"), "")
        End With
        dtSaturations.Rows.Add(gLanguage.GetValue(LangSelected, "Ionic strength"), Val(m_PostTreatment.IonicStrength).ToString("#0.000"), "")
        dtSaturations.Rows.Add(gLanguage.GetValue(LangSelected, "Osmotic pressure"), m_PostTreatment.OsmoticPressure(False).ValueInUnits(gMainForm.lblPTOsmoticPressureUnit.Text).ToString("#0.00"), gMainForm.lblPTOsmoticPressureUnit.Text)
    End Sub

    ''' <summary>
    ''' All eight post-treatment doses of the tab, zero doses included.
    ''' </summary>
    Public Sub PostTreatmentData()
        PrepareTable(dtTreatmentData, {"fldName", "fldValue"})
        With gMainForm
            Dim Doses() As Decimal = {.nudNaOH_1.Value, .nudNaHCO3_2.Value, .nudNa2CO3_1.Value, .nudCaOH2_4.Value, .nudH2SO4_5.Value, .nudHCl_6.Value, .nudCO2_7.Value, .nudPTNaOCl.Value}
            Dim Names() As String = {"NaOH", "NaHCO3", "Na2CO3", "Ca(OH)2", "H2SO4", "HCl", "CO2", "NaOCl"}
            For i As Integer = 0 To 7
                dtTreatmentData.Rows.Add(Names(i), Doses(i))
            Next
        End With
    End Sub

#End Region

End Class
