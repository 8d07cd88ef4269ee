Imports Xunit
Imports GalsaVik

Namespace GalsaVikTests

    ''' <summary>
    ''' The main window's start (Load) and its end (Exit, closing), each test in a settings folder
    ''' of its own.
    ''' </summary>
    Public Class ShellTests

        ''' <summary>
        ''' xUnit builds a new instance of the class for every test, so this runs before each one
        ''' and points XDG_CONFIG_HOME at a new GUID-named path under the temp folder; settings one
        ''' test writes there are not seen by the next.
        ''' </summary>
        Public Sub New()
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString()))
        End Sub

        ''' <summary>
        ''' Answers the program's message boxes with the button of result, and keeps their buttons.
        ''' </summary>
        Private Shared Function Answer(ByVal result As DialogResult, ByVal shown As List(Of String)) As Timer
            ' Tick and Interval make this the Windows Forms timer, whose ticks run on the UI
            ' message loop, including the loop a modal message box runs, so it can answer a box
            ' that blocks the click that raised it.
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' The open forms are copied first because clicking a box's
                                   ' button closes it and changes Application.OpenForms mid-loop.
                                   For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If w.GetType().Name <> "MessageBoxForm" Then Continue For
                                       ' Records the captions with mnemonic ampersands dropped,
                                       ' e.g. "&Yes", "&No", "Cancel" give "Yes No Cancel".
                                       shown.Add(String.Join(" ", w.Controls.OfType(Of Button).Select(Function(b) b.Text.Replace("&", ""))))
                                       ' Single throws unless exactly one button reads
                                       ' result.ToString(), e.g. DialogResult.No must find a
                                       ' button "No".
                                       w.Controls.OfType(Of Button).Single(Function(b) b.Text.Replace("&", "") = result.ToString).PerformClick()
                                   Next
                               End Sub
            t.Start()
            ' The caller owns the timer; disposing it at the end of its Using block stops the
            ' answering.
            Return t
        End Function

        ''' <summary>
        ''' A menu item of the window (they are Private), for a click.
        ''' </summary>
        Private Shared Function Item(ByVal f As frmImsFinal, ByVal name As String) As ToolStripItem
            ' The items are reached as non-public instance properties; a wrong name makes
            ' GetProperty return Nothing and GetValue fail.
            Return CType(GetType(frmImsFinal).GetProperty(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ToolStripItem)
        End Function

        <Fact>
        Public Sub ANewDesignShowsTheUnitsChosenAtSetupAndABlankAnalysis()
            ' The units are set before the window opens so the new design takes them from the
            ' setup data.
            LoadProgramData(Nothing)
            gSysdata.SetData("FLOW_UNITS", "gpm")
            gSysdata.SetData("PRESSURE_UNITS", "psi")
            gSysdata.SetData("TEMPERATURE_UNITS", "°F")
            Try
                Dim f As frmImsFinal = MainWindow.Open()
                Assert.Equal({"gpm", "gpm", "psi", "°F"}, {f.cmbPermeateFlow.Text, f.lblFeedFlowUnit.Text, f.lblPermeatePressUnitPass1.Text, f.lblTempUnits.Text})
                Assert.Equal({7.0, 77.0}, {f.tbAnaPH.Value, f.tbTemp.Value})
                Assert.Equal(87.0, f.tbPwrPumpEfficiencyMain.Value)
                Assert.False(f.saved)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub ExitAsksToSaveAChangedDesignAndCancelKeepsTheWindow()
            Dim shown As New List(Of String)
            Try
                Dim f As frmImsFinal = MainWindow.Open()
                ' Picking a water type changes the design, so Exit must ask about saving.
                Item(f, "ConventionalToolStripMenuItem").PerformClick()
                Using Answer(DialogResult.Cancel, shown)
                    Item(f, "rbIMSDExit").PerformClick()
                End Using
                ' One box with three buttons; Cancel keeps the window open.
                Assert.Equal("Yes No Cancel", shown.Single())
                Assert.False(f.IsDisposed)

                ' The second Exit adds a second box to the list, and No closes without saving.
                Using Answer(DialogResult.No, shown)
                    Item(f, "rbIMSDExit").PerformClick()
                End Using
                Assert.Equal(2, shown.Count)
                Assert.True(f.IsDisposed)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' A changed design that a language change of the setup reloads still asks to save on Exit
        ' (the reloaded window counted as unchanged and closed without a question).
        <Fact>
        Public Sub AChangedDesignReloadedInAnotherLanguageStillAsksToSave()
            Try
                Dim f As frmImsFinal = MainWindow.Open()
                Item(f, "ConventionalToolStripMenuItem").PerformClick()
                ' The language dialog is modal, so its answer is arranged before the setup click
                ' opens it.
                WhenShown("MelriTix", Sub(w)
                                          Click(w, "lblSpanish")
                                          CType(w.Controls.Find("btnContinue", True)(0), Button).PerformClick()
                                      End Sub, "frmlangSel")
                Item(f, "rbIMSDSetup").PerformClick()
                ' The setup reloads the design into a new main window, so Exit is clicked on
                ' gMainForm.
                Assert.NotSame(f, gMainForm)
                Dim shown As New List(Of String)
                Using Answer(DialogResult.No, shown)
                    Item(gMainForm, "rbIMSDExit").PerformClick()
                End Using
                Assert.Equal("Yes No Cancel", shown.Single())
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub AnUnchangedDesignClosesWithoutAQuestion()
            Dim shown As New List(Of String)
            Try
                Dim f As frmImsFinal = MainWindow.Open()
                Using Answer(DialogResult.Cancel, shown)
                    ' Cancel would keep the window if a box showed; an empty list and a disposed
                    ' window mean none did.
                    f.Close()
                End Using
                Assert.Empty(shown)
                Assert.True(f.IsDisposed)
            Finally
                MainWindow.Close()
            End Try
        End Sub

    End Class

End Namespace
