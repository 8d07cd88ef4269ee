Imports Xunit
Imports GalsaVik

Namespace GalsaVikTests

    ''' <summary>
    ''' The design file, setup, help and diagram buttons of the main window.
    ''' </summary>
    Public Class ProjectFileTests
        Implements IDisposable

        Private ReadOnly f As frmImsFinal = MainWindow.Open()
        Public Sub New()
            f.saved = False ' TEMP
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
