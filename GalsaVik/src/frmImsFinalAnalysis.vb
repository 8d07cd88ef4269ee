' Handles edits and clicks on an analysis and results form. Ion text boxes and underlined ion
' labels rebalance the cation and anion totals. ERD input checks warn about, and sometimes clamp,
' out-of-range pressures and percentages. Result unit labels and the flow combo change the units
' shown in the result grid. Ion edits and label clicks all go through Autobalance, and label
' clicks also go through ResultFalseOnAutobalancing, which hides the calculation results and
' resets the Run button, so results from an earlier run are dropped once the analysis changes. The
' unit toggles read values in the label's current unit before flipping the label.
' DiffRejectPressOsmoPress15psi stores its result in the shared field DiffRejPressOsmoPress.
Imports System.Threading
Imports ImsdObjects
Partial Public Class frmImsFinal
    Inherits frmBaseForms

    ''' <summary>
    ''' Set by DiffRejectPressOsmoPress15psi to the first pass's last-stage reject pressure minus
    ''' the calculated osmotic pressure, both in psi. It is public, so other code can read it after
    ''' that call.
    ''' </summary>
    Public DiffRejPressOsmoPress As Single
    ''' <summary>
    ''' Holds the flow unit last chosen in cmbCalcuResultFlowUnit. It is written at the end of that
    ''' combo's handler, even when the grid has no rows.
    ''' </summary>
    Dim tmpFlowFeedUnit As String
    'Analysis Warning Box.....

    Private Sub tbNaPpmCaCO3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNaPpmCaCO3.TextChanged
        ' Each ion edit reruns the balance first, so TDSEnableDisable sees the updated totals, and
        ' then sets the saved flag to True.
        Autobalance()
        TDSEnableDisable()
        saved = True
    End Sub
    Private Sub tbClPpm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbClPpm.TextChanged
        ' Same sequence as the Na CaCO3 handler: rebalance, refresh the TDS enabled state, then
        ' set saved.
        Autobalance()
        TDSEnableDisable()
        saved = True
    End Sub
    Private Sub tbClPpmCaCO3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbClPpmCaCO3.TextChanged
        ' Same sequence, for the Cl CaCO3 box.
        Autobalance()
        TDSEnableDisable()
        saved = True
    End Sub
    Private Sub MakeRBDissable()
        ' Fonts are reset before the totals are compared, so the label styling is restored
        ' whatever the outcome of the check.
        RegularFontWhenAutobalance()
        Dim difference As Single
        ' With anions at 10.05 and cations at 10.00 the difference is 0.05, which is below 0.1, so
        ' the panel is hidden. A difference of 0.2 leaves the panel as it was.
        difference = Math.Abs(ValAnions.Totals - ValCations.Totals)
        ' The difference is taken as a size, so an excess of either cations or anions keeps the
        ' warning. The panel is never shown from here.
        If difference < 0.1 Then
            pnlAnalysisWarningMessageBox.Visible = False
        End If
    End Sub
    Public Sub ForLabelClickAutobalance()
        ' Autobalance runs before MakeRBDissable, so the 0.1 comparison uses the balanced totals.
        Autobalance()
        saved = True
        MakeRBDissable()
    End Sub

    Public Sub ResultFalseOnAutobalancing(Optional ByVal bflag As Boolean = True)
        ' The redraw below only happens when the Run button reads "Return" in the selected
        ' language and the design option is checked. It is inside a Try so that a failure there
        ' cannot stop the reset that follows.
        Try
            If bflag = True Then
                If rbRun.Text = gLanguage.GetValue(LangSelected, "Return") Then
                    If rbtDesign.Checked = True Then
                        ShowFloatDiagram(False)
                        tmrRefreshFloatDia.Enabled = True
                        ' DoEvents lets the form process pending messages, including the refresh
                        ' timer just enabled, before the diagram panel is saved.
                        Application.DoEvents()
                        gFloatDiagram.SavePanel(False)
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        ' Everything from here runs whatever bflag is: the results box and status label are hidden
        ' and the button goes back to its Run image and text.
        gbCalculationResult.Visible = False
        tsslRunningStatus.Visible = False
        rbRun.Image = My.Resources.IMSD_Design_Run
        rbRun.Text = gLanguage.GetValue(LangSelected, "Run")
        ResetAntiscalentResults()
        ' Stopping Timer2 here ends its ticks along with the discarded results.
        Timer2.Stop()
        ' WARNING.......
        WarningMessagePanelVisibility()
        lblAntiscalentRequired.Visible = False
        WarningMessageVisibilityStatusBeforeRun()
    End Sub

    Private Sub lblCa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCa.Click
        ' The label only acts as a link when it is underlined; otherwise the click does nothing.
        If lblCa.Font.Underline = False Then
            Exit Sub
        End If
        ' Calcium is raised only when anions exceed cations. The gap is scaled by 50 and added to
        ' the current CaCO3 value, then rounded to two decimals. For example, anions 12.0, cations
        ' 10.0 and CaAsCaCo3 80 give 2.0 × 50 + 80 = 180.00.
        If ValAnions.Totals > ValCations.Totals Then
            ValCations.CaAsCaCo3 = CSng(Val((ValAnions.Totals - ValCations.Totals) * 50 + ValCations.CaAsCaCo3).ToString("0.00"))
        End If
        ' Called with the calcium ppm box and 0 before the rebalance and the results reset. The
        ' same order is kept in the other ion label handlers.
        CalculateAlklinityCO3HCO3(tbCaPpm, 0)
        ForLabelClickAutobalance()
        ' Clears any shown results, because the analysis they came from has just changed.
        ResultFalseOnAutobalancing(True)
    End Sub
    Private Sub lblMg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMg.Click
        If lblMg.Font.Underline = False Then
            Exit Sub
        End If
        ' Same rule as calcium, applied to magnesium: the cation side is topped up only when
        ' anions are higher.
        If ValAnions.Totals > ValCations.Totals Then
            ValCations.MgAsCaCo3 = CSng(Val((ValAnions.Totals - ValCations.Totals) * 50 + ValCations.MgAsCaCo3).ToString("0.00"))
        End If
        CalculateAlklinityCO3HCO3(tbMgPpm, 0)
        ForLabelClickAutobalance()
        ResultFalseOnAutobalancing(True)
    End Sub
    Private Sub lblNa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNa.Click
        If lblNa.Font.Underline = False Then
            Exit Sub
        End If
        ' Same rule, applied to sodium.
        If ValAnions.Totals > ValCations.Totals Then
            ValCations.NaAsCaCo3 = CSng(Val((ValAnions.Totals - ValCations.Totals) * 50 + ValCations.NaAsCaCo3).ToString("0.00"))
        End If
        CalculateAlklinityCO3HCO3(tbNaPpm, 0)
        ForLabelClickAutobalance()
        ResultFalseOnAutobalancing(True)
    End Sub
    Private Sub lblSO4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblSO4.Click
        If lblSO4.Font.Underline = False Then
            Exit Sub
        End If
        ' The anion handlers mirror the cation ones: sulfate is raised only when cations exceed
        ' anions. For example, cations 8.0, anions 7.5 and SO4AsCaCo3 40 give 0.5 × 50 + 40 =
        ' 65.00.
        If ValAnions.Totals < ValCations.Totals Then
            ValAnions.SO4AsCaCo3 = CSng(Val((ValCations.Totals - ValAnions.Totals) * 50 + ValAnions.SO4AsCaCo3).ToString("0.00"))
        End If
        CalculateAlklinityCO3HCO3(tbSO4Ppm, 0)
        ForLabelClickAutobalance()
        ResultFalseOnAutobalancing(True)
    End Sub
    Private Sub lblCl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCl.Click
        If lblCl.Font.Underline = False Then
            Exit Sub
        End If
        ' Same mirrored rule, applied to chloride.
        If ValAnions.Totals < ValCations.Totals Then
            ValAnions.ClAsCaCo3 = CSng(Val((ValCations.Totals - ValAnions.Totals) * 50 + ValAnions.ClAsCaCo3).ToString("0.00"))
        End If
        CalculateAlklinityCO3HCO3(tbClPpm, 0)
        ForLabelClickAutobalance()
        ResultFalseOnAutobalancing(True)
    End Sub
    Sub TurboExaustPressureLimits()
        Dim sERDTypeTurbo As String
        ' Any unit text other than "bar" is checked against the psi range. The psi bounds are the
        ' bar bounds times 14.5: 0.3 × 14.5 = 4.35 and 5 × 14.5 = 72.5.
        If lblERDTurbineExaustPreUnit.Text.ToLower = "bar" Then
            If tbERDTurboExauPressure.Value < 0.3 Or tbERDTurboExauPressure.Value > 5 Then
                sERDTypeTurbo = "Turbine Exhaust Pressure must be in the range 0.3 bar - 5 bar."
                ShowErrorMessage(sERDTypeTurbo, MsgBoxStyle.Information, ERDTypeTurbo)
                ' A value outside the range on either side is set to the lower bound, so 6 bar
                ' becomes 0.3.
                tbERDTurboExauPressure.Value = 0.3
                Exit Sub
            End If
        Else
            If tbERDTurboExauPressure.Value < 4.35 Or tbERDTurboExauPressure.Value > 72.5 Then
                sERDTypeTurbo = "Turbine Exhaust Pressure must be in the range 4.35 psi - 72.5 psi."
                ShowErrorMessage(sERDTypeTurbo, MsgBoxStyle.Information, ERDTypeTurbo)
                tbERDTurboExauPressure.Value = 4.35
                Exit Sub
            End If
        End If
    End Sub
    Sub ERDHPDifferentialLimits()
        Dim sErrorMsg As String
        ' Unlike the turbine check, an out-of-range value here is clamped to the nearer bound: 2.0
        ' bar becomes 1.5 and 0.2 bar becomes 0.5. A unit label that is neither bar nor psi skips
        ' the check.
        If lblERDHpDiffUnit.Text.ToLower = "bar" Then
            If tbERDhpDiff.Value < 0.5 Or tbERDhpDiff.Value > 1.5 Then
                sErrorMsg = "H.P. Differential must be between 0.5 - 1.5 bar."
                ShowErrorMessage(sErrorMsg, MsgBoxStyle.Information, ERDTypePx)
                If tbERDhpDiff.Value < 0.5 Then
                    tbERDhpDiff.Value = 0.5
                Else
                    tbERDhpDiff.Value = 1.5
                End If
                Exit Sub
            End If
        ElseIf lblERDHpDiffUnit.Text.ToLower = "psi" Then
            If tbERDhpDiff.Value < 7.25 Or tbERDhpDiff.Value > 21.75 Then
                sErrorMsg = "H.P. Differential must be between 7.25 psi - 21.75 psi."
                ShowErrorMessage(sErrorMsg, MsgBoxStyle.Information, ERDTypePx)
                If tbERDhpDiff.Value < 7.25 Then
                    tbERDhpDiff.Value = 7.25
                Else
                    tbERDhpDiff.Value = 21.75
                End If
                Exit Sub
            End If
        End If
    End Sub
    Private Sub tbERDLeak_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbERDLeak.Validating
        ' The message is shown and focus is sent back, but the value is left unchanged and
        ' e.Cancel is not set.
        If tbERDLeak.Value < 0 Or tbERDLeak.Value > 3 Then
            Dim sErrorMsg As String
            sErrorMsg = "Pressure/Work Exchanger Leakage must be in the range 0 - 3%."
            ShowErrorMessage(sErrorMsg, MsgBoxStyle.Information, ERDTypePx)
            tbERDLeak.Focus()
        End If
    End Sub
    Private Sub tbERDvolMix_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbERDvolMix.Validating
        ' Same pattern as the leakage check, with a range of 0 to 12 percent.
        If tbERDvolMix.Value < 0 Or tbERDvolMix.Value > 12 Then
            Dim sErrorMsg As String
            sErrorMsg = "Volumetric Mixing must be in the range 0 - 12%."
            ShowErrorMessage(sErrorMsg, MsgBoxStyle.Information, ERDTypePx)
            tbERDvolMix.Focus()
        End If
    End Sub
    Private Sub tbERDhpDiff_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbERDhpDiff.Validating
        ' The HP differential limits apply only when the ERD type label equals ERDTypePx.
        If lblERDType.Text = ERDTypePx Then
            ERDHPDifferentialLimits()
        End If
    End Sub
    Private Sub tbERDTurboExauPressure_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbERDTurboExauPressure.Validating
        ' After the range check, focus ends on tbProjectName2 in every case, because the
        ' unconditional call below follows the nested test.
        TurboExaustPressureLimits()
        If tbERDTurboExauPressure.Focused = True Then
            If gFloatDiagram.Visible = False Then
                tbProjectName2.Focus()
            End If
        End If
        tbProjectName2.Focus()
    End Sub
    Private Sub lblCalcResultPressureUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCalcResultPressureUnit.Click
        Dim dFeedPressure, dConcPressure As ImsdObjects.clsPressure
        ' Each row's feed and concentrate pressures are parsed in the label's current unit and
        ' rewritten in the other unit with one decimal. For example, 14.5 psi becomes about 1.0
        ' bar. The label is flipped only after the loop, because the loop reads it.
        For i As Integer = 0 To dgvCalculationResult.Rows.Count - 1
            dFeedPressure = New clsPressure
            dConcPressure = New clsPressure
            dFeedPressure.ValueInUnits(lblCalcResultPressureUnit.Text) = CSng(dgvCalculationResult.Rows(i).Cells("dgvFeedPressure").Value)
            dConcPressure.ValueInUnits(lblCalcResultPressureUnit.Text) = CSng(dgvCalculationResult.Rows(i).Cells("dgvConcPressure").Value)
            If lblCalcResultPressureUnit.Text = "psi" Then
                dgvCalculationResult.Rows(i).Cells("dgvFeedPressure").Value = dFeedPressure.ValueInUnits("bar").ToString("#0.0")
                dgvCalculationResult.Rows(i).Cells("dgvConcPressure").Value = dConcPressure.ValueInUnits("bar").ToString("#0.0")
            ElseIf lblCalcResultPressureUnit.Text = "bar" Then
                dgvCalculationResult.Rows(i).Cells("dgvFeedPressure").Value = dFeedPressure.ValueInUnits("psi").ToString("#0.0")
                dgvCalculationResult.Rows(i).Cells("dgvConcPressure").Value = dConcPressure.ValueInUnits("psi").ToString("#0.0")
            End If
        Next

        ' After the flip, the headers of columns 2 and 3 take the new unit.
        If lblCalcResultPressureUnit.Text = "psi" Then
            lblCalcResultPressureUnit.Text = "bar"
            lblCalcResultPressureUnit.Font = docfont
        ElseIf lblCalcResultPressureUnit.Text = "bar" Then
            lblCalcResultPressureUnit.Text = "psi"
            lblCalcResultPressureUnit.Font = docfont
        End If
        dgvCalculationResult.Columns(2).HeaderText = "Feed (" & lblCalcResultPressureUnit.Text & ")"
        dgvCalculationResult.Columns(3).HeaderText = "Conc (" & lblCalcResultPressureUnit.Text & ")"
    End Sub
    Private Sub lblCalcResultFluxUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCalcResultFluxUnit.Click
        Dim dFlux As ImsdObjects.clsFlux
        ' Flux cells are converted the same way. Any label text other than "lmh" is treated as gfd
        ' and converted to lmh.
        For i As Integer = 0 To dgvCalculationResult.Rows.Count - 1
            dFlux = New clsFlux
            dFlux.ValueInUnits(lblCalcResultFluxUnit.Text) = Val(dgvCalculationResult.Rows(i).Cells("dgvFlux").Value)
            If lblCalcResultFluxUnit.Text = "lmh" Then
                dgvCalculationResult.Rows(i).Cells("dgvFlux").Value = dFlux.Value(ImsdObjects.FluxUnits.gfd).ToString("#0.0")
            Else
                dgvCalculationResult.Rows(i).Cells("dgvFlux").Value = dFlux.Value(ImsdObjects.FluxUnits.lmh).ToString("#0.0")
            End If
        Next
        If lblCalcResultFluxUnit.Text = "lmh" Then
            lblCalcResultFluxUnit.Text = "gfd"
        Else : lblCalcResultFluxUnit.Text = "lmh"
        End If
        ' Column 6 holds flux, and its header follows the new unit.
        dgvCalculationResult.Columns(6).HeaderText = "Flux (" & lblCalcResultFluxUnit.Text & ")"
    End Sub
    Private Sub cmbCalcuResultFlowUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCalcuResultFlowUnit.SelectedIndexChanged
        ' Unlike the pressure and flux toggles, flow values are read again from m_Design instead
        ' of being converted from the cells. The grid is taken as one row per stage, in pass order
        ' and then stage order, with dRowNo walking those rows.
        If dgvCalculationResult.Rows.Count > 0 Then
            Dim dRowNo As Integer = 0
            Dim dPassNo As Integer = 1
            For Each pass As clsPass In m_Design.Passes
                Dim dStageNo As Integer = 1
                For Each stage As clsStage In pass.StagesList
                    ' An exception on a row is swallowed, so that row keeps its old text and the
                    ' counters still advance to the next stage.
                    Try
                        ' The number of decimals depends on the unit: one for gpd and m3/d, two
                        ' for gpm and m3/h, and three for migd, mgd and mld. Any other unit leaves
                        ' the cells unchanged, but the headers are still updated.
                        Select Case cmbCalcuResultFlowUnit.Text
                            Case "gpd"
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvFeedFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).FeedFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.0")
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvConcFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).ConcentrateFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.0")
                            Case "gpm"
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvFeedFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).FeedFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.00")
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvConcFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).ConcentrateFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.00")
                            Case "migd"
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvFeedFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).FeedFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.000")
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvConcFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).ConcentrateFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.000")
                            Case "mgd"
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvFeedFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).FeedFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.000")
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvConcFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).ConcentrateFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.000")
                            Case "m3/h"
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvFeedFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).FeedFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.00")
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvConcFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).ConcentrateFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.00")
                            Case "m3/d"
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvFeedFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).FeedFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.0")
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvConcFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).ConcentrateFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.0")
                            Case "mld"
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvFeedFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).FeedFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.000")
                                dgvCalculationResult.Rows(dRowNo).Cells("dgvConcFlow").Value = m_Design.Passes(dPassNo - 1).StagesList(dStageNo - 1).ConcentrateFlow.ValueInUnits(cmbCalcuResultFlowUnit.Text).ToString("#0.000")
                        End Select
                    Catch ex As Exception

                    End Try
                    dRowNo += 1
                    dStageNo += 1
                Next
                dPassNo += 1
            Next
        End If
        tmpFlowFeedUnit = cmbCalcuResultFlowUnit.Text
        dgvCalculationResult.Columns(4).HeaderText = "Feed" & " (" & cmbCalcuResultFlowUnit.Text & ")"
        dgvCalculationResult.Columns(5).HeaderText = "Conc" & " (" & cmbCalcuResultFlowUnit.Text & ")"
    End Sub
    Sub DiffRejectPressOsmoPress15psi()
        Dim dRejCrossPressure As Single
        Dim dCalOsmo As Single
        ' Both pressures are taken in psi before subtracting, so the limit below is also requested
        ' in psi. For example, 800 psi reject pressure and 780 psi osmotic pressure give a
        ' difference of 20.
        dRejCrossPressure = m_Design.Passes(0).StagesList.Last.RejectPressure.Value(PressureUnits.psi)
        dCalOsmo = ROStreams(11).OsmoticPressure(False).Value(PressureUnits.psi)
        DiffRejPressOsmoPress = dRejCrossPressure - dCalOsmo
        Dim wt As New ImsdObjects.clsWaterTypes
        ' The water type from tmpwatertype1 supplies the key, together with gLevel, for looking up
        ' the Element_NDP limit.
        wt.SetWaterTypeValue(tmpwatertype1)

        ' A difference above the limit shows white on black. A difference at or below the limit
        ' turns the box red and increments bWarningCount each time this method takes that branch.
        If DiffRejPressOsmoPress > gLimits.GetValue("Element_NDP", wt.WaterType, gLevel, "psi") Then
            tbCalcOsmoticPressure.BackColor = Color.White
            tbCalcOsmoticPressure.ForeColor = Color.Black
        Else
            tbCalcOsmoticPressure.BackColor = Color.Red
            tbCalcOsmoticPressure.ForeColor = Color.White
            tbCalcOsmoticPressure.ReadOnly = True
            tbCalcOsmoticPressure.Enabled = True
            bWarningCount += 1
        End If
    End Sub

    Private Sub lblCalcResultOsmoticPressUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCalcResultOsmoticPressUnit.Click
        Dim dCalcOsmoPressure As New ImsdObjects.clsPressure
        ' The displayed value is read in the label's current unit before the label flips, then
        ' written back in the new unit with one decimal.
        dCalcOsmoPressure.ValueInUnits(lblCalcResultOsmoticPressUnit.Text) = CType(tbCalcOsmoticPressure.Value, Single)
        If lblCalcResultOsmoticPressUnit.Text = "psi" Then
            lblCalcResultOsmoticPressUnit.Text = "bar"
            lblCalcResultOsmoticPressUnit.Font = docfont
        ElseIf lblCalcResultOsmoticPressUnit.Text = "bar" Then
            lblCalcResultOsmoticPressUnit.Text = "psi"
            lblCalcResultOsmoticPressUnit.Font = docfont
        End If
        tbCalcOsmoticPressure.Value = dCalcOsmoPressure.ValueInUnits(lblCalcResultOsmoticPressUnit.Text).ToString("#0.0")
        ' The check reads the design and stream values, not the text box, so the colour does not
        ' depend on the displayed unit. It does run again on every toggle, and bWarningCount grows
        ' by one on each toggle that lands in the red branch.
        DiffRejectPressOsmoPress15psi()
    End Sub
End Class
