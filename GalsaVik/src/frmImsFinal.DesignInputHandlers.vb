Imports ImsdObjects

Partial Public Class frmImsFinal
    Inherits frmBaseForms

    ''' <summary>
    ''' The units the flows were last shown in, so that a unit change converts from them. Empty
    ''' until the first unit is chosen, which then converts nothing.
    ''' </summary>
    Private PrevPermeateFlowUnit As String = ""
    Private PrevBlendingFlowUnit As String = ""

#Region "Vessels and elements per vessel"

    ''' <summary>
    ''' The vessels and the elements per vessel boxes of a pass, stage 1 to 6.
    ''' </summary>
    Private Function VesselBoxes(ByVal PassNo As Integer) As TorroNex.imsTextBox()
        If PassNo = 1 Then Return {tbVesselsPass1Stg1, tbVesselsPass1Stg2, tbVesselsPass1Stg3, tbVesselsPass1Stg4, tbVesselsPass1Stg5, tbVesselsPass1Stg6}
        Return {tbVesselsPass2Stg1, tbVesselsPass2Stg2, tbVesselsPass2Stg3, tbVesselsPass2Stg4, tbVesselsPass2Stg5, tbVesselsPass2Stg6}
    End Function

    Private Function ElementpVesselBoxes(ByVal PassNo As Integer) As TorroNex.imsTextBox()
        If PassNo = 1 Then Return {tbElementpVesselsPass1Stg1, tbElementpVesselsPass1Stg2, tbElementpVesselsPass1Stg3, tbElementpVesselsPass1Stg4, tbElementpVesselsPass1Stg5, tbElementpVesselsPass1Stg6}
        Return {tbElementpVesselsPass2Stg1, tbElementpVesselsPass2Stg2, tbElementpVesselsPass2Stg3, tbElementpVesselsPass2Stg4, tbElementpVesselsPass2Stg5, tbElementpVesselsPass2Stg6}
    End Function

    ''' <summary>
    ''' The cost calculation's number of elements follows the stages in use: vessels times elements
    ''' per vessel, summed over the stages of each pass.
    ''' </summary>
    Private Sub tbVesselsPass1Stg1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbVesselsPass1Stg1.TextChanged, tbVesselsPass1Stg2.TextChanged, tbVesselsPass1Stg3.TextChanged, tbVesselsPass1Stg4.TextChanged, tbVesselsPass1Stg5.TextChanged, tbVesselsPass1Stg6.TextChanged,
            tbVesselsPass2Stg1.TextChanged, tbVesselsPass2Stg2.TextChanged, tbVesselsPass2Stg3.TextChanged, tbVesselsPass2Stg4.TextChanged, tbVesselsPass2Stg5.TextChanged, tbVesselsPass2Stg6.TextChanged,
            tbElementpVesselsPass1Stg1.TextChanged, tbElementpVesselsPass1Stg2.TextChanged, tbElementpVesselsPass1Stg3.TextChanged, tbElementpVesselsPass1Stg4.TextChanged, tbElementpVesselsPass1Stg5.TextChanged, tbElementpVesselsPass1Stg6.TextChanged,
            tbElementpVesselsPass2Stg1.TextChanged, tbElementpVesselsPass2Stg2.TextChanged, tbElementpVesselsPass2Stg3.TextChanged, tbElementpVesselsPass2Stg4.TextChanged, tbElementpVesselsPass2Stg5.TextChanged, tbElementpVesselsPass2Stg6.TextChanged
        Dim total As Double = 0
        For PassNo As Integer = 1 To gPassCount.PassCount
            For s As Integer = 0 To CInt(If(PassNo = 1, nudStagesPass1.Value, nudStagesPass2.Value)) - 1
                total += VesselBoxes(PassNo)(s).Value * ElementpVesselBoxes(PassNo)(s).Value
            Next
        Next
        tbNumberOfElement.Value = total
        ' A count changed (not a box only visited) makes the last run out of date.
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' A stage in use (up to the stage count, its element chosen) takes no 0, with the message the
    ''' run's check gives; an accepted count recalculates the average flux of its pass.
    ''' </summary>
    Private Sub tbVesselsPass1Stg1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbVesselsPass1Stg1.Validating, tbVesselsPass1Stg2.Validating, tbVesselsPass1Stg3.Validating, tbVesselsPass1Stg4.Validating, tbVesselsPass1Stg5.Validating, tbVesselsPass1Stg6.Validating,
            tbVesselsPass2Stg1.Validating, tbVesselsPass2Stg2.Validating, tbVesselsPass2Stg3.Validating, tbVesselsPass2Stg4.Validating, tbVesselsPass2Stg5.Validating, tbVesselsPass2Stg6.Validating,
            tbElementpVesselsPass1Stg1.Validating, tbElementpVesselsPass1Stg2.Validating, tbElementpVesselsPass1Stg3.Validating, tbElementpVesselsPass1Stg4.Validating, tbElementpVesselsPass1Stg5.Validating, tbElementpVesselsPass1Stg6.Validating,
            tbElementpVesselsPass2Stg1.Validating, tbElementpVesselsPass2Stg2.Validating, tbElementpVesselsPass2Stg3.Validating, tbElementpVesselsPass2Stg4.Validating, tbElementpVesselsPass2Stg5.Validating, tbElementpVesselsPass2Stg6.Validating
        Dim tb As TorroNex.imsTextBox = sender
        ' The names end in "Pass<n>Stg<m>".
        Dim PassNo As Integer = CInt(tb.Name.Substring(tb.Name.Length - 5, 1))
        Dim StageNo As Integer = CInt(tb.Name.Substring(tb.Name.Length - 1))
        Dim ele As TorroNex.imsElementsTextBox = FindControl(If(PassNo = 1, "tbEleTypeStg" & StageNo & "Pass1", "tbElementTypeStg" & StageNo & "Pass2"))
        If tb.Value = 0 And StageNo <= If(PassNo = 1, nudStagesPass1.Value, nudStagesPass2.Value) And ele.ElementsList.Count > 0 Then
            ShowErrorMessage(If(VesselBoxes(PassNo).Contains(tb), "Enter Vessel for stage " & StageNo & ".", "Enter Element per vessel."), MsgBoxStyle.Information, "RO Design")
            tb.Focus()
            e.Cancel = True
            Exit Sub
        End If
        reCalFlux(PassNo, True)
        tmrRefreshFloatDia.Enabled = True
    End Sub

    ''' <summary>
    ''' The cost calculation counts the elements the design shows.
    ''' </summary>
    Private Sub tbNumberOfElement_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNumberOfElement.TextChanged
        calcost.cstNumberOfElement = CSng(tbNumberOfElement.Value)
    End Sub

#End Region

#Region "Stage element boxes"

    ''' <summary>
    ''' Before a stage element box opens the element selection or information, the boxes get their
    ''' forms, and the feed TDS, water type (RO Permeate in pass 2) and permeate flow (gpm) the
    ''' selection filters on. The event names no box, so all twelve are filled.
    ''' </summary>
    Private Sub tbEleTypeStg1Pass1_PreClickValidation() Handles tbEleTypeStg1Pass1.PreClickValidation, tbEleTypeStg2Pass1.PreClickValidation, tbEleTypeStg3Pass1.PreClickValidation, tbEleTypeStg4Pass1.PreClickValidation, tbEleTypeStg5Pass1.PreClickValidation, tbEleTypeStg6Pass1.PreClickValidation,
            tbElementTypeStg1Pass2.PreClickValidation, tbElementTypeStg2Pass2.PreClickValidation, tbElementTypeStg3Pass2.PreClickValidation, tbElementTypeStg4Pass2.PreClickValidation, tbElementTypeStg5Pass2.PreClickValidation, tbElementTypeStg6Pass2.PreClickValidation
        If tbEleTypeStg1Pass1.ImsdData Is Nothing Then InitializeElementTextBox()
        Dim flow As New clsFlow
        For s As Integer = 1 To 6
            For Each box As TorroNex.imsElementsTextBox In {FindControl("tbEleTypeStg" & s & "Pass1"), FindControl("tbElementTypeStg" & s & "Pass2")}
                flow.ValueInUnits(cmbPermeateFlow.Text) = CSng(If(box.PassNo = 1, tbPermeateFlowPass1.Value, tbPermeateFlowPass2.Value))
                box.PermeateFlowGPM = flow.ValueInUnits("gpm")
                box.WaterType = If(box.PassNo = 1, GetWaterType(tmpwatertype1), WaterTypes.RO_Permeate)
                box.Tds = m_Inputs.Tds
            Next
        Next
    End Sub

    ''' <summary>
    ''' The elements a stage box takes (the box's dialog closed) recalculate the average flux of its
    ''' pass, as a vessel count typed does.
    ''' </summary>
    Private Sub tbEleTypeStg1Pass1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbEleTypeStg1Pass1.Validating, tbEleTypeStg2Pass1.Validating, tbEleTypeStg3Pass1.Validating, tbEleTypeStg4Pass1.Validating, tbEleTypeStg5Pass1.Validating, tbEleTypeStg6Pass1.Validating,
            tbElementTypeStg1Pass2.Validating, tbElementTypeStg2Pass2.Validating, tbElementTypeStg3Pass2.Validating, tbElementTypeStg4Pass2.Validating, tbElementTypeStg5Pass2.Validating, tbElementTypeStg6Pass2.Validating
        reCalFlux(CInt(sender.Name.Substring(sender.Name.Length - 1)), True)
    End Sub

#End Region

#Region "Flows and flux"

    ''' <summary>
    ''' The flows shown are converted to the new unit (not those of a design being opened, which
    ''' come in it), and every flow unit label follows.
    ''' </summary>
    Private Sub cmbPermeateFlow_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPermeateFlow.SelectedIndexChanged
        Dim unit As String = cmbPermeateFlow.Text
        If unit = "" Then Exit Sub
        If PrevPermeateFlowUnit <> "" And Not bflag_permflow Then
            Dim flow As New clsFlow
            For Each tb As TorroNex.imsTextBox In {tbPermeateFlowPass1, tbFeedFlow1, tbRejectFlow1, tbRecFlow1, tbPermeateFlowPass2, tbFeedFlow2, tbRecFlow2, tbRejectFlow2, tbRecFlowPass2,
                                                  tbTotalProduct, tbPass1PermeateToService, tbTotalRawWaterFlow, tbPartialPass2, tbStage2BypassFlow}
                flow.ValueInUnits(PrevPermeateFlowUnit) = CSng(tb.Value)
                tb.Value = flow.ValueInUnits(unit)
            Next
            SetPrevValRecFlowPass2 = CSng(tbRecFlow2.Value)
            SetPrevIRWFlow = CSng(tbTotalRawWaterFlow.Value)
        End If
        PrevPermeateFlowUnit = unit
        For Each lbl As Label In {lblFeedFlowUnit, lblRejectFlowUnit, lblRecirculationFlowUnit, lblRecirculationFlowUnitToPass1, lblTotProUnit, lblPass1SerUnit, lblTotRawWaterFlowUnit, lblStage2BypassFlowUnit}
            lbl.Text = unit
        Next
    End Sub

    Private Sub cmbBlendingFlowUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBlendingFlowUnit.SelectedIndexChanged
        If cmbBlendingFlowUnit.Text = "" Then Exit Sub
        If PrevBlendingFlowUnit <> "" Then
            Dim flow As New clsFlow
            flow.ValueInUnits(PrevBlendingFlowUnit) = CSng(tbBlendingFlow.Value)
            tbBlendingFlow.Value = flow.ValueInUnits(cmbBlendingFlowUnit.Text)
        End If
        PrevBlendingFlowUnit = cmbBlendingFlowUnit.Text
    End Sub

    Private Sub tbBlendingFlow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbBlendingFlow.KeyPress
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' The blended raw water adds to the product of a one-pass plant.
    ''' </summary>
    Private Sub tbBlendingFlow_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbBlendingFlow.Validating
        CalculatePass1TotalProductFlow()
        tmrRefreshFloatDia.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches the flux unit between gfd and lmh: the limits are converted, the fluxes worked out
    ''' again in the new unit.
    ''' </summary>
    Private Sub lblAvgFluxUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAvgFluxUnit.Click
        Dim oldUnit As String = lblAvgFluxUnit.Text
        lblAvgFluxUnit.Text = If(oldUnit = "gfd", "lmh", "gfd")
        Dim flux As New clsFlux
        For Each tb As TorroNex.imsTextBox In {tbAverageFluxRate1, tbAverageFluxRate2}
            flux.ValueInUnits(oldUnit) = CSng(tb.Max)
            tb.Max = flux.ValueInUnits(lblAvgFluxUnit.Text)
            flux.ValueInUnits(oldUnit) = CSng(tb.Max2)
            tb.Max2 = flux.ValueInUnits(lblAvgFluxUnit.Text)
        Next
        reCalFlux(1, True)
        If gPassCount.PassCount = 2 Then reCalFlux(2, True)
    End Sub

    ''' <summary>
    ''' A flux past its limit names the limit in its tooltip.
    ''' </summary>
    Private Sub tbAverageFluxRate1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAverageFluxRate1.TextChanged, tbAverageFluxRate2.TextChanged
        Dim tb As TorroNex.imsTextBox = sender
        If gAllowTooltipActualValue Then ToolTip1.SetToolTip(tb, If(tb.Value > tb.Max2, "Average flux more than limit." & vbNewLine & "Limit : " & tb.Max2, CStr(tb.Value)))
    End Sub

    ''' <summary>
    ''' The pass 2 reject goes back to pass 1, unless a flow was typed for it, as the flow
    ''' calculations have it.
    ''' </summary>
    Private Sub tbRejectFlow2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbRejectFlow2.TextChanged
        If Not bRecirculationFlowCalculation And Not bFlag_RecFlow2ToPass1 Then tbRecFlow2.Value = tbRejectFlow2.Value
    End Sub

    Private Sub tbRecFlow1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbRecFlow1.KeyPress, tbRecFlow2.KeyPress, tbRecFlowPass2.KeyPress
        If sender Is tbRecFlow1 Then bFlag_RecFlow1 = True
        If sender Is tbRecFlow2 Then bFlag_RecFlow2 = True
        If sender Is tbRecFlowPass2 Then bFlag_RecFlowPass2 = True
    End Sub

    ''' <summary>
    ''' A typed flow of the pass 2 concentrate to pass 1 stays: the flow calculations no longer
    ''' overwrite it.
    ''' </summary>
    Private Sub tbRecFlow1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbRecFlow1.Validating, tbRecFlow2.Validating, tbRecFlowPass2.Validating
        If Not (bFlag_RecFlow1 Or bFlag_RecFlow2 Or bFlag_RecFlowPass2) Then Exit Sub
        If bFlag_RecFlow2 Then
            bFlag_RecFlow2ToPass1 = True
            SetPrevValRecFlowPass2 = CSng(tbRecFlow2.Value)
        End If
        bFlag_RecFlow1 = False
        bFlag_RecFlow2 = False
        bFlag_RecFlowPass2 = False
        bChangeInDesign = True
        tmrRefreshFloatDia.Enabled = True
    End Sub

    Private Sub tbPass1PermeateToService_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPass1PermeateToService.Validating
        FlowCalculationforTwoPass(False)
        reCalFlux(2, True)
        bChangeInDesign = True
        tmrRefreshFloatDia.Enabled = True
    End Sub

    Private Sub tbStage2BypassFlow_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbStage2BypassFlow.Validating
        bChangeInDesign = True
        tmrRefreshFloatDia.Enabled = True
    End Sub

#End Region

#Region "Element age, flux decline and fouling"

    Private Sub tbElementAge1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbElementAge1.KeyPress, tbElementAge2.KeyPress
        If sender Is tbElementAge1 Then bInputElementAgePass1 = True Else bInputElementAgePass2 = True
    End Sub

    ''' <summary>
    ''' A typed age gives the fouling of its pass from the flux decline; the fouling box takes input
    ''' only for aged elements. With one pass, pass 2 keeps the age of pass 1, as an opened design.
    ''' </summary>
    Private Sub tbElementAge1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbElementAge1.Validating, tbElementAge2.Validating
        If sender Is tbElementAge1 And bInputElementAgePass1 Then
            If gPassCount.PassCount = 1 Then tbElementAge2.Value = tbElementAge1.Value
            tbFoulingFactor1.Value = GetFluxLoss(tbFluxDecline1.Value, tbElementAge1.Value, 1, False)
        ElseIf sender Is tbElementAge2 And bInputElementAgePass2 Then
            tbFoulingFactor2.Value = GetFluxLoss(tbFluxDecline2.Value, tbElementAge2.Value, 2, False)
        Else
            Exit Sub
        End If
        tbFoulingFactor1.ReadOnly = tbElementAge1.Value = 0
        tbFoulingFactor2.ReadOnly = tbElementAge2.Value = 0
        bInputElementAgePass1 = False
        bInputElementAgePass2 = False
        bChangeInDesign = True
    End Sub

    Private Sub tbFluxDecline1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbFluxDecline1.KeyPress, tbFluxDecline2.KeyPress
        If sender Is tbFluxDecline1 Then bInput_Flux_Decline_1 = True Else bInput_Flux_Decline_2 = True
    End Sub

    ''' <summary>
    ''' A typed flux decline gives the fouling of its pass at the element age.
    ''' </summary>
    Private Sub tbFluxDecline1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbFluxDecline1.Validating, tbFluxDecline2.Validating
        If sender Is tbFluxDecline1 And bInput_Flux_Decline_1 Then
            tbFoulingFactor1.Value = GetFluxLoss(tbFluxDecline1.Value, tbElementAge1.Value, 1, False)
        ElseIf sender Is tbFluxDecline2 And bInput_Flux_Decline_2 Then
            tbFoulingFactor2.Value = GetFluxLoss(tbFluxDecline2.Value, tbElementAge2.Value, 2, False)
        Else
            Exit Sub
        End If
        bInput_Flux_Decline_1 = False
        bInput_Flux_Decline_2 = False
        bChangeInDesign = True
    End Sub

    Private Sub tbFoulingFactor1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbFoulingFactor1.KeyPress
        If tbFoulingFactor1.ReadOnly Then Exit Sub
        bInput_Flux_Loss_1 = True
    End Sub

    ''' <summary>
    ''' As for pass 2: a typed fouling gives the flux decline at the element age, against the limits
    ''' of the feed water type.
    ''' </summary>
    Private Sub tbFoulingFactor1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbFoulingFactor1.Validating
        If Not bInput_Flux_Loss_1 Then Exit Sub
        Dim objWater As New clsWaterTypes
        objWater.SetWaterTypeValue(tmpwatertype1)
        tbFluxDecline1.Max = CDbl(gLimits.GetValue("Flux_Decline_%", CInt(objWater.WaterType), gLevel, ""))
        tbFluxDecline1.Max2 = CDbl(gLimits.GetValue("Flux_Decline_%", CInt(objWater.WaterType), CInt(enmValidation.eCustom), ""))
        tbFluxDecline1.Value = ShowInUniversalValueFormat(GetFluxDecline(tbFoulingFactor1.Value, tbElementAge1.Value))
        ' Keeps the fouling factor of the flux decline now shown for the design.
        GetFluxLoss(tbFluxDecline1.Value, tbElementAge1.Value, 1, False)
        bInput_Flux_Loss_1 = False
        bChangeInDesign = True
    End Sub

#End Region

#Region "Pressures"

    Private Sub tbBoosterPrePass1stage2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbBoosterPrePass1stage2.KeyPress, tbBoosterPrePass1stage3.KeyPress, tbBoosterPrePass1stage4.KeyPress, tbBoosterPrePass1stage5.KeyPress, tbBoosterPrePass1stage6.KeyPress
        If sender Is tbBoosterPrePass1stage2 Then bFlag_BoostPress2 = True
        If sender Is tbBoosterPrePass1stage3 Then bFlag_BoostPress3 = True
        If sender Is tbBoosterPrePass1stage4 Then bFlag_BoostPress4 = True
        If sender Is tbBoosterPrePass1stage5 Then bFlag_BoostPress5 = True
        If sender Is tbBoosterPrePass1stage6 Then bFlag_BoostPress6 = True
    End Sub

    Private Sub tbBoosterPrePass1stage2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbBoosterPrePass1stage2.Validating, tbBoosterPrePass1stage3.Validating, tbBoosterPrePass1stage4.Validating, tbBoosterPrePass1stage5.Validating, tbBoosterPrePass1stage6.Validating
        If Not (bFlag_BoostPress2 Or bFlag_BoostPress3 Or bFlag_BoostPress4 Or bFlag_BoostPress5 Or bFlag_BoostPress6) Then Exit Sub
        bFlag_BoostPress2 = False
        bFlag_BoostPress3 = False
        bFlag_BoostPress4 = False
        bFlag_BoostPress5 = False
        bFlag_BoostPress6 = False
        bChangeInDesign = True
        tmrRefreshFloatDia.Enabled = True
    End Sub

    ''' <summary>
    ''' A permeate pressure above 10 bar (145 psi) asks for a mechanical design review, once for a
    ''' stage until its pressure is back under the limit.
    ''' </summary>
    Private Sub tbPermeatePressPass1Stg1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPermeatePressPass1Stg1.Validating, tbPermeatePressPass1Stg2.Validating, tbPermeatePressPass1Stg3.Validating, tbPermeatePressPass1Stg4.Validating, tbPermeatePressPass1Stg5.Validating, tbPermeatePressPass1Stg6.Validating,
            tbPermeatePressPass2Stg1.Validating, tbPermeatePressPass2Stg2.Validating, tbPermeatePressPass2Stg3.Validating, tbPermeatePressPass2Stg4.Validating, tbPermeatePressPass2Stg5.Validating, tbPermeatePressPass2Stg6.Validating
        Dim tb As TorroNex.imsTextBox = sender
        Dim limit As New clsPressure
        limit.ValueInUnits("bar") = 10
        Dim bHigh As Boolean = tb.Value > limit.ValueInUnits(lblPermeatePressUnitPass1.Text)
        Select Case tb.Name
            Case "tbPermeatePressPass1Stg1" : PermeatePressureAlert(bHigh, pbpP1S1)
            Case "tbPermeatePressPass1Stg2" : PermeatePressureAlert(bHigh, pbpP1S2)
            Case "tbPermeatePressPass1Stg3" : PermeatePressureAlert(bHigh, pbpP1S3)
            Case "tbPermeatePressPass1Stg4" : PermeatePressureAlert(bHigh, pbpP1S4)
            Case "tbPermeatePressPass1Stg5" : PermeatePressureAlert(bHigh, pbpP1S5)
            Case "tbPermeatePressPass1Stg6" : PermeatePressureAlert(bHigh, pbpP1S6)
            Case "tbPermeatePressPass2Stg1" : PermeatePressureAlert(bHigh, pbpP2S1)
            Case "tbPermeatePressPass2Stg2" : PermeatePressureAlert(bHigh, pbpP2S2)
            Case "tbPermeatePressPass2Stg3" : PermeatePressureAlert(bHigh, pbpP2S3)
            Case "tbPermeatePressPass2Stg4" : PermeatePressureAlert(bHigh, pbpP2S4)
            Case "tbPermeatePressPass2Stg5" : PermeatePressureAlert(bHigh, pbpP2S5)
            Case "tbPermeatePressPass2Stg6" : PermeatePressureAlert(bHigh, pbpP2S6)
        End Select
        tmrRefreshFloatDia.Enabled = True
    End Sub

    ' A pressure or train count changed (not a box only visited) makes the last run out of date.
    Private Sub tbPermeatePressPass1Stg1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbPermeatePressPass1Stg1.TextChanged, tbPermeatePressPass1Stg2.TextChanged, tbPermeatePressPass1Stg3.TextChanged, tbPermeatePressPass1Stg4.TextChanged, tbPermeatePressPass1Stg5.TextChanged, tbPermeatePressPass1Stg6.TextChanged,
            tbPermeatePressPass2Stg1.TextChanged, tbPermeatePressPass2Stg2.TextChanged, tbPermeatePressPass2Stg3.TextChanged, tbPermeatePressPass2Stg4.TextChanged, tbPermeatePressPass2Stg5.TextChanged, tbPermeatePressPass2Stg6.TextChanged,
            tbTrainsCountPass1.TextChanged, tbTrainsCountPass2.TextChanged
        bChangeInDesign = True
    End Sub

    Private Sub PermeatePressureAlert(ByVal bHigh As Boolean, ByRef bShown As Boolean)
        If bHigh And Not bShown Then ShowErrorMessage(If(lblPermeatePressUnitPass1.Text = "bar", pbpSuitableAlertBAR, pbpSuitableAlertPSI), MsgBoxStyle.Information, "RO Design")
        bShown = bHigh
    End Sub

    Private Sub tbInterStagePipeLossDesign_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbInterStagePipeLossDesign.KeyPress
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' The design keeps the typed pipe loss, so that switching the booster pumps shows it again.
    ''' </summary>
    Private Sub tbInterStagePipeLossDesign_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbInterStagePipeLossDesign.Validating
        If m_Design IsNot Nothing Then m_Design.PressureDropDifference = CSng(tbInterStagePipeLossDesign.Value)
    End Sub

#End Region

#Region "Project"

    ''' <summary>
    ''' A design without project name or author is not a complete dataset.
    ''' </summary>
    Private Sub tbProjectName2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbProjectName2.TextChanged, tbCalculatedby2.TextChanged
        saved = True
        CompleteDataset()
    End Sub

    ''' <summary>
    ''' A click beside the inputs ends the entry in progress: focus goes to the project name, as
    ''' after the last design input.
    ''' </summary>
    Private Sub tlpDesignInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlpDesignInput.Click
        tbProjectName2.Focus()
    End Sub

#End Region

End Class
