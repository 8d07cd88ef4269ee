Partial Public Class frmFloatingDiagram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pass 1 as the flow diagram draws it, into pnlDia; leaves the end points pass 2 continues
    ''' from.
    ''' </summary>
    Public Sub DrawPass1FlowDiagram()
        ' LoadNew is called first on every pass-1 draw, before any flag or dimension field is
        ' handed to DrawPass1.
        LoadNew()
        ' The checkbox flags passed here are the values last stored by the handlers below, so a
        ' box ticked since the previous draw takes effect only now. The filter size, the stage-1
        ' filter position and the connector fields passed at the end are the same fields that
        ' DrawPass2FlowDiagram reads later.
        frmFlowDiagram.DrawPass1(pnlDia, Pass1StageCount, bChemicalDosePass1Checked, bPermeateBlendingChecked, bConcRecirculationPass1Checked, bERDChecked, bPumpChecked, bPostTreatmentNew, Pass1FilterWidth, Pass1FilterHeight, P1_S1_FilterLeft, P1_S1_FilterTop, FirstConYLocation, pos_Conc_2_3, LastRejectConPointPass1, FinalPermeateConnector)
        ' After DrawPass1, both ERD end points are set to the pass-1 last reject point. The Px and
        ' Turbo comparisons in DrawPass2FlowDiagram therefore work from the same y.
        ERDPxFinalConPoint = LastRejectConPointPass1
        ERDTurboFinalConPoint = LastRejectConPointPass1
    End Sub

    ''' <summary>
    ''' Draws the diagram from the flags and stage counts as they stand, and shows its picture.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both stage counts are read from the up-down boxes at click time. CInt rounds any
        ' fractional value.
        Pass1StageCount = CInt(nudStagesPass1.Value)
        Pass2StageCount = CInt(nudStagesPass2.Value)
        DrawPass1FlowDiagram()
        ' Pass 2 is drawn only when the pass box shows 2. It is drawn after pass 1 because it
        ' reads FinalPermeateConnector and the other fields that were passed to DrawPass1.
        If nudPassNo.Value = 2 Then DrawPass2FlowDiagram()
        ' Renumbering and the panel save run once, after both passes have been drawn.
        RenumberingTotheNumberControl()
        SavePanel(False)
    End Sub

    Private Sub chkChemicalDose_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkChemicalDose.CheckedChanged
        ' Each handler here only stores its checkbox state in a form flag. The next Button1 draw
        ' picks that flag up.
        bChemicalDosePass1Checked = chkChemicalDose.Checked
    End Sub

    Private Sub chkPerBlend_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPerBlend.CheckedChanged
        bPermeateBlendingChecked = chkPerBlend.Checked
    End Sub

    Private Sub chkPostTreatment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPostTreatment.CheckedChanged
        bPostTreatmentNew = chkPostTreatment.Checked
    End Sub

    Private Sub chkPump_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPump.CheckedChanged
        ' DrawPass2FlowDiagram sets this flag to False when it runs, so after a two-pass draw the
        ' flag can differ from the checkbox.
        bPumpChecked = chkPump.Checked
    End Sub

    Private Sub chkconcRecir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkconcRecir.CheckedChanged
        bConcRecirculationPass1Checked = chkconcRecir.Checked
    End Sub

End Class
