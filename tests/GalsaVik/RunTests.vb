Imports Xunit
Imports GalsaVik
Imports ImsdObjects
Imports System.Reflection

Namespace GalsaVikTests

    ''' <summary>
    ''' Run on the main window: a brackish well analysis and a design typed into the boxes, then the
    ''' result panel read.
    ''' </summary>
    Public Class RunTests

        ' mg/l of the analysis: Ca, Mg, Na, HCO3, SO4, Cl, SiO2.
        Friend Shared ReadOnly Analysis As String(,) = {{"tbCaPpm", "60"}, {"tbMgPpm", "20"}, {"tbNaPpm", "300"}, {"tbHCO3Ppm", "200"}, {"tbSO4Ppm", "150"}, {"tbClPpm", "450"}, {"tbSiO2Ppm", "15"}}

        ''' <summary>
        ''' The window with the analysis and a one-pass design of two stages (4:2 vessels of six
        ''' elements, 75 % recovery, 22.7 m3/h permeate), on the design screen; brackish well water
        ''' unless WaterType is False, when none is picked.
        ''' </summary>
        Friend Shared Function OpenWithDesign(Optional ByVal WaterType As Boolean = True) As frmImsFinal
            Dim f As frmImsFinal = MainWindow.Open()
            If WaterType Then CType(GetType(frmImsFinal).GetField("_NotSoftendToolStripMenuItem", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()
            For i As Integer = 0 To Analysis.GetUpperBound(0)
                Type(Box(f, Analysis(i, 0)), Analysis(i, 1))
            Next
            Click(Box(f, "rbtDesign"))
            f.cmbPermeateFlow.Text = "m3/h"
            Type(f.tbPermeateRecoveryPass1, "75")
            Type(f.tbPermeateFlowPass1, "22.7")
            ' The stage count and the element selection dialog's choice, as their boxes take them.
            f.nudStagesPass1.Value = 2
            Dim id As Integer = ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id
            f.tbEleTypeStg1Pass1.AddElement(id)
            f.tbEleTypeStg2Pass1.AddElement(id)
            Type(f.tbVesselsPass1Stg1, "4") : Type(f.tbElementpVesselsPass1Stg1, "6")
            Type(f.tbVesselsPass1Stg2, "2") : Type(f.tbElementpVesselsPass1Stg2, "6")
            Return f
        End Function

        Friend Shared Function Box(ByVal f As Form, ByVal Name As String) As Control
            Return f.Controls.Find(Name, True)(0)
        End Function

        ''' <summary>
        ''' Types text into a box and leaves it: the key press, then the box's validation.
        ''' </summary>
        Friend Shared Sub Type(ByVal c As Control, ByVal Text As String)
            c.Text = Text
            Raise(c, "OnKeyPress", New KeyPressEventArgs("0"c))
            Raise(c, "OnValidating", New ComponentModel.CancelEventArgs)
            Raise(c, "OnValidated", EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' A mouse click on a check box button (it has no PerformClick).
        ''' </summary>
        Friend Shared Sub Click(ByVal c As Control)
            Raise(c, "OnClick", EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Two passes, pass 2 of 3 vessels of six GEN-BW8040-400.
        ''' </summary>
        Friend Shared Sub TwoPasses(ByVal f As frmImsFinal)
            Click(Box(f, "rbTwoPass"))
            Type(f.tbVesselsPass2Stg1, "3") : Type(f.tbElementpVesselsPass2Stg1, "6")
            f.tbElementTypeStg1Pass2.AddElement(ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id)
        End Sub

        ''' <summary>
        ''' Runs (back on the inputs first if results show); returns the texts of the message boxes
        ''' it raised.
        ''' </summary>
        Friend Shared Function Run(ByVal f As frmImsFinal) As List(Of String)
            Dim messages As New List(Of String)
            Dim rbRun As Button = CType(Box(f, "rbRun"), Button)
            Using t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub() messages.AddRange(CloseMessageBoxes())
                t.Start()
                If rbRun.Text = "Return" Then rbRun.PerformClick()
                rbRun.PerformClick()
            End Using
            Return messages
        End Function

        ''' <summary>
        ''' Closes the open message boxes and returns their texts.
        ''' </summary>
        Friend Shared Function CloseMessageBoxes() As List(Of String)
            Dim texts As New List(Of String)
            For Each w As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                texts.Add(CStr(w.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(w)))
                w.Close()
            Next
            Return texts
        End Function

        ''' <summary>
        ''' Column values of the result grid, one row a stage.
        ''' </summary>
        Private Shared Function Rows(ByVal f As frmImsFinal, ByVal Column As String) As Single()
            Return f.dgvCalculationResult.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CSng(r.Cells(Column).Value)).ToArray()
        End Function

        <Fact>
        Public Sub TheRunButtonLiesInsideItsRibbonGroup()
            Try
                Dim f As frmImsFinal = MainWindow.Open()
                Click(Box(f, "rbtDesign"))
                Dim rbRun As Control = Box(f, "rbRun")
                Assert.InRange(rbRun.Bottom, 1, rbRun.Parent.Height)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub AOnePassBrackishDesignRunsToTheResultPanelAndReturns()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Assert.Empty(Run(f))
                Dim rbRun As Button = CType(Box(f, "rbRun"), Button)
                Assert.Equal("Return", rbRun.Text)
                Assert.True(f.gbCalculationResult.Visible)
                Assert.Equal({"1-1", "1-2"}, f.dgvCalculationResult.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("dgvArray").Value)))
                ' Feed less concentrate of a vessel, times the vessels, is the permeate asked for.
                Dim feed = Rows(f, "dgvFeedFlow"), conc = Rows(f, "dgvConcFlow"), vessels = Rows(f, "dgvVessels")
                Assert.InRange(Enumerable.Range(0, 2).Sum(Function(s) (feed(s) - conc(s)) * vessels(s)), 22.5, 22.9)
                Assert.InRange(f.tbCalcTotPermeateTDS.Value, 1, f.m_Inputs.Tds / 20)
                Dim pressure = Rows(f, "dgvFeedPressure")
                Assert.True(pressure(0) > pressure(1) And pressure(1) > Rows(f, "dgvConcPressure")(1))
                ' The concentrate's osmotic pressure is shown in the setup's unit, below the feed pressure.
                Assert.InRange(f.tbCalcOsmoticPressure.Value, 1, pressure(0))
                rbRun.PerformClick()
                Assert.Equal("Run", rbRun.Text)
                Assert.False(f.gbCalculationResult.Visible)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Pass 2 treats the pass 1 permeate again; with partial pass 2 part of it passes pass 2 by.
        <Fact>
        Public Sub TwoPassesCleanThePermeateAndAPartialSecondPassLess()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Run(f)
                Dim onePass As Double = f.tbCalcTotPermeateTDS.Value
                Click(Box(f, "rbRun"))
                Assert.False(f.tbElementTypeStg5Pass2.Visible Or f.cmbBlendingFlowUnit.Visible Or f.tbPermeatePressPass1Stg1.Visible Or f.tbBoosterPrePass1stage2.Visible)
                Click(Box(f, "rbTwoPass"))
                Assert.True(f.tbElementTypeStg5Pass2.Visible)
                Type(f.tbPermeateRecoveryPass2, "85")
                f.tbElementTypeStg1Pass2.AddElement(ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id)
                Type(f.tbVesselsPass2Stg1, "3") : Type(f.tbElementpVesselsPass2Stg1, "6")
                Assert.Empty(Run(f))
                Assert.Equal("2-1", f.dgvCalculationResult.Rows(2).Cells("dgvArray").Value)
                Dim twoPass As Double = f.tbCalcTotPermeateTDS.Value
                Assert.True(twoPass < onePass / 5)
                Click(Box(f, "rbPartialPass2"))
                Type(Box(f, "nudPartialPass2"), "30")
                Assert.Empty(Run(f))
                Assert.InRange(f.tbCalcTotPermeateTDS.Value, twoPass * 2, onePass)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Without an inter-pass pump pass 1 pushes its permeate into pass 2: its stages are fed
        ' above their concentrate, at the pressure pass 2 needs on top.
        <Fact>
        Public Sub APass1StageOfTwoPassesIsFedAboveItsConcentrate()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                TwoPasses(f)
                Assert.Empty(Run(f))
                Dim feed = Rows(f, "dgvFeedPressure"), conc = Rows(f, "dgvConcPressure")
                Assert.True(feed(0) > conc(0) And feed(1) > conc(1))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' An inter-stage pipe loss given in bar takes that much off between the stages.
        <Fact>
        Public Sub AnInterStagePipeLossInBarIsTakenInBar()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                f.lblInterStagePipeLossUnitDesign.Text = "bar"
                f.tbInterStagePipeLossDesign.Value = 1
                Assert.Empty(Run(f))
                Dim feed = Rows(f, "dgvFeedPressure"), conc = Rows(f, "dgvConcPressure")
                Assert.InRange(conc(0) - feed(1), 0.85, 1.15)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The recirculated concentrate joins the feed: more flow through every vessel.
        <Fact>
        Public Sub ConcentrateRecirculationRaisesTheFlowsThroughTheVessels()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Run(f)
                Dim feed = Rows(f, "dgvFeedFlow"), conc = Rows(f, "dgvConcFlow")
                Click(Box(f, "rbConcRec"))
                Type(Box(f, "tbRecFlow1"), "6")
                Assert.Empty(Run(f))
                ' 6 m3/h over the 4 vessels of stage 1, and out of the 2 of stage 2.
                Assert.Equal(feed(0) + 1.5, Rows(f, "dgvFeedFlow")(0), 1)
                Assert.Equal(conc(1) + 3, Rows(f, "dgvConcFlow")(1), 1)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The pressure exchanger mixes some concentrate into the feed: saltier feed, saltier permeate.
        <Fact>
        Public Sub APressureExchangerMixesConcentrateIntoTheFeed()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                f.nudStagesPass1.Value = 1
                Run(f)
                Dim permeate As Double = f.tbCalcTotPermeateTDS.Value, concentrate As Double = f.tbCalcTotConcTDS.Value
                ' The pressure unit the setup of a first run gives.
                gSysdata.SetData("PRESSURE_UNITS", "bar")
                Click(Box(f, "rbERD"))
                Assert.Equal(f.ERDTypePx, f.lblERDType.Text)
                Assert.Empty(Run(f))
                Assert.True(f.tbCalcTotPermeateTDS.Value > permeate * 1.03)
                Assert.True(f.tbCalcTotConcTDS.Value > concentrate * 1.03)
                Assert.True(f.tbERDboostPressure.Value > 0)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The pressure exchanger pressurises the feed that replaces the concentrate, so the
        ' high-pressure pump carries only the rest.
        <Fact>
        Public Sub WithAPressureExchangerTheHighPressurePumpCarriesLessThanTheFeed()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                f.nudStagesPass1.Value = 1
                Click(Box(f, "rbERD"))
                Assert.Empty(Run(f))
                ' 22.7 m3/h permeate and the leakage, not the 30.3 m3/h of feed.
                Assert.InRange(f.tbPwrPumpFeedFlowMain.Value, 22.7, 23.5)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The ERD boost pump's power is the flow and pressure it shows over the efficiencies (box rounding).
        <Fact>
        Public Sub ThePressureExchangersBoostPumpShowsThePressureAndFlowOfItsPower()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                f.nudStagesPass1.Value = 1
                gSysdata.SetData("PRESSURE_UNITS", "bar")
                Click(Box(f, "rbERD"))
                Assert.Empty(Run(f))
                Dim q As New clsFlow, p As New clsPressure
                q.ValueInUnits(f.lblPwrPerFlowUnit.Text) = f.tbPwrPumpFeedFlowERDBoost.Value
                p.ValueInUnits(f.lblPwrFeedPressureUnit.Text) = f.tbPwrFeedPressureERDBoost.Value
                Dim kw As Double = q.Value(FlowUnits.GallonsPerMinute) * p(PressureUnits.PSI) * 0.7457 * 0.997044 / (1712.14 * 0.87 * 0.95 * 0.97)
                Assert.True(kw > 0.1)
                Assert.InRange(f.tbPwrPowerStgPassERDBoostKw.Value, kw - 0.1, kw + 0.1)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' With two stages the ERD is a turbo: the run shows the boost it gives.
        <Fact>
        Public Sub ATurboShowsTheBoostItGives()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                gSysdata.SetData("PRESSURE_UNITS", "bar")
                Click(Box(f, "rbERD"))
                Assert.Empty(Run(f))
                Assert.True(f.tbERDboostProTurbo.Value > 0)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Nanofiltration elements run as NF: results, at a lower pressure than RO elements need.
        <Fact>
        Public Sub ANanofiltrationDesignRunsBelowTheROPressure()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Run(f)
                Dim roPressure As Single = Rows(f, "dgvFeedPressure")(0)
                Dim nf As Integer = ImsdData.ElementList.ElementDataByName("GEN-NF8040-400").id
                f.tbEleTypeStg1Pass1.AddElement(nf) : f.tbEleTypeStg2Pass1.AddElement(nf)
                Assert.Empty(Run(f))
                Assert.InRange(Rows(f, "dgvFeedPressure")(0), 0.1, roPressure / 2)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub ARecoveryOutOfRangeIsRefusedBeforeTheEngineRuns()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                ROStreams = Nothing
                ' Typed, and Run clicked before the box was left.
                f.tbPermeateRecoveryPass1.Text = "99"
                Assert.Equal({"Value more than Maximum: 95"}, Run(f))
                Assert.Null(ROStreams)
                Assert.Equal("Run", Box(f, "rbRun").Text)
            Finally
                MainWindow.Close()
            End Try
        End Sub


        ' A feed pH below the analysis pH takes acid, which the run doses.
        <Fact>
        Public Sub AFeedPHBelowTheAnalysisIsReachedWithAcid()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Type(f.tbDesPh1, "6.5")
                Assert.Equal("H2SO4", f.cmbChemType1.Text)
                Assert.Empty(Run(f))
                Assert.True(f.tbChemDose1.Value > 10)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Recalc array sizes the vessels to the average flux limit, fewer in each later stage.
        <Fact>
        Public Sub RecalcArraySizesTheVesselsToTheFluxLimit()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Type(f.tbPermeateFlowPass1, "45")
                Dim limit As Double = f.tbAverageFluxRate1.Max2
                CType(Box(f, "btnRecalcArray1"), Button).PerformClick()
                Assert.InRange(f.tbAverageFluxRate1.Value, limit * 0.7, limit)
                Assert.True(f.tbVesselsPass1Stg1.Value > f.tbVesselsPass1Stg2.Value)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Results past the limits open the warning panel with the message of each warning: a
        ' single stage of four vessels takes too little concentrate flow, and calcium carbonate
        ' saturates.
        <Fact>
        Public Sub TheWarningPanelOfARunTellsItsWarnings()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                f.nudStagesPass1.Value = 1
                Assert.Empty(Run(f))
                Assert.True(f.pnlDesignScreenWarnings.Visible)
                Assert.True(f.lblDesignLimitsExceeded.Visible)
                Assert.True(f.lblAntiscalentRequired.Visible)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Ticking an element's trial-run box in the element selection runs the design with it at once.
        <Fact>
        Public Sub TickingAnElementsTrialRunBoxRunsItAtOnce()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Dim feedPressure As Object = Nothing
                WhenShown("Element Selection", Sub(w)
                                                   Dim dgv As DataGridView = CType(w, frmElementSelection).dgv
                                                   Dim box As Rectangle = dgv.Rows(0).Cells(1).ContentBounds
                                                   box.Offset(dgv.GetCellDisplayRectangle(1, 0, False).Location)
                                                   Dim tick As New MouseEventArgs(MouseButtons.Left, 1, box.X + box.Width \ 2, box.Y + box.Height \ 2, 0)
                                                   For Each m In {"OnMouseDown", "OnMouseUp", "OnMouseClick"}
                                                       Raise(dgv, m, tick)
                                                   Next
                                                   feedPressure = dgv.Rows(0).Cells("colFP").Value
                                                   w.Close()
                                               End Sub)
                Raise(f.tbEleTypeStg1Pass1, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
                Assert.NotNull(feedPressure)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Recalc array sizes the vessels of pass 2 as it does those of pass 1.
        <Fact>
        Public Sub RecalcArrayOfPass2SizesItsVessels()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Click(Box(f, "rbTwoPass"))
                f.tbElementTypeStg1Pass2.AddElement(ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id)
                Type(f.tbElementpVesselsPass2Stg1, "6")
                CType(Box(f, "btnRecalcArray2"), Button).PerformClick()
                Assert.True(f.tbVesselsPass2Stg1.Value > 0)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' A hybrid first stage lists an element per position: the vessels stay six elements long.
        <Fact>
        Public Sub AHybridFirstStageKeepsItsElementsPerVessel()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Run(f)
                Dim flux = Rows(f, "dgvFlux")
                Click(Box(f, "rbHybrid"))
                Assert.Empty(Run(f))
                Assert.Equal(flux, Rows(f, "dgvFlux"))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' A 1 bar booster before stage 2, entered before the first run, lifts the stage 2 feed 1 bar
        ' over the stage 1 concentrate; without it stage 1 needs more.
        <Fact>
        Public Sub AStage2BoosterLiftsItsFeedOverTheStage1Concentrate()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                gSysdata.SetData("PRESSURE_UNITS", "bar")
                Click(Box(f, "rbManual"))
                Type(f.tbBoosterPrePass1stage2, "1")
                Assert.Empty(Run(f))
                Dim pressure = Rows(f, "dgvFeedPressure")
                Assert.InRange(pressure(1) - Rows(f, "dgvConcPressure")(0), 0.8, 1.2)
                Type(f.tbBoosterPrePass1stage2, "0")
                Assert.Empty(Run(f))
                Assert.True(Rows(f, "dgvFeedPressure")(0) > pressure(0))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The tools menu's raw water flow and permeate to service take the flow the user types.
        <Fact>
        Public Sub TheRawWaterAndPermeateToServiceFlowsOfTheToolsMenuCanBeTyped()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Click(Box(f, "rbTwoPass"))
                For Each item In {"_chkInputRawWaterFlow", "_chkPermeateToService"}
                    CType(GetType(frmImsFinal).GetField(item, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripMenuItem).PerformClick()
                Next
                Assert.True(f.tbTotalRawWaterFlow.Visible And f.tbTotalRawWaterFlow.Enabled)
                Assert.True(f.tbPass1PermeateToService.Visible And f.tbPass1PermeateToService.Enabled)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' A center port halves the vessels, so it takes an even number of elements per vessel.
        <Fact>
        Public Sub ACenterPortRefusesAnOddNumberOfElements()
            Try
                Dim f As frmImsFinal = OpenWithDesign()
                Type(f.tbElementpVesselsPass1Stg1, "5")
                Dim centerPort As ToolStripMenuItem = CType(GetType(frmImsFinal).GetField("_chkCenterPort", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripMenuItem)
                Dim messages As New List(Of String)
                Using t As New Timer With {.Interval = 100}
                    AddHandler t.Tick, Sub() messages.AddRange(CloseMessageBoxes())
                    t.Start()
                    centerPort.PerformClick()
                End Using
                Assert.Equal({"Only EVEN values are allowed in Element / vessels when Center Port option selected."}, messages)
                Assert.False(centerPort.Checked)
            Finally
                MainWindow.Close()
            End Try
        End Sub

    End Class

End Namespace
