Imports Xunit
Imports GalsaVik
Imports ImsdObjects

Namespace GalsaVikTests

    ''' <summary>
    ''' The design tab's inputs on the main window as the program's start makes it. A value is
    ''' typed as the user does: the box takes the focus and the text, then the focus moves on.
    ''' </summary>
    Public Class DesignInputTests
        Implements IDisposable

        Private ReadOnly f As frmImsFinal

        Public Sub New()
            f = MainWindow.Open()
            f.DesignScreenTabSelection()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            MainWindow.Close()
        End Sub

        Private Sub Type(ByVal tb As TextBox, ByVal text As String, ByVal nextBox As Control)
            tb.Focus()
            tb.Text = text
            nextBox.Focus()
            Application.DoEvents()
        End Sub

        ''' <summary>
        ''' A user's click, through the control's own mouse event.
        ''' </summary>
        Private Shared Sub Click(ByVal c As Control)
            GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        End Sub

        ''' <summary>
        ''' 100 gpm of permeate from two stages of 4 and 2 vessels of six elements, the element of
        ''' stage 1 given and the counts typed.
        ''' </summary>
        Private Function TypeTwoStages() As ImsdDatabase.clsElements
            Dim element As ImsdDatabase.clsElements = modMain.ImsdData.ElementList.Records.First
            f.nudStagesPass1.Value = 2
            f.tbEleTypeStg1Pass1.AddElement(element.id)
            f.cmbPermeateFlow.Text = "gpm"
            f.tbPermeateFlowPass1.Value = 100

            Type(f.tbElementpVesselsPass1Stg1, "6", f.tbVesselsPass1Stg1)
            Type(f.tbVesselsPass1Stg1, "4", f.tbElementpVesselsPass1Stg2)
            Type(f.tbElementpVesselsPass1Stg2, "6", f.tbVesselsPass1Stg2)
            Type(f.tbVesselsPass1Stg2, "2", f.tbProjectName2)
            Return element
        End Function

        <Fact>
        Public Sub VesselsAndElementsPerVesselOfTwoStagesGiveTheElementCountAndTheAverageFlux()
            f.tbEleTypeStg2Pass1.AddElement(modMain.ImsdData.ElementList.Records.First.id)
            Dim element As ImsdDatabase.clsElements = TypeTwoStages()

            Assert.Equal(36, f.tbNumberOfElement.Value)
            Dim flux As New clsFlux
            flux.ValueInUnits("gfd") = CSng(100 * 1440 / (36 * element.area))
            Assert.Equal(flux.ValueInUnits(f.lblAvgFluxUnit.Text), f.tbAverageFluxRate1.Value, 1)
        End Sub

        ''' <summary>
        ''' The element of the selection's second row, chosen with OK in the box's element selection.
        ''' </summary>
        Private Shared Function Choose(ByVal box As TorroNex.imsElementsTextBox) As ImsdDatabase.clsElements
            Dim chosen As ImsdDatabase.clsElements = Nothing
            WhenShown("Element Selection", Sub(w)
                                               Dim s As frmElementSelection = CType(w, frmElementSelection)
                                               s.dgv.CurrentCell = s.dgv.Rows(1).Cells(2)
                                               chosen = s.dgv.Rows(1).Tag
                                               s.btnEleOK.PerformClick()
                                           End Sub)
            Click(box)
            Return chosen
        End Function

        <Fact>
        Public Sub AnElementChosenInTheSelectionLandsInItsStageBox()
            Dim chosen As ImsdDatabase.clsElements = Choose(f.tbEleTypeStg2Pass1)

            Assert.Same(chosen, f.tbEleTypeStg2Pass1.ElementsList.Single)
            Assert.Equal(chosen.Ename, f.tbEleTypeStg2Pass1.Text)
            Assert.Empty(f.tbEleTypeStg1Pass1.ElementsList)
        End Sub

        ' A right click on a stage's element box opens the element information on that stage; the
        ' selection of a pass 2 box offers the elements for RO permeate, without nanofiltration.
        <Fact>
        Public Sub AnElementBoxOpensTheInformationOnItsStageAndPass2ItsOwnElements()
            f.nudStagesPass1.Value = 2
            f.tbEleTypeStg1Pass1.AddElement(modMain.ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id)
            f.tbEleTypeStg2Pass1.AddElement(modMain.ImsdData.ElementList.ElementDataByName("GEN-LE8040-400").id)
            Dim location As String = Nothing
            WhenShown("Element Info", Sub(w)
                                          location = CType(w, frmElementInfo).tbLocation.Text
                                          w.Close()
                                      End Sub)
            DesignRun.Raise(f.tbEleTypeStg2Pass1, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
            Assert.Equal("Pass: 1,  stage: 2", location)

            DesignRun.Click(f, "rbTwoPass")
            Dim offered As List(Of String) = Nothing
            WhenShown("Element Selection", Sub(w)
                                               offered = CType(w, frmElementSelection).dgv.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("colModel").Value)).ToList()
                                               w.Close()
                                           End Sub)
            Click(f.tbElementTypeStg1Pass2)
            Assert.NotEmpty(offered)
            Assert.DoesNotContain(offered, Function(name) name.StartsWith("GEN-NF"))
        End Sub

        ' A right click on an element box is its element information alone: Mono gives a text box a
        ' menu of its own (its ContextMenu property hides it), which came up first and held the
        ' information back until it closed.
        <Fact>
        Public Sub AnElementBoxHasNoTextBoxMenuOfItsOwn()
            Dim menu As Reflection.FieldInfo = GetType(Control).GetField("context_menu", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Assert.Null(menu.GetValue(f.tbEleTypeStg1Pass1))
            Assert.Null(menu.GetValue(f.tbElementTypeStg6Pass2))
        End Sub

        ' A double click on an element's row chooses it, as OK does: Mono raises the double click
        ' of the cell, never that of its content.
        <Fact>
        Public Sub ADoubleClickOnAnElementsRowChoosesIt()
            Dim chosen As ImsdDatabase.clsElements = Nothing
            WhenShown("Element Selection", Sub(w)
                                               Dim dgv As DataGridView = CType(w, frmElementSelection).dgv
                                               dgv.CurrentCell = dgv.Rows(1).Cells(2)
                                               chosen = dgv.Rows(1).Tag
                                               GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dgv, {New DataGridViewCellEventArgs(2, 1)})
                                               If w.Visible Then w.Close()
                                           End Sub)
            Click(f.tbEleTypeStg2Pass1)
            Assert.Same(chosen, f.tbEleTypeStg2Pass1.ElementsList.Single)
        End Sub

        ' The average flux follows the inputs when the element of stage 2 is chosen last.
        <Fact>
        Public Sub AnElementChosenForStage2AddsItsAreaToTheAverageFlux()
            Dim element As ImsdDatabase.clsElements = TypeTwoStages()
            Dim chosen As ImsdDatabase.clsElements = Choose(f.tbEleTypeStg2Pass1)

            Dim flux As New clsFlux
            flux.ValueInUnits("gfd") = CSng(100 * 1440 / (24 * element.area + 12 * chosen.area))
            Assert.Equal(flux.ValueInUnits(f.lblAvgFluxUnit.Text), f.tbAverageFluxRate1.Value, 1)
        End Sub

        ' A water type chosen after the design keeps the average flux of the inputs.
        <Fact>
        Public Sub AWaterTypeChosenKeepsTheAverageFluxOfTheInputs()
            Dim element As ImsdDatabase.clsElements = TypeTwoStages()

            CType(GetType(frmImsFinal).GetField("_NotSoftendToolStripMenuItem", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()

            Dim flux As New clsFlux
            ' Stage 2 has no element yet: the 24 elements of stage 1 make the permeate.
            flux.ValueInUnits("gfd") = CSng(100 * 1440 / (24 * element.area))
            Assert.Equal(flux.ValueInUnits(f.lblAvgFluxUnit.Text), f.tbAverageFluxRate1.Value, 1)
        End Sub

        <Fact>
        Public Sub AVesselCountOf0ForStage1IsRefusedWithTheProgramsMessage()
            f.tbEleTypeStg1Pass1.AddElement(modMain.ImsdData.ElementList.Records.First.id)
            Type(f.tbElementpVesselsPass1Stg1, "6", f.tbVesselsPass1Stg1)
            Dim caption As String = Nothing
            Using tmr As New Timer With {.Interval = 200}
                AddHandler tmr.Tick, Sub()
                                         For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If w.Text = "RO Design" Then
                                                 caption = w.Text
                                                 w.Close()
                                             End If
                                         Next
                                     End Sub
                tmr.Start()
                Type(f.tbVesselsPass1Stg1, "0", f.tbProjectName2)
            End Using

            Assert.Equal("RO Design", caption)
            Assert.True(f.tbVesselsPass1Stg1.Focused)
        End Sub

        ' Pass 2 takes the age of one pass; Two Pass shows its fouling from that age and its flux decline.
        <Fact>
        Public Sub TwoPassShowsTheFoulingOfPass2sAgeAndFluxDecline()
            DesignRun.Type(f.tbElementAge1, "3")
            DesignRun.Click(f, "rbTwoPass")
            Assert.Equal(0.91, f.tbFoulingFactor2.Value, 2)
        End Sub

        <Fact>
        Public Sub TheStagesSpinnerShowsItsDigitsBesideItsArrows()
            Dim digits As Control = f.nudStagesPass1.Controls.OfType(Of TextBox).Single
            Assert.True(digits.Right <= f.nudStagesPass1.Controls.Cast(Of Control).Single(Function(c) c IsNot digits).Left)
        End Sub

        ' A stage added with manual booster pumps on gets its booster box; the boost typed stays.
        <Fact>
        Public Sub AStageAddedWithManualBoostersShowsItsBoosterBoxAndKeepsTheBoosts()
            f.nudStagesPass1.Value = 2
            RunTests.Click(f.rbManual)
            RunTests.Type(f.tbBoosterPrePass1stage2, "1")
            f.nudStagesPass1.Value = 3

            Assert.True(f.tbBoosterPrePass1stage3.Visible)
            Assert.Equal(1, f.tbBoosterPrePass1stage2.Value)
        End Sub

        <Fact>
        Public Sub AUnitChangedOnTheFlowComboConvertsTheShownFlows()
            f.cmbPermeateFlow.Text = "gpm"
            f.tbPermeateFlowPass1.Value = 100
            f.tbFeedFlow1.Value = 125

            f.cmbPermeateFlow.Text = "m3/h"

            Assert.Equal(100 * 1440 / 6340.8, f.tbPermeateFlowPass1.Value, 2)
            Assert.Equal(125 * 1440 / 6340.8, f.tbFeedFlow1.Value, 1)
            Assert.Equal("m3/h", f.lblFeedFlowUnit.Text)
        End Sub

        ' An element age in days comes back from the design file in days (it came back as years).
        <Fact>
        Public Sub AnElementAgeInDaysComesBackFromTheFileInDays()
            Dim d As frmImsFinal = RunTests.OpenWithDesign()
            DesignRun.Click(d, "lblYearsDays")
            RunTests.Type(d.tbElementAge1, "200")
            Dim g As frmImsFinal = ProjectFileTests.SaveNewAndOpen(d)
            Assert.Equal({"days", "200"}, {g.lblYearsDays.Text, CStr(g.tbElementAge1.Value)})
        End Sub

        ' A design whose stage 1 element is not in the element list opens with the program's message
        ' and its later stages (stage 2 kept the element of the design shown before).
        <Fact>
        Public Sub ADesignWithAMissingStage1ElementOpensWithItsOtherStages()
            Dim d As frmImsFinal = RunTests.OpenWithDesign()
            Dim gone As ImsdDatabase.clsElements = modMain.ImsdData.ElementList.Records.First(Function(e) e.Ename <> "GEN-BW8040-400")
            d.tbEleTypeStg1Pass1.AddElement(gone.id)
            d.tbProjectName2.Text = "Plant A" : d.tbCalculatedby2.Text = "Ada"
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".desx")
            ChooseFile("Save As", file)
            DesignRun.Click(d, "rbmiSaveAs")
            DesignRun.Click(d, "rbmiNew")
            Application.DoEvents()
            gMainForm.tbEleTypeStg2Pass1.AddElement(gone.id)
            modMain.ImsdData.ElementList.Records.Remove(gone)
            Dim said As New List(Of String)
            AnswerMessage("Open", "OK", said)
            ChooseFile("Open", file)
            DesignRun.Click(gMainForm, "rbmiOpen")
            Assert.Equal({"Element : " & gone.Ename & " not present"}, said)
            Assert.Equal({file, "", "GEN-BW8040-400"}, {gMainForm.DesxFileName, gMainForm.tbEleTypeStg1Pass1.ElementName, gMainForm.tbEleTypeStg2Pass1.ElementName})
        End Sub

        ' A raw water flow typed while the pass 1 recovery is 0 gives no feed or reject flow (both were NaN).
        <Fact>
        Public Sub ARawWaterFlowTypedAtNoPass1RecoveryGivesNoFeedFlow()
            RunTests.Click(RunTests.Box(f, "rbTwoPass"))
            CType(GetType(frmImsFinal).GetField("_chkInputRawWaterFlow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), ToolStripMenuItem).PerformClick()
            f.tbPermeateRecoveryPass1.Value = 0
            RunTests.Type(f.tbTotalRawWaterFlow, "100")
            Assert.Equal({0.0, 0.0}, {f.tbFeedFlow1.Value, f.tbRejectFlow1.Value})
        End Sub

        ''' <summary>
        ''' Types text into a box of the element information of stage 1 (custom elements allowed)
        ''' and leaves it; the messages shown and the box's value after.
        ''' </summary>
        Private Function TypeInElementInfo(ByVal box As String, ByVal text As String, ByVal said As List(Of String)) As Double
            gSysdata.SetData("IS_CUSTOM_ELEMENT_ACCESS", "True")
            f.tbEleTypeStg1Pass1.AddElement(modMain.ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id)
            Dim value As Double
            WhenShown("Element Info", Sub(w)
                                          Dim tb As TorroNex.imsTextBox = CType(w.Controls.Find(box, True)(0), TorroNex.imsTextBox)
                                          AnswerMessage(gLanguage.GetValue(LangSelected, "MelriTix"), "OK", said)
                                          Type(tb, text, CType(w, frmElementInfo).tbTestPressurePsi)
                                          value = tb.Value
                                          w.Close()
                                      End Sub)
            DesignRun.Raise(f.tbEleTypeStg1Pass1, "OnMouseUp", New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0))
            Return value
        End Function

        ' A diameter of 0 in the element information is refused with the number boxes' message
        ' (the program ended: the form had no ShowErrorMessage for them).
        <Fact>
        Public Sub AZeroDiameterInTheElementInformationIsRefused()
            Dim said As New List(Of String)
            Assert.Equal(8, TypeInElementInfo("tbDiameterInch", "0", said))
            Assert.Equal({"Value less then Minimum: 1"}, said)
        End Sub

        ' So is an area of 0, which the ATC coefficient divides by (it was taken, and the ATC
        ' became infinite).
        <Fact>
        Public Sub AZeroAreaInTheElementInformationIsRefused()
            Dim said As New List(Of String)
            Assert.Equal(400, TypeInElementInfo("tbAreaFt2", "0", said))
            Assert.Equal({"Value less then Minimum: 1"}, said)
        End Sub

    End Class

End Namespace
