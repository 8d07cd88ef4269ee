Imports Xunit
Imports GalsaVik
Imports System.Reflection
Imports DrawObjects

Namespace GalsaVikTests

    ''' <summary>
    ''' The design file, options, help and diagram buttons of the main window.
    ''' </summary>
    Public Class ProjectFileTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            MainWindow.Close()
        End Sub

        <Fact>
        Public Sub ADesignSavedAndOpenedInANewWindowGivesBackItsInputsAndResults()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            f.tbProjectName2.Text = "Plant A"
            f.tbCalculatedby2.Text = "Ada"
            RunTests.Run(f)
            Dim waterType As String = f.lblWaterType
            Dim permeateTds As Double = f.tbCalcTotPermeateTDS.Value
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".desx")
            ChooseFile("Save As", file)
            Click(f, "rbmiSaveAs")
            Click(f, "rbmiNew")
            Application.DoEvents()
            Dim g As frmImsFinal = gMainForm
            Assert.True(f.IsDisposed)
            ChooseFile("Open", file)
            Click(g, "rbmiOpen")

            Assert.Equal(file, g.DesxFileName)
            Assert.Equal({"Plant A", "Ada", waterType}, {g.tbProjectName2.Text, g.tbCalculatedby2.Text, g.lblWaterType})
            Assert.Equal({60.0F, 300.0F, 450.0F}, {g.m_Inputs.Ion(0), g.m_Inputs.Ion(2), g.m_Inputs.Ion(33)})
            Assert.Equal({75.0, 22.7, 2.0, 4.0, 2.0}, {g.tbPermeateRecoveryPass1.Value, Math.Round(g.tbPermeateFlowPass1.Value, 2), CDbl(g.nudStagesPass1.Value), g.tbVesselsPass1Stg1.Value, g.tbVesselsPass1Stg2.Value})
            Assert.Equal("GEN-BW8040-400", g.tbEleTypeStg2Pass1.ElementName)
            Click(g, "rbtDesign")
            Assert.Empty(RunTests.Run(g))
            Assert.Equal(permeateTds, g.tbCalcTotPermeateTDS.Value)
        End Sub

        ''' <summary>
        ''' Save As of the design shown, New, then Open of the file: the new window.
        ''' </summary>
        Friend Shared Function SaveNewAndOpen(ByVal f As frmImsFinal) As frmImsFinal
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".desx")
            f.tbProjectName2.Text = "Plant A" : f.tbCalculatedby2.Text = "Ada"
            ChooseFile("Save As", file)
            Click(f, "rbmiSaveAs")
            Click(f, "rbmiNew")
            Application.DoEvents()
            ChooseFile("Open", file)
            Click(gMainForm, "rbmiOpen")
            Return gMainForm
        End Function

        ''' <summary>
        ''' Opens the options from the program icon's menu and saves them with the box Name ticked or not.
        ''' </summary>
        Private Shared Sub SaveOption(ByVal f As frmImsFinal, ByVal Name As String, ByVal Checked As Boolean)
            WhenShown("MelriTix Options", Sub(w)
                                              CType(w.Controls.Find(Name, True)(0), CheckBox).Checked = Checked
                                              CType(w.Controls.Find("btnOptionsOK", True)(0), Button).PerformClick()
                                          End Sub)
            CType(GetType(frmImsFinal).GetProperty("rbIMSDOptions", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()
        End Sub

        ' The feed pH typed on the design tab comes back from the file, and stays when the design
        ' tab is clicked (it took the analysis pH, 7.0, and no acid).
        <Fact>
        Public Sub AnOpenedDesignKeepsItsFeedPhOnTheDesignTab()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            RunTests.Type(f.tbDesPh1, "6.5")
            Dim g As frmImsFinal = SaveNewAndOpen(f)
            Click(g, "rbtDesign")
            Assert.Equal(6.5, g.tbDesPh1.Value, 2)
            Assert.Empty(RunTests.Run(g))
            Assert.Equal("H2SO4", g.cmbChemType1.Text)
        End Sub

        ' The inter-stage pipe loss comes back from the file in the unit it was typed in (bar, not psi).
        <Fact>
        Public Sub AnOpenedDesignShowsItsInterStagePipeLossInItsUnit()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            gSysdata.SetData("PRESSURE_UNITS", "bar")
            SaveOption(f, "chkShowInterStagePipeLoss", True)
            RunTests.Type(f.tbInterStagePipeLossDesign, "0.4")
            Dim g As frmImsFinal = SaveNewAndOpen(f)
            Assert.Equal({"0.400", "bar"}, {g.tbInterStagePipeLossDesign.Text, g.lblInterStagePipeLossUnitDesign.Text})
        End Sub

        ' The efficiencies of the stage 5 and 6 booster pumps come back from the file (they went back to 87, 95, 97 %).
        <Fact>
        Public Sub AnOpenedDesignKeepsItsStage5And6BoosterEfficiencies()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            Assert.Empty(RunTests.Run(f))
            Dim boxes As String() = {"tbPwrPumpEfficiencyBoosterStage5", "tbPwrMotorEfficiencyBoosterstage6", "tbPwrVFDEfficiencyBoosterStage5"}
            For Each b As String In boxes
                DesignRun.Type(DesignRun.Box(f, b), "92")
            Next
            Dim g As frmImsFinal = SaveNewAndOpen(f)
            Assert.Equal({92.0, 92.0, 92.0}, boxes.Select(Function(b) DesignRun.Box(g, b).Value))
        End Sub

        ' A pass 2 feed pH typed takes a chemical; opened, its chemical and strength can still be chosen (they were greyed).
        <Fact>
        Public Sub AnOpenedDesignLetsThePass2ChemicalBeChosen()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            RunTests.TwoPasses(f)
            f.cmbChemType2.Text = "NaOH"
            RunTests.Type(f.tbDesPh2, "8.2")
            Dim g As frmImsFinal = SaveNewAndOpen(f)
            Assert.Equal({"NaOH", "True", "True"}, {g.cmbChemType2.Text, CStr(g.cmbChemType2.Enabled), CStr(g.nudChemConc2.Enabled)})
        End Sub

        ' A design opened from the start page's recent projects names its file in the status bar, as
        ' Open does, and keeps it there when a language change of the setup reloads the design
        ' (both showed the placeholder DesignFilename).
        <Fact>
        Public Sub ARecentDesignNamesItsFileInTheStatusBarThroughALanguageChange()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            f.tbProjectName2.Text = "Plant A" : f.tbCalculatedby2.Text = "Ada"
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".desx")
            ChooseFile("Save As", file)
            Click(f, "rbmiSaveAs")
            f.Close()
            Dim startPage As New frmBubbleStartPage
            startPage.Show()
            Click(startPage, "lblRecentProject1")
            CreateMainForm(startPage.DesxFileName).Show()
            Dim status As Func(Of String) = Function() CType(GetType(frmImsFinal).GetProperty("tsslDesignFilename", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(gMainForm), ToolStripItem).Text
            Assert.Equal("Design : " & IO.Path.GetFileName(file) & " | ", status())

            WhenShown("MelriTix", Sub(w)
                                      Click(w, "lblSpanish")
                                      CType(w.Controls.Find("btnContinue", True)(0), Button).PerformClick()
                                  End Sub, "frmlangSel")
            CType(GetType(frmImsFinal).GetProperty("rbIMSDSetup", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(gMainForm), ToolStripItem).PerformClick()
            Assert.Equal({"Spanish", file, "Plant A"}, {LangSelected, gMainForm.DesxFileName, gMainForm.tbProjectName2.Text})
            Assert.Equal("Design : " & IO.Path.GetFileName(file) & " | ", status())
        End Sub

        <Fact>
        Public Sub OpeningAFileThatIsNotADesignGivesTheProgramsMessage()
            Dim f As frmImsFinal = MainWindow.Open()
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
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            Dim said As New List(Of String)
            AnswerMessage("MelriTix", "No", said)
            Click(f, "rbmiNew")
            Application.DoEvents()
            Assert.Equal({"Do you want to save the changes to the design?"}, said)
            Assert.True(f.IsDisposed)
            Assert.True(gMainForm.Visible)
            Assert.Equal("", gMainForm.tbProjectName2.Text)
            Assert.Equal({0.0, 0.0, 0.0}, {gMainForm.tbNaPpm.Value, gMainForm.tbPermeateFlowPass1.Value, gMainForm.tbVesselsPass1Stg1.Value})
        End Sub

        ' The options reached from the program icon: the inter-stage pipe loss shows on the design
        ' screen, in the pressure unit of the setup.
        <Fact>
        Public Sub AnOptionChangeShowsOnTheDesignScreenInTheSetupUnit()
            LoadProgramData(Nothing)
            gSysdata.SetData("PRESSURE_UNITS", "psi")
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            SaveOption(f, "chkShowInterStagePipeLoss", True)
            Assert.True(f.tbInterStagePipeLossDesign.Visible)
            Assert.Equal("psi", f.lblInterStagePipeLossUnitDesign.Text)
        End Sub

        ' The two-pass total plant data option, saved, shows as saved when the options open again.
        <Fact>
        Public Sub TheTotalPlantDataOptionIsKeptAsSaved()
            Dim f As frmImsFinal = MainWindow.Open()
            Dim kept As Boolean = True
            Dim options As ToolStripItem = CType(GetType(frmImsFinal).GetProperty("rbIMSDOptions", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripItem)
            SaveOption(f, "chkTotalSystemData", False)
            LoadProgramData(Nothing)
            WhenShown("MelriTix Options", Sub(w)
                                              kept = CType(w.Controls.Find("chkTotalSystemData", True)(0), CheckBox).Checked
                                              w.Close()
                                          End Sub)
            options.PerformClick()
            Assert.False(kept)
        End Sub

        ' Unticking the tooltips of actual values turns them off on Save (they stayed on until the
        ' options were saved a second time, and ticking them again turned them off).
        <Fact>
        Public Sub TheActualValueTooltipsGoOffWithTheirOption()
            Dim f As frmImsFinal = MainWindow.Open()
            SaveOption(f, "chkTooltipForActualValue", False)
            Assert.False(CType(GetType(frmImsFinal).GetProperty("ToolTip1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolTip).Active)
        End Sub

        ' The flow diagram of the calculated design: feed, high pressure pump, two stages and their
        ' streams, with the values the flow diagram setup asks for under each stream number.
        <Fact>
        Public Sub TheFlowDiagramOfACalculatedTwoStageDesignDrawsItsPumpsAndStages()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            Dim drawn As New List(Of Control)
            Dim names As New List(Of String)
            WhenShown("Flow Diagram", Sub(w)
                                          Dim fd As frmFlowDiagram = CType(w, frmFlowDiagram)
                                          drawn.AddRange(fd.Panel1.Controls.Cast(Of Control))
                                          names.AddRange(fd.dgvCalculationResult.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(0).Value)))
                                          w.Close()
                                      End Sub)
            Click(f, "rbFlowDiagram")
            Assert.Equal("Return", f.Controls.Find("rbRun", True)(0).Text)
            Assert.Equal({1, 2}, drawn.OfType(Of FilterControl).Select(Function(c) c.StageNo).OrderBy(Function(s) s))
            Assert.Single(drawn.OfType(Of Pump))
            Assert.Equal(6, drawn.OfType(Of Number).Count)
            Assert.Equal({"Flow (m3/h)", "Pressure (bar)", "TDS (mg/l)", "pH", "Econd (µs/cm)"}, names)
        End Sub

        ' Concentrate recirculation of a one-pass design: the diagram returns the recirculated
        ' concentrate (stream 15) to the feed line and sends the rest to drain (stream 17).
        <Fact>
        Public Sub TheFlowDiagramOfAOnePassDesignDrawsItsRecirculation()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            RunTests.Click(f.rbConcRec)
            RunTests.Type(f.tbRecFlow1, "5")
            Assert.Empty(RunTests.Run(f))
            Dim streams As New List(Of Integer)
            WhenShown("Flow Diagram", Sub(w)
                                          streams.AddRange(CType(w, frmFlowDiagram).Panel1.Controls.OfType(Of Number).Select(Function(n) n.StreamNumber))
                                          w.Close()
                                      End Sub)
            Click(f, "rbFlowDiagram")
            Assert.Contains(15, streams)
            Assert.Contains(17, streams)
        End Sub

        ' A stage-2 booster stands between the stages of the diagram; the number of the stage 2
        ' permeate shows in front of the riser it sits on.
        <Fact>
        Public Sub TheFlowDiagramDrawsAStage2BoosterAndShowsTheStage2PermeateNumber()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            gSysdata.SetData("PRESSURE_UNITS", "bar")
            RunTests.Click(f.rbManual)
            RunTests.Type(f.tbBoosterPrePass1stage2, "1")
            Assert.Empty(RunTests.Run(f))
            Dim drawn As New List(Of Control)
            WhenShown("Flow Diagram", Sub(w)
                                          drawn.AddRange(CType(w, frmFlowDiagram).Panel1.Controls.Cast(Of Control))
                                          w.Close()
                                      End Sub)
            Click(f, "rbFlowDiagram")
            Assert.Single(drawn.OfType(Of BoosterPumpNew))
            Dim n As Number = drawn.OfType(Of Number).Single(Function(c) c.Permeate)
            Assert.DoesNotContain(drawn.Take(drawn.IndexOf(n)), Function(c) c.Bounds.IntersectsWith(n.Bounds))
        End Sub

        ' Print of the flow diagram on the stand-in printer: page setup, then the print preview of
        ' the diagram's document, whose picture shows the stage 2 permeate number (black digit)
        ' over its riser.
        <Fact>
        Public Sub FlowDiagramPrintShowsThePageSetupAndThePreview()
            Dim f As frmImsFinal = RunTests.OpenWithDesign()
            Assert.Empty(RunTests.Run(f))
            Dim previewed As Printing.PrintDocument = Nothing
            Dim picture As Bitmap = Nothing, number As Rectangle
            WhenShown("Flow Diagram", Sub(w)
                                          WhenShown("Page Setup", Sub(s) s.AcceptButton.PerformClick())
                                          WhenShown("", Sub(p)
                                                                         previewed = CType(p, PrintPreviewDialog).Document
                                                                         picture = CType(w, frmFlowDiagram).imgOrg
                                                                         number = CType(w, frmFlowDiagram).Panel1.Controls.OfType(Of Number).Single(Function(n) n.Permeate).Bounds
                                                                         p.Close()
                                                                         w.Close()
                                                                     End Sub, "PrintPreviewDialog")
                                          CType(w.Controls.Find("btnFlDgPrint", True)(0), Button).PerformClick()
                                      End Sub)
            Click(f, "rbFlowDiagram")
            Assert.True(previewed.PrinterSettings.IsValid)
            number.Inflate(-3, -3)
            Assert.Contains(Enumerable.Range(number.Left, number.Width).SelectMany(Function(x) Enumerable.Range(number.Top, number.Height).Select(Function(y) picture.GetPixel(x, y))), Function(c) c.GetBrightness() < 0.3)
        End Sub

        ' With no network Download fails; it leaves no file behind, so a second Download tries again.
        <Fact>
        Public Sub AFailedHelpDownloadCanBeTriedAgain()
            MainWindow.Open()
            IO.File.Delete(gAppPath & "WebHelp.zip")
            Dim said As New List(Of String)
            Using d As New frmHelpDownloadOption()
                d.Show()
                For i As Integer = 1 To 2
                    AnswerMessage("GalsaVik", "OK", said)
                    Click(d, "btnHelpDownload")
                    While said.Count < i : Application.DoEvents() : End While
                Next
            End Using
            Assert.Equal(said(0), said(1))
        End Sub

        <Fact>
        Public Sub AboutShowsTheVersion()
            Dim f As frmImsFinal = MainWindow.Open()
            Dim version As String = ""
            WhenShown("About IMSD.Net 2013", Sub(w)
                                                  version = w.Controls.Find("lblHelpVersion", True)(0).Text
                                                  w.Close()
                                              End Sub)
            Click(f, "rbAbout")
            Assert.Matches("^Version : \d+\.\d+\.\d+\." & ImsdData.GetVersion() & "$", version.Trim)
        End Sub

        ' Cancel during a help download (from a slow stand-in server reached as the proxy) stops it:
        ' the server's sending breaks off (it went on to the end and said "Download completed!").
        <Fact>
        Public Sub CancelStopsTheRunningHelpDownload()
            MainWindow.Open()
            IO.File.Delete(gAppPath & "WebHelp.zip")
            Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
            server.Start()
            Dim broken As Boolean = False
            Dim serve As New Threading.Thread(Sub()
                                                  Using s As IO.Stream = server.AcceptTcpClient().GetStream()
                                                      s.Read(New Byte(4095) {}, 0, 4096)
                                                      Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: 2000000" & vbCrLf & vbCrLf)
                                                      s.Write(head, 0, head.Length)
                                                      Try
                                                          For i As Integer = 1 To 200 : s.Write(New Byte(9999) {}, 0, 10000) : Threading.Thread.Sleep(50) : Next
                                                      Catch ex As IO.IOException
                                                          broken = True
                                                      End Try
                                                  End Using
                                              End Sub)
            serve.Start()
            Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & CType(server.LocalEndpoint, Net.IPEndPoint).Port)
            Dim said As New List(Of String)
            Try
                Using d As New frmHelpDownloadOption()
                    d.Show()
                    Click(d, "btnHelpDownload")
                    While Not d.btnDownloadCancel.Visible : Application.DoEvents() : End While
                    AnswerMessage("GalsaVik", "OK", said)
                    Click(d, "btnDownloadCancel")
                    While serve.IsAlive : Application.DoEvents() : End While
                End Using
            Finally
                Net.WebRequest.DefaultWebProxy = proxy
                server.Stop()
            End Try
            Assert.True(broken)
            Assert.False(IO.File.Exists(gAppPath & "WebHelp.zip"))
        End Sub

    End Class

End Namespace
