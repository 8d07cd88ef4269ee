Imports System.Drawing.Drawing2D
Imports DrawObjects 'Imports the namespace
Imports ImsdObjects
Imports ImsdDatabase
Imports ZenneTia

Partial Public Class frmFloatingDiagram
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws pass 2 of the flow diagram into pnlDia. Every control is placed at a running x cursor,
    ''' FinalPermeatePoint, which is then moved on by that control's Width. The order of the blocks
    ''' below is therefore the left-to-right order of the items on the top permeate line. currTop
    ''' tracks the vertical position in the same way. Fields such as LastRejectConPointPass1, the
    ''' ERD end points, pos_Conc_2_3, FirstConYLocation and P1_S1_FilterLeft/Top are read as they
    ''' stand when this runs. LastRejectConPointPass2 is written here.
    ''' </summary>
    Public Sub DrawPass2FlowDiagram()

        ' Each control is created once. Some are configured more than once further down, such as
        ' doChemHeader2, doRecPassHeader, doConnecting_S3_RCV, doReject2_panel33 and the stage-4
        ' controls reused for stages 5 and 6. A later SetProperties call on the same object
        ' replaces the position and size given earlier.
        Dim doChem_R As New Number
        Dim doPartial_S1 As New Number
        Dim doP2 As New Number
        Dim doRC_R As New Number
        Dim doChem_R2 As New Number
        Dim doFeed_R As New Number
        Dim doPerm1_S1 As New Number
        Dim doPerm1_S2 As New Number
        Dim doPerm1_S3 As New Number
        Dim doReject_R2 As New Number
        Dim doReject1_S1 As New Number
        Dim doInterPass As New Number
        Dim doPerm3_S3 As New Number
        Dim doPerm2_S4 As New Number
        Dim doPerm2_S5 As New Number
        Dim doPerm2_S6 As New Number
        Dim doPartial_S2 As New Number
        Dim doPostTreatment_S2 As New Number
        Dim doProductPass2 As New Number
        Dim doPerm2_S2 As New Number
        Dim doPerm2_S3 As New Number
        Dim doPerm_S2 As New Number
        Dim doConcRedircuation As New Number
        Dim doNVReject2 As New Number
        ' There is one filter control per pass-2 stage. Each stage block reads the Left, Width,
        ' Top and Height of the filter placed just before it to hang its reject drop. The filters
        ' must therefore be placed in stage order.
        Dim doFilter As New FilterControl
        Dim doFilter2_S2 As New FilterControl
        Dim doFilter3_S3 As New FilterControl
        Dim doFilter4_S4 As New FilterControl
        Dim doFilter5_S5 As New FilterControl
        Dim doFilter6_S6 As New FilterControl
        ' doInterPass2 is placed on the top line only when bInterPassPumpPass2 is set. Its offsets
        ' are set at the point where it is drawn.
        Dim doInterPass2 As New Pump
        ' doBoosterPump1 and doBoosterPump2 belong to stages 2 and 3. doBoosterPump3 is set again
        ' in each of the stage-4, stage-5 and stage-6 blocks.
        Dim doBoosterPump1 As New BoosterPumpNew
        Dim doBoosterPump2 As New BoosterPumpNew
        Dim doBoosterPump3 As New BoosterPumpNew
        Dim doPartial22Pass2S1Conn As New ConnectorControl
        Dim doFilterConn_X3 As New ConnectorControl
        Dim doConnecting_S1_S2_Perm As New ConnectorControl
        Dim doFilterStg2Conn1RP3 As New ConnectorControl
        Dim doFilterStg2Conn1RP2 As New ConnectorControl
        Dim doFilterStg2Conn1RP1 As New ConnectorControl
        Dim doFilter2Conn As New ConnectorControl
        Dim doFilterConn_YYRP3 As New ConnectorControl
        Dim doConnecting_S3_RCV As New ConnectorControl
        Dim doPermeate_S2_Partial As New ConnectorControl
        Dim doFilter22Pass2S1Conn As New ConnectorControl
        Dim doFilterConn_X As New ConnectorControl
        Dim doConnecting_S2_S3_Perm As New ConnectorControl
        Dim doFilterConn_Y2RP2 As New ConnectorControl
        Dim doFilterConn_Y As New ConnectorControl
        Dim doConnecting_S3_S4_Perm As New ConnectorControl
        Dim doFilterConn_YYRP2 As New ConnectorControl
        Dim doFilterConn_YRP3 As New ConnectorControl
        Dim doFilterConn_Y2RP1 As New ConnectorControl
        Dim doFeedHeader As New ConnectorControl
        Dim doFilterConn_Y3 As New ConnectorControl
        Dim doFilterConn_YRP2 As New ConnectorControl
        Dim doRejHeader As New ConnectorControl
        Dim doFilterConn_X2 As New ConnectorControl
        Dim doFilterConn_Y2 As New ConnectorControl
        Dim doFilter22Pass1Conn As New ConnectorControl
        Dim doPermeate_S3_Partial As New ConnectorControl
        Dim doPerm22Pass1S1Conn As New ConnectorControl
        Dim doConnecting_S7_Prod As New ConnectorControl
        Dim doProductToPostTreatmentPass2 As New ConnectorControl
        Dim doFilter22Pass2Conn As New ConnectorControl
        Dim doChemHeader2 As New ConnectorControl
        Dim doRecPassHeader As New ConnectorControl
        Dim doProdHeader As New ConnectorControl
        Dim doConnecting_S1_SS_Rej As New ConnectorControl
        Dim doP_SS As New ConnectorControl
        Dim doDosing_CH As New ConnectorControl
        Dim doP_SS_S2_Conn As New ConnectorControl
        Dim doP_S2_S2_Conn As New ConnectorControl
        Dim doP_S2_SS_Conn As New ConnectorControl
        Dim doRej22Pass1S1Conn As New ConnectorControl
        Dim doPartial22Pass1S1Conn As New ConnectorControl
        Dim doProductToPostTreatmentPass1 As New ConnectorControl
        Dim doBooster1PreHeader As New ConnectorControl
        Dim doChem_R2S2 As New ConnectorControl
        Dim doReject2_recirc As New ConnectorControl
        Dim doConnecting_SSNV2 As New ConnectorControl
        Dim doPostTreatment_Conn As New ConnectorControl
        Dim doDegasser_Conn As New ConnectorControl
        Dim doFilterConn_YY As New ConnectorControl
        Dim doFeedPump2 As New ConnectorControl
        Dim doFilterStg2Conn1 As New ConnectorControl
        Dim doFilterConn_YY2 As New ConnectorControl
        Dim doFeedPump3 As New ConnectorControl
        Dim doFilterStg2Conn2 As New ConnectorControl
        Dim doFilterConn_YY3 As New ConnectorControl
        Dim doFeedPump4 As New ConnectorControl
        Dim doFilterStg2Conn3 As New ConnectorControl
        ' The doReject2_panel controls form the pass-2 reject route that is drawn in the
        ' flow-branch section near the end. Several of them receive SetProperties more than once
        ' there, and the last call decides where they sit.
        Dim doReject2_panel3 As New ConnectorControl
        Dim doReject2_panel2 As New ConnectorControl
        Dim doReject2_panel4 As New ConnectorControl
        Dim doReject2_panel5 As New ConnectorControl
        Dim doConnecting_S7_RCV2 As New ConnectorControl
        Dim doReject2_panel33 As New ConnectorControl
        Dim doBooster2PreHeader As New ConnectorControl
        Dim doBooster3PreHeader As New ConnectorControl
        ' doReject_R2S3 carries the stream-19 label and doReject_R2S2 the stream-18 label in the
        ' reject section.
        Dim doReject_R2S3 As New Number
        Dim doReject_R2S2 As New Number
        ' The doSP_ connectors and the doSP3 label draw the orange split-partial line above pass
        ' 1's stage-1 filter at the end of the method.
        Dim doSP_SS As New ConnectorControl
        Dim doSP_SS_S1_Conn As New ConnectorControl
        Dim doSP_S1_S1_Conn As New ConnectorControl
        Dim doSP_S2_SS_Conn As New ConnectorControl
        Dim doReject_S8_Partial As New ConnectorControl
        Dim doPermeate_S1_Partial As New ConnectorControl
        ' doSplitPartial_S1 is used when pass 2 has one stage and doSplitPartial_S4 when it has
        ' more. Both carry stream 33.
        Dim doSP3 As New Number
        Dim doSplitPartial_S4 As New Number
        Dim doSplitPartial_S1 As New Number
        ' doRcvPermHeader, doRcvPermConn, doConnecting_Toservice, doConnecting_Resv and
        ' doRcvPermNumber make up the to-service outlet. They are drawn only when
        ' chkPermeateToService is ticked.
        Dim doRcvPermHeader As New ConnectorControl
        Dim doPerm22Pass2S6Conn As New ConnectorControl
        Dim doConnecting_Toservice As New ConnectorControl
        Dim doConnecting_Resv As New ConnectorControl
        Dim doRcvPermConn As New Number
        Dim doRcvPermNumber As New Number
        ' Pass-2 filters reuse the pass-1 filter dimensions. Every centring step below subtracts
        ' FilterHeight / 2 from a connector's mid-line or bottom edge.
        Dim FilterHeight As Integer = Pass1FilterHeight
        ' Every stage filter takes this width, so each filter's right edge is its Left plus
        ' FilterWidth. That right edge is where the next item on its row starts.
        Dim FilterWidth As Integer = Pass1FilterWidth
        ' arrLength is the 15-px length of each vertical reject segment above and below a stage's
        ' reject label.
        Dim arrLength As Integer = 15
        ' arrWdh is the 8-px line thickness: the height of each horizontal header and the width of
        ' each plain vertical segment.
        Dim arrWdh As Integer = 8
        ' The cursor starts at FinalPermeateConnector, which is set outside this method, so the
        ' pass-2 top line continues rightwards from that x.
        Dim FinalPermeatePoint As Integer = FinalPermeateConnector
        ' 95 is the top-line y used when none of the optional header blocks below runs. The
        ' stage-1 filter is then centred on it.
        Dim currTop As Integer = 95
        ' ConlineCP is the 35 px added to each reject riser depth worked out in the flow branches
        ' near the end.
        Dim ConlineCP As Single = 35
        Select Case Pass2StageCount
            Case 3

            Case 2

            Case 1

        End Select

        ' The pump flag is cleared before any stage is drawn, and this method does not set it
        ' again. Each stage's bPumpChecked test below therefore fails, and the plain 52-wide arrow
        ' joins the stages. The form keeps this False value after the method returns.
        bPumpChecked = False
        ' POS2REJ receives the top y of the stream-19 label, or of the discharge arrow in one
        ' branch. The stream-16 recirculation drop near the end uses it for its length. It stays 0
        ' if no branch sets it.
        Dim POS2REJ As Integer = 0
        ' POSPROD1, POSPROD3, POSPROD4 and POSPROD5 hold x positions on the top line where the
        ' blue, orange and dark-red drops near the end attach. Each one is set only inside the
        ' branch for its own flag.
        Dim POSPROD1 As Integer = 0
        Dim currfiltertop As Integer = 0
        ' recircconnectorline and filterconnectorline2 hold the first-placement x of the
        ' recirculation and chemical headers, less 5. The drops and labels drawn near the end use
        ' these values.
        Dim recircconnectorline As Integer = 0
        Dim filterconnectorline2 As Integer = 0
        Dim POSPROD4 As Integer = 0
        Dim POSPROD5 As Integer = 0
        Dim POSPROD3 As Integer = 0
        ' filterconnectorline holds the x of the red to-service drop, taken from the to-service
        ' header when that block runs.
        Dim filterconnectorline As Integer = 0

        ' This is the width of the permeate header leaving stage 1. The collector start for
        ' stages 3 to 6 is taken from a cursor that is already past it.
        Dim initialInterPassConnLine As Integer = 40
        ' initialconpoint and the two point-2 values are set once stage 1 is placed.
        ' permconpointS2, S3 and S4 hold the right edges of stage 2, stage 3 and the last of
        ' stages 4 to 6.
        Dim initialconpoint As Integer
        Dim permconpointS2 As Integer
        Dim permconpointS3 As Integer
        Dim permconpointS4 As Integer
        Dim initialfeedconpoint2 As Integer
        Dim initialconpoint2 As Integer
        ' Pvalue, Dvalue and NVvalue hold the rounded reject and recirculation flows that choose
        ' the reject-route branch further down.
        Dim Pvalue As Single
        Dim Dvalue As Single
        Dim NVvalue As Single

        '-----------------------------pass2-----------------------start-----------------------------------------
        'Pass 2,Stage 1 to stage 6

        If refImsFinalForm.chkPermeateToService.Checked Then

            ' The to-service block opens the pass-2 top line with a 24-wide, 8-high aqua segment
            ' at y 96. It is placed directly at the x carried over from pass 1.
            doRcvPermHeader.SetProperties(FinalPermeatePoint, 96, 24, arrWdh, arrWdh, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doRcvPermHeader, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doRcvPermHeader.Width
            ' The 22 by 19 label at y 89 spans y 89 to 108, so it straddles the segment running
            ' from y 96 to 104. Its text, ControlId and StreamNumber are each set separately.
            doRcvPermConn.SetProperties(FinalPermeatePoint, 89, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "44")
            doRcvPermConn.ControlId = "045"
            doRcvPermConn.StreamNumber = 27
            AddControlInContainer(doRcvPermConn, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doRcvPermConn.Width
            ' This is captured from the to-service header's left edge. The red to-service drop at
            ' the end is drawn 5 px left of it.
            filterconnectorline = doRcvPermHeader.Left - 5

            ' A second 24-wide segment follows the label, so the label sits between two lengths of
            ' line.
            doPerm22Pass2S6Conn.SetProperties(FinalPermeatePoint, 96, 24, arrWdh, arrWdh, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doPerm22Pass2S6Conn, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doPerm22Pass2S6Conn.Width
            ' At the end of each optional block, currTop is the bottom edge of the last top-line
            ' header placed, and the stage-1 filter is centred on that y.
            currTop = doPerm22Pass2S6Conn.Top + doPerm22Pass2S6Conn.Height

        End If


        If bPartialPass2Checked = True Then

            ' The partial take-off header is 20 wide at y 95, one pixel higher than the headers
            ' placed at y 96.
            doPartial22Pass2S1Conn.SetProperties(FinalPermeatePoint, 95, 20, arrWdh, arrWdh, 20, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doPartial22Pass2S1Conn, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doPartial22Pass2S1Conn.Width

            ' This is the left edge of the partial header. The blue partial take-off drop near the
            ' end is drawn 4 px left of this x.
            POSPROD1 = doPartial22Pass2S1Conn.Left

            ' The stream-38 label sits at y 88. It straddles the line at y 95 in the same way the
            ' labels at y 89 straddle the line at y 96.
            doPartial_S1.SetProperties(FinalPermeatePoint, 88, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "46")
            doPartial_S1.ControlId = "046"
            doPartial_S1.StreamNumber = 38
            AddControlInContainer(doPartial_S1, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doPartial_S1.Width


            ' The segment after the partial label is drawn with EndArrow off, so it ends without
            ' an arrow head.
            doPermeate_S2_Partial.SetProperties(FinalPermeatePoint, 95, 22, arrWdh, arrWdh, 22, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            doPermeate_S2_Partial.EndArrow = False
            AddControlInContainer(doPermeate_S2_Partial, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doPermeate_S2_Partial.Width
            currTop = doPermeate_S2_Partial.Top + doPermeate_S2_Partial.Height


        End If

        If bChemicalDosePass2Checked = True Then

            ' The chemical block has the same shape as the to-service block: a segment, a label,
            ' then a segment. doChemHeader2 is used for both segments.
            doChemHeader2.SetProperties(FinalPermeatePoint, 96, 24, arrWdh, arrWdh, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doChemHeader2, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doChemHeader2.Width
            ' This label and the recirculation label below use the same text, ControlId and stream
            ' number: 47, 047 and 29.
            doChem_R2.SetProperties(FinalPermeatePoint, 89, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "47")
            doChem_R2.ControlId = "047"
            doChem_R2.StreamNumber = 29
            AddControlInContainer(doChem_R2, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doChem_R2.Width
            ' This must be read here, between the two placements of doChemHeader2. The second
            ' SetProperties below moves the same header to the right of the stream-29 label, while
            ' the dosing arrow and its label near the end are drawn at this first position.
            filterconnectorline2 = doChemHeader2.Left - 5

            ' doChemHeader2 is reused for the segment after the label. After this call the object
            ' sits at the new cursor, not at the position captured above.
            doChemHeader2.SetProperties(FinalPermeatePoint, 96, 24, arrWdh, arrWdh, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            ' After being moved, doChemHeader2 is passed to AddControlInContainer a second time.
            ' The earlier call received the same object at its first position.
            AddControlInContainer(doChemHeader2, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doChemHeader2.Width
            currTop = doChemHeader2.Top + doChemHeader2.Height

        End If


        ' These pass-2 recirculation items are gated by bConcRecirculationPass1Checked, the flag
        ' also passed to pass 1, together with the pass-2 recirculation box values.
        If bConcRecirculationPass1Checked = True Then

            ' Either branch draws the same header, stream-29 label and trailing segment, so these
            ' items appear whenever the pass-2 recirculation flow is positive.
            If gMainForm.tbRecFlowPass2.Value > 0 And gMainForm.tbRecFlow2.Value > 0 Then

                ' The first doRecPassHeader placement uses literal 8s, which equal arrWdh. It is
                ' then moved by the second SetProperties below.
                doRecPassHeader.SetProperties(FinalPermeatePoint, 96, 24, 8, 8, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doRecPassHeader, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doRecPassHeader.Width
                doConcRedircuation.SetProperties(FinalPermeatePoint, 89, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "47")
                doConcRedircuation.ControlId = "047"
                doConcRedircuation.StreamNumber = 29
                AddControlInContainer(doConcRedircuation, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doConcRedircuation.Width
                ' The same ordering rule applies as for the chemical header. recircconnectorline
                ' comes from the first placement of doRecPassHeader, before it is moved, and it
                ' positions the recirculation drop and stream-16 label drawn near the end.
                recircconnectorline = doRecPassHeader.Left - 5

                doRecPassHeader.SetProperties(FinalPermeatePoint, 96, 24, arrWdh, arrWdh, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doRecPassHeader, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doRecPassHeader.Width
                currTop = doRecPassHeader.Top + doRecPassHeader.Height

            ElseIf gMainForm.tbRecFlowPass2.Value > 0 Then

                doRecPassHeader.SetProperties(FinalPermeatePoint, 96, 24, arrWdh, arrWdh, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doRecPassHeader, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doRecPassHeader.Width
                doConcRedircuation.SetProperties(FinalPermeatePoint, 89, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "47")
                doConcRedircuation.ControlId = "047"
                doConcRedircuation.StreamNumber = 29
                AddControlInContainer(doConcRedircuation, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doConcRedircuation.Width
                recircconnectorline = doRecPassHeader.Left - 5

                doRecPassHeader.SetProperties(FinalPermeatePoint, 96, 24, arrWdh, arrWdh, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doRecPassHeader, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doRecPassHeader.Width
                currTop = doRecPassHeader.Top + doRecPassHeader.Height

            End If
        End If


        ' This block adds the interpass pump, a 13-wide header, the stream-8 label and the arrow
        ' into stage 1, all on the top line ahead of the first filter.
        If bInterPassPumpPass2 = True Then

            ' The interpass pump is 30 px square at y 83. Its middle at y 98 therefore sits close
            ' to the top line.
            doInterPass2.SetProperties(FinalPermeatePoint, 83, 30, 30, 2, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            ' The pump gets offsets of 6 on each side and 15, half its 30-px size, for its feed,
            ' permeate and reject lines before it is added.
            doInterPass2.xOffsetLeft = 6
            doInterPass2.PermeateYOffset = 15
            doInterPass2.RejectXOffset = 15
            doInterPass2.PermeateCenter = True
            doInterPass2.RejectCenter = True
            doInterPass2.xOffsetRight = 6
            doInterPass2.yOffsetTop = 6
            doInterPass2.yOffsetBottom = 6
            doInterPass2.FeedLineYOffset = 15
            doInterPass2.FeedLineCenter = True
            AddControlInContainer(doInterPass2, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doInterPass2.Width

            ' A 13-wide header carries the line from the pump to the stream-8 label.
            doFilter22Pass2Conn.SetProperties(FinalPermeatePoint, 96, 13, arrWdh, arrWdh, 13, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doFilter22Pass2Conn, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doFilter22Pass2Conn.Width

            ' The stream-8 label reads 48 with ControlId 048 and sits at y 89 like the other
            ' top-line labels.
            doFeed_R.SetProperties(FinalPermeatePoint, 89, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "48")
            doFeed_R.ControlId = "048"
            doFeed_R.StreamNumber = 8
            AddControlInContainer(doFeed_R, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doFeed_R.Width

            ' This arrow feeds the stage-1 filter, and its bottom edge becomes the y the filter is
            ' centred on.
            doFilter22Pass2S1Conn.SetProperties(FinalPermeatePoint, 91, 20, 12, 4, 20, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            ' EndArrow is turned on so that this segment ends in an arrow head pointing into the
            ' stage-1 filter.
            doFilter22Pass2S1Conn.EndArrow = True
            AddControlInContainer(doFilter22Pass2S1Conn, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doFilter22Pass2S1Conn.Width
            currTop = doFilter22Pass2S1Conn.Top + doFilter22Pass2S1Conn.Height
        End If

        ' Top is given as 0 here and replaced two lines below once the centring y is known.
        doFilter.SetProperties(FinalPermeatePoint, 0, FilterWidth, FilterHeight, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
        ' This centres the filter on the bottom edge of the last header placed. FilterHeight / 2
        ' is floating-point division, and assigning to Integer rounds halves to the even value.
        ' For example, currTop 103 and FilterHeight 61 give 103 - 30.5 = 72.5, which is stored as
        ' 72.
        currTop = currTop - FilterHeight / 2
        doFilter.Top = currTop
        ' The filter is tagged with pass 2 and stage 1. Every stage filter below gets its own
        ' PassNo and StageNo in the same way.
        doFilter.PassNo = 2
        doFilter.StageNo = 1
        AddControlInContainer(doFilter, pnlDia, False)

        ' The cursor now sits at the stage-1 filter's right edge, where stage 1's permeate header
        ' begins.
        FinalPermeatePoint = FinalPermeatePoint + doFilter.Width

        ' This is the permeate header leaving stage 1, initialInterPassConnLine (40) wide on the
        ' top line.
        doFilter2Conn.SetProperties(FinalPermeatePoint, 95, initialInterPassConnLine, 8, 8, initialInterPassConnLine, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
        AddControlInContainer(doFilter2Conn, pnlDia, False)
        FinalPermeatePoint = FinalPermeatePoint + doFilter2Conn.Width

        ' With one stage, the partial, split-partial and post-treatment items follow stage 1's
        ' header directly. With more stages, the same items are drawn after the collector line
        ' instead, in the Pass2StageCount <> 1 block. Partial takes precedence over split-partial
        ' when both flags are set.
        If Pass2StageCount = 1 Then

            ' With a single stage, the partial label follows stage 1's header at once. It reads 63
            ' and carries stream 32.
            If bPartialPass2Checked Then

                'Partial 
                doPartial_S2.SetProperties(FinalPermeatePoint, 88, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "63")
                doPartial_S2.ControlId = "063"
                doPartial_S2.StreamNumber = 32
                AddControlInContainer(doPartial_S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doPartial_S2.Width

                ' The 22-wide segment after the label is the one whose centre POSPROD4 records for
                ' the blue rejoin drop.
                doPermeate_S3_Partial.SetProperties(FinalPermeatePoint, 95, 22, arrWdh, arrWdh, 22, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doPermeate_S3_Partial, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doPermeate_S3_Partial.Width

                ' This gives the header's mid-point less 5, so the 11-wide blue drop lands near
                ' its centre. For example, Left 500 and Width 22 give 500 + 11 - 5 = 506, rounded
                ' on assignment if Width is odd.
                POSPROD4 = doPermeate_S3_Partial.Left + (doPermeate_S3_Partial.Width / 2) - 5

            ElseIf bSplitPartialChecked Then

                ' Split-partial uses stream 33 and keeps the label text 63 and ControlId 063.
                doSplitPartial_S1.SetProperties(FinalPermeatePoint, 88, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "63")
                doSplitPartial_S1.ControlId = "063"
                doSplitPartial_S1.StreamNumber = 33
                AddControlInContainer(doSplitPartial_S1, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doSplitPartial_S1.Width

                doPermeate_S1_Partial.SetProperties(FinalPermeatePoint, 95, 22, arrWdh, arrWdh, 22, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doPermeate_S1_Partial, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doPermeate_S1_Partial.Width

                ' POSPROD3 follows the same centre-minus-5 rule as POSPROD4, applied to the
                ' split-partial segment. The orange drop near the end uses it.
                POSPROD3 = doPermeate_S1_Partial.Left + (doPermeate_S1_Partial.Width / 2) - 5

            End If

            'Post Treatment 
            If bPostTreatmentNew Then

                ' The post-treatment label follows whichever partial item was drawn. If neither
                ' was drawn, it follows stage 1's header.
                doPostTreatment_S2.SetProperties(FinalPermeatePoint, 88, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "64")
                doPostTreatment_S2.ControlId = "064"
                doPostTreatment_S2.StreamNumber = 34
                AddControlInContainer(doPostTreatment_S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doPostTreatment_S2.Width

                ' The product-to-post-treatment segment is 27 wide, 5 px wider than the partial
                ' segments.
                doProductToPostTreatmentPass2.SetProperties(FinalPermeatePoint, 95, 27, arrWdh, arrWdh, 27, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doProductToPostTreatmentPass2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doProductToPostTreatmentPass2.Width

                ' For example, Left 560 and Width 27 give 560 + 13.5 - 5 = 568.5. Integer
                ' assignment rounds halves to even, so 568 is stored.
                POSPROD5 = doProductToPostTreatmentPass2.Left + (doProductToPostTreatmentPass2.Width / 2) - 5

            End If
        End If


        ' initialconpoint is the cursor just after the stage-1 block on the top line.
        ' initialfeedconpoint2 and initialconpoint2 hold the bottom centre of the filter drawn
        ' last. Each stage block below overwrites them, so once all blocks have run they point at
        ' the last stage, where the reject header is attached.
        initialconpoint = FinalPermeatePoint
        ' For example, a filter Left of 200 and Width 61 give 200 + 30.5 = 230.5, which is stored
        ' as 230 because halves round to even.
        initialfeedconpoint2 = doFilter.Left + doFilter.Width / 2
        initialconpoint2 = doFilter.Top + doFilter.Height
        'start the elbow towards with three stage

        If Pass2StageCount > 1 Then

            ' Stage-1 reject leaves from the bottom centre of the filter. It runs as a vertical
            ' segment, the stream-49 label, a second vertical, and then an arrow turning right
            ' into the next filter.
            Dim filterconnectortopXLeft As Integer = doFilter.Left + doFilter.Width / 2
            ' currTop restarts at the stage-1 filter's bottom edge, leaving the top-line y behind
            ' for the stage chain.
            currTop = doFilter.Top + doFilter.Height

            ' The first 15-px reject vertical has its left edge, not its centre, at the filter's
            ' mid-x.
            doFilterConn_X.SetProperties(filterconnectortopXLeft, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_X, pnlDia, False)

            ' The label is created at 0,0 so its Width is known, then it is centred on the
            ' vertical. For example, connector Left 300, Width 8 and label Width 22 give 300 + 4 -
            ' 11 = 293.
            doPerm1_S1.SetProperties(0, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "49")
            FinalPermeatePoint = doFilterConn_X.Left + doFilterConn_X.Width / 2 - doPerm1_S1.Width / 2
            ' The label's top is set to the vertical's bottom edge, so the line and the label
            ' touch with no gap.
            currTop = doFilterConn_X.Top + doFilterConn_X.Height
            doPerm1_S1.Left = FinalPermeatePoint
            doPerm1_S1.Top = currTop
            doPerm1_S1.ControlId = "049"
            doPerm1_S1.PassNo = 2
            doPerm1_S1.StageNo = 1
            ' Reject is set on this label, and it is tagged as pass 2, stage 1. The labels below
            ' set Feed or Permeate in the same way.
            doPerm1_S1.Reject = True
            AddControlInContainer(doPerm1_S1, pnlDia, False)

            currTop = doPerm1_S1.Top + doPerm1_S1.Height
            ' The second vertical reuses doFilterConn_X.Left, so the reject segments line up above
            ' and below the label.
            doFilterConn_Y.SetProperties(doFilterConn_X.Left, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_Y, pnlDia, False)
            currTop = doFilterConn_Y.Top + doFilterConn_Y.Height
            ' perslineYP1 is still 0 when it is passed as the riser's length below. It is then
            ' recomputed from the riser's actual Top.
            Dim perslineYP1 As Integer = 0
            ' bPumpChecked was cleared near the start, so this test fails and the outer Else draws
            ' the plain arrow.
            If bPumpChecked = True Then
                ' The booster is drawn only if this stage's BoosterTurboPressure, read in the unit
                ' shown by lblBoosterPreUnit1, is above zero. Otherwise the inner Else draws the
                ' same plain arrow.
                If m_Design.Passes(1).StagesList(1).BoosterTurboPressure.ValueInUnits(refImsFinalForm.lblBoosterPreUnit1.Text) > 0 Then

                    ' The pump is first placed at x 0 so that its Width is known. It is then
                    ' centred on the vertical.
                    doBoosterPump1.SetProperties(0, currTop, 30, 30, 2, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    FinalPermeatePoint = doFilterConn_Y.Left + doFilterConn_Y.Width / 2 - doBoosterPump1.Width / 2
                    doBoosterPump1.Left = FinalPermeatePoint
                    doBoosterPump1.xOffsetLeft = 6
                    doBoosterPump1.xOffsetRight = 6
                    doBoosterPump1.yOffsetTop = 6
                    doBoosterPump1.yOffsetBottom = 6
                    AddControlInContainer(doBoosterPump1, pnlDia, False)

                    ' The cursor moves to the pump's mid-x less 1. A 10-px vertical drops from
                    ' there, followed by a 24-wide horizontal that leads to the stream-50 label.
                    FinalPermeatePoint = FinalPermeatePoint + doBoosterPump1.Width / 2 - 1
                    currTop = doBoosterPump1.Top + doBoosterPump1.Height

                    doFilterConn_YY.SetProperties(FinalPermeatePoint, currTop, 8, 10, 8, 10, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    AddControlInContainer(doFilterConn_YY, pnlDia, False)
                    currTop = currTop + doFilterConn_YY.Height
                    doFeedPump2.SetProperties(FinalPermeatePoint, currTop, 24, 8, 8, 24, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    AddControlInContainer(doFeedPump2, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFeedPump2.Width

                    doPerm2_S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "50")
                    ' This centres the 19-high label on the horizontal, plus 2 px. For example,
                    ' currTop 400 gives 400 - 9.5 + 2 = 392.5, which is stored as 392.
                    currTop = currTop - doPerm2_S2.Height / 2 + 2
                    doPerm2_S2.Top = currTop
                    doPerm2_S2.ControlId = "050"
                    doPerm2_S2.PassNo = 2
                    doPerm2_S2.StageNo = 2
                    ' Feed and InterstagePump are set on this label, and StageNo is 2, the stage
                    ' it feeds.
                    doPerm2_S2.Feed = True
                    doPerm2_S2.InterstagePump = True
                    AddControlInContainer(doPerm2_S2, pnlDia, False)

                    FinalPermeatePoint = FinalPermeatePoint + doPerm2_S2.Width
                    ' The 29-wide arrow starts 3 px below the label's top. Its mid-line gives the
                    ' next filter's top.
                    doFilterStg2Conn1.SetProperties(FinalPermeatePoint, currTop + 3, 29, 12, 4, 29, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doFilterStg2Conn1.EndArrow = True
                    AddControlInContainer(doFilterStg2Conn1, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFilterStg2Conn1.Width
                    ' For example, arrow Top 395, Height 12 and FilterHeight 60 give 395 + 6 - 30
                    ' = 371.
                    currTop = doFilterStg2Conn1.Top + doFilterStg2Conn1.Height / 2 - FilterHeight / 2
                Else
                    ' The arrow starts at the vertical's left edge, so the next filter begins
                    ' where the arrow ends, at doFilterConn_X.Left plus the arrow's Width.
                    doConnecting_S1_S2_Perm.SetProperties(doFilterConn_Y.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doConnecting_S1_S2_Perm.EndArrow = True
                    AddControlInContainer(doConnecting_S1_S2_Perm, pnlDia, False)
                    FinalPermeatePoint = doFilterConn_X.Left + doConnecting_S1_S2_Perm.Width
                    ' This centres the next filter on the arrow's mid-line. For example, arrow Top
                    ' 296 and Height 12 give a mid-line of 302, and with FilterHeight 60 the
                    ' filter top is 272.
                    currTop = doConnecting_S1_S2_Perm.Top + doConnecting_S1_S2_Perm.Height / 2 - FilterHeight / 2
                End If
            Else
                ' With pumps off, this draws the same 52-wide arrow as the inner Else, starting 4
                ' px above the second vertical's bottom.
                doConnecting_S1_S2_Perm.SetProperties(doFilterConn_Y.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S1_S2_Perm.EndArrow = True
                AddControlInContainer(doConnecting_S1_S2_Perm, pnlDia, False)
                FinalPermeatePoint = doFilterConn_X.Left + doConnecting_S1_S2_Perm.Width
                currTop = doConnecting_S1_S2_Perm.Top + doConnecting_S1_S2_Perm.Height / 2 - FilterHeight / 2
            End If


            ' Stage 2's filter starts where the arrow ends, at the top worked out from the arrow's
            ' mid-line.
            doFilter2_S2.SetProperties(FinalPermeatePoint, currTop, FilterWidth, FilterHeight, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            doFilter2_S2.PassNo = 2
            doFilter2_S2.StageNo = 2
            AddControlInContainer(doFilter2_S2, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doFilter2_S2.Width

            ' currTop moves to the vertical centre of stage 2, where its permeate elbow leaves the
            ' right edge.
            currTop = currTop + doFilter2_S2.Height / 2

            ' This is the right edge of stage 2, where the permeate stub starts.
            permconpointS2 = FinalPermeatePoint
            initialfeedconpoint2 = doFilter2_S2.Left + doFilter2_S2.Width / 2
            initialconpoint2 = doFilter2_S2.Top + doFilter2_S2.Height

            ' The cursor jumps back to the top line just after stage 1's permeate header. This
            ' puts the stream-60 label on the top line rather than beside stage 2.
            FinalPermeatePoint = doFilter2Conn.Left + doFilter2Conn.Width
            ' The stream-60 label is tagged as stage-1 permeate, although it is placed after stage
            ' 2 has been drawn.
            doPerm3_S3.SetProperties(FinalPermeatePoint, 88, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "60")
            doPerm3_S3.ControlId = "060"
            doPerm3_S3.PassNo = 2
            doPerm3_S3.StageNo = 1
            doPerm3_S3.Permeate = True
            AddControlInContainer(doPerm3_S3, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doPerm3_S3.Width

            'Perm Pass 2 Elbow
            doFilterConn_Y2RP1.SetProperties(permconpointS2, currTop, 19, 8, 8, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doFilterConn_Y2RP1, pnlDia, False)
            ' The stub placed just above is 19 wide and leaves stage 2's right edge at its
            ' vertical centre. The riser's x is the stub's right end.
            FinalPermeatePoint = permconpointS2 + doFilterConn_Y2RP1.Width
            ' The riser is placed at top 141 first, and its length is then recomputed from its
            ' real Top: stub bottom - 3 - riser top. For example, stub Top 240 and Height 8 give
            ' 240 + 8 - 3 - 141 = 104, so the riser overlaps the stub by 3 px.
            doFilterConn_Y2RP2.SetProperties(FinalPermeatePoint, 141, 8, 28, 8, perslineYP1, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            perslineYP1 = doFilterConn_Y2RP1.Top + doFilterConn_Y2RP1.Height - 3 - doFilterConn_Y2RP2.Top
            doFilterConn_Y2RP2.Length = perslineYP1
            AddControlInContainer(doFilterConn_Y2RP2, pnlDia, False)

            ' This is the stream-61 label for stage 2's permeate, at y 122 and centred on the
            ' riser like the reject labels.
            doPerm2_S4.SetProperties(0, 122, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "61")
            FinalPermeatePoint = doFilterConn_Y2RP2.Left + doFilterConn_Y2RP2.Width / 2 - doPerm2_S4.Width / 2
            doPerm2_S4.Left = FinalPermeatePoint
            doPerm2_S4.ControlId = "061"
            doPerm2_S4.PassNo = 2
            doPerm2_S4.StageNo = 2
            doPerm2_S4.Permeate = True
            AddControlInContainer(doPerm2_S4, pnlDia, False)

            ' This upward arrow, starting at y 100, joins the riser to the top permeate line.
            doFilterStg2Conn1RP1.SetProperties(doFilterConn_Y2RP2.Left, 100, 11, 22, 4, 22, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doFilterStg2Conn1RP1.StartArrow = True
            AddControlInContainer(doFilterStg2Conn1RP1, pnlDia, False)

            ' The cursor returns to the right end of the stream-60 label, which is where the
            ' collector line starts.
            FinalPermeatePoint = doPerm3_S3.Left + doPerm3_S3.Width
            Dim POST2_S1_Perm As Integer = 0
            ' The collector line runs from the end of the stream-60 label to 40 px past the riser
            ' arrow's right edge. For example, riser Left 600, Width 11 and a start of 350 give
            ' 600 + 11 - 350 + 40 = 301.
            POST2_S1_Perm = doFilterStg2Conn1RP1.Left + doFilterStg2Conn1RP1.Width - FinalPermeatePoint + 40
            doConnecting_S3_RCV.SetProperties(FinalPermeatePoint, 95, POST2_S1_Perm, 8, 8, POST2_S1_Perm, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doConnecting_S3_RCV, pnlDia, False)
            ' The cursor ends at the collector's right end. The later stage blocks and the partial
            ' section read the collector's position from the control again rather than from this
            ' cursor.
            FinalPermeatePoint = FinalPermeatePoint + doConnecting_S3_RCV.Width

        End If


        ' Stage 3 repeats the stage-2 pattern, hanging from stage 2's bottom centre.
        If Pass2StageCount > 2 Then

            ' Stage 3 hangs from stage 2's bottom centre, with the vertical's left edge at that
            ' mid-x.
            Dim filterconnectortopXPerm As Integer = doFilter2_S2.Left + doFilter2_S2.Width / 2
            currTop = doFilter2_S2.Top + doFilter2_S2.Height

            doFilterConn_X2.SetProperties(filterconnectortopXPerm, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_X2, pnlDia, False)
            ' Here currTop advances by the vertical's Height directly, which gives the same y as
            ' re-reading its Top.
            currTop = currTop + doFilterConn_X2.Height

            ' The stage-2 reject label reads 51 with ControlId 051.
            doPerm1_S2.SetProperties(0, currTop, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "51")
            FinalPermeatePoint = doFilterConn_X2.Left + doFilterConn_X2.Width / 2 - doPerm1_S2.Width / 2
            doPerm1_S2.Left = FinalPermeatePoint
            doPerm1_S2.ControlId = "051"
            doPerm1_S2.PassNo = 2
            doPerm1_S2.StageNo = 2
            doPerm1_S2.Reject = True
            AddControlInContainer(doPerm1_S2, pnlDia, False)

            currTop = currTop + doPerm1_S2.Height
            doFilterConn_Y2.SetProperties(doFilterConn_X2.Left, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_Y2, pnlDia, False)
            currTop = doFilterConn_Y2.Top + doFilterConn_Y2.Height
            Dim perslineYY1 As Integer = 0
            If bPumpChecked = True Then
                ' This stage's booster test reads StagesList(2).
                If m_Design.Passes(1).StagesList(2).BoosterTurboPressure.ValueInUnits(refImsFinalForm.lblBoosterPreUnit1.Text) > 0 Then
                    doBoosterPump2.SetProperties(0, currTop, 30, 30, 2, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    FinalPermeatePoint = doFilterConn_Y2.Left + doFilterConn_Y2.Width / 2 - doBoosterPump2.Width / 2
                    doBoosterPump2.Left = FinalPermeatePoint
                    doBoosterPump2.xOffsetLeft = 6
                    doBoosterPump2.xOffsetRight = 6
                    doBoosterPump2.yOffsetTop = 6
                    doBoosterPump2.yOffsetBottom = 6
                    AddControlInContainer(doBoosterPump2, pnlDia, False)

                    FinalPermeatePoint = FinalPermeatePoint + doBoosterPump2.Width / 2 - 1
                    currTop = doBoosterPump2.Top + doBoosterPump2.Height

                    doFilterConn_YY2.SetProperties(FinalPermeatePoint, currTop, 8, 10, 8, 10, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    AddControlInContainer(doFilterConn_YY2, pnlDia, False)

                    currTop = currTop + doFilterConn_YY2.Height
                    doFeedPump3.SetProperties(FinalPermeatePoint, currTop, 24, 8, 8, 24, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    AddControlInContainer(doFeedPump3, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFeedPump3.Width


                    doPerm2_S3.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "52")
                    currTop = currTop - doPerm2_S3.Height / 2 + 2
                    doPerm2_S3.Top = currTop
                    doPerm2_S3.ControlId = "052"
                    doPerm2_S3.PassNo = 2
                    doPerm2_S3.StageNo = 3
                    doPerm2_S3.Feed = True
                    doPerm2_S3.InterstagePump = True
                    AddControlInContainer(doPerm2_S3, pnlDia, False)

                    FinalPermeatePoint = FinalPermeatePoint + doPerm2_S3.Width
                    doFilterStg2Conn2.SetProperties(FinalPermeatePoint, currTop + 3, 29, 12, 4, 29, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doFilterStg2Conn2.EndArrow = True
                    AddControlInContainer(doFilterStg2Conn2, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFilterStg2Conn2.Width
                    currTop = doFilterStg2Conn2.Top + doFilterStg2Conn2.Height / 2 - FilterHeight / 2
                Else
                    doConnecting_S2_S3_Perm.SetProperties(doFilterConn_X2.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doConnecting_S2_S3_Perm.EndArrow = True
                    AddControlInContainer(doConnecting_S2_S3_Perm, pnlDia, False)
                    FinalPermeatePoint = doFilterConn_X2.Left + doConnecting_S2_S3_Perm.Width
                    currTop = doConnecting_S2_S3_Perm.Top + doConnecting_S2_S3_Perm.Height / 2 - FilterHeight / 2
                End If
            Else
                doConnecting_S2_S3_Perm.SetProperties(doFilterConn_X2.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S2_S3_Perm.EndArrow = True
                AddControlInContainer(doConnecting_S2_S3_Perm, pnlDia, False)
                FinalPermeatePoint = doFilterConn_X2.Left + doConnecting_S2_S3_Perm.Width
                currTop = doConnecting_S2_S3_Perm.Top + doConnecting_S2_S3_Perm.Height / 2 - FilterHeight / 2
            End If


            ' Stage 3's filter is placed at the arrow's end and centred on the arrow's mid-line,
            ' as stage 2's was.
            doFilter3_S3.SetProperties(FinalPermeatePoint, currTop, FilterWidth, FilterHeight, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            doFilter3_S3.PassNo = 2
            doFilter3_S3.StageNo = 3
            AddControlInContainer(doFilter3_S3, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doFilter3_S3.Width
            currTop = currTop + doFilter3_S3.Height / 2
            ' permconpointS3 is stage 3's right edge, where its permeate stub starts.
            permconpointS3 = FinalPermeatePoint
            initialfeedconpoint2 = doFilter3_S3.Left + doFilter3_S3.Width / 2
            initialconpoint2 = doFilter3_S3.Top + doFilter3_S3.Height

            ' Stage 3's stub is 19 wide like stage 2's, so its riser sits 19 px right of the
            ' filter.
            doFilterConn_YRP2.SetProperties(permconpointS3, currTop, 19, 8, 8, 24, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doFilterConn_YRP2, pnlDia, False)
            FinalPermeatePoint = permconpointS3 + doFilterConn_YRP2.Width
            ' This follows the same riser rule as stage 2, with the riser starting at y 140.
            doFilterConn_YYRP2.SetProperties(FinalPermeatePoint, 140, 8, 101, 8, 0, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            perslineYY1 = doFilterConn_YRP2.Top + doFilterConn_YRP2.Height - 3 - doFilterConn_YYRP2.Top
            doFilterConn_YYRP2.Length = perslineYY1
            AddControlInContainer(doFilterConn_YYRP2, pnlDia, False)

            ' The stream-62 label sits at y 121, one pixel above stage 2's stream-61 label.
            doPerm2_S5.SetProperties(0, 121, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "62")
            FinalPermeatePoint = doFilterConn_YYRP2.Left + doFilterConn_YYRP2.Width / 2 - doPerm2_S5.Width / 2
            doPerm2_S5.Left = FinalPermeatePoint
            doPerm2_S5.ControlId = "062"
            doPerm2_S5.PassNo = 2
            doPerm2_S5.StageNo = 3
            doPerm2_S5.Permeate = True
            AddControlInContainer(doPerm2_S5, pnlDia, False)

            ' Stage 3's upward arrow is 21 long from the same y 100, one pixel shorter than stage
            ' 2's.
            doFilterStg2Conn1RP2.SetProperties(doFilterConn_YYRP2.Left, 100, 11, 21, 4, 21, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doFilterStg2Conn1RP2.StartArrow = True
            AddControlInContainer(doFilterStg2Conn1RP2, pnlDia, False)

            ' The collector line's start is recomputed from initialconpoint for each added stage,
            ' and doConnecting_S3_RCV is set again so its length reaches the newest stage's
            ' permeate riser. The last stage block to run decides its final extent.
            FinalPermeatePoint = initialconpoint + doPerm3_S3.Width
            Dim POST2_S2_Perm As Integer = 0
            ' For example, riser Left 760, Width 11 and a start of 350 give 760 + 11 - 350 + 40 =
            ' 461. This is longer than stage 2's collector, so the line reaches the new riser.
            POST2_S2_Perm = doFilterStg2Conn1RP2.Left + doFilterStg2Conn1RP2.Width - FinalPermeatePoint + 40
            doConnecting_S3_RCV.SetProperties(FinalPermeatePoint, 95, POST2_S2_Perm, 8, 8, POST2_S2_Perm, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doConnecting_S3_RCV, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doConnecting_S3_RCV.Width


        End If
        ' Stages 4, 5 and 6 share one set of controls: doFilterConn_X3, doPerm1_S3,
        ' doFilterConn_Y3, doConnecting_S3_S4_Perm, doFilterConn_YRP3, doFilterConn_YYRP3,
        ' doPerm2_S6 and doFilterStg2Conn1RP3. Each later block sets them again with its own
        ' StageNo and reads the filter placed by the block before, so these blocks must run in
        ' stage order.
        If Pass2StageCount > 3 Then

            ' Stage 4 hangs from stage 3's bottom centre.
            Dim filterconnectortopXPerm As Integer = doFilter3_S3.Left + doFilter3_S3.Width / 2
            currTop = doFilter3_S3.Top + doFilter3_S3.Height
            doFilterConn_X3.SetProperties(filterconnectortopXPerm, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_X3, pnlDia, False)
            currTop = currTop + doFilterConn_X3.Height

            ' The reject label for stages 4, 5 and 6 is the same doPerm1_S3 object with text 53.
            ' StageNo is the only value that changes between these blocks.
            doPerm1_S3.SetProperties(0, currTop, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "53")
            FinalPermeatePoint = doFilterConn_X3.Left + doFilterConn_X3.Width / 2 - doPerm1_S3.Width / 2
            doPerm1_S3.Left = FinalPermeatePoint
            doPerm1_S3.ControlId = "053"
            doPerm1_S3.PassNo = 2
            doPerm1_S3.StageNo = 3
            doPerm1_S3.Reject = True
            AddControlInContainer(doPerm1_S3, pnlDia, False)


            currTop = currTop + doPerm1_S3.Height
            doFilterConn_Y3.SetProperties(doFilterConn_X3.Left, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_Y3, pnlDia, False)
            currTop = doFilterConn_Y3.Top + doFilterConn_Y3.Height
            Dim perslineYY2 As Integer = 0
            If bPumpChecked = True Then
                ' This stage's booster test reads StagesList(3).
                If m_Design.Passes(1).StagesList(3).BoosterTurboPressure.ValueInUnits(refImsFinalForm.lblBoosterPreUnit1.Text) > 0 Then
                    ' doBoosterPump3 is set again by the stage-5 and stage-6 blocks, so only the
                    ' last call's position stays on it.
                    doBoosterPump3.SetProperties(0, currTop, 30, 30, 2, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    FinalPermeatePoint = doFilterConn_Y3.Left + doFilterConn_Y3.Width / 2 - doBoosterPump3.Width / 2
                    doBoosterPump3.Left = FinalPermeatePoint
                    doBoosterPump3.xOffsetLeft = 6
                    doBoosterPump3.xOffsetRight = 6
                    doBoosterPump3.yOffsetTop = 6
                    doBoosterPump3.yOffsetBottom = 6
                    AddControlInContainer(doBoosterPump3, pnlDia, False)

                    FinalPermeatePoint = FinalPermeatePoint + doBoosterPump3.Width / 2 - 1
                    currTop = doBoosterPump3.Top + doBoosterPump3.Height

                    doFilterConn_YY3.SetProperties(FinalPermeatePoint, currTop, 8, 10, 8, 10, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    AddControlInContainer(doFilterConn_YY3, pnlDia, False)

                    currTop = currTop + doFilterConn_YY3.Height
                    doFeedPump4.SetProperties(FinalPermeatePoint, currTop, 24, 8, 8, 24, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    AddControlInContainer(doFeedPump4, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFeedPump4.Width

                    ' The pumped-feed label reads 54 here and in the stage-5 and stage-6 blocks.
                    doPerm_S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "54")
                    currTop = currTop - doPerm_S2.Height / 2 + 2
                    doPerm_S2.Top = currTop
                    doPerm_S2.ControlId = "054"
                    doPerm_S2.PassNo = 2
                    doPerm_S2.StageNo = 4
                    doPerm_S2.Feed = True
                    doPerm_S2.InterstagePump = True
                    AddControlInContainer(doPerm_S2, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doPerm_S2.Width
                    doFilterStg2Conn3.SetProperties(FinalPermeatePoint, currTop + 3, 29, 12, 4, 29, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doFilterStg2Conn3.EndArrow = True
                    AddControlInContainer(doFilterStg2Conn3, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFilterStg2Conn3.Width
                    currTop = doFilterStg2Conn3.Top + doFilterStg2Conn3.Height / 2 - FilterHeight / 2
                Else
                    doConnecting_S3_S4_Perm.SetProperties(doFilterConn_X3.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doConnecting_S3_S4_Perm.EndArrow = True
                    AddControlInContainer(doConnecting_S3_S4_Perm, pnlDia, False)
                    FinalPermeatePoint = doFilterConn_X3.Left + doConnecting_S3_S4_Perm.Width
                    currTop = doConnecting_S3_S4_Perm.Top + doConnecting_S3_S4_Perm.Height / 2 - FilterHeight / 2
                End If
            Else
                doConnecting_S3_S4_Perm.SetProperties(doFilterConn_X3.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S3_S4_Perm.EndArrow = True
                AddControlInContainer(doConnecting_S3_S4_Perm, pnlDia, False)
                FinalPermeatePoint = doFilterConn_X3.Left + doConnecting_S3_S4_Perm.Width
                currTop = doConnecting_S3_S4_Perm.Top + doConnecting_S3_S4_Perm.Height / 2 - FilterHeight / 2
            End If


            ' Stage 4's filter is placed at the arrow's end and centred on its mid-line, like the
            ' earlier stages.
            doFilter4_S4.SetProperties(FinalPermeatePoint, currTop, FilterWidth, FilterHeight, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            doFilter4_S4.PassNo = 2
            doFilter4_S4.StageNo = 4
            AddControlInContainer(doFilter4_S4, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doFilter4_S4.Width
            currTop = currTop + doFilter4_S4.Height / 2
            ' permconpointS4 is reused, and the stage-5 and stage-6 blocks overwrite it with their
            ' own right edges.
            permconpointS4 = FinalPermeatePoint
            initialfeedconpoint2 = doFilter4_S4.Left + doFilter4_S4.Width / 2
            initialconpoint2 = doFilter4_S4.Top + doFilter4_S4.Height

            Dim filterconnectortopYPerm2 As Integer = doFilter4_S4.Left + doFilter4_S4.Width / 2

            ' From stage 4 on, the stub's length argument is 19, which matches its width.
            doFilterConn_YRP3.SetProperties(permconpointS4, currTop, 19, 8, 8, 19, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doFilterConn_YRP3, pnlDia, False)
            FinalPermeatePoint = permconpointS4 + doFilterConn_YRP3.Width

            ' The riser's starting length of 172 is replaced, using its Top, before the riser is
            ' added, as for stages 2 and 3.
            doFilterConn_YYRP3.SetProperties(FinalPermeatePoint, 140, 8, 172, 8, 0, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")

            perslineYY2 = doFilterConn_YRP3.Top + doFilterConn_YRP3.Height - 3 - doFilterConn_YYRP3.Top
            doFilterConn_YYRP3.Length = perslineYY2
            AddControlInContainer(doFilterConn_YYRP3, pnlDia, False)

            ' The last-stage permeate label text and ControlId follow the stage count: 63 for four
            ' stages, 64 for five and 65 for six.
            doPerm2_S6.SetProperties(0, 121, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "63")
            FinalPermeatePoint = doFilterConn_YYRP3.Left + doFilterConn_YYRP3.Width / 2 - doPerm2_S6.Width / 2
            doPerm2_S6.Left = FinalPermeatePoint
            doPerm2_S6.ControlId = "063"
            doPerm2_S6.PassNo = 2
            doPerm2_S6.StageNo = 4
            doPerm2_S6.Permeate = True
            AddControlInContainer(doPerm2_S6, pnlDia, False)


            currTop = doPerm2_S6.Top + doPerm2_S6.Height


            ' The upward arrow into the top line is 21 long at y 100, the same as stage 3's.
            doFilterStg2Conn1RP3.SetProperties(doFilterConn_YYRP3.Left, 100, 11, 21, 4, 21, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doFilterStg2Conn1RP3.StartArrow = True
            AddControlInContainer(doFilterStg2Conn1RP3, pnlDia, False)

            ' The collector's start is taken from initialconpoint again, so it stays fixed as
            ' stages are added and only its length grows.
            FinalPermeatePoint = initialconpoint + doPerm3_S3.Width

            Dim POST2_S3_Perm As Integer = 0
            POST2_S3_Perm = doFilterStg2Conn1RP3.Left + doFilterStg2Conn1RP3.Width - FinalPermeatePoint + 40
            doConnecting_S3_RCV.SetProperties(FinalPermeatePoint, 95, POST2_S3_Perm, 8, 8, POST2_S3_Perm, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doConnecting_S3_RCV, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doConnecting_S3_RCV.Width


        End If

        If Pass2StageCount > 4 Then

            ' Stage 5 hangs from stage 4's bottom centre. It resets the shared controls with
            ' StageNo 5.
            Dim filterconnectortopXPerm As Integer = doFilter4_S4.Left + doFilter4_S4.Width / 2
            currTop = doFilter4_S4.Top + doFilter4_S4.Height

            doFilterConn_X3.SetProperties(filterconnectortopXPerm, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_X3, pnlDia, False)
            currTop = currTop + doFilterConn_X3.Height

            doPerm1_S3.SetProperties(0, currTop, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "53")
            FinalPermeatePoint = doFilterConn_X3.Left + doFilterConn_X3.Width / 2 - doPerm1_S3.Width / 2
            doPerm1_S3.Left = FinalPermeatePoint
            doPerm1_S3.ControlId = "053"
            doPerm1_S3.PassNo = 2
            doPerm1_S3.StageNo = 5
            doPerm1_S3.Reject = True
            AddControlInContainer(doPerm1_S3, pnlDia, False)


            currTop = currTop + doPerm1_S3.Height
            doFilterConn_Y3.SetProperties(doFilterConn_X3.Left, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_Y3, pnlDia, False)
            currTop = doFilterConn_Y3.Top + doFilterConn_Y3.Height
            Dim perslineYY3 As Integer = 0
            If bPumpChecked = True Then
                ' This stage's booster test reads StagesList(4).
                If m_Design.Passes(1).StagesList(4).BoosterTurboPressure.ValueInUnits(refImsFinalForm.lblBoosterPreUnit1.Text) > 0 Then
                    doBoosterPump3.SetProperties(0, currTop, 30, 30, 2, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    FinalPermeatePoint = doFilterConn_Y3.Left + doFilterConn_Y3.Width / 2 - doBoosterPump3.Width / 2
                    doBoosterPump3.Left = FinalPermeatePoint
                    doBoosterPump3.xOffsetLeft = 6
                    doBoosterPump3.xOffsetRight = 6
                    doBoosterPump3.yOffsetTop = 6
                    doBoosterPump3.yOffsetBottom = 6
                    AddControlInContainer(doBoosterPump3, pnlDia, False)

                    FinalPermeatePoint = FinalPermeatePoint + doBoosterPump3.Width / 2 - 1
                    currTop = doBoosterPump3.Top + doBoosterPump3.Height
                    doFilterConn_YY3.SetProperties(FinalPermeatePoint, currTop, 8, 10, 8, 10, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    AddControlInContainer(doFilterConn_YY3, pnlDia, False)
                    currTop = currTop + doFilterConn_YY3.Height
                    doFeedPump4.SetProperties(FinalPermeatePoint, currTop, 24, 8, 8, 24, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    AddControlInContainer(doFeedPump4, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFeedPump4.Width

                    doPerm_S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "54")
                    currTop = currTop - doPerm_S2.Height / 2 + 2
                    doPerm_S2.Top = currTop
                    doPerm_S2.ControlId = "054"
                    doPerm_S2.PassNo = 2
                    doPerm_S2.StageNo = 5
                    doPerm_S2.Feed = True
                    doPerm_S2.InterstagePump = True
                    AddControlInContainer(doPerm_S2, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doPerm_S2.Width
                    doFilterStg2Conn3.SetProperties(FinalPermeatePoint, currTop + 3, 29, 12, 4, 29, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doFilterStg2Conn3.EndArrow = True
                    AddControlInContainer(doFilterStg2Conn3, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFilterStg2Conn3.Width
                    currTop = doFilterStg2Conn3.Top + doFilterStg2Conn3.Height / 2 - FilterHeight / 2
                Else
                    doConnecting_S3_S4_Perm.SetProperties(doFilterConn_X3.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doConnecting_S3_S4_Perm.EndArrow = True
                    AddControlInContainer(doConnecting_S3_S4_Perm, pnlDia, False)
                    FinalPermeatePoint = doFilterConn_X3.Left + doConnecting_S3_S4_Perm.Width
                    currTop = doConnecting_S3_S4_Perm.Top + doConnecting_S3_S4_Perm.Height / 2 - FilterHeight / 2
                End If
            Else
                doConnecting_S3_S4_Perm.SetProperties(doFilterConn_X3.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S3_S4_Perm.EndArrow = True
                AddControlInContainer(doConnecting_S3_S4_Perm, pnlDia, False)
                FinalPermeatePoint = doFilterConn_X3.Left + doConnecting_S3_S4_Perm.Width
                currTop = doConnecting_S3_S4_Perm.Top + doConnecting_S3_S4_Perm.Height / 2 - FilterHeight / 2
            End If


            doFilter5_S5.SetProperties(FinalPermeatePoint, currTop, FilterWidth, FilterHeight, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            doFilter5_S5.PassNo = 2
            doFilter5_S5.StageNo = 5
            AddControlInContainer(doFilter5_S5, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doFilter5_S5.Width
            currTop = currTop + doFilter5_S5.Height / 2


            ' permconpointS4 now holds stage 5's right edge.
            permconpointS4 = FinalPermeatePoint
            initialfeedconpoint2 = doFilter5_S5.Left + doFilter5_S5.Width / 2
            initialconpoint2 = doFilter5_S5.Top + doFilter5_S5.Height

            Dim filterconnectortopYPerm2 As Integer = doFilter5_S5.Left + doFilter5_S5.Width / 2

            doFilterConn_YRP3.SetProperties(permconpointS4, currTop, 19, 8, 8, 19, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doFilterConn_YRP3, pnlDia, False)
            FinalPermeatePoint = permconpointS4 + doFilterConn_YRP3.Width
            doFilterConn_YYRP3.SetProperties(FinalPermeatePoint, 140, 8, 172, 8, 0, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            perslineYY3 = doFilterConn_YRP3.Top + doFilterConn_YRP3.Height - 3 - doFilterConn_YYRP3.Top
            doFilterConn_YYRP3.Length = perslineYY3

            AddControlInContainer(doFilterConn_YYRP3, pnlDia, False)

            ' With five stages, the last permeate label reads 64.
            doPerm2_S6.SetProperties(0, 121, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "64")
            FinalPermeatePoint = doFilterConn_YYRP3.Left + doFilterConn_YYRP3.Width / 2 - doPerm2_S6.Width / 2
            doPerm2_S6.Left = FinalPermeatePoint
            doPerm2_S6.ControlId = "064"
            doPerm2_S6.PassNo = 2
            doPerm2_S6.StageNo = 5
            doPerm2_S6.Permeate = True
            AddControlInContainer(doPerm2_S6, pnlDia, False)

            currTop = doPerm2_S6.Top + doPerm2_S6.Height
            doFilterStg2Conn1RP3.SetProperties(doFilterConn_YYRP3.Left, 100, 11, 21, 4, 21, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doFilterStg2Conn1RP3.StartArrow = True
            AddControlInContainer(doFilterStg2Conn1RP3, pnlDia, False)

            ' The collector start is recomputed as before. Its length now reaches stage 5's riser.
            FinalPermeatePoint = initialconpoint + doPerm3_S3.Width


            Dim POST2_S4_Perm As Integer = 0
            ' For example, riser Left 1000, Width 11 and a start of 350 give 1000 + 11 - 350 + 40
            ' = 701.
            POST2_S4_Perm = doFilterStg2Conn1RP3.Left + doFilterStg2Conn1RP3.Width - FinalPermeatePoint + 40
            doConnecting_S3_RCV.SetProperties(FinalPermeatePoint, 95, POST2_S4_Perm, 8, 8, POST2_S4_Perm, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doConnecting_S3_RCV, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doConnecting_S3_RCV.Width


        End If

        If Pass2StageCount > 5 Then
            ' Stage 6 hangs from stage 5's bottom centre.
            Dim filterconnectortopXPerm As Integer = doFilter5_S5.Left + doFilter5_S5.Width / 2

            currTop = doFilter5_S5.Top + doFilter5_S5.Height

            doFilterConn_X3.SetProperties(filterconnectortopXPerm, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_X3, pnlDia, False)
            currTop = currTop + doFilterConn_X3.Height

            doPerm1_S3.SetProperties(0, currTop, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "53")
            FinalPermeatePoint = doFilterConn_X3.Left + doFilterConn_X3.Width / 2 - doPerm1_S3.Width / 2
            doPerm1_S3.Left = FinalPermeatePoint
            doPerm1_S3.ControlId = "053"
            doPerm1_S3.PassNo = 2
            doPerm1_S3.StageNo = 6
            doPerm1_S3.Reject = True
            AddControlInContainer(doPerm1_S3, pnlDia, False)

            currTop = currTop + doPerm1_S3.Height
            doFilterConn_Y3.SetProperties(doFilterConn_X3.Left, currTop, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doFilterConn_Y3, pnlDia, False)
            currTop = doFilterConn_Y3.Top + doFilterConn_Y3.Height
            Dim perslineYY4 As Integer = 0
            If bPumpChecked = True Then
                ' This stage's booster test reads StagesList(5).
                If m_Design.Passes(1).StagesList(5).BoosterTurboPressure.ValueInUnits(refImsFinalForm.lblBoosterPreUnit1.Text) > 0 Then
                    doBoosterPump3.SetProperties(0, currTop, 30, 30, 2, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    FinalPermeatePoint = doFilterConn_Y3.Left + doFilterConn_Y3.Width / 2 - doBoosterPump3.Width / 2
                    doBoosterPump3.Left = FinalPermeatePoint
                    doBoosterPump3.xOffsetLeft = 6
                    doBoosterPump3.xOffsetRight = 6
                    doBoosterPump3.yOffsetTop = 6
                    doBoosterPump3.yOffsetBottom = 6
                    AddControlInContainer(doBoosterPump3, pnlDia, False)

                    FinalPermeatePoint = FinalPermeatePoint + doBoosterPump3.Width / 2 - 1
                    currTop = doBoosterPump3.Top + doBoosterPump3.Height
                    doFilterConn_YY3.SetProperties(FinalPermeatePoint, currTop, 8, 10, 8, 10, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                    AddControlInContainer(doFilterConn_YY3, pnlDia, False)
                    currTop = currTop + doFilterConn_YY3.Height
                    doFeedPump4.SetProperties(FinalPermeatePoint, currTop, 24, 8, 8, 24, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    AddControlInContainer(doFeedPump4, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFeedPump4.Width

                    doPerm_S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "54")
                    currTop = currTop - doPerm_S2.Height / 2 + 2
                    doPerm_S2.Top = currTop
                    doPerm_S2.ControlId = "054"
                    doPerm_S2.PassNo = 2
                    doPerm_S2.StageNo = 6
                    doPerm_S2.Feed = True
                    doPerm_S2.InterstagePump = True
                    AddControlInContainer(doPerm_S2, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doPerm_S2.Width
                    doFilterStg2Conn3.SetProperties(FinalPermeatePoint, currTop + 3, 29, 12, 4, 29, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doFilterStg2Conn3.EndArrow = True
                    AddControlInContainer(doFilterStg2Conn3, pnlDia, False)
                    FinalPermeatePoint = FinalPermeatePoint + doFilterStg2Conn3.Width
                    currTop = doFilterStg2Conn3.Top + doFilterStg2Conn3.Height / 2 - FilterHeight / 2
                Else
                    doConnecting_S3_S4_Perm.SetProperties(doFilterConn_X3.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                    doConnecting_S3_S4_Perm.EndArrow = True
                    AddControlInContainer(doConnecting_S3_S4_Perm, pnlDia, False)
                    FinalPermeatePoint = doFilterConn_X3.Left + doConnecting_S3_S4_Perm.Width
                    currTop = doConnecting_S3_S4_Perm.Top + doConnecting_S3_S4_Perm.Height / 2 - FilterHeight / 2
                End If
            Else

                doConnecting_S3_S4_Perm.SetProperties(doFilterConn_X3.Left, currTop - 4, 52, 12, 4, 52, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S3_S4_Perm.EndArrow = True
                AddControlInContainer(doConnecting_S3_S4_Perm, pnlDia, False)
                FinalPermeatePoint = doFilterConn_X3.Left + doConnecting_S3_S4_Perm.Width
                currTop = doConnecting_S3_S4_Perm.Top + doConnecting_S3_S4_Perm.Height / 2 - FilterHeight / 2
            End If

            ' Stage 6's filter is the last one placed, so its bottom centre becomes the anchor for
            ' the reject header.
            doFilter6_S6.SetProperties(FinalPermeatePoint, currTop, FilterWidth, FilterHeight, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            doFilter6_S6.PassNo = 2
            doFilter6_S6.StageNo = 6
            AddControlInContainer(doFilter6_S6, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doFilter6_S6.Width
            currTop = currTop + doFilter6_S6.Height / 2


            permconpointS4 = FinalPermeatePoint
            initialfeedconpoint2 = doFilter6_S6.Left + doFilter6_S6.Width / 2
            initialconpoint2 = doFilter6_S6.Top + doFilter6_S6.Height


            Dim filterconnectortopYPerm2 As Integer = doFilter6_S6.Left + doFilter6_S6.Width / 2

            doFilterConn_YRP3.SetProperties(permconpointS4, currTop, 19, 8, 8, 19, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doFilterConn_YRP3, pnlDia, False)
            FinalPermeatePoint = permconpointS4 + doFilterConn_YRP3.Width
            doFilterConn_YYRP3.SetProperties(FinalPermeatePoint, 140, 8, 172, 8, 0, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            perslineYY4 = doFilterConn_YRP3.Top + doFilterConn_YRP3.Height - 3 - doFilterConn_YYRP3.Top
            doFilterConn_YYRP3.Length = perslineYY4
            AddControlInContainer(doFilterConn_YYRP3, pnlDia, False)

            ' With six stages, the last permeate label reads 65.
            doPerm2_S6.SetProperties(0, 121, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "65")
            FinalPermeatePoint = doFilterConn_YYRP3.Left + doFilterConn_YYRP3.Width / 2 - doPerm2_S6.Width / 2
            doPerm2_S6.Left = FinalPermeatePoint
            doPerm2_S6.ControlId = "065"
            doPerm2_S6.PassNo = 2
            doPerm2_S6.StageNo = 6
            doPerm2_S6.Permeate = True
            AddControlInContainer(doPerm2_S6, pnlDia, False)

            currTop = doPerm2_S6.Top + doPerm2_S6.Height
            doFilterStg2Conn1RP3.SetProperties(doFilterConn_YYRP3.Left, 100, 11, 21, 4, 21, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doFilterStg2Conn1RP3.StartArrow = True
            AddControlInContainer(doFilterStg2Conn1RP3, pnlDia, False)

            FinalPermeatePoint = initialconpoint + doPerm3_S3.Width

            Dim POST2_S5_Perm As Integer = 0
            POST2_S5_Perm = doFilterStg2Conn1RP3.Left + doFilterStg2Conn1RP3.Width - FinalPermeatePoint + 40
            doConnecting_S3_RCV.SetProperties(FinalPermeatePoint, 95, POST2_S5_Perm, 8, 8, POST2_S5_Perm, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doConnecting_S3_RCV, pnlDia, False)
            FinalPermeatePoint = FinalPermeatePoint + doConnecting_S3_RCV.Width


        End If


        ' For two or more stages, the partial, split-partial and post-treatment items follow the
        ' end of the collector line, which is why the cursor is taken from doConnecting_S3_RCV.
        ' The partial and post-treatment label texts and ControlIds here (64, 65) differ from the
        ' single-stage ones (63, 64), while the stream numbers stay 32 and 34.
        If Pass2StageCount <> 1 Then

            ' The cursor is reset to the collector's right end, as left by whichever stage block
            ' set it last.
            FinalPermeatePoint = doConnecting_S3_RCV.Left + doConnecting_S3_RCV.Width
            If bPartialPass2Checked = True Then

                'Partial 
                doPartial_S2.SetProperties(FinalPermeatePoint, 88, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "64")
                ' In this path the partial label reads 64 with ControlId 064.
                doPartial_S2.ControlId = "064"
                doPartial_S2.StreamNumber = 32
                AddControlInContainer(doPartial_S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doPartial_S2.Width

                doPermeate_S3_Partial.SetProperties(FinalPermeatePoint, 95, 22, arrWdh, arrWdh, 22, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doPermeate_S3_Partial, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doPermeate_S3_Partial.Width

                POSPROD4 = doPermeate_S3_Partial.Left + (doPermeate_S3_Partial.Width / 2) - 5

            ElseIf bSplitPartialChecked Then

                ' Split-partial keeps text 63 and stream 33 in both stage-count paths.
                doSplitPartial_S4.SetProperties(FinalPermeatePoint, 88, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "63")
                doSplitPartial_S4.ControlId = "063"
                doSplitPartial_S4.StreamNumber = 33
                AddControlInContainer(doSplitPartial_S4, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doSplitPartial_S4.Width

                ' doReject_S8_Partial takes the place that doPermeate_S1_Partial has in the
                ' single-stage path. POSPROD3 is read from its centre.
                doReject_S8_Partial.SetProperties(FinalPermeatePoint, 95, 22, arrWdh, arrWdh, 22, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject_S8_Partial, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_S8_Partial.Width

                POSPROD3 = doReject_S8_Partial.Left + (doReject_S8_Partial.Width / 2) - 5
            End If

            'Post Treatment 
            If bPostTreatmentNew Then


                doPostTreatment_S2.SetProperties(FinalPermeatePoint, 88, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "65")
                doPostTreatment_S2.ControlId = "065"
                doPostTreatment_S2.StreamNumber = 34
                AddControlInContainer(doPostTreatment_S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doPostTreatment_S2.Width

                doProductToPostTreatmentPass2.SetProperties(FinalPermeatePoint, 95, 27, arrWdh, arrWdh, 27, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doProductToPostTreatmentPass2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doProductToPostTreatmentPass2.Width

                POSPROD5 = doProductToPostTreatmentPass2.Left + (doProductToPostTreatmentPass2.Width / 2) - 5
            End If
        End If

        ' The product label and arrow end the top line. The right end of doConnecting_S7_Prod is
        ' later used as the end x of every stream-18 discharge arrow, so this must be drawn before
        ' the reject section.
        doProductPass2.SetProperties(FinalPermeatePoint, 88, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "66")
        ' The product label reads 66 with stream 35, whatever the stage count.
        doProductPass2.ControlId = "066"
        doProductPass2.StreamNumber = 35
        AddControlInContainer(doProductPass2, pnlDia, False)
        FinalPermeatePoint = FinalPermeatePoint + doProductPass2.Width

        ' The 33-long product arrow at y 91 is 12 high, so its mid-line at y 97 runs along the top
        ' line.
        doConnecting_S7_Prod.SetProperties(FinalPermeatePoint, 91, 33, 12, 4, 33, Color.Aqua, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
        doConnecting_S7_Prod.EndArrow = True
        AddControlInContainer(doConnecting_S7_Prod, pnlDia, False)


        ' The reject header hangs from the bottom centre of the last stage drawn.
        doProdHeader.SetProperties(initialfeedconpoint2, initialconpoint2, arrWdh, arrLength, 8, arrLength, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
        AddControlInContainer(doProdHeader, pnlDia, False)

        ' This is the stream-12 label below the reject header. The y of 340 is overwritten before
        ' the label is added.
        doReject_R2.SetProperties(0, 340, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "55")
        ' This centres the 22-wide label on the 8-wide header, at header Left + 4 - 11.
        FinalPermeatePoint = doProdHeader.Left + doProdHeader.Width / 2 - doReject_R2.Width / 2
        currTop = doProdHeader.Top + doProdHeader.Height
        doReject_R2.Left = FinalPermeatePoint
        doReject_R2.Top = currTop
        doReject_R2.ControlId = "055"
        ' The stream-12 label sits directly under the reject header.
        doReject_R2.StreamNumber = 12
        AddControlInContainer(doReject_R2, pnlDia, False)

        currTop = doReject_R2.Top + doReject_R2.Height
        ' The 18-long arrow below the label is 11 wide and starts 3 px left of the header's left
        ' edge.
        doConnecting_S1_SS_Rej.SetProperties(doProdHeader.Left - 3, currTop, 11, 18, 4, 18, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
        doConnecting_S1_SS_Rej.EndArrow = True
        AddControlInContainer(doConnecting_S1_SS_Rej, pnlDia, False)
        ' Left + 11 / 2 - 1.5 equals Left + 4, the left edge of an 8-wide line centred on this
        ' 11-wide arrow.
        FinalPermeatePoint = doConnecting_S1_SS_Rej.Left + doConnecting_S1_SS_Rej.Width / 2 - 1.5
        ' currTop is now the arrow's bottom. It is stored next in LastRejectConPointPass2, which
        ' each branch below compares with the pass-1 and ERD end points.
        currTop = currTop + doConnecting_S1_SS_Rej.Height

        'start - diagram for reject 2 connector for new setup mimic
        LastRejectConPointPass2 = currTop
        ' Each flow is formatted to two decimals and converted back to Single, so the branch tests
        ' below compare rounded values. For example, a reject flow of 12.344 and a recirculation
        ' flow of 12.341 both become 12.34, and they take the Dvalue = Pvalue branch.
        Pvalue = Val(refImsFinalForm.tbRejectFlow2.Value).ToString("#0.00")
        ' Dvalue comes from tbRecFlow2 and NVvalue from tbRecFlowPass2. Each is rounded in the
        ' same way as Pvalue.
        Dvalue = Val(refImsFinalForm.tbRecFlow2.Value).ToString("#0.00")
        NVvalue = Val(refImsFinalForm.tbRecFlowPass2.Value).ToString("#0.00")

        ' These branches are tested in order and the first match wins. Dvalue = 0 with NVvalue = 0
        ' draws the reject straight down and then right to the discharge arrow. The two Pvalue <>
        ' Dvalue branches add the riser from pos_Conc_2_3 with a stream-19 label. Dvalue = 0 with
        ' NVvalue > 0 adds the extra horizontal under the recirculation label. The final Dvalue =
        ' Pvalue branch is reached only when nothing above matched, and it draws no stream-18
        ' discharge arrow at all.
        If Dvalue = 0 And NVvalue = 0 Then


            ' This branch is tested first, so it also takes a zero reject flow when both
            ' recirculation values round to zero. If NVvalue is negative and Pvalue differs from
            ' Dvalue, no branch matches and the route stops at the stream-12 arrow.
            Dim conline As Integer = 0
            ' The reject continues straight down from the stream-12 arrow before turning right.
            ' currTop advances by this segment's Length.
            doReject2_panel3.SetProperties(FinalPermeatePoint, currTop, arrWdh, 15, 8, 100, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doReject2_panel3, pnlDia, False)
            currTop = currTop + doReject2_panel3.Length

            If bERDChecked Then

                If Pass1StageCount = 1 And refImsFinalForm.lblERDType.Text = refImsFinalForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then
                        conline = ERDPxFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                Else

                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then

                        conline = ERDTurboFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                End If

            Else
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                    conline = LastRejectConPointPass1 - FirstConYLocation + ConlineCP

                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then
                    conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                End If
            End If

            Dim firstelbowX As Integer = (doConnecting_S1_SS_Rej.Left - doReject2_panel2.Left - 22) / 2

            ' Both sub-branches here draw the same items from the bottom of the drop. The pass-1
            ' and pass-2 reject points therefore do not change this branch's shape.
            If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                Dim rejectNumberTop As Integer = 0
                ' The 60-wide horizontal starts at the drop's x and bottom y.
                doReject2_panel33.SetProperties(FinalPermeatePoint, currTop, 60, 8, 8, 60, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel33, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel33.Width

                doReject_R2S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                ' This centres the 19-high label on the horizontal. For example, currTop 500 gives
                ' 500 - 9.5 + 2 = 492.5, which is stored as 492 because Integer assignment rounds
                ' halves to even.
                rejectNumberTop = currTop - doReject_R2S2.Height / 2 + 2
                doReject_R2S2.Top = rejectNumberTop
                doReject_R2S2.ControlId = "056"
                ' The stream-18 label reads 56 with ControlId 056.
                doReject_R2S2.StreamNumber = 18
                AddControlInContainer(doReject_R2S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S2.Width

                Dim productArrowRight As Integer = 0
                ' productArrowRight is the right end of the product arrow drawn on the top line.
                productArrowRight = doConnecting_S7_Prod.Left + doConnecting_S7_Prod.Width

                ' The arrow's length is chosen so it ends at the right end of the product arrow.
                ' For example, a product end of 900 and a cursor of 560 give 340.
                doConnecting_S7_RCV2.SetProperties(FinalPermeatePoint, rejectNumberTop + 3, 106, 12, 4, productArrowRight - FinalPermeatePoint, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S7_RCV2.EndArrow = True
                AddControlInContainer(doConnecting_S7_RCV2, pnlDia, False)

            Else

                Dim rejectNumberTop As Integer = 0
                doReject2_panel33.SetProperties(FinalPermeatePoint, currTop, 60, 8, 8, 60, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel33, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel33.Width

                doReject_R2S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                rejectNumberTop = currTop - doReject_R2S2.Height / 2 + 2
                doReject_R2S2.Top = rejectNumberTop
                doReject_R2S2.ControlId = "056"
                doReject_R2S2.StreamNumber = 18
                AddControlInContainer(doReject_R2S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S2.Width

                Dim productArrowRight As Integer = 0
                productArrowRight = doConnecting_S7_Prod.Left + doConnecting_S7_Prod.Width

                doConnecting_S7_RCV2.SetProperties(FinalPermeatePoint, rejectNumberTop + 3, 106, 12, 4, productArrowRight - FinalPermeatePoint, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S7_RCV2.EndArrow = True
                AddControlInContainer(doConnecting_S7_RCV2, pnlDia, False)


            End If

        ElseIf Pvalue <> Dvalue And NVvalue = 0 Then
            Dim conline As Integer = 0
            ' The drop depth uses the lower point, meaning the larger y, of the ERD end point and
            ' LastRejectConPointPass2, and conline = that y - FirstConYLocation + ConlineCP (35).
            ' For example, 400 - 150 + 35 = 285. The Px end point is used only for a single-stage
            ' pass 1 with the Px ERD type, and every other ERD case uses the Turbo point. If the
            ' two points are equal, neither comparison fires and conline stays 0.
            If bERDChecked Then

                If Pass1StageCount = 1 And refImsFinalForm.lblERDType.Text = refImsFinalForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then
                        conline = ERDPxFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                Else

                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then

                        conline = ERDTurboFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                End If

            Else
                ' Without ERD, the lower of the two passes' last reject points sets the depth. If
                ' they are equal, conline stays 0.
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                    conline = LastRejectConPointPass1 - FirstConYLocation + ConlineCP

                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then
                    conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                End If
            End If


            ' Subtracting 5.5 centres this 11-wide riser on pos_Conc_2_3. It runs down from y 100
            ' for conline px, with its arrow at the top.
            doReject2_panel2.SetProperties(pos_Conc_2_3 - 5.5, 100, 11, conline, 4, conline, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doReject2_panel2.StartArrow = True
            AddControlInContainer(doReject2_panel2, pnlDia, False)

            ' The horizontal leg starts 4 px inside the riser, at the riser's bottom edge.
            FinalPermeatePoint = doReject2_panel2.Left + 4
            ' currTop becomes the riser's bottom, and both horizontal legs run at that y.
            currTop = doReject2_panel2.Top + doReject2_panel2.Height

            ' This splits the gap between the riser and the reject arrow, less the 22-wide label,
            ' into two equal legs. For example, 700 - 300 - 22 = 378 gives 189 per leg, and an odd
            ' gap such as 377 gives 188.5, which is stored as 188.
            Dim firstelbowX As Integer = (doConnecting_S1_SS_Rej.Left - doReject2_panel2.Left - 22) / 2

            ' The reject points choose the labels. When pass 1's point is lower, stream 19 reads
            ' 56, and a 60-wide segment and a stream-18 label reading 59 follow. Otherwise stream
            ' 19 reads 55 and stream 18 reads 56.
            If LastRejectConPointPass1 > LastRejectConPointPass2 Then
                doReject2_panel4.SetProperties(FinalPermeatePoint, currTop, firstelbowX, 8, 8, firstelbowX, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel4, pnlDia, False)
                FinalPermeatePoint = doReject2_panel4.Left + doReject2_panel4.Width

                Dim reject2 As Integer = 0
                doReject_R2S3.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                reject2 = currTop - doReject_R2S3.Height / 2 + 2
                ' POS2REJ keeps the stream-19 label's top for the recirculation drop drawn near
                ' the end.
                POS2REJ = reject2
                doReject_R2S3.Top = reject2
                doReject_R2S3.ControlId = "056"
                doReject_R2S3.StreamNumber = 19
                AddControlInContainer(doReject_R2S3, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S3.Width
                doReject2_panel5.SetProperties(FinalPermeatePoint, currTop, firstelbowX, 8, 8, firstelbowX, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel5, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel5.Width
                Dim rejectVerticalLeft As Single = 0
                ' This is the same x reached after the stream-12 arrow. It is used to place
                ' doReject2_panel3 as a vertical that comes down to the legs.
                rejectVerticalLeft = doConnecting_S1_SS_Rej.Left + doConnecting_S1_SS_Rej.Width / 2 - 1.5
                ' The vertical from the reject arrow is redrawn to reach this leg, from
                ' LastRejectConPointPass2 down to 8 px above the leg's bottom. For example, leg
                ' Top 480, Height 8 and LastRejectConPointPass2 420 give 480 + 8 - 420 - 8 = 60.
                conline = doReject2_panel5.Top + doReject2_panel5.Height - LastRejectConPointPass2 - 8
                ' This branch places doReject2_panel3 only here and does not draw the short drop
                ' that the first branch draws.
                doReject2_panel3.SetProperties(rejectVerticalLeft, LastRejectConPointPass2, arrWdh, conline, 8, conline, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                AddControlInContainer(doReject2_panel3, pnlDia, False)

                ' In this case the 60-wide segment, the stream-18 label and the discharge arrow
                ' continue on the same y after the right leg.
                doReject2_panel33.SetProperties(FinalPermeatePoint, currTop, 60, 8, 8, 60, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")

                AddControlInContainer(doReject2_panel33, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel33.Width
                doReject_R2S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "59")
                reject2 = currTop - doReject_R2S2.Height / 2 + 2
                doReject_R2S2.Top = reject2
                doReject_R2S2.ControlId = "059"
                doReject_R2S2.StreamNumber = 18
                AddControlInContainer(doReject_R2S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S2.Width
                Dim productArrowRight As Integer = 0
                productArrowRight = doConnecting_S7_Prod.Left + doConnecting_S7_Prod.Width

                ' As in the first branch, the discharge arrow ends at the right end of the product
                ' arrow.
                doConnecting_S7_RCV2.SetProperties(FinalPermeatePoint, reject2 + 3, 106, 12, 4, productArrowRight - FinalPermeatePoint, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S7_RCV2.EndArrow = True
                AddControlInContainer(doConnecting_S7_RCV2, pnlDia, False)
            Else
                doReject2_panel4.SetProperties(FinalPermeatePoint, currTop, firstelbowX, 8, 8, firstelbowX, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel4, pnlDia, False)
                FinalPermeatePoint = doReject2_panel4.Left + doReject2_panel4.Width

                Dim reject2 As Integer = 0
                ' In this case the stream-19 label reads 55.
                doReject_R2S3.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "55")
                reject2 = currTop - doReject_R2S3.Height / 2 + 2
                POS2REJ = reject2
                doReject_R2S3.Top = reject2
                doReject_R2S3.ControlId = "055"
                doReject_R2S3.StreamNumber = 19
                AddControlInContainer(doReject_R2S3, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S3.Width

                ' In this case the right leg is 80 px longer than the left, and the stream-18
                ' label follows it directly without the 60-wide segment.
                doReject2_panel5.SetProperties(FinalPermeatePoint, currTop, firstelbowX + 80, 8, 8, firstelbowX + 80, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel5, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel5.Width
                Dim rejectVerticalLeft As Single = 0
                rejectVerticalLeft = doConnecting_S1_SS_Rej.Left + doConnecting_S1_SS_Rej.Width / 2 - 1.5
                ' The vertical again ends 8 px above the bottom of the longer right leg.
                conline = doReject2_panel5.Top + doReject2_panel5.Height - LastRejectConPointPass2 - 8
                doReject2_panel3.SetProperties(rejectVerticalLeft, LastRejectConPointPass2, arrWdh, conline, 8, conline, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                AddControlInContainer(doReject2_panel3, pnlDia, False)

                doReject_R2S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                reject2 = currTop - doReject_R2S2.Height / 2 + 2
                doReject_R2S2.Top = reject2
                doReject_R2S2.ControlId = "056"
                doReject_R2S2.StreamNumber = 18
                AddControlInContainer(doReject_R2S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S2.Width
                Dim productArrowRight As Integer = 0
                productArrowRight = doConnecting_S7_Prod.Left + doConnecting_S7_Prod.Width

                doConnecting_S7_RCV2.SetProperties(FinalPermeatePoint, reject2 + 3, 106, 12, 4, productArrowRight - FinalPermeatePoint, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S7_RCV2.EndArrow = True
                AddControlInContainer(doConnecting_S7_RCV2, pnlDia, False)
            End If


        ElseIf Dvalue = 0 And NVvalue > 0 Then

            Dim conline As Integer = 0
            ' As in the first branch, a drop continues down from the stream-12 arrow, and currTop
            ' moves on by its Length.
            doReject2_panel3.SetProperties(FinalPermeatePoint, currTop, arrWdh, 15, 8, 100, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doReject2_panel3, pnlDia, False)
            currTop = currTop + doReject2_panel3.Length

            If bERDChecked Then
                If Pass1StageCount = 1 And refImsFinalForm.lblERDType.Text = refImsFinalForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then

                        conline = ERDPxFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                Else

                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then

                        conline = ERDTurboFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                End If

            Else
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                    conline = LastRejectConPointPass1 - FirstConYLocation + ConlineCP

                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then

                    conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                End If
            End If

            Dim firstelbowX As Integer = (doConnecting_S1_SS_Rej.Left - doReject2_panel2.Left - 22) / 2
            Dim rejectlinelength As Integer

            ' Both sub-branches here draw the same 60-wide segment, stream-18 label and discharge
            ' arrow.
            If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                Dim rejectNumberTop As Integer = 0
                doReject2_panel33.SetProperties(FinalPermeatePoint, currTop, 60, 8, 8, 60, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel33, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel33.Width

                doReject_R2S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                rejectNumberTop = currTop - doReject_R2S2.Height / 2 + 2
                doReject_R2S2.Top = rejectNumberTop
                doReject_R2S2.ControlId = "056"
                doReject_R2S2.StreamNumber = 18
                AddControlInContainer(doReject_R2S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S2.Width

                Dim productArrowRight As Integer = 0
                productArrowRight = doConnecting_S7_Prod.Left + doConnecting_S7_Prod.Width

                doConnecting_S7_RCV2.SetProperties(FinalPermeatePoint, rejectNumberTop + 3, 106, 12, 4, productArrowRight - FinalPermeatePoint, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S7_RCV2.EndArrow = True
                AddControlInContainer(doConnecting_S7_RCV2, pnlDia, False)
            Else

                Dim rejectNumberTop As Integer = 0
                doReject2_panel33.SetProperties(FinalPermeatePoint, currTop, 60, 8, 8, 60, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel33, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel33.Width

                doReject_R2S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                rejectNumberTop = currTop - doReject_R2S2.Height / 2 + 2
                doReject_R2S2.Top = rejectNumberTop
                doReject_R2S2.ControlId = "056"
                doReject_R2S2.StreamNumber = 18
                AddControlInContainer(doReject_R2S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S2.Width

                Dim productArrowRight As Integer = 0
                productArrowRight = doConnecting_S7_Prod.Left + doConnecting_S7_Prod.Width

                doConnecting_S7_RCV2.SetProperties(FinalPermeatePoint, rejectNumberTop + 3, 106, 12, 4, productArrowRight - FinalPermeatePoint, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S7_RCV2.EndArrow = True
                AddControlInContainer(doConnecting_S7_RCV2, pnlDia, False)

            End If

            ' In this branch the reject y comes from the discharge arrow's top, because no
            ' stream-19 label sets POS2REJ here. The recirculation drop near the end reads it.
            POS2REJ = doConnecting_S7_RCV2.Top
            ' rejectlinelength is the distance from the stream-29 recirculation label on the top
            ' line to the reject arrow.
            rejectlinelength = doConnecting_S1_SS_Rej.Left - doConcRedircuation.Left
            ' doReject2_panel33 is set again as a horizontal 5 px below that top. It starts 23 px
            ' left of the recirculation label and is given a length of (reject arrow Left - label
            ' Left) + 33, so it ends 10 px right of the reject arrow's left edge. For example,
            ' label 500 and arrow 800 give a start of 477 and a length of 333.
            doReject2_panel33.SetProperties(doConcRedircuation.Left - 23, POS2REJ + 5, 106, 12, 6, rejectlinelength + 33, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doReject2_panel33, pnlDia, False)

        ElseIf Pvalue <> Dvalue And NVvalue > 0 Then
            ' This branch draws the same items as the Pvalue <> Dvalue branch with NVvalue = 0,
            ' and it sets POS2REJ in the same way. NVvalue > 0 only changes which branch is
            ' reached.
            Dim conline As Integer = 0
            If bERDChecked Then

                If Pass1StageCount = 1 And refImsFinalForm.lblERDType.Text = refImsFinalForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then
                        conline = ERDPxFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                Else

                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then

                        conline = ERDTurboFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                End If

            Else
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                    conline = LastRejectConPointPass1 - FirstConYLocation + ConlineCP

                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then
                    conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                End If
            End If


            ' The riser from pos_Conc_2_3 is centred and sized as in the earlier branch.
            doReject2_panel2.SetProperties(pos_Conc_2_3 - 5.5, 100, 11, conline, 4, conline, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doReject2_panel2.StartArrow = True
            AddControlInContainer(doReject2_panel2, pnlDia, False)

            FinalPermeatePoint = doReject2_panel2.Left + 4
            currTop = doReject2_panel2.Top + doReject2_panel2.Height

            Dim firstelbowX As Integer = (doConnecting_S1_SS_Rej.Left - doReject2_panel2.Left - 22) / 2

            ' Labels follow the earlier rule: 56 and 59 when pass 1's reject point is lower, and
            ' 55 and 56 otherwise.
            If LastRejectConPointPass1 > LastRejectConPointPass2 Then
                doReject2_panel4.SetProperties(FinalPermeatePoint, currTop, firstelbowX, 8, 8, firstelbowX, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel4, pnlDia, False)
                FinalPermeatePoint = doReject2_panel4.Left + doReject2_panel4.Width

                Dim reject2 As Integer = 0
                doReject_R2S3.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                reject2 = currTop - doReject_R2S3.Height / 2 + 2
                POS2REJ = reject2
                doReject_R2S3.Top = reject2
                doReject_R2S3.ControlId = "056"
                doReject_R2S3.StreamNumber = 19
                AddControlInContainer(doReject_R2S3, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S3.Width
                doReject2_panel5.SetProperties(FinalPermeatePoint, currTop, firstelbowX, 8, 8, firstelbowX, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel5, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel5.Width
                Dim rejectVerticalLeft As Single = 0
                rejectVerticalLeft = doConnecting_S1_SS_Rej.Left + doConnecting_S1_SS_Rej.Width / 2 - 1.5
                ' The vertical stops 8 px above the right leg's bottom, as in the earlier branch.
                conline = doReject2_panel5.Top + doReject2_panel5.Height - LastRejectConPointPass2 - 8
                doReject2_panel3.SetProperties(rejectVerticalLeft, LastRejectConPointPass2, arrWdh, conline, 8, conline, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                AddControlInContainer(doReject2_panel3, pnlDia, False)

                doReject2_panel33.SetProperties(FinalPermeatePoint, currTop, 60, 8, 8, 60, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel33, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel33.Width
                doReject_R2S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "59")
                reject2 = currTop - doReject_R2S2.Height / 2 + 2
                doReject_R2S2.Top = reject2
                doReject_R2S2.ControlId = "059"
                doReject_R2S2.StreamNumber = 18
                AddControlInContainer(doReject_R2S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S2.Width
                Dim productArrowRight As Integer = 0
                productArrowRight = doConnecting_S7_Prod.Left + doConnecting_S7_Prod.Width

                doConnecting_S7_RCV2.SetProperties(FinalPermeatePoint, reject2 + 3, 106, 12, 4, productArrowRight - FinalPermeatePoint, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S7_RCV2.EndArrow = True
                AddControlInContainer(doConnecting_S7_RCV2, pnlDia, False)
            Else
                doReject2_panel4.SetProperties(FinalPermeatePoint, currTop, firstelbowX, 8, 8, firstelbowX, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel4, pnlDia, False)
                FinalPermeatePoint = doReject2_panel4.Left + doReject2_panel4.Width

                Dim reject2 As Integer = 0
                doReject_R2S3.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "55")
                reject2 = currTop - doReject_R2S3.Height / 2 + 2
                POS2REJ = reject2
                doReject_R2S3.Top = reject2
                doReject_R2S3.ControlId = "055"
                doReject_R2S3.StreamNumber = 19
                AddControlInContainer(doReject_R2S3, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S3.Width

                ' In this case the right leg is again 80 px longer than the left.
                doReject2_panel5.SetProperties(FinalPermeatePoint, currTop, firstelbowX + 80, 8, 8, firstelbowX + 80, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel5, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel5.Width
                Dim rejectVerticalLeft As Single = 0
                rejectVerticalLeft = doConnecting_S1_SS_Rej.Left + doConnecting_S1_SS_Rej.Width / 2 - 1.5
                conline = doReject2_panel5.Top + doReject2_panel5.Height - LastRejectConPointPass2 - 8
                doReject2_panel3.SetProperties(rejectVerticalLeft, LastRejectConPointPass2, arrWdh, conline, 8, conline, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                AddControlInContainer(doReject2_panel3, pnlDia, False)

                doReject_R2S2.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                reject2 = currTop - doReject_R2S2.Height / 2 + 2
                doReject_R2S2.Top = reject2
                doReject_R2S2.ControlId = "056"
                doReject_R2S2.StreamNumber = 18
                AddControlInContainer(doReject_R2S2, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S2.Width
                Dim productArrowRight As Integer = 0
                productArrowRight = doConnecting_S7_Prod.Left + doConnecting_S7_Prod.Width

                doConnecting_S7_RCV2.SetProperties(FinalPermeatePoint, reject2 + 3, 106, 12, 4, productArrowRight - FinalPermeatePoint, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                doConnecting_S7_RCV2.EndArrow = True
                AddControlInContainer(doConnecting_S7_RCV2, pnlDia, False)
            End If

        ElseIf Dvalue = Pvalue Then

            ' This branch is reached when the rounded recirculation flow equals the reject flow
            ' and no earlier branch matched. Its depth rule matches the earlier branches.
            Dim conline As Integer = 0
            If bERDChecked Then
                If Pass1StageCount = 1 And refImsFinalForm.lblERDType.Text = refImsFinalForm.ERDTypePx Then

                    If ERDPxFinalConPoint > LastRejectConPointPass2 Then

                        conline = ERDPxFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDPxFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                Else

                    If ERDTurboFinalConPoint > LastRejectConPointPass2 Then

                        conline = ERDTurboFinalConPoint - FirstConYLocation + ConlineCP

                    ElseIf ERDTurboFinalConPoint < LastRejectConPointPass2 Then

                        conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                    End If

                End If

            Else
                If LastRejectConPointPass1 > LastRejectConPointPass2 Then


                    conline = LastRejectConPointPass1 - FirstConYLocation + ConlineCP


                ElseIf LastRejectConPointPass1 < LastRejectConPointPass2 Then

                    conline = LastRejectConPointPass2 - FirstConYLocation + ConlineCP

                End If
            End If

            ' The riser is centred on pos_Conc_2_3 and runs conline px down from y 100.
            doReject2_panel2.SetProperties(pos_Conc_2_3 - 5.5, 100, 11, conline, 4, conline, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doReject2_panel2.StartArrow = True
            AddControlInContainer(doReject2_panel2, pnlDia, False)

            FinalPermeatePoint = doReject2_panel2.Left + 4
            currTop = doReject2_panel2.Top + doReject2_panel2.Height

            ' The two legs split the gap less the label width, as in the earlier branches.
            Dim firstelbowX As Integer = (doConnecting_S1_SS_Rej.Left - doReject2_panel2.Left - 22) / 2

            If LastRejectConPointPass1 > LastRejectConPointPass2 Then

                doReject2_panel4.SetProperties(FinalPermeatePoint, currTop, firstelbowX, 8, 8, firstelbowX, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel4, pnlDia, False)
                FinalPermeatePoint = doReject2_panel4.Left + doReject2_panel4.Width

                Dim reject2 As Integer = 0
                ' In both cases of this branch, the stream-19 label reads 55.
                doReject_R2S3.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "55")
                ' This case adds 1 rather than 2. For example, currTop 480 gives 480 - 9.5 + 1 =
                ' 471.5, which is stored as 472 because halves round to even.
                reject2 = currTop - doReject_R2S3.Height / 2 + 1
                POS2REJ = reject2
                doReject_R2S3.Top = reject2
                doReject_R2S3.ControlId = "055"
                doReject_R2S3.StreamNumber = 19
                AddControlInContainer(doReject_R2S3, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S3.Width

                ' Both legs are firstelbowX long in this case.
                doReject2_panel5.SetProperties(FinalPermeatePoint, currTop, firstelbowX, 8, 8, firstelbowX, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel5, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel5.Width
                Dim rejectVerticalLeft As Single = 0
                rejectVerticalLeft = doConnecting_S1_SS_Rej.Left + doConnecting_S1_SS_Rej.Width / 2 - 1.5
                ' Here the vertical stops 2 px above the leg's bottom, where the other branches
                ' stop 8 px above it.
                conline = doReject2_panel5.Top + doReject2_panel5.Height - LastRejectConPointPass2 - 2
                doReject2_panel3.SetProperties(rejectVerticalLeft, LastRejectConPointPass2, arrWdh, conline, 8, conline, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                AddControlInContainer(doReject2_panel3, pnlDia, False)
            Else

                doReject2_panel4.SetProperties(FinalPermeatePoint, currTop, firstelbowX, 8, 8, firstelbowX, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel4, pnlDia, False)
                FinalPermeatePoint = doReject2_panel4.Left + doReject2_panel4.Width

                Dim reject2 As Integer = 0
                doReject_R2S3.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "55")
                reject2 = currTop - doReject_R2S3.Height / 2 + 2
                POS2REJ = reject2
                doReject_R2S3.Top = reject2
                doReject_R2S3.ControlId = "055"
                doReject_R2S3.StreamNumber = 19
                AddControlInContainer(doReject_R2S3, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject_R2S3.Width

                ' In this case the right leg is 5 px longer than the left, and no stream-18
                ' discharge follows it.
                doReject2_panel5.SetProperties(FinalPermeatePoint, currTop, firstelbowX + 5, 8, 8, firstelbowX + 5, Color.Lime, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
                AddControlInContainer(doReject2_panel5, pnlDia, False)
                FinalPermeatePoint = FinalPermeatePoint + doReject2_panel5.Width
                Dim rejectVerticalLeft As Single = 0
                rejectVerticalLeft = doConnecting_S1_SS_Rej.Left + doConnecting_S1_SS_Rej.Width / 2 - 1.5
                conline = doReject2_panel5.Top + doReject2_panel5.Height - LastRejectConPointPass2 - 2
                doReject2_panel3.SetProperties(rejectVerticalLeft, LastRejectConPointPass2, arrWdh, conline, 8, conline, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                AddControlInContainer(doReject2_panel3, pnlDia, False)


            End If

        End If


        If refImsFinalForm.chkPermeateToService.Checked = True Then

            ' The header sits at y 96 and is 8 high, so the drop starts at y 104.
            currTop = doRcvPermHeader.Top + doRcvPermHeader.Height
            ' This is a red drop 5 px left of the to-service header, from the header's bottom
            ' edge, followed by the stream-30 label and a second arrow.
            doConnecting_Toservice.SetProperties(filterconnectorline, currTop, 11, 30, 8, 30, Color.Red, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doConnecting_Toservice, pnlDia, False)

            doRcvPermNumber.SetProperties(0, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "44")
            ' The label is centred on the drop like the stage labels, then shifted 3 px further
            ' left.
            FinalPermeatePoint = doConnecting_Toservice.Left + doConnecting_Toservice.Width / 2 - doRcvPermNumber.Width / 2 - 3
            currTop = doConnecting_Toservice.Top + doConnecting_Toservice.Height
            doRcvPermNumber.Left = FinalPermeatePoint
            doRcvPermNumber.Top = currTop
            doRcvPermNumber.ControlId = "044"
            ' The to-service label reads 44 with ControlId 044 and stream 30.
            doRcvPermNumber.StreamNumber = 30
            AddControlInContainer(doRcvPermNumber, pnlDia, False)

            currTop = doRcvPermNumber.Top + doRcvPermNumber.Height
            ' The second red arrow is 30 long, 3 px left of the first, with an arrow head at its
            ' end.
            doConnecting_Resv.SetProperties(doConnecting_Toservice.Left - 3, currTop, 11, 30, 4, 30, Color.Red, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doConnecting_Resv.EndArrow = True
            AddControlInContainer(doConnecting_Resv, pnlDia, False)

            FinalPermeatePoint = doConnecting_Resv.Left + doConnecting_Resv.Width / 2 - 1.5
            currTop = currTop + doConnecting_Resv.Height

        End If

        If bChemicalDosePass2Checked = True Then
            ' The dosing arrow is 30 long and runs down from y 64 to the top line, at the x
            ' captured from the first doChemHeader2 placement.
            doChem_R2S2.SetProperties(filterconnectorline2, 64, 11, 30, 4, 30, Color.DarkRed, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doChem_R2S2.EndArrow = True
            ' The dosing arrow is tagged with pass 2.
            doChem_R2S2.PassNo = 2
            AddControlInContainer(doChem_R2S2, pnlDia, False)

            ' Any exception while building the label is discarded, so the rest of the diagram
            ' still draws. The label text is the pass-2 chemical name followed by " dosing".
            Try
                Dim lblchem As New Label
                ' The label is 7-point Verdana in dark red on white, the same style as the
                ' degasser and post-treatment labels.
                lblchem.Font = New Font("Verdana", 7, FontStyle.Regular)
                lblchem.Text = gMainForm.cmbChemType2.Text & " dosing"
                ' The label starts 20 px left of the arrow's x at y 52, above the arrow's top at y
                ' 64.
                lblchem.Left = filterconnectorline2 - 20
                lblchem.Top = 52
                lblchem.Visible = True
                lblchem.ForeColor = Color.DarkRed
                lblchem.BackColor = Color.White
                ' Every label built in this method gets the same Name, "lbl".
                lblchem.Name = "lbl"
                AddControlInContainerForLabel(lblchem, pnlDia, False)
                lblchem.BringToFront()
            Catch ex As Exception
            End Try


        End If

        If bConcRecirculationPass1Checked = True Then

            If gMainForm.tbRecFlowPass2.Value > 0 And gMainForm.tbRecFlow2.Value > 0 Then

                ' The 45-long arrow starts at y 102 below the top line, and the stream-16 label is
                ' placed directly under it.
                doReject2_recirc.SetProperties(recircconnectorline, 102, 11, 45, 4, 45, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                ' StartArrow and PassNo 2 are set on the recirculation arrow before it is added.
                doReject2_recirc.StartArrow = True
                doReject2_recirc.PassNo = 2
                AddControlInContainer(doReject2_recirc, pnlDia, False)

                doNVReject2.SetProperties(0, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                ' The stream-16 label starts 4 px left of the arrow and sits directly under it, at
                ' y 147 for an arrow running from y 102 for 45 px.
                doNVReject2.Left = doReject2_recirc.Left - 4
                doNVReject2.Top = doReject2_recirc.Top + doReject2_recirc.Height
                doNVReject2.ControlId = "056"
                doNVReject2.StreamNumber = 16
                AddControlInContainer(doNVReject2, pnlDia, False)

                ' This drop runs from under the stream-16 label to 8 px past POS2REJ, so it must
                ' come after the reject section that sets POS2REJ. For example, POS2REJ 420 and a
                ' label bottom of 166 give 420 - 166 + 8 = 262.
                Dim lengthnv As Integer = (POS2REJ - (doNVReject2.Top + doNVReject2.Height)) + 8
                doConnecting_SSNV2.SetProperties(0, 0, 11, lengthnv, 4, lengthnv, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                ' The drop starts 6 px right of the label's left edge, which is 2 px right of the
                ' arrow above, and begins at the label's bottom.
                doConnecting_SSNV2.Left = doNVReject2.Left + 6
                doConnecting_SSNV2.Top = doNVReject2.Top + doNVReject2.Height
                doConnecting_SSNV2.StartArrow = True
                doConnecting_SSNV2.PassNo = 2
                AddControlInContainer(doConnecting_SSNV2, pnlDia, False)

            ElseIf gMainForm.tbRecFlowPass2.Value > 0 Then

                ' This case draws the same arrow, label and drop as the case above.
                doReject2_recirc.SetProperties(recircconnectorline, 102, 11, 45, 4, 45, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                doReject2_recirc.StartArrow = True
                doReject2_recirc.PassNo = 2
                AddControlInContainer(doReject2_recirc, pnlDia, False)

                doNVReject2.SetProperties(0, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "56")
                doNVReject2.Left = doReject2_recirc.Left - 4
                doNVReject2.Top = doReject2_recirc.Top + doReject2_recirc.Height
                doNVReject2.ControlId = "056"
                doNVReject2.StreamNumber = 16
                AddControlInContainer(doNVReject2, pnlDia, False)

                Dim lengthnv As Integer = (POS2REJ - (doNVReject2.Top + doNVReject2.Height)) + 8
                doConnecting_SSNV2.SetProperties(0, 0, 11, lengthnv, 4, lengthnv, Color.Lime, Color.White, DrawObjects.ObjectDirection.Vertical, "")
                doConnecting_SSNV2.Left = doNVReject2.Left + 6
                doConnecting_SSNV2.Top = doNVReject2.Top + doNVReject2.Height
                doConnecting_SSNV2.StartArrow = True
                doConnecting_SSNV2.PassNo = 2
                AddControlInContainer(doConnecting_SSNV2, pnlDia, False)

            End If
        End If


        If gMainForm.bflag_Degasser = True Then
            ' The degasser connector uses filterconnectorline2, the x captured from the first
            ' chemical-dosing header placement. It hangs below the top line from y 102, and its
            ' label sits at y 140.
            doDegasser_Conn.SetProperties(filterconnectorline2, 102, 11, 30, 4, 30, Color.DarkRed, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doDegasser_Conn.StartArrow = True
            ' The degasser connector is tagged with pass 1, while the dosing arrow is tagged with
            ' pass 2.
            doDegasser_Conn.PassNo = 1
            AddControlInContainer(doDegasser_Conn, pnlDia, False)

            Dim lblchem As New Label
            lblchem.Font = New Font("Verdana", 7, FontStyle.Regular)
            lblchem.Text = "Degasser"
            lblchem.Left = filterconnectorline2 - 20
            ' The Degasser label sits at y 140, below the connector's end at y 132.
            lblchem.Top = 140
            lblchem.Visible = True
            lblchem.ForeColor = Color.DarkRed
            lblchem.BackColor = Color.White
            lblchem.Name = "lbl"
            AddControlInContainerForLabel(lblchem, pnlDia, False)
            lblchem.BringToFront()
        End If

        If bPostTreatmentNew Then
            ' POSPROD5 is set in both stage-count paths whenever bPostTreatmentNew holds, so this
            ' arrow always lands on the post-treatment header drawn above.
            doPostTreatment_Conn.SetProperties(POSPROD5, 64, 11, 30, 4, 30, Color.DarkRed, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doPostTreatment_Conn.EndArrow = True
            doPostTreatment_Conn.PassNo = 2
            ' PostTreatment is set on this connector.
            doPostTreatment_Conn.PostTreatment = True
            AddControlInContainer(doPostTreatment_Conn, pnlDia, False)

            ' This builds a comma list of the post-treatment chemicals with a non-zero amount, in
            ' the fixed order below. Each name is appended with ", ", and the final two characters
            ' are cut off afterwards. For example, NaOH and HCl give "NaOH, HCl, " and then "NaOH,
            ' HCl". With no chemical, POSTvalue stays Nothing. VB treats Nothing as equal to "" in
            ' the trim test, so Substring is not called and the label is empty.
            Dim POSTvalue As String

            ' NaOH starts the list. When it is zero, the next name is appended to Nothing, which
            ' VB joins as an empty string.
            If gMainForm.nudNaOH_1.Value <> 0 Then
                POSTvalue = "NaOH, "
            End If

            If gMainForm.nudNaHCO3_2.Value <> 0 Then
                POSTvalue = POSTvalue & "NaHCO3, "
            End If

            If gMainForm.nudNa2CO3_1.Value <> 0 Then
                POSTvalue = POSTvalue & "Na2CO3, "
            End If

            If gMainForm.nudCaOH2_4.Value <> 0 Then
                POSTvalue = POSTvalue & "Ca(OH)2, "
            End If

            If gMainForm.nudH2SO4_5.Value <> 0 Then
                POSTvalue = POSTvalue & "H2SO4, "
            End If

            If gMainForm.nudHCl_6.Value <> 0 Then
                POSTvalue = POSTvalue & "HCl, "
            End If

            If gMainForm.nudCO2_7.Value <> 0 Then
                POSTvalue = POSTvalue & "CO2, "
            End If

            ' NaOCl is the last name the list checks.
            If gMainForm.nudPTNaOCl.Value <> 0 Then
                POSTvalue = POSTvalue & "NaOCl, "
            End If

            If POSTvalue <> "" Then POSTvalue = POSTvalue.Substring(0, POSTvalue.Length - 2)

            Try
                Dim lblPostchem As New Label
                lblPostchem.Font = New Font("Verdana", 7, FontStyle.Regular)
                lblPostchem.Text = POSTvalue
                ' The chemical list label starts 20 px left of the arrow at y 40, above the
                ' arrow's top at y 64.
                lblPostchem.Left = POSPROD5 - 20
                lblPostchem.Top = 40
                lblPostchem.Visible = True
                lblPostchem.ForeColor = Color.DarkRed
                lblPostchem.BackColor = Color.White
                lblPostchem.Name = "lbl"
                AddControlInContainerForLabel(lblPostchem, pnlDia, False)
                lblPostchem.BringToFront()
            Catch ex As Exception

            End Try


        End If

        If bPartialPass2Checked Then

            ' The partial bypass is drawn above the top line in blue. It has a drop at the
            ' take-off (POSPROD1) and one at the rejoin point (POSPROD4), joined at y 42 by two
            ' legs with the stream-31 label between them. POSPROD4 is set in both stage-count
            ' paths under the same flag.
            doDosing_CH.SetProperties(POSPROD1 - 4, 70, 11, 26, 4, 25, Color.Blue, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            ' The take-off drop sits 4 px left of POSPROD1 and runs 26 high from y 70, with its
            ' arrow head at the start.
            doDosing_CH.StartArrow = True
            AddControlInContainer(doDosing_CH, pnlDia, False)

            ' An 8-wide vertical at POSPROD1 rises from y 47 to meet the bridge at y 42.
            doP_SS.SetProperties(POSPROD1, 47, 8, 27, 8, 27, Color.Blue, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doP_SS, pnlDia, False)

            ' The rejoin drop at POSPROD4 runs down from y 47 with an arrow head at its end,
            ' toward the partial segment on the top line.
            doP_S2_SS_Conn.SetProperties(POSPROD4, 47, 11, 53, 4, 48, Color.Blue, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doP_S2_SS_Conn.EndArrow = True
            AddControlInContainer(doP_S2_SS_Conn, pnlDia, False)

            ' This splits the span between the two drops, less the 22-wide label, into two legs.
            ' For example, drops at 700 and 300 give (700 - 300 - 22) / 2 = 189. The right leg is
            ' given 10 px more length so it reaches the drop.
            Dim midpartial As Integer = (doP_S2_SS_Conn.Left - doP_SS.Left - 22) / 2
            doP_SS_S2_Conn.SetProperties(doP_SS.Left, 42, midpartial, 8, 8, midpartial, Color.Blue, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doP_SS_S2_Conn, pnlDia, False)

            ' The label starts where the left leg ends.
            FinalPermeatePoint = doP_SS_S2_Conn.Left + doP_SS_S2_Conn.Width
            ' The stream-31 label reads 45 and sits at y 35, so it straddles the bridge at y 42.
            doP2.SetProperties(FinalPermeatePoint, 35, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "45")
            doP2.ControlId = "045"
            doP2.StreamNumber = 31
            AddControlInContainer(doP2, pnlDia, False)

            FinalPermeatePoint = FinalPermeatePoint + doP2.Width
            doP_S2_S2_Conn.SetProperties(FinalPermeatePoint, 42, midpartial, 8, 8, midpartial + 10, Color.Blue, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doP_S2_S2_Conn, pnlDia, False)


        ElseIf bSplitPartialChecked Then

            ' The split-partial line starts above the centre of pass 1's stage-1 filter,
            ' FilterHeight + 20 above its top. For example, a filter top of 200 and FilterHeight
            ' 60 put it at 120. POSPROD3 is set in both stage-count paths under the same flag
            ' order.
            FinalPermeatePoint = P1_S1_FilterLeft + FilterWidth / 2

            currTop = P1_S1_FilterTop - FilterHeight - 20

            ' The orange vertical at the pass-1 stage-1 mid-x is 11 wide with a length of 60.
            doSP_SS.SetProperties(FinalPermeatePoint, currTop, 11, 8, 8, 60, Color.Orange, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            AddControlInContainer(doSP_SS, pnlDia, False)

            ' The second orange vertical sits at POSPROD3, with a length of 78 and an arrow head
            ' at its end.
            doSP_S2_SS_Conn.SetProperties(POSPROD3, currTop, 11, 26, 4, 78, Color.Orange, Color.White, DrawObjects.ObjectDirection.Vertical, "")
            doSP_S2_SS_Conn.EndArrow = True
            AddControlInContainer(doSP_S2_SS_Conn, pnlDia, False)

            ' For example, drops at 320 and 900 give (900 - 320 - 22) / 2 = 279 per leg.
            Dim midPartial As Integer = (doSP_S2_SS_Conn.Left - doSP_SS.Left - 22) / 2
            doSP_SS_S1_Conn.SetProperties(FinalPermeatePoint, 0, midPartial, 8, 8, midPartial, Color.Orange, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            ' This raises the horizontal so its bottom overlaps the vertical's top by 3 px. The
            ' stream-20 label is then centred on it, and currTop is restored to the line's y for
            ' the right leg.
            currTop = currTop - doSP_SS_S1_Conn.Height + 3
            doSP_SS_S1_Conn.Top = currTop
            AddControlInContainer(doSP_SS_S1_Conn, pnlDia, False)

            FinalPermeatePoint = doSP_SS_S1_Conn.Left + doSP_SS_S1_Conn.Width
            doSP3.SetProperties(FinalPermeatePoint, 0, 22, 19, 1, 0, Color.Black, Color.White, DrawObjects.ObjectDirection.Horizontal, "45")
            ' For example, a line y of 112 gives 112 - 9.5 + 3 = 105.5, which is stored as 106
            ' because halves round to even.
            currTop = currTop - doSP3.Height / 2 + 3
            doSP3.Top = currTop
            doSP3.ControlId = "045"
            doSP3.StreamNumber = 20
            AddControlInContainer(doSP3, pnlDia, False)

            FinalPermeatePoint = FinalPermeatePoint + doSP3.Width
            ' Continuing the example, 106 + 9.5 - 3 = 112.5 is stored as 112, which is the line's
            ' y again.
            currTop = currTop + doSP3.Height / 2 - 3
            ' The right leg gets 10 px more length than width, as the partial bridge does.
            doSP_S1_S1_Conn.SetProperties(FinalPermeatePoint, currTop, midPartial, 8, 8, midPartial + 10, Color.Orange, Color.White, DrawObjects.ObjectDirection.Horizontal, "")
            AddControlInContainer(doSP_S1_S1_Conn, pnlDia, False)

        End If


    End Sub

End Class
