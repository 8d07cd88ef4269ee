' Keeps the permeate, feed, reject and recirculation flows of a one- or two-pass design in step
' with whichever flow box the user edited, and switches the analysis section between alkalinity
' and acidity. Each KeyPress handler marks its box as primary (IsPrimary) and raises a flag such
' as bFlag_PF1. The matching Validating handler works only when its flag is set, then calls
' FlowCalculationforTwoPass, reCalFlux and the calculation methods here, and clears the flag. The
' results go into the form's textboxes, and the pass-1 split partial front and back flows go into
' m_Design.Passes(0). Most handlers end by setting bChangeInDesign and enabling tmrRefreshFloatDia
' so the floating diagram is redrawn.
Option Explicit On

Imports System.Windows.Forms
Imports ImsdObjects
Imports ImsdDatabase
Imports ZenneTia

Partial Public Class frmImsFinal
    Inherits frmBaseForms

    ''' <summary>
    ''' Used only in the pass-1 recovery handler, and only when not Nothing, to copy the new
    ''' recovery into its tbRecoveryHigh and tbRecoveryLow boxes.
    ''' </summary>
    Private f1 As frmSummaryCalc
    ' When user is not changing anything in design, floating diagram should not refresh


    ' Function is to calculate and show project permeate flow on pass2. other flow values will be calculated and showing accordingly.
    ' when user enters value of pass1 recovery, feed flow pass2 is calculated.

    Public Sub CalculateOnPass2PermeateFlow()
        ' Everything below writes into m_Design, so there is nothing to do until a design is
        ' loaded.
        If m_Design Is Nothing Then Exit Sub
        ' Runs only when pass-2 permeate is the value the user drives; otherwise another flow box
        ' owns the calculation.
        If Not tbPermeateFlowPass2.IsPrimary Then Exit Sub

        Dim sUnit As String: sUnit = lblTotProUnit.Text
        Dim sFlowPass2Unit As String = cmbPermeateFlow.Text

        Dim FlowParam2 As New clsFlow
        Dim FracFeedPass2 As New clsFlow
        Dim RejPass2 As New clsFlow
        Dim RecFlowPass2 As New clsFlow
        Dim PermeateFlow2 As New clsFlow
        Dim PartialFlowPass2 As New clsFlow
        Dim iPartialPass2 As Integer = 0
        Dim iSplitPartial As Integer = 0

        ' All three optional flows are cleared before the selected option is written, so a value
        ' left by a previously selected option does not stay in the design.
        m_Design.Pass2ByPassFlow.Value(FlowUnits.GPM) = 0
        m_Design.SplitPartialPass1Flow.Value(FlowUnits.GPM) = 0
        m_Design.PartialPass2Flow.Value(FlowUnits.GPM) = 0

        ' The two radio buttons share tbPartialPass2: split partial stores it as the pass-1 split
        ' flow, partial pass 2 stores it as the partial flow, and exactly one of iSplitPartial and
        ' iPartialPass2 becomes 1 (neither if no option is checked).
        If rbSplitPartial.Checked Then
            iSplitPartial = 1
            m_Design.SplitPartialPass1Flow.ValueInUnits(sUnit) = tbPartialPass2.Value
        ElseIf rbPartialPass2.Checked Then
            iPartialPass2 = 1
            m_Design.PartialPass2Flow.ValueInUnits(sUnit) = tbPartialPass2.Value
        End If

        ' Permeate is read in the combo box unit and the partial flow in the total-product label
        ' unit; later lines name whichever unit string they need through ValueInUnits.
        PermeateFlow2.ValueInUnits(sFlowPass2Unit) = tbPermeateFlowPass2.Value
        PartialFlowPass2.ValueInUnits(sUnit) = tbPartialPass2.Value

        ' Total product is per-train permeate plus partial flow times the train count, e.g. (100 +
        ' 20) × 3 trains = 360.
        FlowParam2.ValueInUnits(sUnit) = PermeateFlow2.ValueInUnits(sUnit) + PartialFlowPass2.ValueInUnits(sUnit)
        Dim iTrainsCountPass2 As Single = tbNumberTrainsCommonForPass.Value
        tbTotalProduct.Value = FlowParam2.ValueInUnits(sUnit) * iTrainsCountPass2
        ' Feed = permeate / recovery × 100, e.g. 100 at 75% gives 133.33; a zero recovery gives a
        ' feed of 0 instead of dividing by zero.
        If tbPermeateRecoveryPass2.Value = 0 Then
            FracFeedPass2.ValueInUnits(sFlowPass2Unit) = 0
        Else
            FracFeedPass2.ValueInUnits(sFlowPass2Unit) = PermeateFlow2.ValueInUnits(sFlowPass2Unit) / tbPermeateRecoveryPass2.Value * 100
        End If
        ' Reject and recirculation both use feed minus permeate, so 133.33 − 100 = 33.33 for each.
        RejPass2.ValueInUnits(sFlowPass2Unit) = FracFeedPass2.ValueInUnits(sFlowPass2Unit) - PermeateFlow2.ValueInUnits(sFlowPass2Unit)

        RecFlowPass2.ValueInUnits(sFlowPass2Unit) = FracFeedPass2.ValueInUnits(sFlowPass2Unit) - PermeateFlow2.ValueInUnits(sFlowPass2Unit)
        Dim RejFlowReturningPass1 As New clsFlow
        ' The partial flow is counted only when iPartialPass2 is 1; with feed 133.33 and partial
        ' 20 this is 153.33 for partial pass 2 and 133.33 for split partial.
        RejFlowReturningPass1.ValueInUnits(sFlowPass2Unit) = FracFeedPass2.ValueInUnits(sFlowPass2Unit) + PartialFlowPass2.ValueInUnits(sFlowPass2Unit) * iPartialPass2

        ' Code below is to provide Pass1 permeate to service value change impact on pass2 flows
        Dim tmpFlowPerCharService As New clsFlow
        tmpFlowPerCharService.ValueInUnits(sUnit) = tbPass1PermeateToService.Value

        'New code for split and back partial
        Dim tmpFrontSplitPartialFlowPass1 As New clsFlow
        Dim tmpBackSplitPartialFlowPass1 As New clsFlow
        Dim tmpPermeateRecoveryPass1 As New clsFlow
        Dim tmpTotalMembraneFeedFlow As New clsFlow
        Dim tmpPass1PermeateFlow As New clsFlow
        Dim tmpPass1FeedTo2PassFlow As New clsFlow

        ' Set split front end flow to zero
        tmpFrontSplitPartialFlowPass1.ValueInUnits(sUnit) = 0
        tmpBackSplitPartialFlowPass1.ValueInUnits(sUnit) = 0

        ' The integers are combined bitwise and the non-zero result is taken as True, so this
        ' branch runs for either option.
        If (iSplitPartial Or iPartialPass2) Then
            'Date : 5/2/07; Description : Pass 1 front end flow is taken from the design split partial flow.
            tmpFrontSplitPartialFlowPass1.ValueInUnits(sUnit) = m_Design.SplitPartialPass1Flow.ValueInUnits(sUnit)
            ' Adjust Permeate going to service and recycle to Train 1 Feed when split partial is enabled 
            tmpPass1FeedTo2PassFlow.ValueInUnits(sUnit) = tmpFrontSplitPartialFlowPass1.ValueInUnits(sUnit) + (RejFlowReturningPass1.ValueInUnits(sUnit) + tmpFlowPerCharService.ValueInUnits(sUnit))

            ' The back split is the remainder after the front split, which equals returning flow
            ' plus service flow.
            tmpBackSplitPartialFlowPass1.ValueInUnits(sUnit) = tmpPass1FeedTo2PassFlow.ValueInUnits(sUnit) - tmpFrontSplitPartialFlowPass1.ValueInUnits(sUnit)
        Else
            tmpPass1FeedTo2PassFlow.ValueInUnits(sUnit) = (RejFlowReturningPass1.ValueInUnits(sUnit) + tmpFlowPerCharService.ValueInUnits(sUnit))
        End If
        ' Both split flows are stored even when zero, so a design with no split option always has
        ' zeroed front and back values in sUnit.
        m_Design.Passes(0).SplitPartialFrontFlow = tmpFrontSplitPartialFlowPass1
        m_Design.Passes(0).SplitPartialBackFlow = tmpBackSplitPartialFlowPass1
        m_Design.Passes(0).SplitPartialFrontFlowUnit = sUnit
        m_Design.Passes(0).SplitPartialBackFlowUnit = sUnit

        ' Scales the pass-2 feed demand by pass-1 recovery, e.g. 150 at 75% gives 200; a zero
        ' recovery yields 0.
        If tbPermeateRecoveryPass1.Value = 0 Then
            tmpPermeateRecoveryPass1.ValueInUnits(sUnit) = 0
        Else
            tmpPermeateRecoveryPass1.ValueInUnits(sUnit) = tmpPass1FeedTo2PassFlow.ValueInUnits(sUnit) / tbPermeateRecoveryPass1.Value * 100
        End If

        ' Both values are that scaled flow minus the pass-2 feed, e.g. 200 − 150 = 50.
        tmpTotalMembraneFeedFlow.ValueInUnits(sUnit) = tmpPermeateRecoveryPass1.ValueInUnits(sUnit) - tmpPass1FeedTo2PassFlow.ValueInUnits(sUnit)

        tmpPass1PermeateFlow.ValueInUnits(sUnit) = tmpPermeateRecoveryPass1.ValueInUnits(sUnit) - tmpPass1FeedTo2PassFlow.ValueInUnits(sUnit)

        ' Only the pass-2 feed, reject and recirculation boxes are updated on screen; pass-1 boxes
        ' are left to the other handlers.
        tbFeedFlow2.Value = FracFeedPass2.ValueInUnits(sFlowPass2Unit)
        tbRejectFlow2.Value = RejPass2.ValueInUnits(sFlowPass2Unit)
        ' Recirculation is left alone while a recirculation calculation is running or while pass-2
        ' recirculation is routed to pass 1.
        If Not bRecirculationFlowCalculation Then
            If Not bFlag_RecFlow2ToPass1 Then
                tbRecFlow2.Value = RecFlowPass2.ValueInUnits(sFlowPass2Unit)
            End If
        End If
    End Sub

    'Code is to calculate 1st pass Raw water flow

    Public Sub CalculateTotalRawWaterFlow()
        ' Runs only when the raw water box is primary, i.e. the user typed into it.
        If Not tbTotalRawWaterFlow.IsPrimary Then Exit Sub

        Dim sInputFlowPass1Unit As String = cmbPermeateFlow.Text
        Dim sInputFlowPass2Unit As String = lblTotProUnit.Text

        Dim RawWaterFlow As New clsFlow
        ' Per-train pass-1 permeate = raw water × recovery / 100 / trains, e.g. 1000 × 75 / 100 /
        ' 2 = 375, giving feed 500 and reject 125 below.
        RawWaterFlow.ValueInUnits(sInputFlowPass1Unit) = (tbTotalRawWaterFlow.Value * tbPermeateRecoveryPass1.Value / 100) / tbTrainsCountPass1.Value

        tbPermeateFlowPass1.Value = RawWaterFlow.ValueInUnits(sInputFlowPass1Unit)
        If tbPermeateRecoveryPass1.Value = 0 Then
            tbFeedFlow1.Value = 0
        Else
            tbFeedFlow1.Value = (tbPermeateFlowPass1.Value / tbPermeateRecoveryPass1.Value) * 100
        End If
        tbRejectFlow1.Value = tbFeedFlow1.Value - tbPermeateFlowPass1.Value

        ' The same clsFlow object is reset here and reused later to hold the total product.
        RawWaterFlow.ValueInUnits(sInputFlowPass1Unit) = 0

        Dim FlowParam2 As New clsFlow
        Dim FracFeedPass2 As New clsFlow
        Dim PermeateFlow2 As New clsFlow
        Dim RecFlowPass2 As New clsFlow
        Dim PartialFlowPass2 As New clsFlow

        Dim iPartialPass2 As Integer = 0
        Dim iSplitPartial As Integer = 0

        ' Unlike CalculateOnPass2PermeateFlow this method keeps going without a design; each
        ' design write is guarded individually.
        If m_Design IsNot Nothing Then
            m_Design.Pass2ByPassFlow.Value(FlowUnits.GPM) = 0
            m_Design.SplitPartialPass1Flow.Value(FlowUnits.GPM) = 0
            m_Design.PartialPass2Flow.Value(FlowUnits.GPM) = 0
        End If

        If rbSplitPartial.Checked Then
            iSplitPartial = 1
            If m_Design IsNot Nothing Then m_Design.SplitPartialPass1Flow.ValueInUnits(sInputFlowPass2Unit) = tbPartialPass2.Value
        ElseIf rbPartialPass2.Checked Then
            iPartialPass2 = 1
            If m_Design IsNot Nothing Then m_Design.PartialPass2Flow.ValueInUnits(sInputFlowPass2Unit) = tbPartialPass2.Value
        End If

        ' Read whichever option is checked; only iPartialPass2 decides below whether it is
        ' subtracted from the pass-2 feed.
        PartialFlowPass2.ValueInUnits(sInputFlowPass2Unit) = tbPartialPass2.Value

        Dim tmpFrontSplitPartialFlowPass1 As New clsFlow
        Dim tmpBackSplitPartialFlowPass1 As New clsFlow
        Dim tmpTotalMembraneFeedFlowPass1 As New clsFlow


        ' Starts from the per-train pass-1 permeate just written to the screen.
        tmpTotalMembraneFeedFlowPass1.ValueInUnits(sInputFlowPass1Unit) = tbPermeateFlowPass1.Value
        tmpFrontSplitPartialFlowPass1.ValueInUnits(sInputFlowPass1Unit) = 0
        tmpBackSplitPartialFlowPass1.ValueInUnits(sInputFlowPass1Unit) = 0

        ' With split partial, the design's split flow is divided across pass-1 trains as the front
        ' part, and the back part (permeate minus front) replaces the membrane flow used below.
        If iSplitPartial AndAlso m_Design IsNot Nothing Then
            tmpFrontSplitPartialFlowPass1.ValueInUnits(sInputFlowPass1Unit) = m_Design.SplitPartialPass1Flow.ValueInUnits(sInputFlowPass1Unit) / tbTrainsCountPass1.Value
            tmpBackSplitPartialFlowPass1.ValueInUnits(sInputFlowPass1Unit) = tmpTotalMembraneFeedFlowPass1.ValueInUnits(sInputFlowPass1Unit) - tmpFrontSplitPartialFlowPass1.ValueInUnits(sInputFlowPass1Unit)
            tmpTotalMembraneFeedFlowPass1.ValueInUnits(sInputFlowPass1Unit) = tmpBackSplitPartialFlowPass1.ValueInUnits(sInputFlowPass1Unit)
        End If
        If m_Design IsNot Nothing Then
            m_Design.Passes(0).SplitPartialFrontFlow = tmpFrontSplitPartialFlowPass1
            m_Design.Passes(0).SplitPartialBackFlow = tmpBackSplitPartialFlowPass1
            m_Design.Passes(0).SplitPartialFrontFlowUnit = sInputFlowPass2Unit
            m_Design.Passes(0).SplitPartialBackFlowUnit = sInputFlowPass2Unit
        End If

        ' Code below is to provide relation between Pass1 permeate to service value change impact on pass2 flows
        Dim tmpFlowPerCharService As New clsFlow
        tmpFlowPerCharService.ValueInUnits(sInputFlowPass2Unit) = tbPass1PermeateToService.Value


        Dim tmpPass1PermeateFlow As New clsFlow
        ' Total pass-1 permeate across trains minus the service draw, e.g. 375 × 2 − 50 = 700.
        tmpPass1PermeateFlow.ValueInUnits(sInputFlowPass1Unit) = (tmpTotalMembraneFeedFlowPass1.ValueInUnits(sInputFlowPass1Unit) * tbTrainsCountPass1.Value) - tmpFlowPerCharService.ValueInUnits(sInputFlowPass1Unit)

        ' Per-train pass-2 feed: (700 − partial × flag) / 2 trains = 350 when no partial pass 2 is
        ' set.
        FlowParam2.ValueInUnits(sInputFlowPass1Unit) = (tmpPass1PermeateFlow.ValueInUnits(sInputFlowPass1Unit) - (PartialFlowPass2.ValueInUnits(sInputFlowPass1Unit) * iPartialPass2)) / tbTrainsCountPass2.Value

        ' Added Date-07-05-07
        RawWaterFlow.ValueInUnits(sInputFlowPass2Unit) = (FlowParam2.ValueInUnits(sInputFlowPass2Unit) * tbTrainsCountPass2.Value * tbPermeateRecoveryPass2.Value / 100) + PartialFlowPass2.ValueInUnits(sInputFlowPass2Unit)
        ' Total product = pass-2 feed × trains × recovery / 100 plus the partial value, e.g. 350 ×
        ' 2 × 80 / 100 = 560 with no partial.
        tbTotalProduct.Value = RawWaterFlow.ValueInUnits(sInputFlowPass2Unit)

        ' Per-train pass-2 permeate removes the partial flow again and splits by trains: 560 / 2 =
        ' 280.
        PermeateFlow2.ValueInUnits(sInputFlowPass1Unit) = (RawWaterFlow.ValueInUnits(sInputFlowPass2Unit) - PartialFlowPass2.ValueInUnits(sInputFlowPass2Unit)) / tbTrainsCountPass2.Value

        ' Pass-2 reject and recirculation are both feed minus permeate, 350 − 280 = 70; the first
        ' is shown as reject flow.
        FracFeedPass2.ValueInUnits(sInputFlowPass1Unit) = FlowParam2.ValueInUnits(sInputFlowPass1Unit) - PermeateFlow2.ValueInUnits(sInputFlowPass1Unit)
        RecFlowPass2.ValueInUnits(sInputFlowPass1Unit) = FlowParam2.ValueInUnits(sInputFlowPass1Unit) - PermeateFlow2.ValueInUnits(sInputFlowPass1Unit)

        tbPermeateFlowPass2.Value = PermeateFlow2.ValueInUnits(sInputFlowPass1Unit)

        tbFeedFlow2.Value = FlowParam2.ValueInUnits(sInputFlowPass1Unit)
        tbRejectFlow2.Value = FracFeedPass2.ValueInUnits(sInputFlowPass1Unit)

        ' Same recirculation guard as in CalculateOnPass2PermeateFlow.
        If Not bRecirculationFlowCalculation Then
            If Not bFlag_RecFlow2ToPass1 Then
                tbRecFlow2.Value = RecFlowPass2.ValueInUnits(sInputFlowPass1Unit)
            End If
        End If

    End Sub


    'PermeateToService visibility
    Public Sub PermeateToServiceVisibility(ByVal bVisibility As Boolean)
        ' The box and both of its labels are shown or hidden together.
        tbPass1PermeateToService.Visible = bVisibility
        lblPass1SerUnit.Visible = bVisibility
        lblPermeateToService.Visible = bVisibility
    End Sub


    'if user is selected to enter value in TIRF then this flow should not be editable; Calculate proper flow on correct labels.

    Public Sub InputRawWaterFlow(ByVal bvisibility As Boolean)
        ' Showing the raw water input locks both permeate flow boxes, because raw water then
        ' drives them through CalculateTotalRawWaterFlow.
        lblTotFeedFlow.Visible = bvisibility
        tbTotalRawWaterFlow.Visible = bvisibility
        lblTotRawWaterFlowUnit.Visible = bvisibility
        If bvisibility Then
            tbPermeateFlowPass1.Enabled = False
            tbPermeateFlowPass2.Enabled = False
        Else
            tbPermeateFlowPass1.Enabled = True
            tbPermeateFlowPass2.Enabled = True
            ' Leaving raw water mode drops its primary flag; if no flow box is primary afterwards,
            ' pass-1 permeate becomes primary so some box still drives the calculation.
            tbTotalRawWaterFlow.IsPrimary = False

            ' This code is added to avoid relation between flow and recovery and vice versa when user selects TIRF in option, if user unchecks TIRF, flow pass1 will be only primary now
            If Not tbPermeateFlowPass1.IsPrimary And Not tbPermeateFlowPass2.IsPrimary And Not tbTotalProduct.IsPrimary Then tbPermeateFlowPass1.IsPrimary = True
        End If
    End Sub


    ''' <summary>
    ''' Returns the three user-drivable flow boxes to black text when the user starts typing in one
    ''' of them.
    ''' </summary>
    Public Sub FlowsTextBlack()
        tbPermeateFlowPass1.ForeColor = Color.Black
        tbPermeateFlowPass2.ForeColor = Color.Black
        tbTotalProduct.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Typing makes pass-1 permeate the primary flow and arms its Validating handler through
    ''' bFlag_PF1.
    ''' </summary>
    Private Sub tbPermeateFlowPass1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPermeateFlowPass1.KeyPress
        tbPermeateFlowPass1.IsPrimary = True
        bFlag_PF1 = True
        FlowsTextBlack()
    End Sub

    ''' <summary>
    ''' With zero recovery nothing is recalculated and bFlag_PF1 stays set.
    ''' </summary>
    Private Sub tbPermeateFlowPass1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPermeateFlowPass1.Validating
        If tbPermeateRecoveryPass1.Value = 0 Then Exit Sub
        If Not bFlag_PF1 Then Exit Sub

        ' A zero permeate clears pass-2 permeate, pass-1 feed and reject, and total product;
        ' otherwise feed and reject follow permeate / recovery × 100.
        If tbPermeateFlowPass1.IsPrimary = True Then
            If tbPermeateFlowPass1.Value = 0 Or tbPermeateRecoveryPass1.Value = 0 Then
                tbPermeateFlowPass2.Value = 0
                tbFeedFlow1.Value = 0
                tbRejectFlow1.Value = 0
                tbTotalProduct.Value = 0
            Else
                tbFeedFlow1.Value = (tbPermeateFlowPass1.Value / tbPermeateRecoveryPass1.Value) * 100
                tbRejectFlow1.Value = tbFeedFlow1.Value - tbPermeateFlowPass1.Value
            End If
            ' Pass-1 flux is recalculated before the two-pass flow calculation, and pass-2 flux
            ' after it only when the design has two passes.
            reCalFlux(1, True)
            bFlag_OpenSPAndPP2 = False
            FlowCalculationforTwoPass(False)
            If gPassCount.PassCount = 2 Then reCalFlux(2, True)

            ' Records the recirculation flow produced by the recalculation.
            SetPrevValRecFlowPass2 = CSng(tbRecFlow2.Value)
            ApplyWaterTypeLimits()
            tbPermeateFlowPass1.Enabled = True
            saved = True
            bChangeInDesign = True
            tmrRefreshFloatDia.Enabled = True
        End If


        ' Re-enables the permeate boxes (unless raw water input is checked) and clears the flag so
        ' the next focus change without typing does nothing.
        FlowEnableTrue()
        ShowPercentagePass1PermeateGoingToPass2Feed()
        bFlag_PF1 = False
    End Sub

    ''' <summary>
    ''' Typing makes pass-2 permeate primary and arms its Validating handler through bFlag_PF2.
    ''' </summary>
    Private Sub tbPermeateFlowPass2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPermeateFlowPass2.KeyPress
        tbPermeateFlowPass2.IsPrimary = True
        bFlag_PF2 = True
        FlowsTextBlack()
    End Sub

    ''' <summary>
    ''' Without a keystroke since the last validation the handler does nothing.
    ''' </summary>
    Private Sub tbPermeateFlowPass2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPermeateFlowPass2.Validating
        If Not bFlag_PF2 Then Exit Sub


        If tbPermeateFlowPass2.IsPrimary = True Then
            'Code added on date 5-2-07, Description If two pass ,  PASS #1 permeate recovery is zero  then PASS #1 permeate flow or feed flow should be zero.
            If tbPermeateRecoveryPass1.Value = 0 Then
                tbFeedFlow1.Value = 0
                tbRejectFlow1.Value = 0
            End If

            ' Order is the reverse of the pass-1 handler: pass-2 flux first, then the flow
            ' calculation, then pass-1 flux.
            reCalFlux(2, True)
            FlowCalculationforTwoPass(False)
            reCalFlux(1, True)
            SetPrevValRecFlowPass2 = CSng(tbRecFlow2.Value)
            ApplyWaterTypeLimits()
            saved = True
            tbPermeateFlowPass1.Enabled = True
            bChangeInDesign = True
            tmrRefreshFloatDia.Enabled = True
        End If

        FlowEnableTrue()
        bFlag_PF2 = False
    End Sub

    ''' <summary>
    ''' Only marks that recovery was typed, so its Validating handler knows to run.
    ''' </summary>
    Private Sub tbPermeateRecoveryPass1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPermeateRecoveryPass1.KeyPress
        bInputPermeateRecoveryPass1 = True
    End Sub

    Private Sub tbPermeateRecoveryPass2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPermeateRecoveryPass2.KeyPress
        bInputPermeateRecoveryPass2 = True
    End Sub

    ''' <summary>
    ''' Focus changes without a keystroke do not trigger recalculation.
    ''' </summary>
    Private Sub tbPermeateRecoveryPass1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPermeateRecoveryPass1.Validating
        If Not bInputPermeateRecoveryPass1 Then Exit Sub

        ' Both bounds get the same value; since it cannot be both above 95 and below 1, at most
        ' one of the two limits is applied.
        If f1 IsNot Nothing Then
            f1.tbRecoveryHigh.Value = tbPermeateRecoveryPass1.Value
            f1.tbRecoveryLow.Value = tbPermeateRecoveryPass1.Value

            If f1.tbRecoveryHigh.Value > 95 Then
                f1.tbRecoveryHigh.Value = 95
            ElseIf f1.tbRecoveryLow.Value < 1 Then
                f1.tbRecoveryLow.Value = 1
            End If
        End If


        ' Flux and flows are recalculated first; feed and reject are then rederived from the
        ' resulting permeate and the new recovery.
        saved = True
        reCalFlux(1, True)
        'Code Added Here On date 5-2-07
        FlowCalculationforTwoPass(False)
        If gPassCount.PassCount = 2 Then reCalFlux(2, True)
        'End to added code
        If tbPermeateFlowPass1.Value = 0 Or tbPermeateRecoveryPass1.Value = 0 Then
            tbPermeateFlowPass2.Value = 0
            tbFeedFlow1.Value = 0
            tbRejectFlow1.Value = 0
            tbTotalProduct.Value = 0
        Else
            tbFeedFlow1.Value = (tbPermeateFlowPass1.Value / tbPermeateRecoveryPass1.Value) * 100
            tbRejectFlow1.Value = tbFeedFlow1.Value - tbPermeateFlowPass1.Value
        End If

        ' Records the recirculation flow after the recalculation.
        SetPrevValRecFlowPass2 = CSng(tbRecFlow2.Value)

        FlowEnableTrue()
        bInputPermeateRecoveryPass1 = False
        bChangeInDesign = True
        tmrRefreshFloatDia.Enabled = True
    End Sub

    ''' <summary>
    ''' Pass-2 recovery changes run the two-pass calculation with True, then copy pass-2 permeate
    ''' into total product.
    ''' </summary>
    Private Sub tbPermeateRecoveryPass2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPermeateRecoveryPass2.Validating
        If Not bInputPermeateRecoveryPass2 Then Exit Sub

        saved = True
        reCalFlux(1, True)
        FlowCalculationforTwoPass(True)
        tbTotalProduct.Value = tbPermeateFlowPass2.Value
        If gPassCount.PassCount = 2 Then reCalFlux(2, True)

        SetPrevValRecFlowPass2 = CSng(tbRecFlow2.Value)

        FlowEnableTrue()
        bInputPermeateRecoveryPass2 = False
        bChangeInDesign = True
        tmrRefreshFloatDia.Enabled = True
    End Sub

    'Following function is to receive all events from Total product flow textbox like validating and keypress
    Private Sub tbTotalProduct_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbTotalProduct.KeyPress
        ' Typing marks total product as the driving flow for its Validating handler.
        tbTotalProduct.IsPrimary = True
        FlowsTextBlack()
    End Sub

    ''' <summary>
    ''' Total product is only meaningful for two-pass plants and only while the box is enabled.
    ''' </summary>
    Private Sub tbTotalProduct_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTotalProduct.Validating
        ' For one pass plant, this textbox not available
        If gPassCount.PassCount = 1 Then Exit Sub
        If Not tbTotalProduct.Enabled Then Exit Sub

        If tbTotalProduct.IsPrimary = True Then
            ' Split partial percentages are reapplied after the product flow is recalculated,
            ' before both passes' flux.
            CalculateTotalPlantProductFlow()
            If rbSplitPartial.Checked Or rbPartialPass2.Checked Then ApplySplitPartialPercChange()

            reCalFlux(1, True)
            reCalFlux(2, True)
            tbPermeateFlowPass1.Enabled = True
            bChangeInDesign = True
        End If

        FlowEnableTrue()
    End Sub

    ''' <summary>
    ''' When raw water input is checked the permeate boxes stay locked.
    ''' </summary>
    Public Sub FlowEnableTrue()
        If Not chkInputRawWaterFlow.Checked Then
            tbPermeateFlowPass1.Enabled = True
            tbPermeateFlowPass2.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Stage count changes and the RefreshFloatingDiagram event share this handler; the 100 ms
    ''' timer delays the redraw.
    ''' </summary>
    Public Sub RefreshFloatingDiagramHandler() Handles Me.RefreshFloatingDiagram, nudStagesPass1.ValueChanged, nudStagesPass2.ValueChanged
        tmrRefreshFloatDia.Interval = 100
        tmrRefreshFloatDia.Enabled = True
    End Sub

    ''' <summary>
    ''' Typing makes raw water the primary flow and resets its text and the other flow boxes to
    ''' black.
    ''' </summary>
    Private Sub tbTotalRawWaterFlow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbTotalRawWaterFlow.KeyPress
        tbTotalRawWaterFlow.IsPrimary = True
        tbTotalRawWaterFlow.ForeColor = Color.Black
        FlowsTextBlack()
    End Sub

    ''' <summary>
    ''' Only two-pass plants with the raw water box visible are validated.
    ''' </summary>
    Private Sub tbTotalRawWaterFlow_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTotalRawWaterFlow.Validating
        If gPassCount.PassCount = 1 Then Exit Sub
        If Not tbTotalRawWaterFlow.Visible Then Exit Sub
        'Date 6/22/2007: don't allow zero value on primary field
        If tbTotalRawWaterFlow.Value > 0 Then
            ' Only non-zero entries are remembered, so a rejected zero can be rolled back to the
            ' last valid value.
            SetPrevIRWFlow = tbTotalRawWaterFlow.Value
        End If
        ' Cancelling the validation keeps focus in the box after the previous value is restored.
        If tbTotalRawWaterFlow.Value = 0 Then
            ShowErrorMessage("Input raw water flow cannot be zero.", MsgBoxStyle.Critical, "Input raw water flow")
            tbTotalRawWaterFlow.Value = SetPrevIRWFlow
            tbTotalRawWaterFlow.Focus()
            e.Cancel = True
        Else
            ' Split partial percentages are applied before raw water drives the flows, then flux
            ' is recalculated for both passes.
            ApplySplitPartialPercChange()
            CalculateTotalRawWaterFlow()
            reCalFlux(1, True)
            ' When user is entering raw water flow and if split partial or partial pass 2 is present in design then read frm screen else read from MPR/design record
            ' Flux for pass-2  needs to be calculated on basis of raw water user entry when split partial is disabled
            reCalFlux(2, True)
            bChangeInDesign = True
        End If
    End Sub

    ''' <summary>
    ''' The partial flow changes the two-pass flows first; its percentage is computed from the
    ''' updated values.
    ''' </summary>
    Private Sub tbPartialPass2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPartialPass2.Validating
        FlowCalculationforTwoPass(False)
        CalculatePartialPass2Percentage()
    End Sub

    ''' <summary>
    ''' The numeric partial percentage reapplies the split and recalculates flux for both passes.
    ''' </summary>
    Private Sub nudPartialPass2_Validating(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudPartialPass2.Validating
        ApplySplitPartialPercChange()
        reCalFlux(1, True)
        reCalFlux(2, True)
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' Train count changes redistribute flows per train before split percentages and flux are
    ''' updated.
    ''' </summary>
    Private Sub tbTrainsCountPass1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTrainsCountPass1.Validating
        FlowCalculationforTwoPass(False)
        If rbSplitPartial.Checked Or rbPartialPass2.Checked Then ApplySplitPartialPercChange()
        reCalFlux(1, True)
        reCalFlux(2, True)

        FlowEnableTrue()
    End Sub

    Private Sub tbTrainsCountPass2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTrainsCountPass2.Validating
        ' A train count change reverts the Run button from its Return state.
        If rbRun.Text.Trim = "Return" Then
            rbRun.Text = "Run"
            rbRun.Image = My.Resources.IMSD_Design_Run
        End If

        FlowCalculationforTwoPass(False)
        If rbSplitPartial.Checked Or rbPartialPass2.Checked Then ApplySplitPartialPercChange()
        reCalFlux(1, True)
        reCalFlux(2, True)

        FlowEnableTrue()

        ' Moves focus to the next visible input in order: partial percentage, service flow, raw
        ' water, ERD pressure (skipped for a one-stage pass 1), then the project name.
        If tbTrainsCountPass2.Focused Then
            If nudPartialPass2.Visible Then
                nudPartialPass2.Focus()
            ElseIf tbPass1PermeateToService.Visible Then
                tbPass1PermeateToService.Focus()
            ElseIf tbTotalRawWaterFlow.Visible Then
                tbTotalRawWaterFlow.Focus()
            ElseIf rbERD.Checked Then
                If nudStagesPass1.Value = 1 Then
                    ' Do nothing...Because no need to focus on IPF for 1 stage pass ERD
                Else
                    tbERDTurboExauPressure.Focus()
                End If
            Else
                tbProjectName2.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A negative Alkalinity on the segment means it holds acidity: the box is relabelled and
    ''' limited to 0–100, otherwise it shows alkalinity limited to 0–75000.
    ''' </summary>
    Public Sub AlkalinityOrAcidity(ByRef tmpInputs As clsSegment)
        bValue_Invalid = False
        ' bValue_Invalid is reset before this check, so a Nothing segment leaves it False and
        ' changes nothing else.
        If tmpInputs Is Nothing Then Exit Sub
        If tmpInputs.Alkalinity < 0 Then
            bAcidity = True
            lblAlknity.Text = "Acidity"
            tbAlknity.Min = 0
            tbAlknity.Max = 100
            tbCO3Ppm.Enabled = False
            tbAlknity.Value = tmpInputs.Acidity
            ' A red background keeps the box enabled but read-only; otherwise it is disabled with
            ' ReadOnly cleared.
            If tbAlknity.BackColor = Color.Red Then
                tbAlknity.ReadOnly = True
                tbAlknity.Enabled = True
            Else
                tbAlknity.ReadOnly = False
                tbAlknity.Enabled = False
            End If
        Else
            bAcidity = False
            lblAlknity.Text = "Alkalinity"
            tbAlknity.Min = 0
            tbAlknity.Max = 75000
            ' An alkalinity above 75000 sets bValue_Invalid and returns before the value or the
            ' multiple-analysis settings are applied.
            If tbAlknity.Max < tmpInputs.Alkalinity Then
                bValue_Invalid = True
                ShowErrorMessage("Invalid entry as Alkalinity value is changing beyond permissible Max value", MsgBoxStyle.Critical, "Analysis")
                Exit Sub
            End If

            tbAlknity.Value = tmpInputs.Alkalinity
            ' HCO3 entry is re-enabled only when neither TDS nor conductivity was typed and the
            ' enter-analysis group is hidden.
            If Not bInputInTDSTextBox And Not bInputInEcondTextBox Then
                If Not gbASEnterAnalysis.Visible Then
                    tbHCO3Ppm.Enabled = True
                    tbHCO3PpmCaCO3.Enabled = True
                End If
            Else
                If tbAlknity.BackColor = Color.Red Then
                    tbAlknity.ReadOnly = True
                    tbAlknity.Enabled = True
                Else
                    tbAlknity.ReadOnly = False
                    tbAlknity.Enabled = False
                End If
                tbCO3Ppm.Enabled = False
            End If
        End If
        ' Multiple-analysis mode overrides the branches above, disabling pH, HCO3 and CO3 entry
        ' whichever mode was chosen.
        If rbMultipleAnalysis.Checked Then
            tbAnaPH.Enabled = False
            tbHCO3Ppm.Enabled = False
            tbHCO3PpmCaCO3.Enabled = False
            tbCO3Ppm.Enabled = False
            If tbAlknity.BackColor = Color.Red Then
                tbAlknity.ReadOnly = True
                tbAlknity.Enabled = True
            Else
                tbAlknity.ReadOnly = False
                tbAlknity.Enabled = False
            End If
        End If
    End Sub

End Class
