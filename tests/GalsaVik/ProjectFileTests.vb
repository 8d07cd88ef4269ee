Imports Xunit
Imports GalsaVik
Imports System.Reflection

Namespace GalsaVikTests

    ''' <summary>
    ''' The design file, setup, help and diagram buttons of the main window.
    ''' </summary>
    Public Class ProjectFileTests
        Implements IDisposable

        Private ReadOnly f As frmImsFinal

        ''' <summary>
        ''' Each test in a settings folder of its own, as the options and the summary save theirs.
        ''' </summary>
        Public Sub New()
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString()))
            f = MainWindow.Open()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            MainWindow.Close()
        End Sub

        <Fact>
        Public Sub OpeningAFileThatIsNotADesignGivesTheProgramsMessage()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".desx")
            IO.File.WriteAllText(file, "not a design")
            Dim said As New List(Of String)
            ChooseFile("Open", file)
            AnswerMessage("Open Design", "OK", said)
            Click(f, "rbmiOpen")
            Assert.Equal({"Error: Invalid file."}, said)
            Assert.NotEqual(file, f.DesxFileName)
        End Sub

        <Fact>
        Public Sub NewClearsTheDesign()
            f.tbProjectName2.Text = "Plant A"
            f.tbNaPpm.Text = "300"
            f.saved = True
            Dim said As New List(Of String)
            AnswerMessage("MelriTix", "No", said)
            Click(f, "rbmiNew")
            Assert.Equal({"Do you want to save the changes to the design?"}, said)
            Assert.True(f.IsDisposed)
            Assert.True(gMainForm.Visible)
            Assert.Equal("", gMainForm.tbProjectName2.Text)
            Assert.Equal(0, gMainForm.tbNaPpm.Value)
        End Sub

        ' The options reached from the program icon: the inter-stage pipe loss shows on the design
        ' screen, in the pressure unit of the setup.
        <Fact>
        Public Sub AnOptionChangeShowsOnTheDesignScreenInTheSetupUnit()
            gSysdata.SetData("PRESSURE_UNITS", "psi")
            EnterTwoStageBrackish(f)
            WhenShown("MelriTix Options", Sub(w)
                                              CType(w.Controls.Find("chkShowInterStagePipeLoss", True)(0), CheckBox).Checked = True
                                              CType(w.Controls.Find("btnOptionsOK", True)(0), Button).PerformClick()
                                          End Sub)
            CType(GetType(frmImsFinal).GetProperty("rbIMSDOptions", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()
            Assert.True(f.tbInterStagePipeLossDesign.Visible)
            Assert.Equal("psi", f.lblInterStagePipeLossUnitDesign.Text)
        End Sub

        <Fact>
        Public Sub AboutShowsTheVersion()
            Dim version As String = ""
            WhenShown("About IMSD.Net 2013", Sub(w)
                                                  version = w.Controls.Find("lblHelpVersion", True)(0).Text
                                                  w.Close()
                                              End Sub)
            Click(f, "rbAbout")
            Assert.Matches("^Version : \d+\.\d+\.\d+\." & ImsdData.GetVersion() & "$", version.Trim)
        End Sub

    End Class

End Namespace
