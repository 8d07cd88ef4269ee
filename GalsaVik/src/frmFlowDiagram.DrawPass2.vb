' Lays out the pass 2 part of a flow diagram as controls on pnl, using stream-number boxes
' (Number), connectors, pumps and filter blocks. DrawPass2FlowDiagram places most items with a
' running x cursor (FinalPermeateLine_Pass2) and a y cursor (FinalConcentrateLine1_Pass2), and
' each placement reads and advances them. It first builds a permeate header from left to right
' around y 88 to 96: optional service, degasser, partial-pass, dosing, recirculation and pump
' groups, then the stage 1 filter, then one block for each further stage, each hanging below the
' previous filter's concentrate outlet. The last filter's reject is then routed according to the
' pass 1 and pass 2 recirculation flows. Vertical overlay lines and labels are added last, because
' they need x and y positions saved while the earlier parts were placed. It reads form controls,
' design data and flags declared outside the method, and it stores the reject end point in
' LastRejectConPointPass2.
Imports ImsdObjects.Options
Imports DrawObjects
Imports ImsdObjects.Objects
Imports ImsdObjects.Feedwaters
Imports ImsdDatabase.DB
Imports IMSD2.Imsdglobal.Variables

#Region "frmFlowDiagram"
Partial Public Class frmFlowDiagram
    Inherits frmBaseForms

    ''' <summary>
    ''' Builds the whole pass 2 drawing in one call, with no parameters and no return value. The
    ''' sections run in a fixed order that later parts depend on: header items and filters first,
    ''' then the final reject number, then one of the reject-routing layouts, then the overlays. The
    ''' routing reads LastRejectConPointPass2 and the header arrow's right edge, and the overlays
    ''' read x positions and FinalPermeateLine1_Pass2, all set by the earlier sections. Moving a
    ''' section earlier would leave those values at 0 or at stale positions.
    ''' </summary>
    Public Sub DrawPass2FlowDiagram()

        ' On any runtime error, execution moves on to the next statement instead of leaving the
        ' method. A failing placement therefore does not stop the rest of the drawing. Any
        ' variable the failed statement should have set keeps its previous value, for example a
        ' cursor still holding the position from the step before.
        On Error Resume Next

        ' Stream-number boxes for every pass 2 point that can be drawn. Each one is created here
        ' whether or not its section runs. Only the boxes passed to AddControlInContainer end up
        ' on pnl; the rest are built and left unused.
        Dim mix_Pass2 As New Number
        Dim n_PartialPermeate1_Pass2 As New Number
        Dim n_PartialPermeate2_Pass2 As New Number
        Dim ION_Pass2 As New Number
        Dim n_ChemicalDosePass2 As New Number
        Dim n_InterstageFeedPressureSensor1_Pass2 As New Number
        Dim n_Concentration1_2_Pass2 As New Number
        Dim n_Concentration2_3_Pass2 As New Number
        Dim n_ConcentrationStage_3_4_Pass2 As New Number
        Dim n_Reject_Pass2 As New Number
        Dim n_concStage1_Pass2 As New Number
        Dim n_concStage2_Pass2 As New Number
        Dim n_PermeateStage1_Pass2 As New Number
        Dim n_permeate2_Pass2 As New Number
        Dim n_permeate3_Pass2 As New Number
        Dim n_permeate4_Pass2 As New Number
        Dim n_PermeateStage3_Pass2 As New Number
        Dim n_PostTreatment_12_Pass2 As New Number
        Dim n_Concentration6_7_Pass2 As New Number
        Dim n_InterstageFeedPressureSensor2_Pass2 As New Number
        Dim n_InterstageFeedPressureSensor3_Pass2 As New Number
        Dim n_InterstageFeedPressureSensor4_Pass2 As New Number
        Dim RecirculationPassPass2_Pass2 As New Number
        Dim n_RecirculationPass1_Pass2 As New Number

        ' One filter block per stage, up to six. fc_Filter_Pass2 is placed on every call; the
        ' others are placed only when Pass2StageCount is high enough to reach their stage (more
        ' than 1 for filter 2, up to more than 5 for filter 6).
        Dim fc_Filter_Pass2 As New FilterControl
        Dim fc_Filter2_Pass2 As New FilterControl
        Dim fc_Filter3_Pass2 As New FilterControl
        Dim fc_Filter4_Pass2 As New FilterControl
        Dim fc_Filter5_Pass2 As New FilterControl
        Dim fc_Filter6_Pass2 As New FilterControl

        ' The first pump is the optional inter-pass pump on the header line and uses the Pump
        ' type. The other three are BoosterPumpNew instances for boosters drawn between stages.
        ' Interstage_BoosterPump4_Pass2 serves stages 4, 5 and 6.
        Dim Interstage_BoosterPump1_Pass2 As New Pump
        Dim Interstage_BoosterPump2_Pass2 As New BoosterPumpNew
        Dim Interstage_BoosterPump3_Pass2 As New BoosterPumpNew
        Dim Interstage_BoosterPump4_Pass2 As New BoosterPumpNew

        ' Line pieces of the diagram. Several of these objects are set and added more than once
        ' further down, for example cc_PermeateLine2_Pass2 once per stage block and
        ' cc_RejectLine2_1_Pass2 twice in one reject branch. Whatever is read back from such an
        ' object depends on which SetProperties call ran last before the read.
        Dim cc_PermeateLine1_Pass2 As New ConnectorControl
        Dim cc_pump1_2_10_Pass2 As New ConnectorControl
        Dim cc_pump1_2_6_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedLine5_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedLine4_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedLine1_Pass2 As New ConnectorControl
        Dim cc_PermeateLine5_Pass2 As New ConnectorControl
        Dim cc_Line11ToPermeatePoint4_Pass2 As New ConnectorControl
        Dim cc_PermeateLine2_Pass2 As New ConnectorControl
        Dim cc_PermeateLine5_1_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedLine_Pass1_Pass2 As New ConnectorControl
        Dim cc_pump1_2_4_Pass2 As New ConnectorControl
        Dim cc_pump1_2_9_Pass2 As New ConnectorControl
        Dim cc_Line9ToPermeatePoint2_Pass2 As New ConnectorControl
        Dim cc_pump1_2_5_Pass2 As New ConnectorControl
        Dim cc_pump1_2_12_Pass2 As New ConnectorControl
        Dim cc_Line10ToPermeatePoint3_Pass2 As New ConnectorControl
        Dim cc_PermeateStage3ToLine11_Pass2 As New ConnectorControl
        Dim cc_PermeateStage1ToLine9_Pass2 As New ConnectorControl
        Dim cc_RR3Feed_Pass2 As New ConnectorControl
        Dim cc_pump1_2_11_Pass2 As New ConnectorControl
        Dim cc_PermeateStage2ToLine10_Pass2 As New ConnectorControl
        Dim cc_RR3ConcConnection_Pass2 As New ConnectorControl
        Dim cc_pump1_2_7_Pass2 As New ConnectorControl
        Dim cc_pump1_2_8_Pass2 As New ConnectorControl
        Dim cc_FilterConnection_Pass2 As New ConnectorControl
        Dim cc_PartialPass2FinalConn As New ConnectorControl
        Dim cc_Filter2Connection_Pass2 As New ConnectorControl
        Dim cc_RR3ConcBooster1_Pass2 As New ConnectorControl
        Dim cc_PermPostTreatmentConn12_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedLine2_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedLine_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedLine6_Pass2 As New ConnectorControl
        Dim cc_RR3FinalFeed_Pass2 As New ConnectorControl
        Dim cc_RR3ConcLine_Pass2 As New ConnectorControl
        Dim cc_PartialPass2Conn1_Pass2 As New ConnectorControl
        Dim cc_PartialPass2Conn2_Pass2 As New ConnectorControl
        Dim cc_PartialPass2Conn2_1_Pass2 As New ConnectorControl
        Dim cc_PartialPass2FinalConn1_1_Pass2 As New ConnectorControl
        Dim cc_PartialPass2FinalConn_Pass2 As New ConnectorControl
        Dim cc_Filter3Connection_Pass2 As New ConnectorControl
        Dim cc_Filter4Connection_Pass2 As New ConnectorControl
        Dim cc_Filter5Connection_Pass2 As New ConnectorControl
        Dim cc_Filter6Connection_Pass2 As New ConnectorControl
        Dim cc_PreTreatmentConn2_Pass2 As New ConnectorControl
        Dim cc_RecirculationPass1_Pass2 As New ConnectorControl
        Dim cc_RecirculationToPass1_Pass2 As New ConnectorControl
        Dim cc_PermPostTreatmentConn1_2_Pass2 As New ConnectorControl
        Dim PermeatePostTreatmentConn_1_3_1_2 As New ConnectorControl
        Dim cc_BoosterOutletLine2_Pass2 As New ConnectorControl
        Dim cc_BoosterFeedLine2_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedPressureSensor2ToFilter2_Pass2 As New ConnectorControl
        Dim cc_BoosterOutletLine3_Pass2 As New ConnectorControl
        Dim cc_BoosterFeedLine3_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedPressureSensor3ToFilter3_Pass2 As New ConnectorControl
        Dim cc_BoosterOutletLine4_Pass2 As New ConnectorControl
        Dim cc_BoosterFeedLine4_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedPressureSensor4ToFilter4_Pass2 As New ConnectorControl
        Dim cc_RejectLine1_Pass2 As New ConnectorControl
        Dim cc_PartialrejectYesconline14_1 As New ConnectorControl
        Dim cc_pass1rejectline25_1_1 As New ConnectorControl
        Dim cc_RecirculationPassPass2_Pass1_9_ConcLine1 As New ConnectorControl
        Dim cc_RejectLine2_Pass2 As New ConnectorControl
        Dim cc_RejectLine2_1_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedLine72_Pass2 As New ConnectorControl
        Dim cc_ReturnFlow_Pass2 As New ConnectorControl
        Dim cc_InterstageFeedLine3_Pass2 As New ConnectorControl

        ' Reject-side numbers: FinalReject2 sits between the two horizontal runs of a
        ' recirculation route, and FinalReject3 comes after the 60-wide reject piece.
        ' n_DegasserPermeate_Pass2 belongs to the degasser group on the header.
        Dim n_FinalReject2_Pass2 As New Number
        Dim n_FinalReject3_Pass2 As New Number
        Dim n_DegasserPermeate_Pass2 As New Number

        Dim cc_FirstPermeateGoto12Conn_Pass2 As New ConnectorControl
        Dim cc_SplitPartialPass2FinalConn_Pass2 As New ConnectorControl
        Dim cc_SplitPartialPass2FinalConn1_Pass2 As New ConnectorControl
        Dim cc_SecondPermeateGoto34Conn_Pass2 As New ConnectorControl
        Dim cc_SecondPermeateFinalConn2_Pass2 As New ConnectorControl
        Dim cc_SecondPermeateFinalConn_Pass2 As New ConnectorControl

        Dim n_SplitPartialPermeate2_Pass2 As New Number
        Dim n_Concentration3_4_2_Pass2 As New Number
        Dim n_PermeateStage_3_4_Pass2 As New Number

        Dim cc_FinalPermeateToCisternLine2_Pass2 As New ConnectorControl
        Dim cc_FinalPermeateToCisternLine3_Pass2 As New ConnectorControl
        Dim cc_VesselInterconnector2_Pass2 As New ConnectorControl
        Dim cc_VesselInterconnector3_Pass2 As New ConnectorControl

        Dim n_FinalPermeate_Pass2 As New Number
        Dim n_FinalPermeate2_Pass2 As New Number

        ' Filter size is taken from the pass 1 settings, so both passes draw filters of the same
        ' size. filter_height also decides vertical placement: every filter's Top is a feed line's
        ' y minus half this height, so the feed line meets the filter at mid-height.
        Dim filter_height As Integer

        Dim filt_Width As Integer

        filter_height = Pass1FilterHeight

        filt_Width = Pass1FilterWidth

        ' Size of the short vertical concentrate segments between a filter's bottom and the next
        ' stage's reject number: 15 long and 8 wide. The same values are used for the final reject
        ' segment under the last filter.
        Dim IsoValveLength_Concentrate As Integer = 15
        Dim IsoValveWidth As Integer = 8

        ' Horizontal cursor for the whole method. It starts at FinalPermeateConnector, and each
        ' header placement adds the placed control's Width to it. FinalConcentrateLine1_Pass2 is
        ' the vertical cursor. Its starting value of 95 is kept if no optional header group sets
        ' it, which puts the first filter's Top at 95 minus half the filter height.
        Dim FinalPermeateLine_Pass2 As Integer = FinalPermeateConnector
        Dim FinalConcentrateLine1_Pass2 As Integer = 95
        ' Margin added when the tall reject riser's height is computed. The height is the lower of
        ' two reference points minus FirstConYLocation, plus this 35.
        Dim ERDHeightMargin As Single = 35

        If Pass2StageCount = 3 Then

        ElseIf Pass2StageCount = 2 Then

        Else
            If Pass2StageCount = 1 Then

            End If
        End If

        ' x positions saved while the header is built and read near the end, when the vertical
        ' overlay connectors and labels are drawn. Each stays 0 when its section was skipped.
        ' RecirculationPassPass2_XY, ChemDoseConnection_XY and Degasser_LeftYLocation hold x
        ' values despite their names.
        Dim PermeateLine1XLocation As Integer = 0
        Dim PermeateLine2XLocation As Integer = 0
        Dim FinalPermeateLine1_Pass2 As Integer = 0
        Dim ChemDoseConnection_XY As Integer = 0
        Dim Degasser_LeftYLocation As Integer = 0
        Dim RecirculationPassPass2_XY As Integer = 0
        Dim PartialPermeateFinalConn As Integer = 0
        Dim PostTreatmentPassConn_Pass2 As Integer = 0
        Dim SecondPermeateFinalConn As Integer = 0
        Dim FinalPermeateLine_Pass1_Pass2 As Integer = 0
        ' Width of the permeate segment right after the stage 1 filter. Its right edge is where
        ' both the single-stage tail and the stage 1 permeate number of a multi-stage layout
        ' begin.
        Dim IsoValveLengthSt1_Pass2 As Integer = 40 'Stage 1

        ' Start_Filter_Pass2 keeps the header x right after stage 1. LastConYLocation_Pass2 and
        ' LastYPoint_Pass2 hold the horizontal centre and bottom edge of the last filter drawn.
        ' Each stage block overwrites them, so the final reject line always hangs below the
        ' highest stage.
        Dim Start_Filter_Pass2, conc2_3X, pos_Conc_3_4, pos_Conc_4_5, LastConYLocation_Pass2, LastYPoint_Pass2 As Integer

        ' Pass flows converted to the unit named in cmbPermeateFlow. How they compare to each
        ' other selects one of the five reject-routing layouts.
        Dim RejectFlow_Pass1, RecirculationFlow_Pass1, RecirculationFlow_Pass2 As Single

        ' Permeate-to-service group (connector, number 44 with stream 27, connector). It is tested
        ' first, so when drawn it sits at the left end of the header, before every other optional
        ' group.
        If refImsForm.chkPermeateToService.Checked = True Then

            cc_FinalPermeateToCisternLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 24, 8, 8, 24, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_FinalPermeateToCisternLine2_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_FinalPermeateToCisternLine2_Pass2.Width

            ' Each item starts where the previous one ended. If the first connector's Width comes
            ' out as 24 and the cursor was at 500, this number box is placed at x 524. The cursor
            ' then moves past the box's own Width, ready for the next connector.
            n_FinalPermeate_Pass2.SetProperties(FinalPermeateLine_Pass2, 89, 22, 19, 1, 0, Color.Black, Color.White, 0, "44")
            n_FinalPermeate_Pass2.ControlId = "045"
            n_FinalPermeate_Pass2.StreamNumber = 27
            AddControlInContainer(n_FinalPermeate_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalPermeate_Pass2.Width

            ' Left edge of the first service connector minus 5, saved now. It is the x of the red
            ' vertical drop drawn near the end when chkPermeateToService is still checked.
            FinalPermeateLine_Pass1_Pass2 = cc_FinalPermeateToCisternLine2_Pass2.Left - 5

            cc_FinalPermeateToCisternLine3_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 24, 8, 8, 24, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_FinalPermeateToCisternLine3_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_FinalPermeateToCisternLine3_Pass2.Width
            ' The bottom edge of this group's last connector becomes the y used to centre the
            ' first filter. Every later header group overwrites this value, so the last group
            ' drawn decides it.
            FinalConcentrateLine1_Pass2 = cc_FinalPermeateToCisternLine3_Pass2.Top + cc_FinalPermeateToCisternLine3_Pass2.Height

        End If


        ' Degasser group on the header: connector, number 45 with stream 61, connector. The same
        ' connector object is set and added on both sides of the number, and the cursor advances
        ' by its Width each time.
        If gMainForm.bflag_Degasser = True Then

            cc_InterstageFeedLine3_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 40, 8, 8, 40, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_InterstageFeedLine3_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine3_Pass2.Width

            n_DegasserPermeate_Pass2.SetProperties(FinalPermeateLine_Pass2, 89, 22, 19, 1, 0, Color.Black, Color.White, 0, "45")
            n_DegasserPermeate_Pass2.ControlId = "045"
            n_DegasserPermeate_Pass2.StreamNumber = 61
            AddControlInContainer(n_DegasserPermeate_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_DegasserPermeate_Pass2.Width

            ' Read before the connector is set a second time further right, so the value is the
            ' left end of the first piece minus 5. The degasser's vertical connector and its label
            ' near the end of the method are placed from this x.
            Degasser_LeftYLocation = cc_InterstageFeedLine3_Pass2.Left - 5

            cc_InterstageFeedLine3_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 40, 8, 8, 40, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_InterstageFeedLine3_Pass2, pnl, False)

            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine3_Pass2.Width
            FinalConcentrateLine1_Pass2 = cc_InterstageFeedLine3_Pass2.Top + cc_InterstageFeedLine3_Pass2.Height

        End If


        ' Partial pass 2 start on the header: connector, number 47 with stream 38, then a
        ' connector with EndArrow turned off, which leads into the rest of the header rather than
        ' into a filter.
        If bPartialPass2Checked = True Then

            cc_PermeateLine1_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, 20, 8, 8, 20, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateLine1_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermeateLine1_Pass2.Width

            ' Left end of the first partial connector. The blue partial-permeate overlay drawn at
            ' the end places its two vertical pieces at this x and 4 left of it.
            PermeateLine1XLocation = cc_PermeateLine1_Pass2.Left

            n_PartialPermeate1_Pass2.SetProperties(FinalPermeateLine_Pass2, 88, 22, 19, 1, 0, Color.Black, Color.White, 0, "47")
            n_PartialPermeate1_Pass2.ControlId = "047"
            n_PartialPermeate1_Pass2.StreamNumber = 38
            AddControlInContainer(n_PartialPermeate1_Pass2, pnl, False)

            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_PartialPermeate1_Pass2.Width

            cc_PermeateLine5_1_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, 22, 8, 8, 22, Color.Aqua, Color.White, 0, "")
            cc_PermeateLine5_1_Pass2.EndArrow = False
            AddControlInContainer(cc_PermeateLine5_1_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermeateLine5_1_Pass2.Width

            ' Bottom of the arrowless connector becomes the filter-centring y, unless a later
            ' header group replaces it.
            FinalConcentrateLine1_Pass2 = cc_PermeateLine5_1_Pass2.Top + cc_PermeateLine5_1_Pass2.Height

        End If

        ' Chemical dose group: connector, number 47 with stream 28, connector. It is built like
        ' the degasser group, with one connector object set on both sides of the number.
        If bChemicalDosePass2Checked = True Then

            cc_InterstageFeedLine_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 40, 8, 8, 40, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_InterstageFeedLine_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine_Pass2.Width

            n_ChemicalDosePass2.SetProperties(FinalPermeateLine_Pass2, 89, 22, 19, 1, 0, Color.Black, Color.White, 0, "47")
            n_ChemicalDosePass2.ControlId = "047"
            n_ChemicalDosePass2.StreamNumber = 28
            AddControlInContainer(n_ChemicalDosePass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_ChemicalDosePass2.Width

            ' Captured before the connector is set again, so it gives the left end of the first
            ' piece minus 5. The dosing connector and its label near the end of the method use
            ' this x.
            ChemDoseConnection_XY = cc_InterstageFeedLine_Pass2.Left - 5

            cc_InterstageFeedLine_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 40, 8, 8, 40, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_InterstageFeedLine_Pass2, pnl, False)

            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine_Pass2.Width
            FinalConcentrateLine1_Pass2 = cc_InterstageFeedLine_Pass2.Top + cc_InterstageFeedLine_Pass2.Height

        End If

        ' Recirculation group on the header, drawn only when pass 1 concentrate recirculation is
        ' on and a pass 2 recirculation flow is entered.
        If bConcRecirculationPass1Checked = True Then
            ' Both branches place the same sequence (connector, number 47 with stream 29,
            ' connector). The group is therefore drawn whenever tbRecFlowPass2 is above zero,
            ' whatever tbRecFlow2 holds. VB's And evaluates both sides before combining them.
            If gMainForm.tbRecFlowPass2.Value > 0 And gMainForm.tbRecFlow2.Value > 0 Then

                cc_InterstageFeedLine6_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 24, 8, 8, 24, Color.Aqua, Color.White, 0, "")
                AddControlInContainer(cc_InterstageFeedLine6_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine6_Pass2.Width

                RecirculationPassPass2_Pass2.SetProperties(FinalPermeateLine_Pass2, 89, 22, 19, 1, 0, Color.Black, Color.White, 0, "47")
                RecirculationPassPass2_Pass2.ControlId = "047"
                RecirculationPassPass2_Pass2.StreamNumber = 29
                AddControlInContainer(RecirculationPassPass2_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + RecirculationPassPass2_Pass2.Width

                ' x just left of the first recirculation connector, saved for the recirculation
                ' riser drawn near the end. The pass 2 recirculation-only reject layout also
                ' measures its return line from RecirculationPassPass2_Pass2.Left.
                RecirculationPassPass2_XY = cc_InterstageFeedLine6_Pass2.Left - 5

                cc_InterstageFeedLine6_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 24, 8, 8, 24, Color.Aqua, Color.White, 0, "")
                AddControlInContainer(cc_InterstageFeedLine6_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine6_Pass2.Width
                FinalConcentrateLine1_Pass2 = cc_InterstageFeedLine6_Pass2.Top + cc_InterstageFeedLine6_Pass2.Height

            Else

                If gMainForm.tbRecFlowPass2.Value > 0 Then

                    cc_InterstageFeedLine6_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 24, 8, 8, 24, Color.Aqua, Color.White, 0, "")
                    AddControlInContainer(cc_InterstageFeedLine6_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine6_Pass2.Width

                    RecirculationPassPass2_Pass2.SetProperties(FinalPermeateLine_Pass2, 89, 22, 19, 1, 0, Color.Black, Color.White, 0, "47")
                    RecirculationPassPass2_Pass2.ControlId = "047"
                    RecirculationPassPass2_Pass2.StreamNumber = 29
                    AddControlInContainer(RecirculationPassPass2_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + RecirculationPassPass2_Pass2.Width

                    RecirculationPassPass2_XY = cc_InterstageFeedLine6_Pass2.Left - 5

                    cc_InterstageFeedLine6_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 24, 8, 8, 24, Color.Aqua, Color.White, 0, "")
                    AddControlInContainer(cc_InterstageFeedLine6_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine6_Pass2.Width
                    FinalConcentrateLine1_Pass2 = cc_InterstageFeedLine6_Pass2.Top + cc_InterstageFeedLine6_Pass2.Height

                End If

            End If

        End If

        ' Inter-pass pump group: pump, short 13-wide connector, number 48 with stream 8, then an
        ' arrow connector that runs into the first filter.
        If bInterPassPumpPass2 = True Then

            Interstage_BoosterPump1_Pass2.SetProperties(FinalPermeateLine_Pass2, 83, 30, 30, 2, 0, Color.Black, Color.White, 0, "")
            ' Offsets and centre flags are drawing settings of the Pump control. The feed,
            ' permeate and reject settings are given only to this pump; the stage boosters below
            ' set only the four x/y offsets.
            Interstage_BoosterPump1_Pass2.xOffsetLeft = 6
            Interstage_BoosterPump1_Pass2.PermeateYOffset = 15
            Interstage_BoosterPump1_Pass2.RejectXOffset = 15
            Interstage_BoosterPump1_Pass2.PermeateCenter = True
            Interstage_BoosterPump1_Pass2.RejectCenter = True
            Interstage_BoosterPump1_Pass2.xOffsetRight = 6
            Interstage_BoosterPump1_Pass2.yOffsetTop = 6
            Interstage_BoosterPump1_Pass2.yOffsetBottom = 6

            Interstage_BoosterPump1_Pass2.FeedLineYOffset = 15
            Interstage_BoosterPump1_Pass2.FeedLineCenter = True
            AddControlInContainer(Interstage_BoosterPump1_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + Interstage_BoosterPump1_Pass2.Width

            cc_InterstageFeedLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, 96, 13, 8, 8, 13, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_InterstageFeedLine2_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine2_Pass2.Width

            n_InterstageFeedPressureSensor1_Pass2.SetProperties(FinalPermeateLine_Pass2, 89, 22, 19, 1, 0, Color.Black, Color.White, 0, "48")
            n_InterstageFeedPressureSensor1_Pass2.ControlId = "048"
            n_InterstageFeedPressureSensor1_Pass2.StreamNumber = 8
            AddControlInContainer(n_InterstageFeedPressureSensor1_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_InterstageFeedPressureSensor1_Pass2.Width

            ' This arrow connector is placed at y 91 instead of 96, and its next two size
            ' arguments are 12 and 4 instead of 8 and 8. Every arrow that feeds a filter or ends a
            ' line in this method follows the same pattern.
            cc_InterstageFeedLine_Pass1_Pass2.SetProperties(FinalPermeateLine_Pass2, 91, 20, 12, 4, 20, Color.Aqua, Color.White, 0, "")
            cc_InterstageFeedLine_Pass1_Pass2.EndArrow = True
            AddControlInContainer(cc_InterstageFeedLine_Pass1_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedLine_Pass1_Pass2.Width
            ' The bottom of this arrow sets the y that the first filter is centred on. Without the
            ' pump group, the last earlier header group or the starting value of 95 is used.
            FinalConcentrateLine1_Pass2 = cc_InterstageFeedLine_Pass1_Pass2.Top + cc_InterstageFeedLine_Pass1_Pass2.Height

        End If


        ' Stage 1 filter at the x cursor, with its top passed as 0 and replaced just below. For
        ' example, with FinalConcentrateLine1_Pass2 at 104 and filter_height 80, the Top becomes
        ' 64. With an odd height such as 75, the Double 66.5 is converted to Integer with
        ' round-half-to-even, giving 66.
        fc_Filter_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, filt_Width, filter_height, 1, 0, Color.Black, Color.White, 0, "")
        'Adjust the filter Top according to flow diagram
        FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 - (filter_height / 2)

        'Adjust values
        fc_Filter_Pass2.Top = FinalConcentrateLine1_Pass2

        ' PassNo and StageNo tag the filter with its pass and stage. Every later filter gets the
        ' same tags with its own stage number.
        fc_Filter_Pass2.PassNo = 2
        fc_Filter_Pass2.StageNo = 1
        AddControlInContainer(fc_Filter_Pass2, pnl, False)
        FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + fc_Filter_Pass2.Width

        ' Permeate segment leaving stage 1, 40 wide. Its right edge is where the single-stage
        ' tail, or the multi-stage stage 1 number 60, continues the header.
        cc_PermeateLine5_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, IsoValveLengthSt1_Pass2, 8, 8, IsoValveLengthSt1_Pass2, Color.Aqua, Color.White, 0, "")
        AddControlInContainer(cc_PermeateLine5_Pass2, pnl, False)
        FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermeateLine5_Pass2.Width


        ' Single-stage layout: the header tail (a partial or split final number, then a
        ' post-treatment number) follows right after the stage 1 segment. Multi-stage designs draw
        ' the same tail later, after the widest permeate segment, in the block guarded by Not
        ' (Pass2StageCount = 1).
        If Pass2StageCount = 1 Then

            ' Partial pass 2 takes precedence over split partial, so at most one of the two
            ' final-permeate groups is drawn, and only that group's saved x is filled.
            If bPartialPass2Checked = True Then

                n_PermeateStage3_Pass2.SetProperties(FinalPermeateLine_Pass2, 88, 22, 19, 1, 0, Color.Black, Color.White, 0, "63")
                n_PermeateStage3_Pass2.ControlId = "063"
                n_PermeateStage3_Pass2.StreamNumber = 32
                AddControlInContainer(n_PermeateStage3_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_PermeateStage3_Pass2.Width

                cc_PartialPass2FinalConn.SetProperties(FinalPermeateLine_Pass2, 95, 22, 8, 8, 22, Color.Aqua, Color.White, 0, "")
                AddControlInContainer(cc_PartialPass2FinalConn, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PartialPass2FinalConn.Width
                ' The saved x is the connector's centre minus 5. With Left 600 and Width 22 it is
                ' 600 + 11 - 5 = 606. The partial-permeate end drop at the end of the method is
                ' placed at this x.
                PartialPermeateFinalConn = cc_PartialPass2FinalConn.Left + cc_PartialPass2FinalConn.Width / 2 - 5

            ElseIf bSplitPartialChecked = True Then

                n_PermeateStage_3_4_Pass2.SetProperties(FinalPermeateLine_Pass2, 88, 22, 19, 1, 0, Color.Black, Color.White, 0, "63")
                n_PermeateStage_3_4_Pass2.ControlId = "063"
                n_PermeateStage_3_4_Pass2.StreamNumber = 33
                AddControlInContainer(n_PermeateStage_3_4_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_PermeateStage_3_4_Pass2.Width

                cc_SecondPermeateFinalConn_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, 22, 8, 8, 22, Color.Aqua, Color.White, 0, "")
                AddControlInContainer(cc_SecondPermeateFinalConn_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_SecondPermeateFinalConn_Pass2.Width
                ' Same centre-minus-5 rule. The split-partial overlay at the end uses this x for
                ' its arrow down into the header.
                SecondPermeateFinalConn = cc_SecondPermeateFinalConn_Pass2.Left + cc_SecondPermeateFinalConn_Pass2.Width / 2 - 5

            End If

            ' Post-treatment number 64 with stream 34, then a 27-wide connector. The connector's
            ' centre minus 5 becomes the x of the post-treatment dosing line and its label.
            If bPostTreatmentNew = True Then

                n_PostTreatment_12_Pass2.SetProperties(FinalPermeateLine_Pass2, 88, 22, 19, 1, 0, Color.Black, Color.White, 0, "64")
                n_PostTreatment_12_Pass2.ControlId = "064"
                n_PostTreatment_12_Pass2.StreamNumber = 34
                AddControlInContainer(n_PostTreatment_12_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_PostTreatment_12_Pass2.Width

                cc_PermPostTreatmentConn12_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, 27, 8, 8, 27, Color.Aqua, Color.White, 0, "")
                AddControlInContainer(cc_PermPostTreatmentConn12_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermPostTreatmentConn12_Pass2.Width
                PostTreatmentPassConn_Pass2 = cc_PermPostTreatmentConn12_Pass2.Left + cc_PermPostTreatmentConn12_Pass2.Width / 2 - 5

            End If

        End If


        ' Header x after stage 1. In multi-stage designs nothing has been added after
        ' cc_PermeateLine5_Pass2 by this point, so this equals that segment's right edge, which is
        ' where n_PermeateStage1_Pass2 is placed. Later stage blocks add
        ' n_PermeateStage1_Pass2.Width to it to get that number's right edge.
        Start_Filter_Pass2 = FinalPermeateLine_Pass2
        ' x of the stage 1 filter's centre and y of its bottom. If no further stage is drawn, the
        ' final reject line starts here.
        LastConYLocation_Pass2 = fc_Filter_Pass2.Left + fc_Filter_Pass2.Width / 2
        LastYPoint_Pass2 = fc_Filter_Pass2.Top + fc_Filter_Pass2.Height


        ' Stage 2 block. Concentrate leaves the bottom centre of filter 1 and drops through a
        ' segment, number 49 and another segment. It then either passes through a booster pump or
        ' turns right along a 52-wide arrow into filter 2. Finally, stage 2 permeate is led back
        ' up to the header and the header segment after number 60 is sized to cover it.
        If Pass2StageCount > 1 Then

            Dim Conc1_2_3_Ypoint As Integer

            ' Conc1_2_3_Ypoint holds an x, filter 1's horizontal centre, despite its name.
            Conc1_2_3_Ypoint = fc_Filter_Pass2.Left + fc_Filter_Pass2.Width / 2
            FinalConcentrateLine1_Pass2 = fc_Filter_Pass2.Top + fc_Filter_Pass2.Height

            ' The first concentrate segment starts at filter 1's centre x and bottom y: 8 wide and
            ' 15 long.
            cc_pump1_2_4_Pass2.SetProperties(Conc1_2_3_Ypoint, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_4_Pass2, pnl, False)

            n_Concentration1_2_Pass2.SetProperties(0, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "49")
            ' The number is centred on the segment: segment Left + half its Width - half the
            ' number's Width. With Left 300, segment Width 8 and number Width 22, that is 300 + 4
            ' - 11 = 293. The number's Width is read after its SetProperties call, which is why
            ' that call comes first with 0,0 as placeholders.
            FinalPermeateLine_Pass2 = cc_pump1_2_4_Pass2.Left + cc_pump1_2_4_Pass2.Width / 2 - (n_Concentration1_2_Pass2.Width / 2)
            FinalConcentrateLine1_Pass2 = cc_pump1_2_4_Pass2.Top + cc_pump1_2_4_Pass2.Height

            n_Concentration1_2_Pass2.Left = FinalPermeateLine_Pass2
            n_Concentration1_2_Pass2.Top = FinalConcentrateLine1_Pass2
            n_Concentration1_2_Pass2.ControlId = "049"
            n_Concentration1_2_Pass2.PassNo = 2
            n_Concentration1_2_Pass2.StageNo = 1
            n_Concentration1_2_Pass2.Reject = True
            AddControlInContainer(n_Concentration1_2_Pass2, pnl, False)

            FinalConcentrateLine1_Pass2 = n_Concentration1_2_Pass2.Top + n_Concentration1_2_Pass2.Height

            cc_pump1_2_5_Pass2.SetProperties(cc_pump1_2_4_Pass2.Left, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_5_Pass2, pnl, False)
            ' y now sits at the bottom of the second segment. Both the booster route and the
            ' direct route start from here.
            FinalConcentrateLine1_Pass2 = cc_pump1_2_5_Pass2.Top + cc_pump1_2_5_Pass2.Height

            Dim PermeateLine1YLocation As Integer = 0

            'Adjust interstage pump for RO/NF
            If bPumpChecked = True Then

                ' A booster is drawn only when the pump option is on and this stage's booster
                ' pressure, in the unit shown by lblBoosterPreUnit1, is above zero. For the pump
                ' feeding filter 2, StagesList item 1 of Passes item 1 is read.
                If m_Design.Passes.Item(1).StagesList.Item(1).BoosterTurboPressure.ValueInUnits(refImsForm.lblBoosterPreUnit1.Text) > 0 Then

                    Interstage_BoosterPump2_Pass2.SetProperties(0, FinalConcentrateLine1_Pass2, 30, 30, 2, 0, Color.Black, Color.White, 1, "")

                    ' The pump is centred under the segment in the same way as the number above.
                    ' Its top was passed to SetProperties as the current y.
                    FinalPermeateLine_Pass2 = cc_pump1_2_5_Pass2.Left + cc_pump1_2_5_Pass2.Width / 2 - (Interstage_BoosterPump2_Pass2.Width / 2)
                    Interstage_BoosterPump2_Pass2.Left = FinalPermeateLine_Pass2

                    Interstage_BoosterPump2_Pass2.xOffsetLeft = 6
                    Interstage_BoosterPump2_Pass2.xOffsetRight = 6
                    Interstage_BoosterPump2_Pass2.yOffsetTop = 6
                    Interstage_BoosterPump2_Pass2.yOffsetBottom = 6

                    AddControlInContainer(Interstage_BoosterPump2_Pass2, pnl, False)

                    ' x moves to the pump's centre minus 1, so the outlet segment leaves from the
                    ' middle of the pump. For Left 289 and Width 30 this is 289 + 15 - 1 = 303.
                    FinalPermeateLine_Pass2 = (FinalPermeateLine_Pass2 + (Interstage_BoosterPump2_Pass2.Width / 2)) - 1
                    FinalConcentrateLine1_Pass2 = Interstage_BoosterPump2_Pass2.Top + Interstage_BoosterPump2_Pass2.Height

                    cc_BoosterOutletLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 8, 10, 8, 10, Color.Lime, Color.White, 1, "")
                    AddControlInContainer(cc_BoosterOutletLine2_Pass2, pnl, False)

                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_BoosterOutletLine2_Pass2.Height

                    ' Horizontal feed piece, 24 wide, from the outlet toward filter 2, followed by
                    ' number 50.
                    cc_BoosterFeedLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 24, 8, 8, 24, Color.Lime, Color.White, 0, "")
                    AddControlInContainer(cc_BoosterFeedLine2_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_BoosterFeedLine2_Pass2.Width

                    n_InterstageFeedPressureSensor2_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "50")
                    ' The number is raised by half its height and then lowered 2, so it sits
                    ' centred on the feed line. With y 360 and height 19, the result 352.5 rounds
                    ' to 352.
                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 - (n_InterstageFeedPressureSensor2_Pass2.Height / 2) + 2
                    n_InterstageFeedPressureSensor2_Pass2.Top = FinalConcentrateLine1_Pass2

                    n_InterstageFeedPressureSensor2_Pass2.ControlId = "050"
                    n_InterstageFeedPressureSensor2_Pass2.PassNo = 2
                    n_InterstageFeedPressureSensor2_Pass2.StageNo = 2
                    ' Feed and InterstagePump mark this box as the stage 2 feed after a booster.
                    n_InterstageFeedPressureSensor2_Pass2.Feed = True
                    n_InterstageFeedPressureSensor2_Pass2.InterstagePump = True
                    AddControlInContainer(n_InterstageFeedPressureSensor2_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_InterstageFeedPressureSensor2_Pass2.Width

                    ' The arrow into filter 2 starts 3 below the number's top. It has the 12/4
                    ' arrow sizing and EndArrow set.
                    cc_InterstageFeedPressureSensor2ToFilter2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2 + 3, 29, 12, 4, 29, Color.Lime, Color.White, 0, "")
                    cc_InterstageFeedPressureSensor2ToFilter2_Pass2.EndArrow = True
                    AddControlInContainer(cc_InterstageFeedPressureSensor2ToFilter2_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedPressureSensor2ToFilter2_Pass2.Width

                    ' Filter 2's top is chosen so that the arrow's vertical middle meets the
                    ' filter's middle. With arrow top 355, height 12 and filter_height 80: 355 + 6
                    ' - 40 = 321.
                    FinalConcentrateLine1_Pass2 = cc_InterstageFeedPressureSensor2ToFilter2_Pass2.Top + cc_InterstageFeedPressureSensor2ToFilter2_Pass2.Height / 2 - (filter_height / 2)

                Else
                    ' Direct route, used when the booster pressure is not above zero: one 52-wide
                    ' arrow from the segment's left edge, 4 above the current y, straight into
                    ' filter 2.
                    cc_pump1_2_6_Pass2.SetProperties(cc_pump1_2_5_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                    cc_pump1_2_6_Pass2.EndArrow = True
                    AddControlInContainer(cc_pump1_2_6_Pass2, pnl, False)
                    ' Filter 2's left edge is measured from cc_pump1_2_4_Pass2.Left, which equals
                    ' cc_pump1_2_5_Pass2.Left, plus the arrow's Width.
                    FinalPermeateLine_Pass2 = cc_pump1_2_4_Pass2.Left + cc_pump1_2_6_Pass2.Width
                    FinalConcentrateLine1_Pass2 = cc_pump1_2_6_Pass2.Top + cc_pump1_2_6_Pass2.Height / 2 - (filter_height / 2)
                End If

            Else
                ' The same direct route, used when the pump option is off.
                cc_pump1_2_6_Pass2.SetProperties(cc_pump1_2_5_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                cc_pump1_2_6_Pass2.EndArrow = True
                AddControlInContainer(cc_pump1_2_6_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = cc_pump1_2_4_Pass2.Left + cc_pump1_2_6_Pass2.Width
                FinalConcentrateLine1_Pass2 = cc_pump1_2_6_Pass2.Top + cc_pump1_2_6_Pass2.Height / 2 - (filter_height / 2)

            End If


            ' Filter 2 is placed at both cursors. Its bottom centre then replaces the stored
            ' reject start in LastConYLocation_Pass2 and LastYPoint_Pass2.
            fc_Filter2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, filt_Width, filter_height, 1, 0, Color.Black, Color.White, 0, "")
            fc_Filter2_Pass2.PassNo = 2
            fc_Filter2_Pass2.StageNo = 2
            AddControlInContainer(fc_Filter2_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + fc_Filter2_Pass2.Width

            'Set start point of the flow diagram next to it
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + (fc_Filter2_Pass2.Height / 2)
            ' conc2_3X is filter 2's right edge, where the stage 2 permeate leaves. The y cursor
            ' was moved to filter 2's vertical middle just before this.
            conc2_3X = FinalPermeateLine_Pass2
            LastConYLocation_Pass2 = fc_Filter2_Pass2.Left + fc_Filter2_Pass2.Width / 2
            LastYPoint_Pass2 = fc_Filter2_Pass2.Top + fc_Filter2_Pass2.Height

            'Update connectors and numbers as design changes

            FinalPermeateLine_Pass2 = (cc_PermeateLine5_Pass2.Left + cc_PermeateLine5_Pass2.Width)

            ' Stage 1 permeate number 60 goes on the header directly after the stage 1 segment.
            ' The cursor was reset from cc_PermeateLine5_Pass2's right edge for this.
            n_PermeateStage1_Pass2.SetProperties(FinalPermeateLine_Pass2, 88, 22, 19, 1, 0, Color.Black, Color.White, 0, "60")
            n_PermeateStage1_Pass2.ControlId = "060"
            n_PermeateStage1_Pass2.PassNo = 2
            n_PermeateStage1_Pass2.StageNo = 1
            n_PermeateStage1_Pass2.Permeate = True
            AddControlInContainer(n_PermeateStage1_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_PermeateStage1_Pass2.Width

            ' Short horizontal permeate run at filter 2's vertical middle, starting at its right
            ' edge.
            cc_PermeateStage1ToLine9_Pass2.SetProperties(conc2_3X, FinalConcentrateLine1_Pass2, 19, 8, 8, 24, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateStage1ToLine9_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = conc2_3X + cc_PermeateStage1ToLine9_Pass2.Width

            ' Vertical permeate run, placed just past that horizontal piece and starting at y 141.
            ' Its Length is set after SetProperties because it depends on the run's own Top.
            cc_Line9ToPermeatePoint2_Pass2.SetProperties(FinalPermeateLine_Pass2, 141, 8, 28, 8, PermeateLine1YLocation, Color.Aqua, Color.White, 1, "")
            ' The length reaches down to 3 above the horizontal piece's bottom. With that piece's
            ' Top at 345 and Height 8, and this run's Top at 141: 345 + 8 - 3 - 141 = 209.
            PermeateLine1YLocation = cc_PermeateStage1ToLine9_Pass2.Top + cc_PermeateStage1ToLine9_Pass2.Height - 3 - cc_Line9ToPermeatePoint2_Pass2.Top
            cc_Line9ToPermeatePoint2_Pass2.Length = PermeateLine1YLocation
            AddControlInContainer(cc_Line9ToPermeatePoint2_Pass2, pnl, False)

            'Get X point to set Permeate point Stage 2
            n_permeate2_Pass2.SetProperties(0, 122, 22, 19, 1, 0, Color.Black, Color.White, 0, "61")
            ' Number 61 is centred on the vertical run, at y 122 above it.
            FinalPermeateLine_Pass2 = cc_Line9ToPermeatePoint2_Pass2.Left + cc_Line9ToPermeatePoint2_Pass2.Width / 2 - (n_permeate2_Pass2.Width / 2)
            n_permeate2_Pass2.Left = FinalPermeateLine_Pass2
            n_permeate2_Pass2.ControlId = "061"
            n_permeate2_Pass2.PassNo = 2
            n_permeate2_Pass2.StageNo = 2
            n_permeate2_Pass2.Permeate = True
            AddControlInContainer(n_permeate2_Pass2, pnl, False)

            ' Piece at y 100 with StartArrow set, at the same Left as the vertical run. It closes
            ' the gap between the number and the header.
            cc_InterstageFeedLine1_Pass2.SetProperties(cc_Line9ToPermeatePoint2_Pass2.Left, 100, 11, 22, 4, 22, Color.Aqua, Color.White, 1, "")
            cc_InterstageFeedLine1_Pass2.StartArrow = True

            AddControlInContainer(cc_InterstageFeedLine1_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = n_PermeateStage1_Pass2.Left + n_PermeateStage1_Pass2.Width

            ' The header segment after number 60 reaches 40 past the right edge of that joining
            ' piece. With the edge at 720 and the cursor at 560, the width is 720 - 560 + 40 =
            ' 200.
            Dim PermeateIsoValve_Width2 As Integer = 0

            'Get width of permeate iso valve 2 so that final permeate line flow diagram is adjusted before adding it
            PermeateIsoValve_Width2 = (cc_InterstageFeedLine1_Pass2.Left + cc_InterstageFeedLine1_Pass2.Width) - FinalPermeateLine_Pass2 + 40

            'Final Permeate Line type 2 Pass2
            cc_PermeateLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, PermeateIsoValve_Width2, 8, 8, PermeateIsoValve_Width2, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateLine2_Pass2, pnl, False)
            ' The right end of this segment is where the multi-stage header tail starts, unless a
            ' higher stage sets the segment again.
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermeateLine2_Pass2.Width

        End If

        ' Stage 3 block. It follows the stage 2 pattern, starting from filter 2's bottom centre,
        ' with reject number 51, booster number 52 and permeate number 62.
        If Pass2StageCount > 2 Then

            Dim Conc2_3_Ypoint As Integer

            ' Conc2_3_Ypoint is an x: filter 2's horizontal centre.
            Conc2_3_Ypoint = fc_Filter2_Pass2.Left + fc_Filter2_Pass2.Width / 2
            FinalConcentrateLine1_Pass2 = fc_Filter2_Pass2.Top + fc_Filter2_Pass2.Height

            cc_pump1_2_7_Pass2.SetProperties(Conc2_3_Ypoint, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_7_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_pump1_2_7_Pass2.Height

            n_Concentration2_3_Pass2.SetProperties(0, FinalConcentrateLine1_Pass2, 22, 19, 1, 0, Color.Black, Color.White, 0, "51")
            FinalPermeateLine_Pass2 = cc_pump1_2_7_Pass2.Left + cc_pump1_2_7_Pass2.Width / 2 - (n_Concentration2_3_Pass2.Width / 2)
            n_Concentration2_3_Pass2.Left = FinalPermeateLine_Pass2
            n_Concentration2_3_Pass2.ControlId = "051"
            n_Concentration2_3_Pass2.PassNo = 2
            n_Concentration2_3_Pass2.StageNo = 2
            n_Concentration2_3_Pass2.Reject = True
            AddControlInContainer(n_Concentration2_3_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + n_Concentration2_3_Pass2.Height

            cc_pump1_2_8_Pass2.SetProperties(cc_pump1_2_7_Pass2.Left, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_8_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = cc_pump1_2_8_Pass2.Top + cc_pump1_2_8_Pass2.Height

            Dim PermeateLine2YLocation As Integer = 0

            'Adjust interstage pump for RO/NF
            If bPumpChecked = True Then

                ' The booster pressure for the pump feeding filter 3 comes from StagesList item 2.
                If m_Design.Passes.Item(1).StagesList.Item(2).BoosterTurboPressure.ValueInUnits(refImsForm.lblBoosterPreUnit1.Text) > 0 Then

                    Interstage_BoosterPump3_Pass2.SetProperties(0, FinalConcentrateLine1_Pass2, 30, 30, 2, 0, Color.Black, Color.White, 1, "")

                    FinalPermeateLine_Pass2 = cc_pump1_2_8_Pass2.Left + cc_pump1_2_8_Pass2.Width / 2 - (Interstage_BoosterPump3_Pass2.Width / 2)
                    Interstage_BoosterPump3_Pass2.Left = FinalPermeateLine_Pass2

                    Interstage_BoosterPump3_Pass2.xOffsetLeft = 6
                    Interstage_BoosterPump3_Pass2.xOffsetRight = 6
                    Interstage_BoosterPump3_Pass2.yOffsetTop = 6
                    Interstage_BoosterPump3_Pass2.yOffsetBottom = 6

                    AddControlInContainer(Interstage_BoosterPump3_Pass2, pnl, False)

                    ' Same centre-minus-1 move as for the stage 2 booster, so the outlet segment
                    ' leaves the pump's middle.
                    FinalPermeateLine_Pass2 = (FinalPermeateLine_Pass2 + (Interstage_BoosterPump3_Pass2.Width / 2)) - 1
                    FinalConcentrateLine1_Pass2 = Interstage_BoosterPump3_Pass2.Top + Interstage_BoosterPump3_Pass2.Height

                    cc_BoosterOutletLine3_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 8, 10, 8, 10, Color.Lime, Color.White, 1, "")
                    AddControlInContainer(cc_BoosterOutletLine3_Pass2, pnl, False)

                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_BoosterOutletLine3_Pass2.Height

                    cc_BoosterFeedLine3_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 24, 8, 8, 24, Color.Lime, Color.White, 0, "")
                    AddControlInContainer(cc_BoosterFeedLine3_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_BoosterFeedLine3_Pass2.Width

                    n_InterstageFeedPressureSensor3_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "52")

                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 - n_InterstageFeedPressureSensor3_Pass2.Height / 2 + 2

                    n_InterstageFeedPressureSensor3_Pass2.Top = FinalConcentrateLine1_Pass2

                    n_InterstageFeedPressureSensor3_Pass2.ControlId = "052"
                    n_InterstageFeedPressureSensor3_Pass2.PassNo = 2
                    n_InterstageFeedPressureSensor3_Pass2.StageNo = 3
                    n_InterstageFeedPressureSensor3_Pass2.Feed = True
                    n_InterstageFeedPressureSensor3_Pass2.InterstagePump = True
                    AddControlInContainer(n_InterstageFeedPressureSensor3_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_InterstageFeedPressureSensor3_Pass2.Width

                    cc_InterstageFeedPressureSensor3ToFilter3_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2 + 3, 29, 12, 4, 29, Color.Lime, Color.White, 0, "")
                    cc_InterstageFeedPressureSensor3ToFilter3_Pass2.EndArrow = True
                    AddControlInContainer(cc_InterstageFeedPressureSensor3ToFilter3_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedPressureSensor3ToFilter3_Pass2.Width

                    ' Filter 3 is centred on the arrow's vertical middle, as for filter 2.
                    FinalConcentrateLine1_Pass2 = cc_InterstageFeedPressureSensor3ToFilter3_Pass2.Top + cc_InterstageFeedPressureSensor3ToFilter3_Pass2.Height / 2 - (filter_height / 2)

                Else
                    cc_pump1_2_9_Pass2.SetProperties(cc_pump1_2_7_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                    cc_pump1_2_9_Pass2.EndArrow = True
                    AddControlInContainer(cc_pump1_2_9_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = cc_pump1_2_7_Pass2.Left + cc_pump1_2_9_Pass2.Width
                    FinalConcentrateLine1_Pass2 = cc_pump1_2_9_Pass2.Top + cc_pump1_2_9_Pass2.Height / 2 - (filter_height / 2)
                End If

            Else
                cc_pump1_2_9_Pass2.SetProperties(cc_pump1_2_7_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                cc_pump1_2_9_Pass2.EndArrow = True
                AddControlInContainer(cc_pump1_2_9_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = cc_pump1_2_7_Pass2.Left + cc_pump1_2_9_Pass2.Width
                FinalConcentrateLine1_Pass2 = cc_pump1_2_9_Pass2.Top + cc_pump1_2_9_Pass2.Height / 2 - (filter_height / 2)

            End If

            fc_Filter3_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, filt_Width, filter_height, 1, 0, Color.Black, Color.White, 0, "")
            fc_Filter3_Pass2.PassNo = 2
            fc_Filter3_Pass2.StageNo = 3
            AddControlInContainer(fc_Filter3_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + fc_Filter3_Pass2.Width

            'Set start point of the flow diagram next to it
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + (fc_Filter3_Pass2.Height / 2)
            ' pos_Conc_3_4 is filter 3's right edge, where the stage 3 permeate leaves.
            pos_Conc_3_4 = FinalPermeateLine_Pass2
            LastConYLocation_Pass2 = fc_Filter3_Pass2.Left + fc_Filter3_Pass2.Width / 2
            LastYPoint_Pass2 = fc_Filter3_Pass2.Top + fc_Filter3_Pass2.Height

            cc_PermeateStage2ToLine10_Pass2.SetProperties(pos_Conc_3_4, FinalConcentrateLine1_Pass2, 19, 8, 8, 24, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateStage2ToLine10_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = pos_Conc_3_4 + cc_PermeateStage2ToLine10_Pass2.Width

            ' The vertical run starts at y 140. Its length is then recomputed from the horizontal
            ' piece's position, as in stage 2.
            cc_Line10ToPermeatePoint3_Pass2.SetProperties(FinalPermeateLine_Pass2, 140, 8, 101, 8, 0, Color.Aqua, Color.White, 1, "")
            PermeateLine2YLocation = cc_PermeateStage2ToLine10_Pass2.Top + cc_PermeateStage2ToLine10_Pass2.Height - 3 - cc_Line10ToPermeatePoint3_Pass2.Top
            cc_Line10ToPermeatePoint3_Pass2.Length = PermeateLine2YLocation
            AddControlInContainer(cc_Line10ToPermeatePoint3_Pass2, pnl, False)

            'Get X point to set Permeate point Stage 3
            n_permeate3_Pass2.SetProperties(0, 121, 22, 19, 1, 0, Color.Black, Color.White, 0, "62")
            FinalPermeateLine_Pass2 = cc_Line10ToPermeatePoint3_Pass2.Left + cc_Line10ToPermeatePoint3_Pass2.Width / 2 - (n_permeate3_Pass2.Width / 2)
            n_permeate3_Pass2.Left = FinalPermeateLine_Pass2
            n_permeate3_Pass2.ControlId = "062"
            n_permeate3_Pass2.PassNo = 2
            n_permeate3_Pass2.StageNo = 3
            n_permeate3_Pass2.Permeate = True
            AddControlInContainer(n_permeate3_Pass2, pnl, False)

            cc_InterstageFeedLine4_Pass2.SetProperties(cc_Line10ToPermeatePoint3_Pass2.Left, 100, 11, 21, 4, 21, Color.Aqua, Color.White, 1, "")
            cc_InterstageFeedLine4_Pass2.StartArrow = True
            AddControlInContainer(cc_InterstageFeedLine4_Pass2, pnl, False)
            ' The header x is rebuilt as Start_Filter_Pass2 plus number 60's width, which is
            ' number 60's right edge. cc_PermeateLine2_Pass2 is then set again from the same
            ' start, but wider, so it ends 40 past this stage's joining piece.
            FinalPermeateLine_Pass2 = Start_Filter_Pass2 + n_PermeateStage1_Pass2.Width

            Dim PermeateIsoValve_Width3 As Integer = 0

            'Get width of permeate iso valve 3 so that final permeate line flow diagram is adjusted before adding it
            PermeateIsoValve_Width3 = (cc_InterstageFeedLine4_Pass2.Left + cc_InterstageFeedLine4_Pass2.Width) - FinalPermeateLine_Pass2 + 40

            'Final permeate line type 3 Pass2
            cc_PermeateLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, PermeateIsoValve_Width3, 8, 8, PermeateIsoValve_Width3, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateLine2_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermeateLine2_Pass2.Width

        End If


        ' Stage 4 block, same pattern with numbers 53, 54 and 63. The booster pressure comes from
        ' StagesList item 3.
        If Pass2StageCount > 3 Then

            Dim Conc3_4_Ypoint As Integer

            ' Conc3_4_Ypoint is filter 3's horizontal centre, where the stage 4 concentrate
            ' segment starts.
            Conc3_4_Ypoint = fc_Filter3_Pass2.Left + fc_Filter3_Pass2.Width / 2
            FinalConcentrateLine1_Pass2 = fc_Filter3_Pass2.Top + fc_Filter3_Pass2.Height

            cc_pump1_2_10_Pass2.SetProperties(Conc3_4_Ypoint, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_10_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_pump1_2_10_Pass2.Height

            n_ConcentrationStage_3_4_Pass2.SetProperties(0, FinalConcentrateLine1_Pass2, 22, 19, 1, 0, Color.Black, Color.White, 0, "53")
            FinalPermeateLine_Pass2 = cc_pump1_2_10_Pass2.Left + cc_pump1_2_10_Pass2.Width / 2 - (n_ConcentrationStage_3_4_Pass2.Width / 2)
            n_ConcentrationStage_3_4_Pass2.Left = FinalPermeateLine_Pass2
            n_ConcentrationStage_3_4_Pass2.ControlId = "053"
            n_ConcentrationStage_3_4_Pass2.PassNo = 2
            n_ConcentrationStage_3_4_Pass2.StageNo = 3
            n_ConcentrationStage_3_4_Pass2.Reject = True
            AddControlInContainer(n_ConcentrationStage_3_4_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + n_ConcentrationStage_3_4_Pass2.Height

            cc_pump1_2_11_Pass2.SetProperties(cc_pump1_2_10_Pass2.Left, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_11_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = cc_pump1_2_11_Pass2.Top + cc_pump1_2_11_Pass2.Height

            Dim PermeateLine3YLocation As Integer = 0

            'Adjust interstage pump for RO/NF
            If bPumpChecked = True Then

                If m_Design.Passes.Item(1).StagesList.Item(3).BoosterTurboPressure.ValueInUnits(refImsForm.lblBoosterPreUnit1.Text) > 0 Then

                    Interstage_BoosterPump4_Pass2.SetProperties(0, FinalConcentrateLine1_Pass2, 30, 30, 2, 0, Color.Black, Color.White, 1, "")

                    FinalPermeateLine_Pass2 = cc_pump1_2_11_Pass2.Left + cc_pump1_2_11_Pass2.Width / 2 - (Interstage_BoosterPump4_Pass2.Width / 2)
                    Interstage_BoosterPump4_Pass2.Left = FinalPermeateLine_Pass2

                    Interstage_BoosterPump4_Pass2.xOffsetLeft = 6
                    Interstage_BoosterPump4_Pass2.xOffsetRight = 6
                    Interstage_BoosterPump4_Pass2.yOffsetTop = 6
                    Interstage_BoosterPump4_Pass2.yOffsetBottom = 6

                    AddControlInContainer(Interstage_BoosterPump4_Pass2, pnl, False)

                    FinalPermeateLine_Pass2 = (FinalPermeateLine_Pass2 + (Interstage_BoosterPump4_Pass2.Width / 2)) - 1
                    FinalConcentrateLine1_Pass2 = Interstage_BoosterPump4_Pass2.Top + Interstage_BoosterPump4_Pass2.Height

                    cc_BoosterOutletLine4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 8, 10, 8, 10, Color.Lime, Color.White, 1, "")
                    AddControlInContainer(cc_BoosterOutletLine4_Pass2, pnl, False)

                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_BoosterOutletLine4_Pass2.Height

                    cc_BoosterFeedLine4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 24, 8, 8, 24, Color.Lime, Color.White, 0, "")
                    AddControlInContainer(cc_BoosterFeedLine4_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_BoosterFeedLine4_Pass2.Width

                    n_InterstageFeedPressureSensor4_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "54")

                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 - n_InterstageFeedPressureSensor4_Pass2.Height / 2 + 2

                    n_InterstageFeedPressureSensor4_Pass2.Top = FinalConcentrateLine1_Pass2

                    n_InterstageFeedPressureSensor4_Pass2.ControlId = "054"
                    n_InterstageFeedPressureSensor4_Pass2.PassNo = 2
                    n_InterstageFeedPressureSensor4_Pass2.StageNo = 4
                    n_InterstageFeedPressureSensor4_Pass2.Feed = True
                    n_InterstageFeedPressureSensor4_Pass2.InterstagePump = True
                    AddControlInContainer(n_InterstageFeedPressureSensor4_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_InterstageFeedPressureSensor4_Pass2.Width

                    cc_InterstageFeedPressureSensor4ToFilter4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2 + 3, 29, 12, 4, 29, Color.Lime, Color.White, 0, "")
                    cc_InterstageFeedPressureSensor4ToFilter4_Pass2.EndArrow = True
                    AddControlInContainer(cc_InterstageFeedPressureSensor4ToFilter4_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedPressureSensor4ToFilter4_Pass2.Width

                    FinalConcentrateLine1_Pass2 = cc_InterstageFeedPressureSensor4ToFilter4_Pass2.Top + cc_InterstageFeedPressureSensor4ToFilter4_Pass2.Height / 2 - (filter_height / 2)

                Else
                    cc_pump1_2_12_Pass2.SetProperties(cc_pump1_2_10_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                    cc_pump1_2_12_Pass2.EndArrow = True
                    AddControlInContainer(cc_pump1_2_12_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = cc_pump1_2_10_Pass2.Left + cc_pump1_2_12_Pass2.Width
                    FinalConcentrateLine1_Pass2 = cc_pump1_2_12_Pass2.Top + cc_pump1_2_12_Pass2.Height / 2 - (filter_height / 2)

                End If

            Else

                cc_pump1_2_12_Pass2.SetProperties(cc_pump1_2_10_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                cc_pump1_2_12_Pass2.EndArrow = True
                AddControlInContainer(cc_pump1_2_12_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = cc_pump1_2_10_Pass2.Left + cc_pump1_2_12_Pass2.Width
                FinalConcentrateLine1_Pass2 = cc_pump1_2_12_Pass2.Top + cc_pump1_2_12_Pass2.Height / 2 - (filter_height / 2)

            End If

            fc_Filter4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, filt_Width, filter_height, 1, 0, Color.Black, Color.White, 0, "")
            fc_Filter4_Pass2.PassNo = 2
            fc_Filter4_Pass2.StageNo = 4
            AddControlInContainer(fc_Filter4_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + fc_Filter4_Pass2.Width

            'Set start point of the flow diagram next to it
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + (fc_Filter4_Pass2.Height / 2)
            ' pos_Conc_4_5 is filter 4's right edge. The stage 5 and 6 blocks move it to their own
            ' filter's right edge.
            pos_Conc_4_5 = FinalPermeateLine_Pass2
            LastConYLocation_Pass2 = fc_Filter4_Pass2.Left + fc_Filter4_Pass2.Width / 2
            LastYPoint_Pass2 = fc_Filter4_Pass2.Top + fc_Filter4_Pass2.Height

            Dim Conc4_5_Ypoint As Integer

            Conc4_5_Ypoint = fc_Filter4_Pass2.Left + fc_Filter4_Pass2.Width / 2

            ' Permeate from filter 4 leaves its right edge at the filter's vertical middle.
            cc_PermeateStage3ToLine11_Pass2.SetProperties(pos_Conc_4_5, FinalConcentrateLine1_Pass2, 19, 8, 8, 19, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateStage3ToLine11_Pass2, pnl, False)

            FinalPermeateLine_Pass2 = pos_Conc_4_5 + cc_PermeateStage3ToLine11_Pass2.Width

            cc_Line11ToPermeatePoint4_Pass2.SetProperties(FinalPermeateLine_Pass2, 140, 8, 172, 8, 0, Color.Aqua, Color.White, 1, "")
            ' Length formula as in the earlier stages: horizontal piece bottom minus 3 minus this
            ' run's Top of 140.
            PermeateLine3YLocation = cc_PermeateStage3ToLine11_Pass2.Top + cc_PermeateStage3ToLine11_Pass2.Height - 3 - cc_Line11ToPermeatePoint4_Pass2.Top
            cc_Line11ToPermeatePoint4_Pass2.Length = PermeateLine3YLocation
            AddControlInContainer(cc_Line11ToPermeatePoint4_Pass2, pnl, False)

            'Get X point to set Permeate point Stage 4
            n_permeate4_Pass2.SetProperties(0, 121, 22, 19, 1, 0, Color.Black, Color.White, 0, "63")
            FinalPermeateLine_Pass2 = cc_Line11ToPermeatePoint4_Pass2.Left + cc_Line11ToPermeatePoint4_Pass2.Width / 2 - (n_permeate4_Pass2.Width / 2)
            n_permeate4_Pass2.Left = FinalPermeateLine_Pass2
            n_permeate4_Pass2.ControlId = "063"
            n_permeate4_Pass2.PassNo = 2
            n_permeate4_Pass2.StageNo = 4
            n_permeate4_Pass2.Permeate = True
            AddControlInContainer(n_permeate4_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = n_permeate4_Pass2.Top + n_permeate4_Pass2.Height

            cc_InterstageFeedLine5_Pass2.SetProperties(cc_Line11ToPermeatePoint4_Pass2.Left, 100, 11, 21, 4, 21, Color.Aqua, Color.White, 1, "")
            cc_InterstageFeedLine5_Pass2.StartArrow = True
            AddControlInContainer(cc_InterstageFeedLine5_Pass2, pnl, False)
            ' Same rebuild of the header x as in stage 3, so the header segment is resized to end
            ' 40 past the stage 4 joining piece.
            FinalPermeateLine_Pass2 = Start_Filter_Pass2 + n_PermeateStage1_Pass2.Width

            Dim PermeateIsoValve_Width4 As Integer = 0

            'Get width of permeate iso valve 4 so that final permeate line flow diagram is adjusted
            PermeateIsoValve_Width4 = (cc_InterstageFeedLine5_Pass2.Left + cc_InterstageFeedLine5_Pass2.Width) - FinalPermeateLine_Pass2 + 40

            'Final permeate line type 4 Pass2
            cc_PermeateLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, PermeateIsoValve_Width4, 8, 8, PermeateIsoValve_Width4, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateLine2_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermeateLine2_Pass2.Width

        End If

        ' Stage 5 block. It sets again the objects already used for stage 4's concentrate, booster
        ' and permeate path (cc_pump1_2_10_Pass2, n_ConcentrationStage_3_4_Pass2,
        ' Interstage_BoosterPump4_Pass2, cc_Line11ToPermeatePoint4_Pass2, n_permeate4_Pass2 and
        ' others), giving them stage 5 positions and StageNo 5. fc_Filter5_Pass2 is the only
        ' object not used before.
        If Pass2StageCount > 4 Then

            Dim Conc1_2_5_Ypoint As Integer

            Conc1_2_5_Ypoint = fc_Filter4_Pass2.Left + fc_Filter4_Pass2.Width / 2
            FinalConcentrateLine1_Pass2 = fc_Filter4_Pass2.Top + fc_Filter4_Pass2.Height

            cc_pump1_2_10_Pass2.SetProperties(Conc1_2_5_Ypoint, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_10_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_pump1_2_10_Pass2.Height

            n_ConcentrationStage_3_4_Pass2.SetProperties(0, FinalConcentrateLine1_Pass2, 22, 19, 1, 0, Color.Black, Color.White, 0, "53")
            FinalPermeateLine_Pass2 = cc_pump1_2_10_Pass2.Left + cc_pump1_2_10_Pass2.Width / 2 - (n_ConcentrationStage_3_4_Pass2.Width / 2)
            n_ConcentrationStage_3_4_Pass2.Left = FinalPermeateLine_Pass2
            n_ConcentrationStage_3_4_Pass2.ControlId = "053"
            n_ConcentrationStage_3_4_Pass2.PassNo = 2
            n_ConcentrationStage_3_4_Pass2.StageNo = 4
            n_ConcentrationStage_3_4_Pass2.Reject = True
            AddControlInContainer(n_ConcentrationStage_3_4_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + n_ConcentrationStage_3_4_Pass2.Height

            cc_pump1_2_11_Pass2.SetProperties(cc_pump1_2_10_Pass2.Left, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_11_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = cc_pump1_2_11_Pass2.Top + cc_pump1_2_11_Pass2.Height

            Dim PermeateLine4YLocation As Integer = 0

            'Adjust interstage pump for RO/NF
            If bPumpChecked = True Then

                ' The booster pressure for the pump feeding filter 5 comes from StagesList item 4.
                If m_Design.Passes.Item(1).StagesList.Item(4).BoosterTurboPressure.ValueInUnits(refImsForm.lblBoosterPreUnit1.Text) > 0 Then

                    Interstage_BoosterPump4_Pass2.SetProperties(0, FinalConcentrateLine1_Pass2, 30, 30, 2, 0, Color.Black, Color.White, 1, "")

                    FinalPermeateLine_Pass2 = cc_pump1_2_11_Pass2.Left + cc_pump1_2_11_Pass2.Width / 2 - (Interstage_BoosterPump4_Pass2.Width / 2)
                    Interstage_BoosterPump4_Pass2.Left = FinalPermeateLine_Pass2

                    Interstage_BoosterPump4_Pass2.xOffsetLeft = 6
                    Interstage_BoosterPump4_Pass2.xOffsetRight = 6
                    Interstage_BoosterPump4_Pass2.yOffsetTop = 6
                    Interstage_BoosterPump4_Pass2.yOffsetBottom = 6

                    AddControlInContainer(Interstage_BoosterPump4_Pass2, pnl, False)

                    FinalPermeateLine_Pass2 = (FinalPermeateLine_Pass2 + (Interstage_BoosterPump4_Pass2.Width / 2)) - 1
                    FinalConcentrateLine1_Pass2 = Interstage_BoosterPump4_Pass2.Top + Interstage_BoosterPump4_Pass2.Height

                    cc_BoosterOutletLine4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 8, 10, 8, 10, Color.Lime, Color.White, 1, "")
                    AddControlInContainer(cc_BoosterOutletLine4_Pass2, pnl, False)

                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_BoosterOutletLine4_Pass2.Height

                    cc_BoosterFeedLine4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 24, 8, 8, 24, Color.Lime, Color.White, 0, "")
                    AddControlInContainer(cc_BoosterFeedLine4_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_BoosterFeedLine4_Pass2.Width

                    n_InterstageFeedPressureSensor4_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "54")

                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 - n_InterstageFeedPressureSensor4_Pass2.Height / 2 + 2

                    n_InterstageFeedPressureSensor4_Pass2.Top = FinalConcentrateLine1_Pass2

                    n_InterstageFeedPressureSensor4_Pass2.ControlId = "054"
                    n_InterstageFeedPressureSensor4_Pass2.PassNo = 2
                    n_InterstageFeedPressureSensor4_Pass2.StageNo = 5
                    n_InterstageFeedPressureSensor4_Pass2.Feed = True
                    n_InterstageFeedPressureSensor4_Pass2.InterstagePump = True
                    AddControlInContainer(n_InterstageFeedPressureSensor4_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_InterstageFeedPressureSensor4_Pass2.Width

                    cc_InterstageFeedPressureSensor4ToFilter4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2 + 3, 29, 12, 4, 29, Color.Lime, Color.White, 0, "")
                    cc_InterstageFeedPressureSensor4ToFilter4_Pass2.EndArrow = True
                    AddControlInContainer(cc_InterstageFeedPressureSensor4ToFilter4_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedPressureSensor4ToFilter4_Pass2.Width

                    FinalConcentrateLine1_Pass2 = cc_InterstageFeedPressureSensor4ToFilter4_Pass2.Top + cc_InterstageFeedPressureSensor4ToFilter4_Pass2.Height / 2 - (filter_height / 2)

                Else
                    cc_pump1_2_12_Pass2.SetProperties(cc_pump1_2_10_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                    cc_pump1_2_12_Pass2.EndArrow = True
                    AddControlInContainer(cc_pump1_2_12_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = cc_pump1_2_10_Pass2.Left + cc_pump1_2_12_Pass2.Width
                    FinalConcentrateLine1_Pass2 = cc_pump1_2_12_Pass2.Top + cc_pump1_2_12_Pass2.Height / 2 - (filter_height / 2)

                End If

            Else
                cc_pump1_2_12_Pass2.SetProperties(cc_pump1_2_10_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                cc_pump1_2_12_Pass2.EndArrow = True
                AddControlInContainer(cc_pump1_2_12_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = cc_pump1_2_10_Pass2.Left + cc_pump1_2_12_Pass2.Width
                FinalConcentrateLine1_Pass2 = cc_pump1_2_12_Pass2.Top + cc_pump1_2_12_Pass2.Height / 2 - (filter_height / 2)

            End If


            fc_Filter5_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, filt_Width, filter_height, 1, 0, Color.Black, Color.White, 0, "")
            fc_Filter5_Pass2.PassNo = 2
            fc_Filter5_Pass2.StageNo = 5
            AddControlInContainer(fc_Filter5_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + fc_Filter5_Pass2.Width

            'Set start point of the flow diagram next to it
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + (fc_Filter5_Pass2.Height / 2)
            ' pos_Conc_4_5 now holds filter 5's right edge, and the stage 5 permeate run starts
            ' there.
            pos_Conc_4_5 = FinalPermeateLine_Pass2
            LastConYLocation_Pass2 = fc_Filter5_Pass2.Left + fc_Filter5_Pass2.Width / 2
            LastYPoint_Pass2 = fc_Filter5_Pass2.Top + fc_Filter5_Pass2.Height

            Dim pos_Conc_5_6 As Integer

            pos_Conc_5_6 = fc_Filter5_Pass2.Left + fc_Filter5_Pass2.Width / 2

            cc_PermeateStage3ToLine11_Pass2.SetProperties(pos_Conc_4_5, FinalConcentrateLine1_Pass2, 19, 8, 8, 19, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateStage3ToLine11_Pass2, pnl, False)

            FinalPermeateLine_Pass2 = pos_Conc_4_5 + cc_PermeateStage3ToLine11_Pass2.Width

            cc_Line11ToPermeatePoint4_Pass2.SetProperties(FinalPermeateLine_Pass2, 140, 8, 172, 8, 0, Color.Aqua, Color.White, 1, "")
            PermeateLine4YLocation = cc_PermeateStage3ToLine11_Pass2.Top + cc_PermeateStage3ToLine11_Pass2.Height - 3 - cc_Line11ToPermeatePoint4_Pass2.Top
            cc_Line11ToPermeatePoint4_Pass2.Length = PermeateLine4YLocation
            AddControlInContainer(cc_Line11ToPermeatePoint4_Pass2, pnl, False)

            'Get X point to set Permeate point Stage 5
            n_permeate4_Pass2.SetProperties(0, 121, 22, 19, 1, 0, Color.Black, Color.White, 0, "64")
            FinalPermeateLine_Pass2 = cc_Line11ToPermeatePoint4_Pass2.Left + cc_Line11ToPermeatePoint4_Pass2.Width / 2 - (n_permeate4_Pass2.Width / 2)
            n_permeate4_Pass2.Left = FinalPermeateLine_Pass2
            n_permeate4_Pass2.ControlId = "064"
            n_permeate4_Pass2.PassNo = 2
            n_permeate4_Pass2.StageNo = 5
            n_permeate4_Pass2.Permeate = True
            AddControlInContainer(n_permeate4_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = n_permeate4_Pass2.Top + n_permeate4_Pass2.Height

            cc_InterstageFeedLine5_Pass2.SetProperties(cc_Line11ToPermeatePoint4_Pass2.Left, 100, 11, 21, 4, 21, Color.Aqua, Color.White, 1, "")
            cc_InterstageFeedLine5_Pass2.StartArrow = True
            AddControlInContainer(cc_InterstageFeedLine5_Pass2, pnl, False)
            ' Header x rebuilt from number 60's right edge again, so the header segment ends 40
            ' past the stage 5 joining piece.
            FinalPermeateLine_Pass2 = Start_Filter_Pass2 + n_PermeateStage1_Pass2.Width

            Dim PermeateIsoValve_Width5 As Integer = 0

            'Get width of permeate iso valve 5 so that final permeate line flow diagram is adjusted
            PermeateIsoValve_Width5 = (cc_InterstageFeedLine5_Pass2.Left + cc_InterstageFeedLine5_Pass2.Width) - FinalPermeateLine_Pass2 + 40

            'Final permeate line type 5 Pass2
            cc_PermeateLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, PermeateIsoValve_Width5, 8, 8, PermeateIsoValve_Width5, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateLine2_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermeateLine2_Pass2.Width

        End If

        ' Stage 6 block, the same as stage 5 but using StagesList item 5 and StageNo 6.
        ' fc_Filter6_Pass2 is the only object not used before.
        If Pass2StageCount > 5 Then

            Dim Conc1_2_6_Ypoint As Integer

            Conc1_2_6_Ypoint = fc_Filter5_Pass2.Left + fc_Filter5_Pass2.Width / 2
            FinalConcentrateLine1_Pass2 = fc_Filter5_Pass2.Top + fc_Filter5_Pass2.Height

            cc_pump1_2_10_Pass2.SetProperties(Conc1_2_6_Ypoint, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_10_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_pump1_2_10_Pass2.Height

            n_ConcentrationStage_3_4_Pass2.SetProperties(0, FinalConcentrateLine1_Pass2, 22, 19, 1, 0, Color.Black, Color.White, 0, "53")
            FinalPermeateLine_Pass2 = cc_pump1_2_10_Pass2.Left + cc_pump1_2_10_Pass2.Width / 2 - (n_ConcentrationStage_3_4_Pass2.Width / 2)
            n_ConcentrationStage_3_4_Pass2.Left = FinalPermeateLine_Pass2
            n_ConcentrationStage_3_4_Pass2.ControlId = "053"
            n_ConcentrationStage_3_4_Pass2.PassNo = 2
            n_ConcentrationStage_3_4_Pass2.StageNo = 5
            n_ConcentrationStage_3_4_Pass2.Reject = True
            AddControlInContainer(n_ConcentrationStage_3_4_Pass2, pnl, False)
            'Set start point of the flow diagram next to it
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + n_ConcentrationStage_3_4_Pass2.Height

            cc_pump1_2_11_Pass2.SetProperties(cc_pump1_2_10_Pass2.Left, FinalConcentrateLine1_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_pump1_2_11_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = cc_pump1_2_11_Pass2.Top + cc_pump1_2_11_Pass2.Height

            Dim PermeateLine5YLocation As Integer = 0

            'Adjust interstage pump for RO/NF
            If bPumpChecked = True Then

                If m_Design.Passes.Item(1).StagesList.Item(5).BoosterTurboPressure.ValueInUnits(refImsForm.lblBoosterPreUnit1.Text) > 0 Then

                    Interstage_BoosterPump4_Pass2.SetProperties(0, FinalConcentrateLine1_Pass2, 30, 30, 2, 0, Color.Black, Color.White, 1, "")

                    FinalPermeateLine_Pass2 = cc_pump1_2_11_Pass2.Left + cc_pump1_2_11_Pass2.Width / 2 - (Interstage_BoosterPump4_Pass2.Width / 2)
                    Interstage_BoosterPump4_Pass2.Left = FinalPermeateLine_Pass2

                    Interstage_BoosterPump4_Pass2.xOffsetLeft = 6
                    Interstage_BoosterPump4_Pass2.xOffsetRight = 6
                    Interstage_BoosterPump4_Pass2.yOffsetTop = 6
                    Interstage_BoosterPump4_Pass2.yOffsetBottom = 6

                    AddControlInContainer(Interstage_BoosterPump4_Pass2, pnl, False)

                    FinalPermeateLine_Pass2 = (FinalPermeateLine_Pass2 + (Interstage_BoosterPump4_Pass2.Width / 2)) - 1
                    FinalConcentrateLine1_Pass2 = Interstage_BoosterPump4_Pass2.Top + Interstage_BoosterPump4_Pass2.Height

                    cc_BoosterOutletLine4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 8, 10, 8, 10, Color.Lime, Color.White, 1, "")
                    AddControlInContainer(cc_BoosterOutletLine4_Pass2, pnl, False)

                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_BoosterOutletLine4_Pass2.Height

                    cc_BoosterFeedLine4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 24, 8, 8, 24, Color.Lime, Color.White, 0, "")
                    AddControlInContainer(cc_BoosterFeedLine4_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_BoosterFeedLine4_Pass2.Width

                    n_InterstageFeedPressureSensor4_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "54")

                    FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 - n_InterstageFeedPressureSensor4_Pass2.Height / 2 + 2

                    n_InterstageFeedPressureSensor4_Pass2.Top = FinalConcentrateLine1_Pass2

                    n_InterstageFeedPressureSensor4_Pass2.ControlId = "054"
                    n_InterstageFeedPressureSensor4_Pass2.PassNo = 2
                    n_InterstageFeedPressureSensor4_Pass2.StageNo = 6
                    n_InterstageFeedPressureSensor4_Pass2.Feed = True
                    n_InterstageFeedPressureSensor4_Pass2.InterstagePump = True
                    AddControlInContainer(n_InterstageFeedPressureSensor4_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_InterstageFeedPressureSensor4_Pass2.Width

                    cc_InterstageFeedPressureSensor4ToFilter4_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2 + 3, 29, 12, 4, 29, Color.Lime, Color.White, 0, "")
                    cc_InterstageFeedPressureSensor4ToFilter4_Pass2.EndArrow = True
                    AddControlInContainer(cc_InterstageFeedPressureSensor4ToFilter4_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_InterstageFeedPressureSensor4ToFilter4_Pass2.Width

                    FinalConcentrateLine1_Pass2 = cc_InterstageFeedPressureSensor4ToFilter4_Pass2.Top + cc_InterstageFeedPressureSensor4ToFilter4_Pass2.Height / 2 - (filter_height / 2)

                Else

                    cc_pump1_2_12_Pass2.SetProperties(cc_pump1_2_10_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                    cc_pump1_2_12_Pass2.EndArrow = True
                    AddControlInContainer(cc_pump1_2_12_Pass2, pnl, False)
                    FinalPermeateLine_Pass2 = cc_pump1_2_10_Pass2.Left + cc_pump1_2_12_Pass2.Width
                    FinalConcentrateLine1_Pass2 = cc_pump1_2_12_Pass2.Top + cc_pump1_2_12_Pass2.Height / 2 - (filter_height / 2)

                End If

            Else
                cc_pump1_2_12_Pass2.SetProperties(cc_pump1_2_10_Pass2.Left, FinalConcentrateLine1_Pass2 - 4, 52, 12, 4, 52, Color.Lime, Color.White, 0, "")
                cc_pump1_2_12_Pass2.EndArrow = True
                AddControlInContainer(cc_pump1_2_12_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = cc_pump1_2_10_Pass2.Left + cc_pump1_2_12_Pass2.Width
                FinalConcentrateLine1_Pass2 = cc_pump1_2_12_Pass2.Top + cc_pump1_2_12_Pass2.Height / 2 - (filter_height / 2)

            End If


            fc_Filter6_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, filt_Width, filter_height, 1, 0, Color.Black, Color.White, 0, "")
            fc_Filter6_Pass2.PassNo = 2
            fc_Filter6_Pass2.StageNo = 6
            AddControlInContainer(fc_Filter6_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + fc_Filter6_Pass2.Width

            'Set start point of the flow diagram next to it
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + (fc_Filter6_Pass2.Height / 2)
            ' pos_Conc_4_5 moves to filter 6's right edge for the last permeate run.
            pos_Conc_4_5 = FinalPermeateLine_Pass2
            LastConYLocation_Pass2 = fc_Filter6_Pass2.Left + fc_Filter6_Pass2.Width / 2
            LastYPoint_Pass2 = fc_Filter6_Pass2.Top + fc_Filter6_Pass2.Height

            Dim pos_Conc_5_7 As Integer

            pos_Conc_5_7 = fc_Filter6_Pass2.Left + fc_Filter6_Pass2.Width / 2

            cc_PermeateStage3ToLine11_Pass2.SetProperties(pos_Conc_4_5, FinalConcentrateLine1_Pass2, 19, 8, 8, 19, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateStage3ToLine11_Pass2, pnl, False)

            FinalPermeateLine_Pass2 = pos_Conc_4_5 + cc_PermeateStage3ToLine11_Pass2.Width

            cc_Line11ToPermeatePoint4_Pass2.SetProperties(FinalPermeateLine_Pass2, 140, 8, 172, 8, 0, Color.Aqua, Color.White, 1, "")
            PermeateLine5YLocation = cc_PermeateStage3ToLine11_Pass2.Top + cc_PermeateStage3ToLine11_Pass2.Height - 3 - cc_Line11ToPermeatePoint4_Pass2.Top
            cc_Line11ToPermeatePoint4_Pass2.Length = PermeateLine5YLocation
            AddControlInContainer(cc_Line11ToPermeatePoint4_Pass2, pnl, False)

            'Get X point to set Permeate point Stage 6
            n_permeate4_Pass2.SetProperties(0, 121, 22, 19, 1, 0, Color.Black, Color.White, 0, "65")
            FinalPermeateLine_Pass2 = cc_Line11ToPermeatePoint4_Pass2.Left + cc_Line11ToPermeatePoint4_Pass2.Width / 2 - (n_permeate4_Pass2.Width / 2)
            n_permeate4_Pass2.Left = FinalPermeateLine_Pass2
            n_permeate4_Pass2.ControlId = "065"
            n_permeate4_Pass2.PassNo = 2
            n_permeate4_Pass2.StageNo = 6
            n_permeate4_Pass2.Permeate = True
            AddControlInContainer(n_permeate4_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = n_permeate4_Pass2.Top + n_permeate4_Pass2.Height

            cc_InterstageFeedLine5_Pass2.SetProperties(cc_Line11ToPermeatePoint4_Pass2.Left, 100, 11, 21, 4, 21, Color.Aqua, Color.White, 1, "")
            cc_InterstageFeedLine5_Pass2.StartArrow = True
            AddControlInContainer(cc_InterstageFeedLine5_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = Start_Filter_Pass2 + n_PermeateStage1_Pass2.Width

            Dim PermeateIsoValve_Width6 As Integer = 0

            'Get width of permeate iso valve 6 so that final permeate line flow diagram is adjusted
            PermeateIsoValve_Width6 = (cc_InterstageFeedLine5_Pass2.Left + cc_InterstageFeedLine5_Pass2.Width) - FinalPermeateLine_Pass2 + 40

            'Final permeate line type 6 Pass2
            cc_PermeateLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, PermeateIsoValve_Width6, 8, 8, PermeateIsoValve_Width6, Color.Aqua, Color.White, 0, "")
            AddControlInContainer(cc_PermeateLine2_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermeateLine2_Pass2.Width

        End If


        ' Header tail for multi-stage designs. It starts at the right end of
        ' cc_PermeateLine2_Pass2 as last set, which means by the highest stage block that ran.
        If Not (Pass2StageCount = 1) Then

            FinalPermeateLine_Pass2 = cc_PermeateLine2_Pass2.Left + cc_PermeateLine2_Pass2.Width

            ' Same partial-or-split choice as in the single-stage case, here with number 64 for
            ' the partial box. The saved x values replace the zeros left from the skipped
            ' single-stage block.
            If bPartialPass2Checked = True Then

                n_PermeateStage3_Pass2.SetProperties(FinalPermeateLine_Pass2, 88, 22, 19, 1, 0, Color.Black, Color.White, 0, "64")
                n_PermeateStage3_Pass2.ControlId = "064"
                n_PermeateStage3_Pass2.StreamNumber = 32
                AddControlInContainer(n_PermeateStage3_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_PermeateStage3_Pass2.Width

                cc_PartialPass2FinalConn.SetProperties(FinalPermeateLine_Pass2, 95, 22, 8, 8, 22, Color.Aqua, Color.White, 0, "")
                AddControlInContainer(cc_PartialPass2FinalConn, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PartialPass2FinalConn.Width

                ' Centre minus 5 of this connector is the x for the blue partial end drop drawn at
                ' the end.
                PartialPermeateFinalConn = cc_PartialPass2FinalConn.Left + cc_PartialPass2FinalConn.Width / 2 - 5

            ElseIf bSplitPartialChecked = True Then

                n_Concentration3_4_2_Pass2.SetProperties(FinalPermeateLine_Pass2, 88, 22, 19, 1, 0, Color.Black, Color.White, 0, "63")
                n_Concentration3_4_2_Pass2.ControlId = "063"
                n_Concentration3_4_2_Pass2.StreamNumber = 33
                AddControlInContainer(n_Concentration3_4_2_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_Concentration3_4_2_Pass2.Width

                cc_SecondPermeateFinalConn2_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, 22, 8, 8, 22, Color.Aqua, Color.White, 0, "")
                AddControlInContainer(cc_SecondPermeateFinalConn2_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_SecondPermeateFinalConn2_Pass2.Width

                ' Centre minus 5 of this connector is the x for the orange split-partial arrow
                ' drawn at the end.
                SecondPermeateFinalConn = cc_SecondPermeateFinalConn2_Pass2.Left + cc_SecondPermeateFinalConn2_Pass2.Width / 2 - 5

            End If

            ' Post-treatment number 65 with stream 34 and its 27-wide connector. The connector's
            ' centre minus 5 feeds the dosing line drawn later.
            If bPostTreatmentNew = True Then

                n_PostTreatment_12_Pass2.SetProperties(FinalPermeateLine_Pass2, 88, 22, 19, 1, 0, Color.Black, Color.White, 0, "65")
                n_PostTreatment_12_Pass2.ControlId = "065"
                n_PostTreatment_12_Pass2.StreamNumber = 34
                AddControlInContainer(n_PostTreatment_12_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_PostTreatment_12_Pass2.Width

                cc_PermPostTreatmentConn12_Pass2.SetProperties(FinalPermeateLine_Pass2, 95, 27, 8, 8, 27, Color.Aqua, Color.White, 0, "")
                AddControlInContainer(cc_PermPostTreatmentConn12_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_PermPostTreatmentConn12_Pass2.Width

                PostTreatmentPassConn_Pass2 = cc_PermPostTreatmentConn12_Pass2.Left + cc_PermPostTreatmentConn12_Pass2.Width / 2 - 5

            End If

        End If


        'Add final permeate number
        n_Concentration6_7_Pass2.SetProperties(FinalPermeateLine_Pass2, 88, 22, 19, 1, 0, Color.Black, Color.White, 0, "66")
        n_Concentration6_7_Pass2.ControlId = "066"
        n_Concentration6_7_Pass2.StreamNumber = 35
        AddControlInContainer(n_Concentration6_7_Pass2, pnl, False)
        ' Final permeate number 66 with stream 35 closes the header for every stage count, after
        ' whichever tail items were drawn.
        FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_Concentration6_7_Pass2.Width

        ' Arrow at the end of the header. Its right edge is also where every reject arrow below
        ' ends, so the final permeate and final reject lines share a right end.
        cc_RR3ConcBooster1_Pass2.SetProperties(FinalPermeateLine_Pass2, 91, 33, 12, 4, 33, Color.Aqua, Color.White, 0, "")
        cc_RR3ConcBooster1_Pass2.EndArrow = True
        AddControlInContainer(cc_RR3ConcBooster1_Pass2, pnl, False)

        ' The final reject starts at the last filter, with x from LastConYLocation_Pass2 and y
        ' from LastYPoint_Pass2, as left by the highest stage block.
        cc_RR3FinalFeed_Pass2.SetProperties(LastConYLocation_Pass2, LastYPoint_Pass2, IsoValveWidth, IsoValveLength_Concentrate, 8, IsoValveLength_Concentrate, Color.Lime, Color.White, 1, "")
        AddControlInContainer(cc_RR3FinalFeed_Pass2, pnl, False)

        ' Reject number 55 with stream 12. Its 0 and 340 placeholders are replaced just below by a
        ' position centred under the segment.
        n_Reject_Pass2.SetProperties(0, 340, 22, 19, 1, 0, Color.Black, Color.White, 0, "55")
        FinalPermeateLine_Pass2 = cc_RR3FinalFeed_Pass2.Left + cc_RR3FinalFeed_Pass2.Width / 2 - n_Reject_Pass2.Width / 2
        FinalConcentrateLine1_Pass2 = cc_RR3FinalFeed_Pass2.Top + cc_RR3FinalFeed_Pass2.Height

        n_Reject_Pass2.Left = FinalPermeateLine_Pass2
        n_Reject_Pass2.Top = FinalConcentrateLine1_Pass2

        n_Reject_Pass2.ControlId = "055"
        n_Reject_Pass2.StreamNumber = 12
        AddControlInContainer(n_Reject_Pass2, pnl, False)
        FinalConcentrateLine1_Pass2 = n_Reject_Pass2.Top + n_Reject_Pass2.Height

        ' Arrow below the reject number, starting 3 left of the segment, with EndArrow set and
        ' length 18.
        cc_RR3ConcLine_Pass2.SetProperties(cc_RR3FinalFeed_Pass2.Left - 3, FinalConcentrateLine1_Pass2, 11, 18, 4, 18, Color.Lime, Color.White, 1, "")
        cc_RR3ConcLine_Pass2.EndArrow = True
        AddControlInContainer(cc_RR3ConcLine_Pass2, pnl, False)
        ' x cursor set to the arrow's centre minus 1.5. For Left 297 and Width 11: 297 + 5.5 - 1.5
        ' = 301.
        FinalPermeateLine_Pass2 = cc_RR3ConcLine_Pass2.Left + cc_RR3ConcLine_Pass2.Width / 2 - 1.5
        FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_RR3ConcLine_Pass2.Height

        ' Bottom of the reject arrow, stored outside this method. The routing below measures its
        ' vertical lines from this point and compares it with LastRejectConPointPass1.
        LastRejectConPointPass2 = FinalConcentrateLine1_Pass2

        ' Each flow is formatted to two decimals and converted back to Single, so the equality
        ' tests below compare rounded values. For example, 12.346 becomes "12.35" and then 12.35.
        RejectFlow_Pass1 = m_Design.Passes.Item(1).RejectFlow.ValueInUnits(refImsForm.cmbPermeateFlow.Text).ToString("#0.00")
        RecirculationFlow_Pass1 = m_Design.Passes.Item(1).RecirculationFlow.ValueInUnits(refImsForm.cmbPermeateFlow.Text).ToString("#0.00")
        RecirculationFlow_Pass2 = m_Design.Passes.Item(1).RecirculationFlowpass2.ValueInUnits(refImsForm.cmbPermeateFlow.Text).ToString("#0.00")


        ' Five reject layouts, tested in this order: no recirculation in either pass; pass 1
        ' recirculation that differs from the pass 1 reject flow, with none in pass 2; pass 2
        ' recirculation only; recirculation in both, with pass 1's differing from its reject flow;
        ' pass 1 recirculation equal to its reject flow. Because the first test catches the case
        ' where both are zero, the second branch only runs when the pass 1 recirculation is not
        ' zero. If no test holds, no reject route is drawn.
        If RecirculationFlow_Pass1 = 0 And RecirculationFlow_Pass2 = 0 Then
            Dim erdheight As Integer = 0

            ' No recirculation. The reject drops one more segment (15 tall, length argument 100)
            ' below the reject arrow, and the y cursor moves down by its Length.
            cc_RejectLine1_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, IsoValveWidth, 15, 8, 100, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_RejectLine1_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_RejectLine1_Pass2.Length

            If bERDChecked = True Then
                If Pass1StageCount = 1 And refImsForm.lblERDType.Text = refImsForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDPxFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                Else
                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDTurboFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                End If

            Else
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass1 - FirstConYLocation + ERDHeightMargin
                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                End If
            End If

            Dim FinalPermeateLine3_Pass2 As Integer = (cc_RR3ConcLine_Pass2.Left - cc_PartialrejectYesconline14_1.Left - 22) / 2

            If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                Dim FinalPermeateLine1_Pass1 As Integer = 0

                ' Then come a 60-wide horizontal piece, number 56 with stream 18, and an arrow
                ' ending at the header arrow's right edge. Both halves of this If place the same
                ' items.
                cc_RejectLine2_1_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 60, 8, 8, 60, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RejectLine2_1_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RejectLine2_1_Pass2.Width

                n_FinalReject3_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "56")
                ' The number is centred on the piece's line: y minus half the number's height plus
                ' 2.
                FinalPermeateLine1_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject3_Pass2.Height / 2 + 2

                n_FinalReject3_Pass2.Top = FinalPermeateLine1_Pass1
                n_FinalReject3_Pass2.ControlId = "056"
                n_FinalReject3_Pass2.StreamNumber = 18
                AddControlInContainer(n_FinalReject3_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject3_Pass2.Width

                Dim FinalPermeateLine2_Pass1 As Integer = 0

                FinalPermeateLine2_Pass1 = cc_RR3ConcBooster1_Pass2.Left + cc_RR3ConcBooster1_Pass2.Width

                ' The arrow's length is the gap to the header arrow's right end. With that end at
                ' 980 and the cursor at 720, the length is 260.
                cc_RejectLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalPermeateLine1_Pass1 + 3, 106, 12, 4, FinalPermeateLine2_Pass1 - FinalPermeateLine_Pass2, Color.Lime, Color.White, 0, "")
                cc_RejectLine2_Pass2.EndArrow = True
                AddControlInContainer(cc_RejectLine2_Pass2, pnl, False)

            Else

                Dim FinalPermeateLine1_Pass1 As Integer = 0

                cc_RejectLine2_1_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 60, 8, 8, 60, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RejectLine2_1_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RejectLine2_1_Pass2.Width

                n_FinalReject3_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "56")
                FinalPermeateLine1_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject3_Pass2.Height / 2 + 2

                n_FinalReject3_Pass2.Top = FinalPermeateLine1_Pass1
                n_FinalReject3_Pass2.ControlId = "056"
                n_FinalReject3_Pass2.StreamNumber = 18
                AddControlInContainer(n_FinalReject3_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject3_Pass2.Width

                Dim FinalPermeateLine2_Pass1 As Integer = 0

                FinalPermeateLine2_Pass1 = cc_RR3ConcBooster1_Pass2.Left + cc_RR3ConcBooster1_Pass2.Width

                cc_RejectLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalPermeateLine1_Pass1 + 3, 106, 12, 4, FinalPermeateLine2_Pass1 - FinalPermeateLine_Pass2, Color.Lime, Color.White, 0, "")
                cc_RejectLine2_Pass2.EndArrow = True
                AddControlInContainer(cc_RejectLine2_Pass2, pnl, False)

            End If

        ElseIf RecirculationFlow_Pass1 <> RejectFlow_Pass1 And RecirculationFlow_Pass2 = 0 Then

            ' Pass 1 recirculation differs from its reject flow and pass 2 has none. A tall riser
            ' hangs from y 100 at pos_Conc_2_3 - 5.5, a value this method reads but does not set.
            ' Its height comes from the lower of two reference points.
            Dim erdheight As Integer = 0

            ' With bERDChecked on, the reference point is the PX or turbo end point, chosen by
            ' Pass1StageCount and lblERDType. Otherwise it is pass 1's last reject point. Height =
            ' larger y - FirstConYLocation + 35, so for 400 and 120 it is 315. If the two points
            ' are equal, neither branch assigns and the height stays 0.
            If bERDChecked = True Then
                If Pass1StageCount = 1 And refImsForm.lblERDType.Text = refImsForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDPxFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                Else
                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDTurboFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                End If

            Else
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass1 - FirstConYLocation + ERDHeightMargin
                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                End If
            End If

            ' Riser from y 100 down erdheight, with StartArrow at its top end. The cursor then
            ' moves to 4 right of its left edge and to its bottom.
            cc_PartialrejectYesconline14_1.SetProperties(pos_Conc_2_3 - 5.5, 100, 11, erdheight, 4, erdheight, Color.Lime, Color.White, 1, "")
            cc_PartialrejectYesconline14_1.StartArrow = True
            AddControlInContainer(cc_PartialrejectYesconline14_1, pnl, False)
            FinalPermeateLine_Pass2 = cc_PartialrejectYesconline14_1.Left + 4
            FinalConcentrateLine1_Pass2 = cc_PartialrejectYesconline14_1.Top + cc_PartialrejectYesconline14_1.Height

            ' Each horizontal run is half the gap between the riser and the reject arrow, less 22
            ' for the number box between them. For 700 and 300: 700 - 300 - 22 = 378, halved to
            ' 189.
            Dim FinalPermeateLine3_Pass2 As Integer = (cc_RR3ConcLine_Pass2.Left - cc_PartialrejectYesconline14_1.Left - 22) / 2

            If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                ' From the riser's bottom come a horizontal run, number 55 with stream 19, and a
                ' second run. Together they reach across to the reject arrow's x.
                cc_pass1rejectline25_1_1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2, 8, 8, FinalPermeateLine3_Pass2, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_pass1rejectline25_1_1, pnl, False)
                FinalPermeateLine_Pass2 = cc_pass1rejectline25_1_1.Left + cc_pass1rejectline25_1_1.Width

                Dim FinalPermeateLine1_Pass1 As Integer = 0

                n_FinalReject2_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "55")
                FinalPermeateLine1_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject2_Pass2.Height / 2 + 2
                ' FinalPermeateLine1_Pass2 keeps this number's y. The recirculation riser drawn at
                ' the end is sized to reach down to it.
                FinalPermeateLine1_Pass2 = FinalPermeateLine1_Pass1

                n_FinalReject2_Pass2.Top = FinalPermeateLine1_Pass1
                n_FinalReject2_Pass2.ControlId = "056"
                n_FinalReject2_Pass2.StreamNumber = 19
                AddControlInContainer(n_FinalReject2_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject2_Pass2.Width

                cc_RecirculationPassPass2_Pass1_9_ConcLine1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2, 8, 8, FinalPermeateLine3_Pass2, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RecirculationPassPass2_Pass1_9_ConcLine1, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Width

                Dim FinalPermeateLine_1 As Single = 0

                FinalPermeateLine_1 = cc_RR3ConcLine_Pass2.Left + cc_RR3ConcLine_Pass2.Width / 2 - 1.5
                ' cc_RejectLine1_Pass2 joins the reject arrow to the horizontal run. Its length is
                ' run bottom - LastRejectConPointPass2 - 8; with run top 500, height 8 and reject
                ' point 360, that is 140.
                erdheight = cc_RecirculationPassPass2_Pass1_9_ConcLine1.Top + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Height - LastRejectConPointPass2 - 8

                cc_RejectLine1_Pass2.SetProperties(FinalPermeateLine_1, LastRejectConPointPass2, IsoValveWidth, erdheight, 8, erdheight, Color.Lime, Color.White, 1, "")
                AddControlInContainer(cc_RejectLine1_Pass2, pnl, False)

                ' Past the junction come a 60-wide piece, number 59 with stream 18, and the arrow
                ' to the header arrow's right end.
                cc_RejectLine2_1_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 60, 8, 8, 60, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RejectLine2_1_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RejectLine2_1_Pass2.Width

                n_FinalReject3_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "59")
                FinalPermeateLine1_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject3_Pass2.Height / 2 + 2

                n_FinalReject3_Pass2.Top = FinalPermeateLine1_Pass1
                n_FinalReject3_Pass2.ControlId = "059"
                n_FinalReject3_Pass2.StreamNumber = 18
                AddControlInContainer(n_FinalReject3_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject3_Pass2.Width

                Dim FinalPermeateLine2_Pass1 As Integer = 0

                FinalPermeateLine2_Pass1 = cc_RR3ConcBooster1_Pass2.Left + cc_RR3ConcBooster1_Pass2.Width

                cc_RejectLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalPermeateLine1_Pass1 + 3, 106, 12, 4, FinalPermeateLine2_Pass1 - FinalPermeateLine_Pass2, Color.Lime, Color.White, 0, "")
                cc_RejectLine2_Pass2.EndArrow = True
                AddControlInContainer(cc_RejectLine2_Pass2, pnl, False)

            Else

                ' When pass 2's reject point is at or below pass 1's, the second run is 80 wider,
                ' and number 56 follows it directly without the 60-wide piece.
                cc_pass1rejectline25_1_1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2, 8, 8, FinalPermeateLine3_Pass2, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_pass1rejectline25_1_1, pnl, False)
                FinalPermeateLine_Pass2 = cc_pass1rejectline25_1_1.Left + cc_pass1rejectline25_1_1.Width

                Dim FinalPermeateLine1_Pass1 As Integer = 0

                n_FinalReject2_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "55")
                FinalPermeateLine1_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject2_Pass2.Height / 2 + 2
                FinalPermeateLine1_Pass2 = FinalPermeateLine1_Pass1

                n_FinalReject2_Pass2.Top = FinalPermeateLine1_Pass1
                n_FinalReject2_Pass2.ControlId = "055"
                n_FinalReject2_Pass2.StreamNumber = 19
                AddControlInContainer(n_FinalReject2_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject2_Pass2.Width

                cc_RecirculationPassPass2_Pass1_9_ConcLine1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2 + 80, 8, 8, FinalPermeateLine3_Pass2 + 80, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RecirculationPassPass2_Pass1_9_ConcLine1, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Width

                Dim FinalPermeateLine_1 As Single = 0

                FinalPermeateLine_1 = cc_RR3ConcLine_Pass2.Left + cc_RR3ConcLine_Pass2.Width / 2 - 1.5
                ' Same joining-line length formula, measured against the wider second run.
                erdheight = cc_RecirculationPassPass2_Pass1_9_ConcLine1.Top + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Height - LastRejectConPointPass2 - 8

                cc_RejectLine1_Pass2.SetProperties(FinalPermeateLine_1, LastRejectConPointPass2, IsoValveWidth, erdheight, 8, erdheight, Color.Lime, Color.White, 1, "")
                AddControlInContainer(cc_RejectLine1_Pass2, pnl, False)

                n_FinalReject3_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "56")
                FinalPermeateLine1_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject3_Pass2.Height / 2 + 2

                n_FinalReject3_Pass2.Top = FinalPermeateLine1_Pass1
                n_FinalReject3_Pass2.ControlId = "056"
                n_FinalReject3_Pass2.StreamNumber = 18
                AddControlInContainer(n_FinalReject3_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject3_Pass2.Width

                Dim FinalPermeateLine2_Pass1 As Integer = 0

                FinalPermeateLine2_Pass1 = cc_RR3ConcBooster1_Pass2.Left + cc_RR3ConcBooster1_Pass2.Width

                cc_RejectLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalPermeateLine1_Pass1 + 3, 106, 12, 4, FinalPermeateLine2_Pass1 - FinalPermeateLine_Pass2, Color.Lime, Color.White, 0, "")
                cc_RejectLine2_Pass2.EndArrow = True
                AddControlInContainer(cc_RejectLine2_Pass2, pnl, False)

            End If

        ElseIf RecirculationFlow_Pass1 = 0 And RecirculationFlow_Pass2 > 0 Then

            ' Pass 2 recirculation only. It uses the same drop, 60-wide piece, number 56 and arrow
            ' as the no-recirculation layout, followed by a return line toward the recirculation
            ' number on the header.
            Dim erdheight As Integer = 0

            cc_RejectLine1_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, IsoValveWidth, 15, 8, 100, Color.Lime, Color.White, 1, "")
            AddControlInContainer(cc_RejectLine1_Pass2, pnl, False)
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_RejectLine1_Pass2.Length

            If bERDChecked = True Then
                If Pass1StageCount = 1 And refImsForm.lblERDType.Text = refImsForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDPxFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                Else
                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDTurboFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                End If

            Else
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass1 - FirstConYLocation + ERDHeightMargin
                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                End If
            End If

            Dim FinalPermeateLine3_Pass2 As Integer = (cc_RR3ConcLine_Pass2.Left - cc_PartialrejectYesconline14_1.Left - 22) / 2

            If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                Dim FinalPermeateLine1_Pass1 As Integer = 0

                ' Both halves of the If below place the same sequence, so the reject points do not
                ' change this layout.
                cc_RejectLine2_1_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 60, 8, 8, 60, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RejectLine2_1_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RejectLine2_1_Pass2.Width

                n_FinalReject3_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "56")
                FinalPermeateLine1_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject3_Pass2.Height / 2 + 2

                n_FinalReject3_Pass2.Top = FinalPermeateLine1_Pass1
                n_FinalReject3_Pass2.ControlId = "056"
                n_FinalReject3_Pass2.StreamNumber = 18
                AddControlInContainer(n_FinalReject3_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject3_Pass2.Width

                Dim FinalPermeateLine2_Pass1 As Integer = 0

                FinalPermeateLine2_Pass1 = cc_RR3ConcBooster1_Pass2.Left + cc_RR3ConcBooster1_Pass2.Width

                cc_RejectLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalPermeateLine1_Pass1 + 3, 106, 12, 4, FinalPermeateLine2_Pass1 - FinalPermeateLine_Pass2, Color.Lime, Color.White, 0, "")
                cc_RejectLine2_Pass2.EndArrow = True
                AddControlInContainer(cc_RejectLine2_Pass2, pnl, False)

            Else

                Dim FinalPermeateLine1_Pass1 As Integer = 0

                'Add FinalReject to the flow diagram
                cc_RejectLine2_1_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 60, 8, 8, 60, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RejectLine2_1_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RejectLine2_1_Pass2.Width

                n_FinalReject3_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "56")
                FinalPermeateLine1_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject3_Pass2.Height / 2 + 2

                n_FinalReject3_Pass2.Top = FinalPermeateLine1_Pass1
                n_FinalReject3_Pass2.ControlId = "056"
                n_FinalReject3_Pass2.StreamNumber = 18
                AddControlInContainer(n_FinalReject3_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject3_Pass2.Width

                Dim FinalPermeateLine2_Pass1 As Integer = 0

                FinalPermeateLine2_Pass1 = cc_RR3ConcBooster1_Pass2.Left + cc_RR3ConcBooster1_Pass2.Width

                cc_RejectLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalPermeateLine1_Pass1 + 3, 106, 12, 4, FinalPermeateLine2_Pass1 - FinalPermeateLine_Pass2, Color.Lime, Color.White, 0, "")
                cc_RejectLine2_Pass2.EndArrow = True
                AddControlInContainer(cc_RejectLine2_Pass2, pnl, False)

            End If

            ' The top of the reject arrow is kept in FinalPermeateLine1_Pass2, and the
            ' recirculation riser drawn at the end reaches down to it.
            FinalPermeateLine1_Pass2 = cc_RejectLine2_Pass2.Top

            ' The return line spans from the recirculation number to the reject arrow, plus 33.
            ' With 700 and 400 the length is 333. It starts 23 left of the number and 5 below the
            ' arrow's top, and reuses the object set as the 60-wide piece earlier in this branch.
            Dim RecirculationLine_Width As Integer = cc_RR3ConcLine_Pass2.Left - RecirculationPassPass2_Pass2.Left

            cc_RejectLine2_1_Pass2.SetProperties(RecirculationPassPass2_Pass2.Left - 23, FinalPermeateLine1_Pass2 + 5, 106, 12, 6, RecirculationLine_Width + 33, Color.Lime, Color.White, 0, "")
            AddControlInContainer(cc_RejectLine2_1_Pass2, pnl, False)

        ElseIf RecirculationFlow_Pass1 <> RejectFlow_Pass1 And RecirculationFlow_Pass2 > 0 Then

            ' Recirculation in both passes, with pass 1's differing from its reject flow. The
            ' riser height rules and run layout are the same as in the pass 1-only case.
            Dim erdheight As Integer = 0

            If bERDChecked = True Then
                If Pass1StageCount = 1 And refImsForm.lblERDType.Text = refImsForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDPxFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                Else
                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDTurboFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                End If

            Else
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass1 - FirstConYLocation + ERDHeightMargin
                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                End If
            End If

            cc_PartialrejectYesconline14_1.SetProperties(pos_Conc_2_3 - 5.5, 100, 11, erdheight, 4, erdheight, Color.Lime, Color.White, 1, "")
            cc_PartialrejectYesconline14_1.StartArrow = True
            AddControlInContainer(cc_PartialrejectYesconline14_1, pnl, False)
            FinalPermeateLine_Pass2 = cc_PartialrejectYesconline14_1.Left + 4
            FinalConcentrateLine1_Pass2 = cc_PartialrejectYesconline14_1.Top + cc_PartialrejectYesconline14_1.Height

            Dim FinalPermeateLine3_Pass2 As Integer = (cc_RR3ConcLine_Pass2.Left - cc_PartialrejectYesconline14_1.Left - 22) / 2

            ' When pass 1's reject point is lower, the two runs are equal and a 60-wide piece
            ' comes before number 59. Otherwise the second run is 80 wider and number 56 follows
            ' it directly.
            If LastRejectConPointPass1 > LastRejectConPointPass2 Then
                cc_pass1rejectline25_1_1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2, 8, 8, FinalPermeateLine3_Pass2, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_pass1rejectline25_1_1, pnl, False)

                FinalPermeateLine_Pass2 = cc_pass1rejectline25_1_1.Left + cc_pass1rejectline25_1_1.Width

                Dim FinalPermeateLine3_Pass1 As Integer = 0

                n_FinalReject2_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "56")
                FinalPermeateLine3_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject2_Pass2.Height / 2 + 2
                ' This number's y is kept so the recirculation riser at the end can reach it.
                FinalPermeateLine1_Pass2 = FinalPermeateLine3_Pass1

                n_FinalReject2_Pass2.Top = FinalPermeateLine3_Pass1
                n_FinalReject2_Pass2.ControlId = "056"
                n_FinalReject2_Pass2.StreamNumber = 19
                AddControlInContainer(n_FinalReject2_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject2_Pass2.Width

                cc_RecirculationPassPass2_Pass1_9_ConcLine1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2, 8, 8, FinalPermeateLine3_Pass2, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RecirculationPassPass2_Pass1_9_ConcLine1, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Width

                Dim FinalPermeateLine_1 As Single = 0

                FinalPermeateLine_1 = cc_RR3ConcLine_Pass2.Left + cc_RR3ConcLine_Pass2.Width / 2 - 1.5
                ' The joining line from the reject arrow stops 8 above the bottom of the second
                ' run.
                erdheight = cc_RecirculationPassPass2_Pass1_9_ConcLine1.Top + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Height - LastRejectConPointPass2 - 8

                cc_RejectLine1_Pass2.SetProperties(FinalPermeateLine_1, LastRejectConPointPass2, IsoValveWidth, erdheight, 8, erdheight, Color.Lime, Color.White, 1, "")
                AddControlInContainer(cc_RejectLine1_Pass2, pnl, False)

                cc_RejectLine2_1_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 60, 8, 8, 60, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RejectLine2_1_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RejectLine2_1_Pass2.Width

                n_FinalReject3_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "59")
                FinalPermeateLine3_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject3_Pass2.Height / 2 + 2

                n_FinalReject3_Pass2.Top = FinalPermeateLine3_Pass1
                n_FinalReject3_Pass2.ControlId = "059"
                n_FinalReject3_Pass2.StreamNumber = 18
                AddControlInContainer(n_FinalReject3_Pass2, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject3_Pass2.Width

                Dim FinalPermeateLine2_Pass1 As Integer = 0

                FinalPermeateLine2_Pass1 = cc_RR3ConcBooster1_Pass2.Left + cc_RR3ConcBooster1_Pass2.Width

                cc_RejectLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalPermeateLine3_Pass1 + 3, 106, 12, 4, FinalPermeateLine2_Pass1 - FinalPermeateLine_Pass2, Color.Lime, Color.White, 0, "")
                cc_RejectLine2_Pass2.EndArrow = True
                AddControlInContainer(cc_RejectLine2_Pass2, pnl, False)

            Else

                cc_pass1rejectline25_1_1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2, 8, 8, FinalPermeateLine3_Pass2, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_pass1rejectline25_1_1, pnl, False)

                FinalPermeateLine_Pass2 = cc_pass1rejectline25_1_1.Left + cc_pass1rejectline25_1_1.Width

                Dim FinalPermeateLine3_Pass1 As Integer = 0

                n_FinalReject2_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "55")
                FinalPermeateLine3_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject2_Pass2.Height / 2 + 2
                ' The y is saved again for the recirculation riser, as in the other sub-branch.
                FinalPermeateLine1_Pass2 = FinalPermeateLine3_Pass1

                n_FinalReject2_Pass2.Top = FinalPermeateLine3_Pass1
                n_FinalReject2_Pass2.ControlId = "055"
                n_FinalReject2_Pass2.StreamNumber = 19
                AddControlInContainer(n_FinalReject2_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject2_Pass2.Width

                cc_RecirculationPassPass2_Pass1_9_ConcLine1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2 + 80, 8, 8, FinalPermeateLine3_Pass2 + 80, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RecirculationPassPass2_Pass1_9_ConcLine1, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Width

                Dim FinalPermeateLine_1 As Single = 0

                FinalPermeateLine_1 = cc_RR3ConcLine_Pass2.Left + cc_RR3ConcLine_Pass2.Width / 2 - 1.5
                erdheight = cc_RecirculationPassPass2_Pass1_9_ConcLine1.Top + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Height - LastRejectConPointPass2 - 8

                cc_RejectLine1_Pass2.SetProperties(FinalPermeateLine_1, LastRejectConPointPass2, IsoValveWidth, erdheight, 8, erdheight, Color.Lime, Color.White, 1, "")
                AddControlInContainer(cc_RejectLine1_Pass2, pnl, False)

                n_FinalReject3_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "56")
                FinalPermeateLine3_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject3_Pass2.Height / 2 + 2

                n_FinalReject3_Pass2.Top = FinalPermeateLine3_Pass1
                n_FinalReject3_Pass2.ControlId = "056"
                n_FinalReject3_Pass2.StreamNumber = 18
                AddControlInContainer(n_FinalReject3_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject3_Pass2.Width

                Dim FinalPermeateLine2_Pass1 As Integer = 0

                FinalPermeateLine2_Pass1 = cc_RR3ConcBooster1_Pass2.Left + cc_RR3ConcBooster1_Pass2.Width

                cc_RejectLine2_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalPermeateLine3_Pass1 + 3, 106, 12, 4, FinalPermeateLine2_Pass1 - FinalPermeateLine_Pass2, Color.Lime, Color.White, 0, "")
                cc_RejectLine2_Pass2.EndArrow = True
                AddControlInContainer(cc_RejectLine2_Pass2, pnl, False)

            End If

        ElseIf RecirculationFlow_Pass1 = RejectFlow_Pass1 Then

            ' Pass 1 recirculation equals its reject flow. Only the riser, the runs and the
            ' joining line are drawn. No 60-wide piece, final reject number or arrow to the header
            ' appears, and the route ends where cc_RejectLine1_Pass2 meets the run.
            Dim erdheight As Integer = 0

            If bERDChecked = True Then

                If Pass1StageCount = 1 And refImsForm.lblERDType.Text = refImsForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDPxFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                Else
                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then
                        erdheight = ERDTurboFinalConPoint - FirstConYLocation + ERDHeightMargin
                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then
                        erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                    End If

                End If

            Else
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass1 - FirstConYLocation + ERDHeightMargin
                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then
                    erdheight = LastRejectConPointPass2 - FirstConYLocation + ERDHeightMargin
                End If
            End If

            cc_PartialrejectYesconline14_1.SetProperties(pos_Conc_2_3 - 5.5, 100, 11, erdheight, 4, erdheight, Color.Lime, Color.White, 1, "")
            cc_PartialrejectYesconline14_1.StartArrow = True
            AddControlInContainer(cc_PartialrejectYesconline14_1, pnl, False)
            FinalPermeateLine_Pass2 = cc_PartialrejectYesconline14_1.Left + 4
            FinalConcentrateLine1_Pass2 = cc_PartialrejectYesconline14_1.Top + cc_PartialrejectYesconline14_1.Height

            Dim FinalPermeateLine3_Pass2 As Integer = (cc_RR3ConcLine_Pass2.Left - cc_PartialrejectYesconline14_1.Left - 22) / 2

            If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                cc_pass1rejectline25_1_1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2, 8, 8, FinalPermeateLine3_Pass2, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_pass1rejectline25_1_1, pnl, False)

                FinalPermeateLine_Pass2 = cc_pass1rejectline25_1_1.Left + cc_pass1rejectline25_1_1.Width

                Dim FinalPermeateLine3_Pass1 As Integer = 0

                n_FinalReject2_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "55")
                ' Here the number is raised by half its height plus 1, one pixel less than in the
                ' other branches.
                FinalPermeateLine3_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject2_Pass2.Height / 2 + 1
                FinalPermeateLine1_Pass2 = FinalPermeateLine3_Pass1

                n_FinalReject2_Pass2.Top = FinalPermeateLine3_Pass1
                n_FinalReject2_Pass2.ControlId = "055"
                n_FinalReject2_Pass2.StreamNumber = 19
                AddControlInContainer(n_FinalReject2_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject2_Pass2.Width

                cc_RecirculationPassPass2_Pass1_9_ConcLine1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2, 8, 8, FinalPermeateLine3_Pass2, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RecirculationPassPass2_Pass1_9_ConcLine1, pnl, False)
                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Width

                Dim FinalPermeateLine_1 As Single = 0

                FinalPermeateLine_1 = cc_RR3ConcLine_Pass2.Left + cc_RR3ConcLine_Pass2.Width / 2 - 1.5
                ' The length uses -2 instead of -8, so the joining line reaches 6 further down
                ' than in the other layouts.
                erdheight = cc_RecirculationPassPass2_Pass1_9_ConcLine1.Top + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Height - LastRejectConPointPass2 - 2

                cc_RejectLine1_Pass2.SetProperties(FinalPermeateLine_1, LastRejectConPointPass2, IsoValveWidth, erdheight, 8, erdheight, Color.Lime, Color.White, 1, "")
                AddControlInContainer(cc_RejectLine1_Pass2, pnl, False)

            Else

                cc_pass1rejectline25_1_1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2, 8, 8, FinalPermeateLine3_Pass2, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_pass1rejectline25_1_1, pnl, False)

                FinalPermeateLine_Pass2 = cc_pass1rejectline25_1_1.Left + cc_pass1rejectline25_1_1.Width

                Dim FinalPermeateLine3_Pass1 As Integer = 0

                n_FinalReject2_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "55")
                FinalPermeateLine3_Pass1 = FinalConcentrateLine1_Pass2 - n_FinalReject2_Pass2.Height / 2 + 2
                FinalPermeateLine1_Pass2 = FinalPermeateLine3_Pass1

                n_FinalReject2_Pass2.Top = FinalPermeateLine3_Pass1
                n_FinalReject2_Pass2.ControlId = "055"
                n_FinalReject2_Pass2.StreamNumber = 19
                AddControlInContainer(n_FinalReject2_Pass2, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_FinalReject2_Pass2.Width

                ' In this sub-branch the second run is 5 wider than half the gap.
                cc_RecirculationPassPass2_Pass1_9_ConcLine1.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, FinalPermeateLine3_Pass2 + 5, 8, 8, FinalPermeateLine3_Pass2 + 5, Color.Lime, Color.White, 0, "")
                AddControlInContainer(cc_RecirculationPassPass2_Pass1_9_ConcLine1, pnl, False)

                FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Width

                Dim FinalPermeateLine_1 As Single = 0

                FinalPermeateLine_1 = cc_RR3ConcLine_Pass2.Left + cc_RR3ConcLine_Pass2.Width / 2 - 1.5
                ' Same -2 length rule as the sub-branch above.
                erdheight = cc_RecirculationPassPass2_Pass1_9_ConcLine1.Top + cc_RecirculationPassPass2_Pass1_9_ConcLine1.Height - LastRejectConPointPass2 - 2

                cc_RejectLine1_Pass2.SetProperties(FinalPermeateLine_1, LastRejectConPointPass2, IsoValveWidth, erdheight, 8, erdheight, Color.Lime, Color.White, 1, "")
                AddControlInContainer(cc_RejectLine1_Pass2, pnl, False)

            End If

        End If

        'Check to see if Permeate to cistern selected
        If refImsForm.chkPermeateToService.Checked = True Then

            ' Permeate-to-service drop. From the bottom of the first service connector, at the x
            ' saved when the header was built, come a red 30-long segment, number 44 with stream
            ' 30, and a 30-long arrow.
            FinalConcentrateLine1_Pass2 = cc_FinalPermeateToCisternLine2_Pass2.Top + cc_FinalPermeateToCisternLine2_Pass2.Height

            cc_VesselInterconnector2_Pass2.SetProperties(FinalPermeateLine_Pass1_Pass2, FinalConcentrateLine1_Pass2, 11, 30, 8, 30, Color.Red, Color.White, 1, "")
            AddControlInContainer(cc_VesselInterconnector2_Pass2, pnl, False)

            n_FinalPermeate2_Pass2.SetProperties(0, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "44")

            ' The number is centred on the segment and then shifted a further 3 left.
            FinalPermeateLine_Pass2 = cc_VesselInterconnector2_Pass2.Left + cc_VesselInterconnector2_Pass2.Width / 2 - n_FinalPermeate2_Pass2.Width / 2 - 3
            FinalConcentrateLine1_Pass2 = cc_VesselInterconnector2_Pass2.Top + cc_VesselInterconnector2_Pass2.Height
            n_FinalPermeate2_Pass2.Left = FinalPermeateLine_Pass2
            n_FinalPermeate2_Pass2.Top = FinalConcentrateLine1_Pass2
            n_FinalPermeate2_Pass2.ControlId = "044"
            n_FinalPermeate2_Pass2.StreamNumber = 30
            AddControlInContainer(n_FinalPermeate2_Pass2, pnl, False)

            FinalConcentrateLine1_Pass2 = n_FinalPermeate2_Pass2.Top + n_FinalPermeate2_Pass2.Height

            ' The arrow starts 3 left of the segment and has EndArrow set.
            cc_VesselInterconnector3_Pass2.SetProperties(cc_VesselInterconnector2_Pass2.Left - 3, FinalConcentrateLine1_Pass2, 11, 30, 4, 30, Color.Red, Color.White, 1, "")
            cc_VesselInterconnector3_Pass2.EndArrow = True
            AddControlInContainer(cc_VesselInterconnector3_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = cc_VesselInterconnector3_Pass2.Left + cc_VesselInterconnector3_Pass2.Width / 2 - 1.5
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + cc_VesselInterconnector3_Pass2.Height

        End If

        'Degasser
        If gMainForm.bflag_Degasser = True Then

            ' Degasser connector at the saved x and y 65, with StartArrow and PassNo 1. A Verdana
            ' 7 label is then placed 20 to its left at y 50. Labels are added straight to
            ' pnl.Controls, not through AddControlInContainer.
            PermeatePostTreatmentConn_1_3_1_2.SetProperties(Degasser_LeftYLocation, 65, 11, 30, 4, 30, Color.DarkRed, Color.White, 1, "")
            PermeatePostTreatmentConn_1_3_1_2.StartArrow = True
            PermeatePostTreatmentConn_1_3_1_2.PassNo = 1

            AddControlInContainer(PermeatePostTreatmentConn_1_3_1_2, pnl, False)

            Dim lbl1 As New Label
            'add degasser description
            lbl1.Font = New System.Drawing.Font("Verdana", 7, FontStyle.Regular)
            lbl1.Text = "Degasser"
            lbl1.Left = Degasser_LeftYLocation - 20
            lbl1.Top = 50
            lbl1.Visible = True
            lbl1.ForeColor = Color.DarkRed

            pnl.Controls.Add(lbl1)

        End If
        'End of Degasser

        'Add chemical dosing line to pass 2 drawing
        If bChemicalDosePass2Checked = True Then

            ' Dosing connector at the saved x and y 64, with EndArrow and PassNo 2. The label text
            ' is the selected chemical type followed by " dosing".
            cc_PreTreatmentConn2_Pass2.SetProperties(ChemDoseConnection_XY, 64, 11, 30, 4, 30, Color.DarkRed, Color.White, 1, "")
            cc_PreTreatmentConn2_Pass2.EndArrow = True
            cc_PreTreatmentConn2_Pass2.PassNo = 2

            AddControlInContainer(cc_PreTreatmentConn2_Pass2, pnl, False)

            Dim lbl1 As New Label
            'add chemical dose description
            lbl1.Font = New System.Drawing.Font("Verdana", 7, FontStyle.Regular)
            lbl1.Text = gMainForm.cmbChemType2.Text & " dosing"
            lbl1.Left = ChemDoseConnection_XY - 20
            lbl1.Top = 52
            lbl1.Visible = True
            lbl1.ForeColor = Color.DarkRed

            pnl.Controls.Add(lbl1)

        End If
        'End of chemical dosing line

        'Add recirculation
        If bConcRecirculationPass1Checked = True Then

            'Check Recirculation from pass two to be included
            If gMainForm.tbRecFlowPass2.Value > 0 And gMainForm.tbRecFlow2.Value > 0 Then

                ' Recirculation riser from y 102, 45 long, at the x saved from the header group.
                ' The two branches are identical and depend only on tbRecFlowPass2 being above
                ' zero.
                cc_RecirculationPass1_Pass2.SetProperties(RecirculationPassPass2_XY, 102, 11, 45, 4, 45, Color.Lime, Color.White, 1, "")
                cc_RecirculationPass1_Pass2.StartArrow = True
                cc_RecirculationPass1_Pass2.PassNo = 2
                AddControlInContainer(cc_RecirculationPass1_Pass2, pnl, False)

                ' Number 56 with stream 16 sits below the riser, 4 left of it.
                n_RecirculationPass1_Pass2.SetProperties(0, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "56")
                n_RecirculationPass1_Pass2.Left = cc_RecirculationPass1_Pass2.Left - 4
                n_RecirculationPass1_Pass2.Top = cc_RecirculationPass1_Pass2.Top + cc_RecirculationPass1_Pass2.Height
                n_RecirculationPass1_Pass2.ControlId = "056"
                n_RecirculationPass1_Pass2.StreamNumber = 16
                AddControlInContainer(n_RecirculationPass1_Pass2, pnl, False)

                ' The second riser runs from under the number down to FinalPermeateLine1_Pass2
                ' plus 8. With the number's bottom at 166 and that y at 500, the height is 342.
                ' The reject routing sets FinalPermeateLine1_Pass2, which is why this section must
                ' come after it.
                Dim RecirculationToPass1_Pass2_Height As Integer = FinalPermeateLine1_Pass2 - (n_RecirculationPass1_Pass2.Top + n_RecirculationPass1_Pass2.Height) + 8

                cc_RecirculationToPass1_Pass2.SetProperties(0, 0, 11, RecirculationToPass1_Pass2_Height, 4, RecirculationToPass1_Pass2_Height, Color.Lime, Color.White, 1, "")
                cc_RecirculationToPass1_Pass2.Left = n_RecirculationPass1_Pass2.Left + 6
                cc_RecirculationToPass1_Pass2.Top = n_RecirculationPass1_Pass2.Top + n_RecirculationPass1_Pass2.Height

                cc_RecirculationToPass1_Pass2.StartArrow = True
                cc_RecirculationToPass1_Pass2.PassNo = 2
                AddControlInContainer(cc_RecirculationToPass1_Pass2, pnl, False)

            Else

                If gMainForm.tbRecFlowPass2.Value > 0 Then

                    cc_RecirculationPass1_Pass2.SetProperties(RecirculationPassPass2_XY, 102, 11, 45, 4, 45, Color.Lime, Color.White, 1, "")
                    cc_RecirculationPass1_Pass2.StartArrow = True
                    cc_RecirculationPass1_Pass2.PassNo = 2

                    AddControlInContainer(cc_RecirculationPass1_Pass2, pnl, False)

                    n_RecirculationPass1_Pass2.SetProperties(0, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "56")
                    n_RecirculationPass1_Pass2.Left = cc_RecirculationPass1_Pass2.Left - 4
                    n_RecirculationPass1_Pass2.Top = cc_RecirculationPass1_Pass2.Top + cc_RecirculationPass1_Pass2.Height
                    n_RecirculationPass1_Pass2.ControlId = "056"
                    n_RecirculationPass1_Pass2.StreamNumber = 16
                    AddControlInContainer(n_RecirculationPass1_Pass2, pnl, False)

                    ' Same height rule as the branch above.
                    Dim RecirculationToPass1_Pass2_Height As Integer = FinalPermeateLine1_Pass2 - (n_RecirculationPass1_Pass2.Top + n_RecirculationPass1_Pass2.Height) + 8

                    cc_RecirculationToPass1_Pass2.SetProperties(0, 0, 11, RecirculationToPass1_Pass2_Height, 4, RecirculationToPass1_Pass2_Height, Color.Lime, Color.White, 1, "")
                    cc_RecirculationToPass1_Pass2.Left = n_RecirculationPass1_Pass2.Left + 6
                    cc_RecirculationToPass1_Pass2.Top = n_RecirculationPass1_Pass2.Top + n_RecirculationPass1_Pass2.Height
                    cc_RecirculationToPass1_Pass2.StartArrow = True
                    cc_RecirculationToPass1_Pass2.PassNo = 2
                    AddControlInContainer(cc_RecirculationToPass1_Pass2, pnl, False)

                End If

            End If

        End If
        'End of recirculation

        If bPostTreatmentNew = True Then

            ' Post-treatment connector at the saved x and y 64, flagged PostTreatment. A label
            ' above it lists the chemicals with a nonzero dose.
            cc_PermPostTreatmentConn1_2_Pass2.SetProperties(PostTreatmentPassConn_Pass2, 64, 11, 30, 4, 30, Color.DarkRed, Color.White, 1, "")
            cc_PermPostTreatmentConn1_2_Pass2.EndArrow = True
            cc_PermPostTreatmentConn1_2_Pass2.PassNo = 2
            cc_PermPostTreatmentConn1_2_Pass2.PostTreatment = True
            AddControlInContainer(cc_PermPostTreatmentConn1_2_Pass2, pnl, False)

            Dim PostTreatmentStr As String

            ' Value <> Nothing compares against the type's default value, so a chemical is listed
            ' when its value is not zero. Each listed chemical appends its name followed by ", ".
            If refImsForm.nudNaOH_1.Value <> Nothing Then
                PostTreatmentStr = "NaOH, "
            End If

            If refImsForm.nudNaHCO3_2.Value <> Nothing Then
                PostTreatmentStr = PostTreatmentStr & "NaHCO3, "
            End If

            If refImsForm.nudNa2CO3_1.Value <> Nothing Then
                PostTreatmentStr = PostTreatmentStr & "Na2CO3, "
            End If

            If refImsForm.nudCaOH2_4.Value <> Nothing Then
                PostTreatmentStr = PostTreatmentStr & "Ca(OH)2, "
            End If

            If refImsForm.nudH2SO4_5.Value <> Nothing Then
                PostTreatmentStr = PostTreatmentStr & "H2SO4, "
            End If

            If refImsForm.nudHCl_6.Value <> Nothing Then
                PostTreatmentStr = PostTreatmentStr & "HCl, "
            End If

            If refImsForm.nudCO2_7.Value <> Nothing Then
                PostTreatmentStr = PostTreatmentStr & "CO2, "
            End If

            If refImsForm.nudPTNaOCl.Value <> Nothing Then
                PostTreatmentStr = PostTreatmentStr & "NaOCl, "
            End If

            ' The last two characters are cut off: "NaOH, CO2, " becomes "NaOH, CO2".
            PostTreatmentStr = PostTreatmentStr.Substring(0, PostTreatmentStr.Length - 2)
            Dim lbl3 As New Label
            'add post treatment connector description
            lbl3.Font = New System.Drawing.Font("Verdana", 7, FontStyle.Regular)
            lbl3.Text = PostTreatmentStr
            ' The label starts 20 left of the connector's saved x, at y 40, above the dosing line.
            lbl3.Left = PostTreatmentPassConn_Pass2 - 20
            lbl3.Top = 40
            lbl3.Visible = True
            lbl3.ForeColor = Color.DarkRed

            pnl.Controls.Add(lbl3)

        End If

        If bPartialPass2Checked = True Then

            ' Partial pass 2 overlay in blue: a piece 4 left of the first partial connector, from
            ' y 70 with StartArrow; a piece at that x from y 47; a drop with EndArrow at the saved
            ' final x; and a run at y 42 with number 46 (stream 31) in the middle.
            cc_PartialPass2Conn2_Pass2.SetProperties(PermeateLine1XLocation - 4, 70, 11, 26, 4, 25, Color.Blue, Color.White, 1, "")
            cc_PartialPass2Conn2_Pass2.StartArrow = True
            AddControlInContainer(cc_PartialPass2Conn2_Pass2, pnl, False)

            cc_PartialPass2Conn1_Pass2.SetProperties(PermeateLine1XLocation, 47, 8, 27, 8, 27, Color.Blue, Color.White, 1, "")
            AddControlInContainer(cc_PartialPass2Conn1_Pass2, pnl, False)

            cc_PartialPass2FinalConn_Pass2.SetProperties(PartialPermeateFinalConn, 47, 11, 53, 4, 48, Color.Blue, Color.White, 1, "")
            cc_PartialPass2FinalConn_Pass2.EndArrow = True
            AddControlInContainer(cc_PartialPass2FinalConn_Pass2, pnl, False)

            ' Each half of the run is half the distance between the two vertical pieces, less 22
            ' for the number. For 606 and 250: 606 - 250 - 22 = 334, halved to 167.
            Dim PartialPermeateLine2_Pass2 As Integer = (cc_PartialPass2FinalConn_Pass2.Left - cc_PartialPass2Conn1_Pass2.Left - 22) / 2

            cc_PartialPass2Conn2_1_Pass2.SetProperties(cc_PartialPass2Conn1_Pass2.Left, 42, PartialPermeateLine2_Pass2, 8, 8, PartialPermeateLine2_Pass2, Color.Blue, Color.White, 0, "")
            AddControlInContainer(cc_PartialPass2Conn2_1_Pass2, pnl, False)

            FinalPermeateLine_Pass2 = cc_PartialPass2Conn2_1_Pass2.Left + cc_PartialPass2Conn2_1_Pass2.Width

            n_PartialPermeate2_Pass2.SetProperties(FinalPermeateLine_Pass2, 35, 22, 19, 1, 0, Color.Black, Color.White, 0, "46")
            n_PartialPermeate2_Pass2.ControlId = "046"
            n_PartialPermeate2_Pass2.StreamNumber = 31
            AddControlInContainer(n_PartialPermeate2_Pass2, pnl, False)
            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_PartialPermeate2_Pass2.Width

            'Adding final permeate connecter
            cc_PartialPass2FinalConn1_1_Pass2.SetProperties(FinalPermeateLine_Pass2, 42, PartialPermeateLine2_Pass2, 8, 8, PartialPermeateLine2_Pass2 + 10, Color.Blue, Color.White, 0, "")
            ' The second half gets 10 extra in its length argument.
            AddControlInContainer(cc_PartialPass2FinalConn1_1_Pass2, pnl, False)

        ElseIf bSplitPartialChecked = True Then

            ' Split partial overlay in orange, starting above pass 1 stage 1. The x is that
            ' filter's centre (P1_S1_FilterLeft plus half filt_Width), and the y is one filter
            ' height above P1_S1_FilterTop.
            FinalPermeateLine_Pass2 = P1_S1_FilterLeft + (filt_Width / 2)

            FinalConcentrateLine1_Pass2 = P1_S1_FilterTop - filter_height

            'Split Partial Permeate Pass 2
            cc_FirstPermeateGoto12Conn_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, 11, 8, 8, 40, Color.Orange, Color.White, 1, "")
            AddControlInContainer(cc_FirstPermeateGoto12Conn_Pass2, pnl, False)

            ' Drop with EndArrow at the x saved for the second-permeate final connector on the
            ' header.
            cc_SecondPermeateGoto34Conn_Pass2.SetProperties(SecondPermeateFinalConn, FinalConcentrateLine1_Pass2, 11, 26, 4, 58, Color.Orange, Color.White, 1, "")
            cc_SecondPermeateGoto34Conn_Pass2.EndArrow = True
            AddControlInContainer(cc_SecondPermeateGoto34Conn_Pass2, pnl, False)

            ' Each half of the top run is (second x - first x - 22) / 2. With 900 and 300, that is
            ' 289.
            Dim SecondPermeateLine_Pass2 As Integer = (cc_SecondPermeateGoto34Conn_Pass2.Left - cc_FirstPermeateGoto12Conn_Pass2.Left - 22) / 2

            cc_SplitPartialPass2FinalConn_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, SecondPermeateLine_Pass2, 8, 8, SecondPermeateLine_Pass2, Color.Orange, Color.White, 0, "")
            ' The run is raised above the start y by its own height, less 3.
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 - cc_SplitPartialPass2FinalConn_Pass2.Height + 3
            cc_SplitPartialPass2FinalConn_Pass2.Top = FinalConcentrateLine1_Pass2
            AddControlInContainer(cc_SplitPartialPass2FinalConn_Pass2, pnl, False)

            FinalPermeateLine_Pass2 = cc_SplitPartialPass2FinalConn_Pass2.Left + cc_SplitPartialPass2FinalConn_Pass2.Width

            n_SplitPartialPermeate2_Pass2.SetProperties(FinalPermeateLine_Pass2, 0, 22, 19, 1, 0, Color.Black, Color.White, 0, "45")
            ' Number 45 with stream 20 is centred on the run: y minus half its height plus 3.
            ' After placing it, y is moved back by the same amount so the second half lines up
            ' with the first.
            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 - n_SplitPartialPermeate2_Pass2.Height / 2 + 3
            n_SplitPartialPermeate2_Pass2.Top = FinalConcentrateLine1_Pass2
            n_SplitPartialPermeate2_Pass2.ControlId = "045"
            n_SplitPartialPermeate2_Pass2.StreamNumber = 20
            AddControlInContainer(n_SplitPartialPermeate2_Pass2, pnl, False)

            FinalPermeateLine_Pass2 = FinalPermeateLine_Pass2 + n_SplitPartialPermeate2_Pass2.Width

            FinalConcentrateLine1_Pass2 = FinalConcentrateLine1_Pass2 + n_SplitPartialPermeate2_Pass2.Height / 2 - 3

            cc_SplitPartialPass2FinalConn1_Pass2.SetProperties(FinalPermeateLine_Pass2, FinalConcentrateLine1_Pass2, SecondPermeateLine_Pass2, 8, 8, SecondPermeateLine_Pass2 + 9, Color.Orange, Color.White, 0, "")
            AddControlInContainer(cc_SplitPartialPass2FinalConn1_Pass2, pnl, False)

        End If

    End Sub

End Class
#End Region
