Imports Xunit
Imports GalsaVik
Imports Microsoft.Reporting.WinForms

Namespace GalsaVikTests

    ''' <summary>
    ''' Reports opened from their buttons on the main window, read as their viewer shows them.
    ''' </summary>
    Public Class ReportTests

        ''' <summary>
        ''' Clicks a report button; Act runs on each window that shows over the main window and the
        ''' floating diagram (the report, then its dialogs), until it returns True. Returns the
        ''' report's viewer, filled by the report's Load.
        ''' </summary>
        Private Shared Function Report(ByVal f As frmImsFinal, ByVal Button As String, ByVal Act As Func(Of Form, Boolean)) As ReportViewer
            ' The report button opens its window modally, so the click does not return until that
            ' window closes. A WinForms timer still ticks inside the modal message loop, and that
            ' is how the test gets to act on the windows the click opens.
            Dim viewer As ReportViewer = Nothing
            Dim done As Boolean = False
            Using t As New Timer With {.Interval = 300}
                AddHandler t.Tick, Sub()
                                       ' Application.OpenForms lists forms in the order they
                                       ' opened, so LastOrDefault picks the newest visible one: a
                                       ' dialog opened over the report is handled before the
                                       ' report itself.
                                       Dim w As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x IsNot f AndAlso x.Visible AndAlso Not TypeOf x Is frmFloatingDiagram)
                                       ' Once Act has returned True, later ticks do nothing until
                                       ' the timer is disposed.
                                       If w Is Nothing Or done Then Exit Sub
                                       ' The first viewer found is kept. A later dialog with no
                                       ' viewer, such as Save As, cannot then reset it to Nothing.
                                       viewer = If(viewer, Controls(w).OfType(Of ReportViewer)().FirstOrDefault())
                                       done = Act(w)
                                       ' Closing the window ends its modal loop, which lets the
                                       ' click below return.
                                       If done Then w.Close()
                                   End Sub
                t.Start()
                ' This returns only after the windows are closed; the Using block then disposes
                ' the timer.
                RunTests.Click(RunTests.Box(f, Button))
            End Using
            ' Nothing comes back if no window that showed held a ReportViewer.
            Return viewer
        End Function

        ''' <summary>
        ''' With an Act that always returns True, the first window found is closed on the first
        ''' tick, after its viewer is taken.
        ''' </summary>
        Private Shared Function Report(ByVal f As frmImsFinal, ByVal Button As String) As ReportViewer
            Return Report(f, Button, Function(w) True)
        End Function

        ''' <summary>
        ''' Yields each control followed by all of its descendants, depth first, because the viewer
        ''' and the dialog buttons sit nested inside panels.
        ''' </summary>
        Private Shared Function Controls(ByVal c As Control) As IEnumerable(Of Control)
            Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Controls(x)))
        End Function

        ''' <summary>
        ''' First throws if the report has no data source of that name, so a renamed source fails
        ''' the test at once.
        ''' </summary>
        Private Shared Function Table(ByVal viewer As ReportViewer, ByVal Name As String) As DataTable
            Return CType(viewer.LocalReport.DataSources.First(Function(d) d.Name = Name).Value, DataTable)
        End Function

        ''' <summary>
        ''' Single fails on zero matches or on more than one, and it compares the column's text, not
        ''' its typed value.
        ''' </summary>
        Private Shared Function Row(ByVal dt As DataTable, ByVal Column As String, ByVal Value As String) As DataRow
            Return dt.Rows.Cast(Of DataRow)().Single(Function(r) r(Column).ToString() = Value)
        End Function

        ' Stage flows of the result grid, feed, permeate and concentrate of the result panel.
        <Fact>
        Public Sub TheDesignReportHoldsTheFiguresOfTheResultPanel()
            ' The main window is closed in Finally even when an assertion fails, so the next test
            ' starts from a fresh window.
            Try
                Dim f As frmImsFinal = RunTests.OpenWithDesign()
                Assert.Empty(RunTests.Run(f))
                Dim viewer As ReportViewer = Report(f, "rbDesignPrint")
                Dim stages As DataTable = Table(viewer, "FirstPageStageData")
                For Each r As DataGridViewRow In f.dgvCalculationResult.Rows
                    ' The grid's array cell names the stage the same way the report's StageNo
                    ' does, for example 1-2.
                    Dim stage As DataRow = Row(stages, "StageNo", CStr(r.Cells("dgvArray").Value))
                    ' Flows are compared as Single to two decimal places.
                    Assert.Equal(CSng(r.Cells("dgvFeedFlow").Value), CSng(stage("FlowFeedActual")), 2)
                    Assert.Equal(CSng(r.Cells("dgvConcFlow").Value), CSng(stage("FlowConcActual")), 2)
                Next
                Dim ions As DataTable = Table(viewer, "IonData")
                ' Row 0 of IonData carries the feed, permeate and concentrate TDS totals.
                Assert.Equal(f.m_Inputs.Tds, CDbl(ions.Rows(0)("FeedWaterTDS")), 1)
                Assert.Equal(f.tbCalcTotPermeateTDS.Value, CDbl(ions.Rows(0)("PermeateWaterTDS")), 1)
                Assert.Equal(f.tbCalcTotConcTDS.Value, CDbl(ions.Rows(0)("ConcentrateWaterTDS2")), 1)
                ' The Ca row is found by ion name; its permeate value must match the screen to
                ' three decimals.
                Assert.Equal(f.tbCalcCa.Value, CDbl(Row(ions, "IonName", "Ca")("PermeateWaterValue")), 3)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The net driving pressure of a stage lies among those of its elements.
        <Fact>
        Public Sub TheDesignReportGivesEachStageTheNetDrivingPressureOfItsElements()
            Try
                Dim f As frmImsFinal = RunTests.OpenWithDesign()
                RunTests.Run(f)
                Dim viewer As ReportViewer = Report(f, "rbDesignPrint")
                ' Elements of stage 1-2 are numbered 1-2-1, 1-2-2 and so on, so the prefix 1-2-
                ' picks that stage's element rows and takes their NDP.
                Dim elements = Table(viewer, "SecondPageMembraneData").Rows.Cast(Of DataRow)().Where(Function(r) r("ElementNo").ToString().StartsWith("1-2-")).Select(Function(r) CDbl(r("NDP")))
                ' InRange includes both ends, so a stage NDP equal to its lowest or highest
                ' element NDP passes. If no element rows matched, Min would throw.
                Assert.InRange(CDbl(Row(Table(viewer, "FirstPageStageData"), "StageNo", "1-2")("NDP")), elements.Min, elements.Max)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' A new project where no water type was picked: Print after Run opens the report.
        <Fact>
        Public Sub TheDesignReportOfANewProjectWithNoWaterTypeHoldsTheRun()
            Try
                Dim f As frmImsFinal = RunTests.OpenWithDesign(False)
                Assert.Empty(RunTests.Run(f))
                Dim viewer As ReportViewer = Report(f, "rbDesignPrint")
                Assert.Equal(f.tbCalcTotPermeateTDS.Value, CDbl(Table(viewer, "IonData").Rows(0)("PermeateWaterTDS")), 1)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The report of the two-pass design (pass 2: 3 vessels of six, its pH left to pass 1).
        Private Shared Function TwoPassReport(ByVal f As frmImsFinal) As ReportViewer
            ' The second pass is set up and run before the report is opened, so the report holds
            ' two-pass results.
            RunTests.TwoPasses(f)
            Assert.Empty(RunTests.Run(f))
            Return Report(f, "rbDesignPrint")
        End Function

        ' Two passes: the first concentrate column is pass 1's last stage, its hardness row too.
        <Fact>
        Public Sub TheTwoPassConcentrateColumnGivesTheHardnessOfItsOwnIons()
            Try
                Dim hardness As DataRow = Table(TwoPassReport(RunTests.OpenWithDesign()), "IonData").Rows(0)
                ' In row 0 the first concentrate column must hold the same value as the second.
                Assert.Equal(hardness("ConcentrateWaterValue2"), hardness("ConcentrateWaterValue1"))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Pass 2 fed at pass 1's permeate pH (in range): no feed pH warning.
        <Fact>
        Public Sub ACalculatedPass2PHInRangeGivesNoPHWarning()
            Try
                Dim warnings As DataTable = Table(TwoPassReport(RunTests.OpenWithDesign()), "WarningStageData")
                ' Any warning whose name mentions feed pH fails the test, whatever stage it is on.
                Assert.DoesNotContain(warnings.Rows.Cast(Of DataRow)(), Function(r) r("fldName").ToString().Contains("feed pH"))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub TheAnalysisReportHoldsTheEnteredIons()
            Try
                Dim f As frmImsFinal = RunTests.OpenWithDesign()
                RunTests.Click(RunTests.Box(f, "rbtAnalysis"))
                Assert.True(RunTests.Box(f, "rbAnaPrint").Visible)
                Dim viewer As ReportViewer = Report(f, "rbAnaPrint")
                ' Copy keeps the merge from changing the viewer's own data source. The ions are
                ' split over Header2 and Header3, and merging them lets each ion be found in a
                ' single table.
                Dim ions As DataTable = Table(viewer, "Header2").Copy()
                ions.Merge(Table(viewer, "Header3"))
                ' Each Analysis entry pairs a box name with its typed value. Dropping the
                ' two-letter prefix and the three-letter suffix leaves the ion: tbCaPpm has 7
                ' characters, so Substring(2, 2) gives Ca.
                For i As Integer = 0 To RunTests.Analysis.GetUpperBound(0)
                    ' tbCaPpm is the box of Ca.
                    Dim Name As String = RunTests.Analysis(i, 0).Substring(2, RunTests.Analysis(i, 0).Length - 5)
                    Assert.Equal(CDbl(RunTests.Analysis(i, 1)), CDbl(Row(ions, "IonName", Name)("ppmValue")), 2)
                Next
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' A custom ion in the second cation picker, the first left empty: the report holds it.
        <Fact>
        Public Sub TheAnalysisReportHoldsASecondCustomCationWithTheFirstEmpty()
            Try
                Dim f As frmImsFinal = RunTests.OpenWithDesign()
                RunTests.Click(RunTests.Box(f, "rbtAnalysis"))
                RunTests.Click(RunTests.Box(f, "rbCustomIon"))
                ' The first cation picker is left unset, so the report must not depend on the
                ' pickers being filled in order.
                f.cmbCation2.SelectedItem = "Cu"
                RunTests.Type(f.tbCIon2Ppm, "2.5")
                Dim viewer As ReportViewer = Report(f, "rbAnaPrint")
                Assert.Equal(2.5, CDbl(Row(Table(viewer, "Header2"), "IonName", "Cu")("ppmValue")), 2)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Export, PDF, then a file name in the save dialog: the report is written there.
        <Fact>
        Public Sub ExportWritesTheReportToTheChosenFile()
            ' A GUID file name keeps parallel or repeated runs from writing to the same file.
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".pdf")
            Try
                Dim f As frmImsFinal = RunTests.OpenWithDesign()
                RunTests.Run(f)
                Dim exported As Boolean = False
                ' Act runs on each tick. On the report window it posts a click on PDF in the
                ' export drop-down. A later tick finds the Save As window, types the path and
                ' clicks Save. After that, the tick that first sees the file on disk returns True,
                ' and the window then on top is closed.
                Report(f, "rbDesignPrint", Function(w)
                                               If w.Text = "Save As" Then
                                                   ' The exact ComboBox type with the DropDown style is
                                                   ' the editable file-name box; subclasses and fixed
                                                   ' lists are skipped.
                                                   Controls(w).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                                                   Controls(w).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                                                   exported = True
                                               ElseIf Not exported Then
                                                   Dim export As ToolStripDropDownButton = Controls(w).OfType(Of ToolStrip)().First().Items.OfType(Of ToolStripDropDownButton)().First()
                                                   ' BeginInvoke posts the PDF click, so this tick
                                                   ' returns first. Clicking directly would open the
                                                   ' modal Save As inside the tick handler and block
                                                   ' the later ticks that fill it in.
                                                   w.BeginInvoke(New Action(Sub() export.DropDownItems.Cast(Of ToolStripItem)().First(Function(i) i.Text = "PDF").PerformClick()))
                                               End If
                                               ' And evaluates both sides; before the file exists
                                               ' this returns False, so the helper keeps polling.
                                               Return exported And IO.File.Exists(file)
                                           End Function)
                ' The PDF is read as text, and the check only needs the data source's name to
                ' appear somewhere in it.
                Assert.Contains("FirstPageStageData", IO.File.ReadAllText(file))
            Finally
                MainWindow.Close()
                ' The file is deleted after the window closes, on success or failure.
                IO.File.Delete(file)
            End Try
        End Sub

        ' The calculation print of the cost screen: plant capacity as the screen shows it, costs in
        ' the currency chosen for the calculation.
        <Fact>
        Public Sub TheCostPrintHoldsThePlantCapacityOfTheScreen()
            Try
                Dim f As frmImsFinal = RunDesign()
                Click(f, "rbtCalculation")
                Click(f, "rbCost")
                ' The first currency item whose text starts with EUR is chosen, whatever follows
                ' it.
                f.cmbCalculationSelectCurrency.SelectedItem = f.cmbCalculationSelectCurrency.Items.Cast(Of String)().First(Function(c) c.StartsWith("EUR"))
                Dim inputs As DataTable = Table(Report(f, "rbCalculationPrint"), "CostInputData")
                Dim capacity As DataRow = inputs.Rows(0)
                Assert.Equal(f.tbPlantCapacity.Value, CDbl(capacity("CostfldPassValue")), 2)
                Assert.Equal(f.cmbPlantCapcityUnit.Text, capacity("CostfldUnit"))
                ' Rows 2, 6, 9 and 10 of the cost inputs carry the currency units: plain, per
                ' element, per kWh and per kg.
                Assert.Equal({"EUR", "EUR/element", "EUR/kwhr", "EUR/kg"}, {2, 6, 9, 10}.Select(Function(i) inputs.Rows(i)("CostfldUnit")))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The print setup's individual element (0): the element rows of the design report carry
        ' each element's own permeate, under that heading.
        <Fact>
        Public Sub IndividualElementPermeateIsPrintedPerElement()
            Try
                Dim f As frmImsFinal = RunTests.OpenWithDesign()
                RunTests.Run(f)
                ' The print setup fields are set directly on the form, without opening its dialog.
                f.lstIonsPrinting = "Na,"
                f.permeateQuality = 0
                Dim viewer As ReportViewer = Report(f, "rbDesignPrint")
                ' Index 5 is the sixth element of the first vessel of stage 1, which the report
                ' numbers 1-1-6.
                Dim last As ImsdObjects.clsMembrane = m_Design.Passes(0).StagesList(0).TubesList(0).MembraneList(5)
                Dim element As DataRow = Row(Table(viewer, "SecondPageMembraneData"), "ElementNo", "1-1-6")
                Assert.Equal(last.PermeateElement.Tds.ToString("#0.00"), element("PermeateTDS"))
                ' The element's own permeate must differ from the pass permeate, otherwise the
                ' first check could pass on the pass value.
                Assert.NotEqual(last.PermeatePass.Tds.ToString("#0.00"), element("PermeateTDS"))
                ' The rendering panel is found by its type name, and the rendered text must carry
                ' the permeate heading of the chosen setting.
                Assert.Contains("permeateQuality: Permeate (Individual element)", Controls(viewer).Single(Function(c) c.GetType().Name = "RenderingPanel").Text)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' A custom cation in the second or in the third picker, the pickers before it left empty:
        ' the design report gives it its row.
        <Fact>
        Public Sub TheDesignReportHoldsACustomCationWhosePickersBeforeAreEmpty()
            ' Each picker gets its own window, which is closed in Finally before the next one
            ' opens.
            For Each Picker As String In {"2", "3"}
                Try
                    Dim f As frmImsFinal = RunTests.OpenWithDesign()
                    RunTests.Click(RunTests.Box(f, "rbtAnalysis"))
                    RunTests.Click(RunTests.Box(f, "rbCustomIon"))
                    ' The picker and its concentration box are named by number, for example
                    ' cmbCation3 and tbCIon3Ppm.
                    CType(RunTests.Box(f, "cmbCation" & Picker), ComboBox).SelectedItem = "Cu"
                    RunTests.Type(RunTests.Box(f, "tbCIon" & Picker & "Ppm"), "2.5")
                    RunTests.Click(RunTests.Box(f, "rbtDesign"))
                    Assert.Empty(RunTests.Run(f))
                    Dim viewer As ReportViewer = Report(f, "rbDesignPrint")
                    Assert.Equal(2.5, CDbl(Row(Table(viewer, "IonData"), "IonName", "Cu")("RawWaterValue")), 2)
                Finally
                    MainWindow.Close()
                End Try
            Next
        End Sub

        ' A first pass of five stages of two vessels: the rows of ion 24, 30 to 36, 45, 49 and 50
        ' give stage 4 the value, TDS and pH of its own concentrate.
        <Fact>
        Public Sub FiveStagesGiveEveryIonRowTheFourthStagesConcentrate()
            Try
                Dim f As frmImsFinal = RunTests.OpenWithDesign()
                f.nudStagesPass1.Value = 5
                RunTests.Type(f.tbVesselsPass1Stg1, "2")
                Dim id As Integer = ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id
                ' Stages 3 to 5 each get the element type by its id, then 2 vessels of 6 elements.
                For Each s As String In {"3", "4", "5"}
                    CType(RunTests.Box(f, "tbEleTypeStg" & s & "Pass1"), TorroNex.imsElementsTextBox).AddElement(id)
                    RunTests.Type(RunTests.Box(f, "tbVesselsPass1Stg" & s), "2")
                    RunTests.Type(RunTests.Box(f, "tbElementpVesselsPass1Stg" & s), "6")
                Next
                Assert.Empty(RunTests.Run(f))
                Dim ions As DataTable = Table(Report(f, "rbDesignPrint"), "IonData")
                ' StagesList is zero-based, so index 3 is stage 4.
                Dim stage4 As ImsdObjects.clsImsdPoint = m_Design.Passes(0).StagesList(3).Concentrate
                ' Stage 4 and stage 5 concentrate pH must differ at two decimals, so the rows
                ' cannot pass by holding stage 5's values.
                Assert.NotEqual(stage4.PH.ToString("0.00"), m_Design.Passes(0).StagesList(4).Concentrate.PH.ToString("0.00"))
                For Each n As Integer In {24, 30, 31, 32, 33, 34, 35, 36, 45, 49, 50}
                    Dim r As DataRow = Row(ions, "IonName", ImsdData.IonsDataName(n))
                    ' Columns ConcentrateWaterValue4, TDS4 and Ph4 are compared as text: the ion
                    ' to one decimal, TDS and pH to two.
                    Assert.Equal({stage4.Ion(n).ToString("0.0"), stage4.Tds.ToString("0.00"), stage4.PH.ToString("0.00")}, {"Value4", "TDS4", "Ph4"}.Select(Function(c) CStr(r("ConcentrateWater" & c))))
                Next
            Finally
                MainWindow.Close()
            End Try
        End Sub

    End Class

End Namespace
