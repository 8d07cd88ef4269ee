Imports Xunit
Imports GalsaVik

Namespace GalsaVikTests

    Public Class SummaryCalcTests
        Implements IDisposable

        ''' <summary>
        ''' xUnit builds a new class instance for each test, so each test gets its own main window
        ''' with a design from RunTests.OpenWithDesign, and Dispose closes it.
        ''' </summary>
        Private ReadOnly f As frmImsFinal

        Public Sub New()
            f = RunTests.OpenWithDesign()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            MainWindow.Close()
        End Sub

        ''' <summary>
        ''' Does Work on the summary form the main window's button opens, then closes it.
        ''' </summary>
        Private Sub OnSummary(ByVal Work As Action(Of frmSummaryCalc))
            ' The handler is registered before rbSummaryCalc is clicked, so Work runs on the form
            ' titled "Summary Calc." once it shows. The form is then closed with btnSumCancel
            ' whatever Work did.
            WhenShown("Summary Calc.", Sub(w)
                                           Work(CType(w, frmSummaryCalc))
                                           Click(w, "btnSumCancel")
                                       End Sub, "frmSummaryCalc")
            Click(f, "rbSummaryCalc")
        End Sub

        <Fact>
        Public Sub ThreeTemperaturesAndTwoRecoveriesGiveOneCsvRowACase()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
            OnSummary(Sub(s)
                          ' Temperatures 15 to 25 in steps of 5 give 15, 20 and 25, and recoveries
                          ' 70 to 75 in steps of 5 give 70 and 75. That is 3 × 2 = 6 cases, plus
                          ' the header row, which makes the 7 rows checked below.
                          s.tbTemperatureLow.Value = 15 : s.tbTemperatureHigh.Value = 25 : s.nudTemp.Value = 5
                          s.tbRecoveryLow.Value = 70 : s.tbRecoveryHigh.Value = 75 : s.nudRecovery.Value = 5
                          ' ChooseFile is set up before the click, so the Save As dialog that
                          ' btnSaveInCSV opens is answered with the temp path.
                          ChooseFile("Save As", file)
                          Click(s, "btnSaveInCSV")
                      End Sub)

            Dim rows As List(Of String()) = IO.File.ReadAllLines(file).Select(Function(l) l.Split(","c)).ToList()
            Assert.Equal(7, rows.Count)
            ' Temperature (column 0) changes slowest and recovery (column 2) fastest, so each
            ' temperature is paired with 70 and then 75.
            Assert.Equal({"15.00", "15.00", "20.00", "20.00", "25.00", "25.00"}, rows.Skip(1).Select(Function(r) r(0)))
            Assert.Equal({"70.00", "75.00", "70.00", "75.00", "70.00", "75.00"}, rows.Skip(1).Select(Function(r) r(2)))
            ' A warmer feed lets more salt through, at either recovery.
            Dim tds As Integer = Array.IndexOf(rows(0), "Permeate TDS (Pass1)")
            For r As Integer = 1 To 2
                ' Rows r, r+2 and r+4 share one recovery and step through 15, 20 and 25 °C. For r
                ' = 1 the recovery is 70, for r = 2 it is 75, and the permeate TDS must rise
                ' strictly at each step.
                Assert.True(CSng(rows(r)(tds)) < CSng(rows(r + 2)(tds)) And CSng(rows(r + 2)(tds)) < CSng(rows(r + 4)(tds)))
            Next
        End Sub

        ' Each age runs with the fouling that age gives, so older elements need more pressure.
        <Fact>
        Public Sub AnOlderElementAgeNeedsMoreFeedPressure()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
            OnSummary(Sub(s)
                          ' Age 0 to 2 in a step of 2 gives two cases, age 0 in row 1 and age 2 in
                          ' row 2.
                          s.tbAgeLow.Value = 0 : s.tbAgeHigh.Value = 2 : s.nudAge.Value = 2
                          ChooseFile("Save As", file)
                          Click(s, "btnSaveInCSV")
                      End Sub)

            Dim rows As List(Of String()) = IO.File.ReadAllLines(file).Select(Function(l) l.Split(","c)).ToList()
            Dim p As Integer = Array.IndexOf(rows(0), "Feed pressure (Pass1)")
            ' The older element must need more than 5% more feed pressure, not just any more.
            Assert.True(CSng(rows(2)(p)) > CSng(rows(1)(p)) * 1.05)
        End Sub

        ' With a pressure exchanger the pump carries stream 5, in the summary as on the power tab.
        <Fact>
        Public Sub WithAPressureExchangerTheSpecificEnergyIsThePowerTabs()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
            ' The design is set to one stage with the rbERD option. RunTests.Run must return no
            ' messages, and the power tab is opened so tbPwrPumpSpecEnergyMain holds the value to
            ' compare.
            f.nudStagesPass1.Value = 1
            Click(f, "rbERD")
            Assert.Empty(RunTests.Run(f))
            Click(f, "rbPwrReq")
            OnSummary(Sub(s)
                          ChooseFile("Save As", file)
                          Click(s, "btnSaveInCSV")
                      End Sub)

            Dim rows As List(Of String()) = IO.File.ReadAllLines(file).Select(Function(l) l.Split(","c)).ToList()
            ' Matching "nergy (Pass1)" finds the header whether its first letter is upper or lower
            ' case.
            Dim e As Integer = Array.FindIndex(rows(0), Function(h) h.Contains("nergy (Pass1)"))
            ' The two values are compared to one decimal place.
            Assert.Equal(f.tbPwrPumpSpecEnergyMain.Value, CSng(rows(1)(e)), 1)
        End Sub

        <Fact>
        Public Sub OpenedAgainTheSummaryExportsEachPermeateIonOnce()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
            ' The first opening only closes the form, so the second opening shows whether the
            ' permeate ions are listed a second time.
            OnSummary(Sub(s)
                      End Sub)
            OnSummary(Sub(s)
                          ChooseFile("Save As", file)
                          Click(s, "btnSaveInCSV")
                      End Sub)

            ' Empty headers are dropped before counting, so blank columns are not taken as
            ' duplicates.
            Dim headers() As String = IO.File.ReadAllLines(file)(0).Split(","c).Where(Function(h) h <> "").ToArray()
            Assert.Equal(headers.Distinct().Count(), headers.Length)
        End Sub

        <Fact>
        Public Sub ATwoPassSummaryCsvHoldsThePass2IonsToTheLast()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".csv")
            RunTests.TwoPasses(f)
            OnSummary(Sub(s)
                          ChooseFile("Save As", file)
                          Click(s, "btnSaveInCSV")
                      End Sub)

            Dim rows() As String = IO.File.ReadAllLines(file)
            ' The last header must be B for pass 2, and the first case must have a value under it.
            Assert.Equal("B (Pass2)", rows(0).Split(","c).Last())
            Assert.NotEqual("", rows(1).Split(","c).Last())
            ' The pass 2 pH header holds a comma and stays one column, over its value.
            Using csv As New Microsoft.VisualBasic.FileIO.TextFieldParser(file)
                csv.SetDelimiters(",")
                Dim headers() As String = csv.ReadFields()
                Assert.Equal("Feed water pH, pass 2 (Pass2)", headers(4))
                ' The header row and the first case row must have the same number of fields.
                Assert.Equal(headers.Length, csv.ReadFields().Length)
            End Using
        End Sub

        ' Unticked permeate ions hide their own sheet columns, a cation past Ni and an anion past
        ' SiO2 too, and every ticked one shows.
        <Fact>
        Public Sub EachUntickedPermeateIonAndOnlyItIsHiddenInTheSheet()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls")
            OnSummary(Sub(s)
                          ' Cells(1) holds the ion name and Cells(0) the tick box. Single fails
                          ' unless exactly one row is named Ag, and likewise B below.
                          s.dgvCationList.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(1).Value) = "Ag").Cells(0).Value = False
                          s.dgvAnionList.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(1).Value) = "B").Cells(0).Value = False
                          ChooseFile("Save As", file)
                          Click(s, "btnSaveInExcel")
                      End Sub)

            Dim sheet As NPOI.SS.UserModel.ISheet
            Using fs As New IO.FileStream(file, IO.FileMode.Open)
                ' HSSFWorkbook reads the .xls into memory, so the stream can close before the
                ' sheet is used.
                sheet = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
            End Using
            ' The zero-based row 3 holds the headers. Only cells in hidden columns are listed, and
            ' they must be exactly Ag and B, in that order.
            Assert.Equal({"Ag (Pass1)", "B (Pass1)"}, sheet.GetRow(3).Cells.Where(Function(c) sheet.IsColumnHidden(c.ColumnIndex)).Select(Function(c) c.StringCellValue))
        End Sub

        <Fact>
        Public Sub ALowRecoveryAboveTheHighOneIsRefused()
            Dim said As New List(Of String)
            Dim low As Double
            OnSummary(Sub(s)
                          ' High is set to 70 first. Then 80 is typed into Low, and focus moves to
                          ' High so that Low is checked.
                          s.tbRecoveryHigh.Value = 70
                          s.tbRecoveryLow.Focus()
                          s.tbRecoveryLow.Text = "80"
                          ' AnswerMessage presses OK on the box titled "Summary Calc." and records
                          ' its text in said. DoEvents lets the focus change and the message run
                          ' before Low is read.
                          AnswerMessage("Summary Calc.", "OK", said)
                          s.tbRecoveryHigh.Focus()
                          Application.DoEvents()
                          low = s.tbRecoveryLow.Value
                      End Sub)
            Assert.Equal({"Upper Limit must be greater than Lower Limit"}, said)
            Assert.Equal(70, low)
        End Sub

        ' In two passes each unticked feed pH hides its own sheet column, D for pass 1 and E for
        ' pass 2, though the pass 2 header holds the pass 1 caption too.
        <Fact>
        Public Sub EachUntickedFeedPHHidesItsOwnColumnInTwoPasses()
            RunTests.TwoPasses(f)
            For Each pass As Integer In {1, 2}
                Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls")
                OnSummary(Sub(s)
                              ' Each round unticks only its own pass's pH: chkFeedpH1 for pass 1,
                              ' chkFeedpH2 for pass 2.
                              s.chkFeedpH1.Checked = pass <> 1
                              s.chkFeedpH2.Checked = pass <> 2
                              ChooseFile("Save As", file)
                              Click(s, "btnSaveInExcel")
                          End Sub)
                Using fs As New IO.FileStream(file, IO.FileMode.Open)
                    Dim sheet As NPOI.SS.UserModel.ISheet = New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0)
                    ' The zero-based columns 3 and 4 are D and E. Exactly the unticked pass's
                    ' column must be hidden.
                    Assert.Equal({pass = 1, pass = 2}, {sheet.IsColumnHidden(3), sheet.IsColumnHidden(4)})
                End Using
            Next
        End Sub

        ' Saved over an earlier summary of three cases, the sheet holds the new single case alone.
        <Fact>
        Public Sub SavedOverAnEarlierSummaryTheSheetHoldsTheNewRowsAlone()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls")
            Dim said As New List(Of String)
            ' The first save, 25 to 35 in steps of 5, writes three cases (25, 30 and 35). The
            ' second, 25 to 25, writes one. Only the second finds the file already there, so only
            ' it answers the "Save" box with OK.
            For Each high As Integer In {35, 25}
                OnSummary(Sub(s)
                              s.tbTemperatureLow.Value = 25 : s.tbTemperatureHigh.Value = high : s.nudTemp.Value = 5
                              ChooseFile("Save As", file)
                              If IO.File.Exists(file) Then AnswerMessage("Save", "OK", said)
                              Click(s, "btnSaveInExcel")
                          End Sub)
            Next
            ' LastRowNum is zero-based, so 4 means five rows. Rows left from the three-case save
            ' would push it higher.
            Using fs As New IO.FileStream(file, IO.FileMode.Open)
                ' Rows 1 and 2 name the project, row 4 holds the headers and row 5 the case.
                Assert.Equal(4, New NPOI.HSSF.UserModel.HSSFWorkbook(fs).GetSheetAt(0).LastRowNum)
            End Using
        End Sub

    End Class

End Namespace
