Imports Xunit
Imports GalsaVik

Namespace GalsaVikTests

    ''' <summary>
    ''' The program's start (modMain), each test in a settings folder of its own, as on a first run.
    ''' </summary>
    Public Class StartTests

        ''' <summary>
        ''' Each test points XDG_CONFIG_HOME at a new folder under the temp path before its body
        ''' runs, so settings written by one test, such as the privacy answer or the recent
        ''' projects, are not read by another; the variable is set for the whole process.
        ''' </summary>
        Public Sub New()
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString()))
        End Sub

        <Fact>
        Public Sub AFirstRunShowsThePrivacyStatementAndCancelEndsTheProgram()
            Dim statement As String = Nothing
            ' modMain.Main does not return while the start is open, so a timer on the same thread
            ' polls every 200 ms for a visible frmPrivacy and acts on it from inside that loop.
            Dim tmr As New Timer With {.Interval = 200}
            AddHandler tmr.Tick, Sub()
                                     Dim f As frmPrivacy = Application.OpenForms.OfType(Of frmPrivacy).FirstOrDefault
                                     If f Is Nothing OrElse Not f.Visible Then Exit Sub
                                     ' The timer stops before anything else, so the statement is
                                     ' copied and Button2 is pressed once only, even if another
                                     ' tick comes while the click is handled.
                                     tmr.Stop()
                                     statement = f.rtb.Text
                                     f.Button2.PerformClick()
                                 End Sub
            tmr.Start()
            modMain.Main()

            ' The statement must mention settings, and no main window may be left open. GetData
            ' returns its second argument when the name is unset, so "False" holds whether the
            ' cancel wrote False or wrote nothing.
            Assert.Contains("settings", statement)
            Assert.Empty(Application.OpenForms.OfType(Of frmImsFinal))
            Assert.Equal("False", modMain.gSysdata.GetData("PRIVACY_AGREED", "False"))
        End Sub

        <Fact>
        Public Sub TheLoadingStepsLeadToTheMainWindowWithItsFiveTabsAndTheAnalysisTabActive()
            Try
                ' MainWindow.Open runs the loading steps and returns the main form. The Close in
                ' Finally runs even when an assertion fails, so no window is left open for the
                ' next test.
                Dim f As frmImsFinal = MainWindow.Open()
                For Each tabName As String In {"rbtAnalysis", "rbtDesign", "rbtCalculation", "rbtPostTreatment", "rbtHelp"}
                    ' Find with True searches nested containers, and Single fails when a name is
                    ' missing or found twice, so each tab must exist exactly once and be visible.
                    Assert.True(f.Controls.Find(tabName, True).Single.Visible, tabName)
                Next
                Assert.True(f.rbtAnalysis.Checked)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub TheMainWindowShowsItsBoxesAtTheirDesignedSize()
            Try
                ' The box must keep its designed 549 by 187; any resizing on load makes this fail.
                Assert.Equal(New Size(549, 187), MainWindow.Open().gbSaturation.Size)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub NoRibbonButtonLiesUnderTheStripOfTabHeadersOrTheProjectFilePanel()
            Try
                Dim f As frmImsFinal = MainWindow.Open()
                Dim ribbon As TabControl = f.Controls.Find("TabControl2", True).Single
                For Each page As TabPage In ribbon.TabPages
                    ' Each ribbon page is selected before its buttons are measured, so the check
                    ' is made with that page shown.
                    ribbon.SelectedTab = page
                    ' Find returns nothing for a name that is not on this page, so each page
                    ' checks only the listed buttons it holds.
                    For Each b As Control In {"rbCustomIon", "rbAna_StandardCalculator", "rbPerBlend", "rbPerThrott", "rbHybrid", "rbSummaryCalc", "rbPwrReq", "rbDegasser", "rbAbout"}.SelectMany(Function(n) page.Controls.Find(n, True))
                        For Each cover As Control In {"Panel26", "TableLayoutPanel28"}.Select(Function(n) f.Controls.Find(n, True).Single)
                            ' Both rectangles are turned into screen coordinates because the
                            ' buttons and the covers sit in different containers, whose client
                            ' coordinates do not line up.
                            Assert.False(b.RectangleToScreen(b.ClientRectangle).IntersectsWith(cover.RectangleToScreen(cover.ClientRectangle)), b.Name & " under " & cover.Name)
                        Next
                    Next
                Next
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The start page's Exit shows its white caption on a filled button (it was white on white)
        ' and ends the start with Cancel.
        <Fact>
        Public Sub TheStartPagesExitReadsAndCancelsTheStart()
            modMain.LoadProgramData(Nothing)
            Using page As New frmBubbleStartPage
                page.Show()
                Dim exitButton As Button = page.btnOptionsCancel
                Using shown As New Bitmap(exitButton.Width, exitButton.Height)
                    exitButton.DrawToBitmap(shown, New Rectangle(Point.Empty, exitButton.Size))
                    ' The pixel 3 px in from the left on the middle row is taken as the button's
                    ' fill. It must differ from the caption colour, or a white caption would sit
                    ' on a white fill.
                    Assert.NotEqual(exitButton.ForeColor.ToArgb, shown.GetPixel(3, exitButton.Height \ 2).ToArgb)
                End Using
                exitButton.PerformClick()
                ' Pressing Exit must leave the page's DialogResult at Cancel.
                Assert.Equal(DialogResult.Cancel, page.DialogResult)
            End Using
        End Sub

        ' The borderless start page dragged by its surface keeps the grab point under the cursor.
        <Fact>
        Public Sub TheStartPageDraggedByItsSurfaceStaysUnderTheCursor()
            modMain.LoadProgramData(Nothing)
            Using page As New frmBubbleStartPage
                page.Show()
                ' DoEvents lets the show, and later the cursor move, be processed before the
                ' location is read and the mouse events are raised.
                Application.DoEvents()
                Dim start As Point = page.Location
                Cursor.Position = page.PointToScreen(New Point(100, 50))
                Application.DoEvents()
                ' DesignRun.Raise calls the form's protected mouse handlers with the same client
                ' point (100, 50) that the cursor stands on. Down, a move to that same point, then
                ' up is a drag of zero distance, so the form must not move.
                DesignRun.Raise(page, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 100, 50, 0))
                DesignRun.Raise(page, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 100, 50, 0))
                DesignRun.Raise(page, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 100, 50, 0))
                Assert.Equal(start, page.Location)
            End Using
        End Sub

        <Fact>
        Public Sub AClosedDesignGoesOnTopOfTheRecentProjectsOnce()
            modMain.LoadProgramData(Nothing)
            Dim folder As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
            Dim f As New frmImsFinal
            ' Closing a, b, then a again should put a on top once: the expected list is a, b, then
            ' an empty third entry, not a, b, a.
            For Each name As String In {"a", "b", "a"}
                f.DesxFileName = IO.Path.Combine(folder, name & ".desx")
                ' An empty .desx file is written before each add, so every entry has an existing
                ' file behind it.
                IO.File.WriteAllText(f.DesxFileName, "")
                f.tbProjectName2.Text = name
                modMain.AddRecentProject(f)
            Next
            f.Dispose()

            ' As the assertions read it, column 1 of RecentProject holds the project name and
            ' column 5 the full .desx path.
            Assert.Equal({"a", "b", ""}, {modMain.RecentProject(1, 1), modMain.RecentProject(2, 1), modMain.RecentProject(3, 1)})
            Assert.Equal(IO.Path.Combine(folder, "a.desx"), modMain.RecentProject(1, 5))
        End Sub

    End Class

End Namespace
