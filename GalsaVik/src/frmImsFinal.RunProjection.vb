Imports ImsdObjects
Imports ImsdDatabase

Partial Public Class frmImsFinal
    Inherits frmBaseForms

    ''' <summary>
    ''' The engine of the run in progress; its counter shows on pnlCalculation.
    ''' </summary>
    Private WithEvents RunEngine As ZenneTia.clsCalculationEngine
    Private RunTick As Integer

#Region "Run"
    ''' <summary>
    ''' Run checks the design on screen, calculates it and shows the results, and the button turns
    ''' to "Return"; Return goes back to the design inputs.
    ''' </summary>
    Private Sub rbRun_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRun.Click
        If rbRun.Text = gLanguage.GetValue(LangSelected, "Return") Then
            ResultFalseOnAutobalancing(False)
            ShowFloatDiagram(True)
            Exit Sub
        End If
        If Not CheckRunDataValidity(True) Then Exit Sub
        If Not RunProjection() Then Exit Sub

        ShowCalculationResults()
        bRunReturn = True
        bChangeInDesign = False
        bChangeInAnalysis = False
        bAnaSaveApply = False
        CalculateAfterRun()
        rbRun.Text = gLanguage.GetValue(LangSelected, "Return")
        rbRun.Image = My.Resources.IMSD_Design_Return
        tsslRunningStatus.Visible = True
        ShowFloatDiagram(True)
    End Sub

    ''' <summary>
    ''' Calculates the design on screen with the analysis on the feed: ROStreams and m_Design hold
    ''' the results. The cancel dialog stays up while the engine runs. False, after the engine's
    ''' message, when the run failed or was cancelled.
    ''' </summary>
    Private Function RunProjection() As Boolean
        ' The analysis carries the CO2 its pH and HCO3 imply; the permeate pH is worked from it.
        If m_Inputs.Co2 = 0 Then CalculateAlklinityCO3HCO3(tbAnaPH, 0)
        Dim engine As New ZenneTia.clsCalculationEngine(ImsdData)
        engine.c_Design = GetDesignObject(False)
        engine.c_Input.Inputs.CopyData(m_Inputs)
        Dim streams(100) As clsStream

        gProgramrun = True
        Cursor = Cursors.WaitCursor
        RunStatus = New frmCalculationCancel
        RunStatus.tmpCalc = engine
        RunStatus.Show(Me)
        pnlCalculation.Visible = True
        RunEngine = engine
        Try
            engine.Calculate(streams)
        Catch ex As Exception
            engine.ErrorMessage = ex.Message
        Finally
            RunEngine = Nothing
            pnlCalculation.Visible = False
            RunStatus.Close()
            Cursor = Cursors.Default
            gProgramrun = False
        End Try
        If RunStatus.bCancelled Then Return False
        If engine.ErrorMessage <> "" Then
            ShowErrorMessage(engine.ErrorMessage, MsgBoxStyle.Critical, "RO Design")
            Return False
        End If
        ROStreams = streams
        m_Design = engine.c_Design
        Return True
    End Function

    Private Sub RunEngine_CounterChangedEvent(ByVal Counter As Integer, ByVal PassNo As Integer, ByVal StageNo As Integer, ByVal ElementNo As Integer) Handles RunEngine.CounterChangedEvent
        ' A tenth of a second between updates keeps the screen from slowing the engine.
        If Environment.TickCount - RunTick < 100 Then Exit Sub
        RunTick = Environment.TickCount
        lblPassNo.Text = gLanguage.GetValue(LangSelected, "Pass") & " " & PassNo
        lblCalcStageNo.Text = gLanguage.GetValue(LangSelected, "Stage") & " " & StageNo
        lblCalEleNo.Text = gLanguage.GetValue(LangSelected, "Element") & " " & ElementNo
        lblCalCounter.Text = CStr(Counter)
        ' The cancel dialog and the window stay live while the engine works.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The result panel: per stage the pressures, flows per vessel, flux and beta against the
    ''' element limits; the product water ions; the saturations and parameters of the pass 1
    ''' concentrate against the water type's limits; and the pH chemicals the run dosed.
    ''' </summary>
    Private Sub ShowCalculationResults()
        Dim pressUnit As String = lblCalcResultPressureUnit.Text
        Dim fluxUnit As String = lblCalcResultFluxUnit.Text
        If cmbCalcuResultFlowUnit.Text = "" Then cmbCalcuResultFlowUnit.Text = cmbPermeateFlow.Text
        dgvCalculationResult.Rows.Clear()
        For p As Integer = 1 To m_Design.PassCount
            Dim wt As New clsWaterTypes
            wt.SetWaterTypeValue(If(p = 1, tmpwatertype1, "RO Permeate"))
            For s As Integer = 1 To m_Design.Passes(p - 1).StagesList.Count
                Dim stage As clsStage = m_Design.Passes(p - 1).StagesList(s - 1)
                Dim membranes As List(Of clsMembrane) = stage.TubesList(0).MembraneList
                Dim ele As clsElements = ImsdData.ElementList.ElementDataByID(membranes(0).ElementId)
                Dim row As DataGridViewRow = dgvCalculationResult.Rows(dgvCalculationResult.Rows.Add(
                    p & "-" & s, stage.TubesList.Count / If(m_Design.CenterPort, 2, 1),
                    stage.FeedPressure.ValueInUnits(pressUnit).ToString("#0.0"), stage.RejectPressure.ValueInUnits(pressUnit).ToString("#0.0"), "", "",
                    stage.Flux.ValueInUnits(fluxUnit).ToString("#0.0"), membranes.Max(Function(m) m.PermeateFlux.ValueInUnits(fluxUnit)).ToString("#0.0"),
                    membranes.Max(Function(m) m.Beta).ToString("#0.00")))
                ' Limits of the stage's element: feed pressure, feed flow (by diameter), concentrate
                ' flow, beta. Beyond the program's level limit red, beyond the customer limit orange.
                If stage.FeedPressure.Value(PressureUnits.psi) > ele.fp_max Then row.Cells("dgvFeedPressure").Style.BackColor = Color.Red
                Dim feedKey As String = If(ele.diam = 2.5 Or ele.diam = 4, "Calc_Feed_Flow_", If(ele.diam = 8 And ele.mil = 34, "Calc_Feed_Flow_LD_", "Calc_Feed_Flow_Conservative_")) & ele.diam
                Dim familyKey As String = If(ele.Family = 8, "Family_8_", "")
                MarkCell(row.Cells("dgvFeedFlow"), stage.FeedFlow.ValueInUnits("gpm"), feedKey, wt.WaterType, "gpm", False)
                MarkCell(row.Cells("dgvConcFlow"), stage.ConcentrateFlow.ValueInUnits("gpm"), "Calc_Reject_Flow_" & familyKey & ele.diam, wt.WaterType, "gpm", True)
                MarkCell(row.Cells("dgvHighestBeta"), membranes.Max(Function(m) m.Beta), "Calc_Beta" & If(ele.Family = 8, "_Family_8", ""), wt.WaterType, "", False)
            Next
        Next
        dgvCalculationResult.Columns(2).HeaderText = "Feed (" & pressUnit & ")"
        dgvCalculationResult.Columns(3).HeaderText = "Conc (" & pressUnit & ")"
        dgvCalculationResult.Columns(6).HeaderText = "Flux (" & fluxUnit & ")"
        ' Writes the flows per vessel in the chosen flow unit.
        cmbCalcuResultFlowUnit_SelectedIndexChanged(cmbCalcuResultFlowUnit, EventArgs.Empty)
        dgvCalculationResult.AutoResizeRows()

        Dim product As clsStream = ROStreams(If(m_Design.PassCount = 1, 47, 34))
        Dim ions As New Dictionary(Of TorroNex.imsTextBox, Integer) From {
            {tbCalcCa, ION_CONST_Ca}, {tbCalcMg, ION_CONST_Mg}, {tbCalcNa, ION_CONST_Na}, {tbCalcK, ION_CONST_K}, {tbCalcNH4, ION_CONST_NH4},
            {tbCalcBa, ION_CONST_Ba}, {tbCalcSr, ION_CONST_Sr}, {tbCalcHCO3, ION_CONST_HCO3}, {tbCalcCO3, ION_CONST_CO3}, {tbCalcSO4, ION_CONST_SO4},
            {tbCalcCl, ION_CONST_Cl}, {tbCalcF, ION_CONST_F}, {tbCalcNO3, ION_CONST_NO3}, {tbCalcPO4, ION_CONST_PO4}, {tbCalcSiO2, ION_CONST_SiO2},
            {tbCalcB, ION_CONST_B}, {tbCalcCat1, FindDynamicIon(cmbCation1.Text)}, {tbCalcCat2, FindDynamicIon(cmbCation2.Text)},
            {tbCalcCat3, FindDynamicIon(cmbCation3.Text)}, {tbCalcAn1, FindDynamicIon(cmbAnion1.Text)}, {tbCalcAn2, FindDynamicIon(cmbAnion2.Text)}}
        For Each ion In ions
            ion.Key.Value = If(ion.Value < 0, 0, product.Ion(ion.Value))
        Next
        lblCalcCat1.Text = cmbCation1.Text
        lblCalcCat2.Text = cmbCation2.Text
        lblCalcCat3.Text = cmbCation3.Text
        lblCalcAn1.Text = cmbAnion1.Text
        lblCalcAn2.Text = cmbAnion2.Text
        tbCalcCO2.Value = product.Co2
        tbCalcPh.Value = product.PH
        tbCalcTotPermeateTDS.Value = If(lblCalcPermeateTotTDSUnit.Text = "mg/l", product.Tds, product.EConductivity)

        ' The limits are set before the values, which colour themselves against them.
        SetSaturationLimit()
        ConditionForLangelierAndCCPP()
        Dim conc As clsStream = ROStreams(11)
        With conc.Saturations
            tbCalcCaSO4.Value = .CaSO4
            tbCalcBaSO4.Value = .BaSO4
            tbCalcSrSO4.Value = .SrSO4
            tbCalcuSiO2.Value = .SiO2
            tbCalcCa3PO42.Value = .Ca_PO4
            tbCalcCaF2.Value = .CaF2
            tbCalcStiffDavisSat.Value = .StiffDavis
            tbDesLangelier.Value = .Langlier
            tbDesCCPP.Value = .CCPP
        End With
        tbCalcPh2.Value = conc.PH
        tbCalcTotConcTDS.Value = conc.Tds
        tbCalcIonicStrength.Value = CDbl(conc.IonicStrength)
        tbCalcOsmoticPressure.Value = conc.OsmoticPressure.ValueInUnits(lblCalcResultOsmoticPressUnit.Text)
        DiffRejectPressOsmoPress15psi()

        ' The pH chemicals the engine chose and dosed, in mg/l unless another unit is chosen.
        If cmbChemicalDoseRateUnit.Text = "" Then cmbChemicalDoseRateUnit.Text = "mg/l"
        cmbChemType1.Text = m_Design.Passes(0).ChemicalType
        tbChemDose1.Value = m_Design.Passes(0).ChemicalConcentrationPercentage.ValueInUnits(cmbChemicalDoseRateUnit.Text)
        If m_Design.PassCount = 2 Then
            cmbChemType2.Text = m_Design.Passes(1).ChemicalType
            tbChemDose2.Value = m_Design.Passes(1).ChemicalConcentrationPercentage.ValueInUnits(cmbChemicalDoseRateUnit.Text)
        End If

        ' The ERD boost: the turbo's as the engine worked it out; the pressure exchanger's from the
        ' last stage's pressures, which CalculateERDPxBoosterPressure keeps in the unit of the HP
        ' differential, the box's.
        If m_Design.DesignOptions.ERD = ErdCalculationTypes.PressureWorkExchanger Then m_Design.CalculateERDPxBoosterPressure()
        tbERDboostPressure.Value = m_Design.ERDPressureWorkExchanger.BoostPressure(PressureUnits.PSI)
        tbERDboostProTurbo.Value = m_Design.ERDTurbo.BoostProvidedByTurbo.ValueInUnits(lblERDBoostProByTurboUnit.Text)

        gbCalculationResult.Visible = True
        ' Near-limit saturations turn gold and the Langelier index shows where it applies, now
        ' the panel shows.
        SetSaturationLimit()
        WarningMessageBoxDesignScreenVisibilityStatus()
    End Sub

    ''' <summary>
    ''' Red when Value passes the limit of the user's level, orange when it passes the customer
    ''' (level 4) limit; bLower: the limit is a minimum. A limit the list lacks (0) marks nothing.
    ''' A marked cell is a design limit exceeded, which the warning panel tells.
    ''' </summary>
    Private Sub MarkCell(ByVal cell As DataGridViewCell, ByVal Value As Single, ByVal LimitName As String, ByVal WaterType As Integer, ByVal Unit As String, ByVal bLower As Boolean)
        For Each limit In {Tuple.Create(LevelLowLimit.Low, Color.Orange), Tuple.Create(CType(gLevel, LevelLowLimit), Color.Red)}
            Dim v As Single = gLimits.GetValue(LimitName, WaterType, limit.Item1, Unit)
            If v > 0 AndAlso If(bLower, Value < v, Value > v) Then cell.Style.BackColor = limit.Item2 : bWarningCount += 1 : lblDesignLimitsExceeded.Visible = True
        Next
    End Sub
#End Region

#Region "Design changes"
    ''' <summary>
    ''' Any change of the design: the results are out of date and the diagram is redrawn.
    ''' </summary>
    Private Sub DesignChanged()
        CalculationResultVisibleFalse()
        bChangeInDesign = True
        RefreshFloatingDiagramHandler()
    End Sub

    ''' <summary>
    ''' Basic two-pass on (leaving partial or split partial) or off, back to one pass.
    ''' </summary>
    Private Sub rbTwoPass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTwoPass.Click
        If rbTwoPass.Checked Then
            rbSplitPartial.Checked = False
            rbPartialPass2.Checked = False
        End If
        ' Level 5 designs one pass only.
        PassesEnableDisable(If(rbTwoPass.Checked And gLevel <> 5, 2, 1))
        reCalFlux(1, True)
        If gPassCount.PassCount = 2 Then reCalFlux(2, True)
        WarningMessagePanelVisibility()
        DesignChanged()
    End Sub

    ''' <summary>
    ''' Split partial and partial pass 2 are kinds of two-pass design and exclude each other; off,
    ''' the design is a plain two-pass one again.
    ''' </summary>
    Private Sub rbSplitPartial_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSplitPartial.Click
        If rbSplitPartial.Checked Then rbPartialPass2.Checked = False
        PartialDesignChanged()
    End Sub

    Private Sub rbPartialPass2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPartialPass2.Click
        If rbPartialPass2.Checked Then rbSplitPartial.Checked = False
        PartialDesignChanged()
    End Sub

    Private Sub PartialDesignChanged()
        PassesEnableDisable(2)
        If rbSplitPartial.Checked Or rbPartialPass2.Checked Then ApplySplitPartialPercChange()
        reCalFlux(1, True)
        reCalFlux(2, True)
        DesignChanged()
    End Sub

    Private Sub rbPerBlend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPerBlend.Click
        PermeateBlendingEnableDisable()
        DesignChanged()
    End Sub

    Private Sub rbPerThrott_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPerThrott.Click
        PermeateThrottlingEnableDisable()
        DesignChanged()
    End Sub

    Private Sub rbConcRec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbConcRec.Click
        ConcentrateRecirculationEnableDisable()
        DesignChanged()
    End Sub

    Private Sub rbERD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbERD.Click
        ERDEnableDisable()
        DesignChanged()
    End Sub

    Private Sub rbManual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbManual.Click
        PumpEnableDisable()
        DesignChanged()
    End Sub

    ''' <summary>
    ''' A hybrid first stage has no center port.
    ''' </summary>
    Private Sub rbHybrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbHybrid.Click
        If rbHybrid.Checked Then chkCenterPort.Checked = False
        HybridEnableDisable()
        reCalFlux(1, True)
        DesignChanged()
    End Sub

    ''' <summary>
    ''' A single first stage turns between the pressure/work exchanger and the turbo.
    ''' </summary>
    Private Sub lblERDType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblERDType.Click
        If nudStagesPass1.Value <> 1 Then Exit Sub
        If lblERDType.Text = ERDTypePx Then rdbERDTurbo.Checked = True Else rdbERDPressureWorkExchanger.Checked = True
    End Sub

    ''' <summary>
    ''' A click beside the fouling and blending inputs ends the entry in progress, as beside the
    ''' design inputs.
    ''' </summary>
    Private Sub tlpDesignOutput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlpDesignOutput.Click
        tbProjectName2.Focus()
    End Sub

    ''' <summary>
    ''' The exceeded limits are listed in the design report.
    ''' </summary>
    Private Sub lblDesignLimitsExceeded_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesignLimitsExceeded.Click
        DesignDataPrint()
    End Sub
#End Region

#Region "Design tools"
    ''' <summary>
    ''' The tools menu: the options the program allows, those of two passes only with two passes.
    ''' </summary>
    Private Sub rbtTools_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles rbtTools.MouseDown
        Dim bTwoPass As Boolean = gPassCount.PassCount = 2
        chkInterPassPump.Checked = bInterPassPump
        chkInterPassPump.Enabled = bTwoPass
        chkInputRawWaterFlow.Visible = gAllowRawWaterFlowInput
        chkInputRawWaterFlow.Enabled = bTwoPass
        chkPermeateToService.Visible = gAllowPass1PermeateToService
        chkPermeateToService.Enabled = bTwoPass
        chkCenterPort.Visible = gAllowCenterPort_Custmization
        chkCenterPort.Enabled = Not rbHybrid.Checked
        chkStage2bypass.Visible = gAllowStage2BypassFlow_Custmization
        ' A right click opens the same menu by itself.
        If e.Button = MouseButtons.Left Then ContextMenuStrip2.Show(rbtTools, 0, rbtTools.Height)
    End Sub

    Private Sub chkInterPassPump_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInterPassPump.Click
        bInterPassPump = chkInterPassPump.Checked
        DesignChanged()
    End Sub

    ''' <summary>
    ''' The raw water flow drives the two-pass flows while it is input; off, it is cleared.
    ''' </summary>
    Private Sub chkInputRawWaterFlow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInputRawWaterFlow.Click
        If Not chkInputRawWaterFlow.Checked Then
            tbTotalRawWaterFlow.Value = 0
            SetPrevIRWFlow = 0
        End If
        InputRawWaterFlow(chkInputRawWaterFlow.Checked)
        FlowCalculationforTwoPass(False)
        DesignChanged()
    End Sub

    Private Sub chkPermeateToService_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPermeateToService.Click
        If Not chkPermeateToService.Checked Then tbPass1PermeateToService.Value = 0
        PermeateToServiceVisibility(chkPermeateToService.Checked)
        FlowCalculationforTwoPass(False)
        DesignChanged()
    End Sub

    ''' <summary>
    ''' With a center port every vessel is fed in the middle: two half vessels, so an even number
    ''' of elements per vessel.
    ''' </summary>
    Private Sub chkCenterPort_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCenterPort.Click
        If chkCenterPort.Checked AndAlso Enumerable.Range(1, CInt(nudStagesPass1.Value)).Any(Function(s) CType(FindControl("tbElementpVesselsPass1Stg" & s), TorroNex.imsTextBox).Value Mod 2 <> 0) Then
            ShowErrorMessage("Only EVEN values are allowed in Element / vessels when Center Port option selected.", MsgBoxStyle.Information, "Center Port")
            chkCenterPort.Checked = False
        End If
        DesignChanged()
    End Sub

    Private Sub chkStage2bypass_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkStage2bypass.Click
        If chkStage2bypass.Checked Then
            ApplyStage2BypassFlow()
        Else
            Stage2BypassFlowVisibility(False)
            tbStage2BypassFlow.Value = 0
        End If
        DesignChanged()
    End Sub
#End Region

#Region "Feed pH and chemicals"
    Private Sub tbDesPh1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbDesPh1.KeyPress
        bInput_Desph1 = True
    End Sub

    ''' <summary>
    ''' A feed pH below the analysis pH takes an acid, above it NaOH, equal to it no chemical; the
    ''' analysis no longer sets the pH typed.
    ''' </summary>
    Private Sub tbDesPh1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbDesPh1.Validating
        If Not bInput_Desph1 Then Exit Sub
        bAnaPHEqualToDesingPH = tbDesPh1.Value <> tbAnaPH.Value
        If tbDesPh1.Value = tbAnaPH.Value Then
            cmbChemType1.Text = "None"
        ElseIf tbDesPh1.Value > tbAnaPH.Value Then
            cmbChemType1.Text = "NaOH"
        ElseIf cmbChemType1.Text <> "HCl" Then
            cmbChemType1.Text = "H2SO4"
        End If
        bInput_Desph1 = False
        DesignChanged()
    End Sub

    Private Sub tbDesPh2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbDesPh2.KeyPress
        bInput_Desph2 = True
    End Sub

    ''' <summary>
    ''' A blank pass 2 feed pH is the pass 1 permeate pH, which the run works out; a pH typed is
    ''' reached with the chemical chosen.
    ''' </summary>
    Private Sub tbDesPh2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbDesPh2.Validating
        If Not bInput_Desph2 Then Exit Sub
        tbDesPh2.IsCalculated = tbDesPh2.Text.Trim = ""
        If tbDesPh2.IsCalculated Then cmbChemType2.Text = "None"
        cmbChemType2.Enabled = Not tbDesPh2.IsCalculated
        nudChemConc2.Enabled = cmbChemType2.Enabled And cmbChemType2.Text <> "None"
        bInput_Desph2 = False
        DesignChanged()
    End Sub

    ''' <summary>
    ''' A blank box (the calculated pH) reads as an ordinary input once clicked to type in.
    ''' </summary>
    Private Sub tbDesPh2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tbDesPh2.MouseDown
        If tbDesPh2.Text.Trim <> "" Then Exit Sub
        tbDesPh2.BackColor = Color.White
        tbDesPh2.ForeColor = Color.Black
    End Sub

    Private Sub cmbChemType1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbChemType1.SelectedIndexChanged, cmbChemType2.SelectedIndexChanged
        ChemicalConcLimitDependingUponChemType()
        nudChemConc1.Enabled = cmbChemType1.Text <> "None"
        nudChemConc2.Enabled = cmbChemType2.Enabled And cmbChemType2.Text <> "None"
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' The strength of the commercial chemical only changes the chemical consumption.
    ''' </summary>
    Private Sub nudChemConc1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudChemConc1.Click, nudChemConc2.Click
        bChangeInDesign = True
    End Sub
#End Region

#Region "Recalc array"
    Private Sub btnRecalcArray1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecalcArray1.Click
        RecalcArray(1)
    End Sub

    Private Sub btnRecalcArray2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRecalcArray2.Click
        RecalcArray(2)
    End Sub

    ''' <summary>
    ''' Sizes the vessels of a pass to the average flux limit of its water type: the permeate of a
    ''' train over the flux and the first stage's element gives the vessels, shared out halving
    ''' from stage to stage (2:1, 4:2:1 ...).
    ''' </summary>
    Public Sub RecalcArray(ByVal PassNo As Integer)
        Dim eleBox As TorroNex.imsElementsTextBox = FindControl(If(PassNo = 1, "tbEleTypeStg1Pass1", "tbElementTypeStg1Pass2"))
        Dim perVessel As Double = CType(FindControl("tbElementpVesselsPass" & PassNo & "Stg1"), TorroNex.imsTextBox).Value
        If eleBox.ElementsList.Count = 0 OrElse perVessel = 0 Then
            ShowErrorMessage(If(perVessel = 0, "Enter Element per vessel.", "Please Select Element."), MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
            Exit Sub
        End If
        Dim stages As Integer = CInt(If(PassNo = 1, nudStagesPass1.Value, nudStagesPass2.Value))
        Dim ele As clsElements = eleBox.ElementsList(0)
        Dim wt As New clsWaterTypes
        wt.SetWaterTypeValue(If(PassNo = 1, tmpwatertype1, "RO Permeate"))
        Dim flux As Single = gLimits.GetValue("system_avg_flux", wt.WaterType, gLevel, "gfd")
        Dim flow As New clsFlow
        flow.ValueInUnits(cmbPermeateFlow.Text) = CSng(If(PassNo = 1, tbPermeateFlowPass1.Value, tbPermeateFlowPass2.Value))
        If flux <= 0 Or ele.area <= 0 Then Exit Sub
        Dim vessels As Integer = CInt(Math.Ceiling(flow.Value(FlowUnits.GallonsPerDay) / (flux * ele.area * perVessel)))
        For s As Integer = 1 To stages
            CType(FindControl("tbVesselsPass" & PassNo & "Stg" & s), TorroNex.imsTextBox).Value = Math.Max(1, Math.Round(vessels * 2 ^ (stages - s) / (2 ^ stages - 1)))
        Next
        reCalFlux(PassNo, True)
        DesignChanged()
    End Sub
#End Region

End Class
