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
        Public Sub ADesignSavedAndOpenedInANewWindowGivesBackItsInputs()
            EnterTwoStageBrackish(f)
            Dim waterType As String = f.lblWaterType
            Assert.Equal(300.0F, f.m_Inputs.Ion(2)) ' DEBUG
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".desx")
            ChooseFile("Save As", file)
            Click(f, "rbmiSaveAs")
            Click(f, "rbmiNew")
            Dim g As frmImsFinal = gMainForm
            Assert.NotSame(f, g)
            ChooseFile("Open", file)
            Click(g, "rbmiOpen")

            Assert.Equal(file, g.DesxFileName)
            Assert.Equal({"Plant A", "Ada", waterType}, {g.tbProjectName2.Text, g.tbCalculatedby2.Text, g.lblWaterType})
            Assert.Equal({300.0F, 450.0F}, {g.m_Inputs.Ion(2), g.m_Inputs.Ion(33)})
            Assert.Equal({75.0, 100.0, 2.0, 4.0, 2.0}, {g.tbPermeateRecoveryPass1.Value, g.tbPermeateFlowPass1.Value, CDbl(g.nudStagesPass1.Value), g.tbVesselsPass1Stg1.Value, g.tbVesselsPass1Stg2.Value})
            Assert.Equal("GEN-BW8040-400", g.tbEleTypeStg2Pass1.ElementName)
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
