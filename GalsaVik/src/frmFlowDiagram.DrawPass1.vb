Imports ImsdObjects
Imports DrawObjects

Partial Public Class frmFlowDiagram
    Inherits frmBaseForms

    ''' <summary>
    ''' Lays out pass 1 in pnl left to right, in the style of DrawPass2FlowDiagram: raw water,
    ''' dosing, the high pressure pump and the stage 1 filter on the permeate line (Y 95-104);
    ''' concentrate drops from each filter bottom through a valve and number to the next filter,
    ''' whose permeate rises to the permeate line. Leaves FinalPermeateConnector, the filter size,
    ''' P1_S1_FilterLeft/Top, FirstConYLocation, LastRejectConPointPass1, pos_Conc_2_3 and the ERD
    ''' end points for pass 2. Clears pnl first, so a second call draws the same diagram.
    ''' </summary>
    Public Sub DrawPass1FlowDiagram()
        LoadNew()
        DrawPass1(pnl, Pass1StageCount, bChemicalDosePass1Checked, bPermeateBlendingChecked, bConcRecirculationPass1Checked, bERDChecked, bPumpChecked, bPostTreatmentNew, Pass1FilterWidth, Pass1FilterHeight, P1_S1_FilterLeft, P1_S1_FilterTop, FirstConYLocation, pos_Conc_2_3, LastRejectConPointPass1, FinalPermeateConnector)
        ERDPxFinalConPoint = LastRejectConPointPass1
        ERDTurboFinalConPoint = LastRejectConPointPass1
        pass1finalnumberctrl_top = 88
    End Sub

    ''' <summary>
    ''' The drawing of DrawPass1FlowDiagram into pnl, which the floating diagram shares; the
    ''' ByRef arguments receive the end points pass 2 continues from. Recirculation, booster
    ''' pumps, ERD and (with one pass) post-treatment are drawn as the second pass draws its own.
    ''' </summary>
    Friend Shared Sub DrawPass1(ByVal pnl As Control, ByVal Pass1StageCount As Integer, ByVal bChemicalDosePass1Checked As Boolean, ByVal bPermeateBlendingChecked As Boolean, ByVal bConcRecirculationPass1Checked As Boolean, ByVal bERDChecked As Boolean, ByVal bPumpChecked As Boolean, ByVal bPostTreatmentNew As Boolean, ByRef Pass1FilterWidth As Integer, ByRef Pass1FilterHeight As Integer, ByRef P1_S1_FilterLeft As Integer, ByRef P1_S1_FilterTop As Integer, ByRef FirstConYLocation As Single, ByRef pos_Conc_2_3 As Integer, ByRef LastRejectConPointPass1 As Integer, ByRef FinalPermeateConnector As Integer)
        Pass1FilterWidth = 40
        Pass1FilterHeight = 60
        Dim x As Integer = 10
        Dim id As Integer = 1

        ' A horizontal or vertical pipe, with an arrow at its end if asked.
        Dim AddLine = Function(lft As Integer, tp As Integer, wdth As Integer, hght As Integer, clr As Color, vertical As Boolean, arrow As Boolean) As ConnectorControl
                          Dim cc As New ConnectorControl
                          cc.SetProperties(lft, tp, wdth, hght, If(arrow, 4, 8), If(vertical, hght, wdth), clr, Color.White, If(vertical, 1, 0), "")
                          cc.EndArrow = arrow
                          AddControlInContainer(cc, pnl, False)
                          Return cc
                      End Function
        ' A stream number; its ControlId keeps pass 1 before pass 2 ("045" on) in the result grid.
        Dim AddNumber = Function(lft As Integer, tp As Integer, stream As Integer, stage As Integer) As Number
                            Dim n As New Number
                            n.SetProperties(lft, tp, 22, 19, 1, 0, Color.Black, Color.White, 0, CStr(id))
                            n.ControlId = id.ToString("000")
                            n.StreamNumber = stream
                            n.PassNo = 1
                            n.StageNo = stage
                            id += 1
                            AddControlInContainer(n, pnl, False)
                            Return n
                        End Function

        AddLine(x, 96, 24, 8, Color.Aqua, False, False) : x += 24
        AddNumber(x, 89, 1, 1) : x += 22
        If bChemicalDosePass1Checked Then
            AddLine(x, 96, 24, 8, Color.Aqua, False, False)
            AddLine(x + 7, 60, 11, 36, Color.DarkRed, True, True).PassNo = 1
            x += 24
            AddNumber(x, 89, 98, 1) : x += 22
        End If
        ' The recirculated concentrate (stream 15) rises into the feed line here.
        Dim recX As Integer = x + 6
        If bConcRecirculationPass1Checked Then AddLine(x, 96, 24, 8, Color.Aqua, False, False) : x += 24 : AddNumber(x, 89, 4, 1) : x += 22
        AddLine(x, 96, 20, 8, Color.Aqua, False, False) : x += 20
        Dim hpPump As New Pump
        hpPump.SetProperties(x, 83, 30, 30, 2, 0, Color.Black, Color.White, 0, "")
        AddControlInContainer(hpPump, pnl, False)
        x += hpPump.Width
        Dim erdX As Integer = x + 1
        AddLine(x, 96, 13, 8, Color.Aqua, False, False) : x += 13
        AddNumber(x, 89, 7, 1) : x += 22
        AddLine(x, 94, 20, 12, Color.Aqua, False, True) : x += 20

        Dim filterTop As Integer = 100 - Pass1FilterHeight \ 2
        P1_S1_FilterLeft = x
        P1_S1_FilterTop = filterTop
        FirstConYLocation = 100
        Dim permeateRight As Integer = 0
        Dim rx As Integer = 0
        For s As Integer = 1 To Math.Min(Pass1StageCount, 6)
            Dim fc As New FilterControl
            fc.SetProperties(x, filterTop, Pass1FilterWidth, Pass1FilterHeight, 1, 0, Color.Black, Color.White, 0, "")
            fc.PassNo = 1
            fc.StageNo = s
            AddControlInContainer(fc, pnl, False)
            ' The permeate leaves the filter's right side; stages after the first rise to the
            ' permeate line with their own number.
            If s = 1 Then
                AddLine(x + Pass1FilterWidth, 95, 40, 8, Color.Aqua, False, False)
            Else
                AddLine(x + Pass1FilterWidth, filterTop + Pass1FilterHeight \ 2, 12, 8, Color.Aqua, False, False)
                AddLine(x + Pass1FilterWidth + 8, 103, 8, filterTop + Pass1FilterHeight \ 2 - 95, Color.Aqua, True, False)
                With AddNumber(x + Pass1FilterWidth + 1, 122, 0, s) : .Permeate = True : .BringToFront() : End With
            End If
            permeateRight = x + Pass1FilterWidth + 40
            ' Concentrate: valve, number, valve from the filter bottom centre.
            Dim cx As Integer = x + Pass1FilterWidth \ 2 - 4
            Dim y As Integer = filterTop + Pass1FilterHeight
            AddLine(cx, y, 8, 15, Color.Lime, True, False) : y += 15
            Dim bLast As Boolean = s = Math.Min(Pass1StageCount, 6)
            Dim nConc As Number = AddNumber(cx - 7, y, If(bLast, 11, 0), s)
            nConc.Reject = True
            y += 19
            AddLine(cx, y, 8, 15, Color.Lime, True, Not bLast) : y += 15
            If s = 2 Then pos_Conc_2_3 = cx + 4
            If bLast Then
                AddLine(cx - 2, y, 11, 18, Color.Lime, True, True)
                LastRejectConPointPass1 = y + 18
                rx = cx
            ElseIf bPumpChecked AndAlso {gMainForm.tbBoosterPrePass1stage2, gMainForm.tbBoosterPrePass1stage3, gMainForm.tbBoosterPrePass1stage4, gMainForm.tbBoosterPrePass1stage5, gMainForm.tbBoosterPrePass1stage6}(s - 1).Value > 0 Then
                ' The booster pump before the next stage, with the next stage's feed number. Its pressure
                ' is the screen's: the floating diagram draws before a run, while m_Design holds the last
                ' run's design, maybe with fewer stages.
                Dim booster As New BoosterPumpNew
                booster.SetProperties(cx - 11, y, 30, 30, 2, 0, Color.Black, Color.White, 1, "")
                booster.xOffsetLeft = 6 : booster.xOffsetRight = 6 : booster.yOffsetTop = 6 : booster.yOffsetBottom = 6
                AddControlInContainer(booster, pnl, False)
                AddLine(cx + 3, y + 30, 8, 10, Color.Lime, True, False)
                AddLine(cx + 3, y + 40, 24, 8, Color.Lime, False, False)
                With AddNumber(cx + 27, y + 32, 0, s + 1) : .Feed = True : .InterstagePump = True : End With
                AddLine(cx + 49, y + 35, 29, 12, Color.Lime, False, True)
                x = cx + 78
                filterTop = y + 41 - Pass1FilterHeight \ 2
            Else
                AddLine(cx, y - 4, 52, 12, Color.Lime, False, True)
                x = cx + 52
                filterTop = y + 2 - Pass1FilterHeight \ 2
            End If
        Next
        ' The recirculation leaves the reject for the feed line, the rest goes to drain (stream 17);
        ' the ERD takes the reject and returns its pressure to the pump outlet.
        Dim y2 As Integer = LastRejectConPointPass1
        If bConcRecirculationPass1Checked AndAlso gMainForm.tbRecFlow1.Value > 0 Then
            AddLine(recX + 4, y2, rx - recX, 8, Color.Lime, False, False)
            With AddLine(recX, 100, 11, 40, Color.Lime, True, True) : .EndArrow = False : .StartArrow = True : End With
            AddNumber(recX - 5, 140, 15, 1)
            AddLine(recX + 4, 159, 8, y2 - 159, Color.Lime, True, False)
            AddLine(rx, y2 + 8, 8, 15, Color.Lime, True, False)
            AddNumber(rx - 7, y2 + 23, 17, 1)
            AddLine(rx - 2, y2 + 42, 11, 18, Color.Lime, True, True) : y2 += 60
        End If
        If bERDChecked Then
            Dim erd As doControl = If(Pass1StageCount = 1 And gMainForm.lblERDType.Text = gMainForm.ERDTypePx, New Px, CType(New TurboNew, doControl))
            erd.SetProperties(rx - 22, y2, 53, 62, 2, 0, Color.Black, Color.White, 0, "")
            AddControlInContainer(erd, pnl, False)
            AddLine(erdX + 4, y2 + 27, rx - 26 - erdX, 8, Color.Aqua, False, False)
            With AddLine(erdX, 100, 11, y2 - 73, Color.Aqua, True, True) : .EndArrow = False : .StartArrow = True : End With
            AddLine(rx - 2, y2 + 62, 11, 18, Color.Lime, True, True) : y2 += 80
        End If
        LastRejectConPointPass1 = y2
        ' The permeate line runs on past the last riser to the pass 1 product number.
        x = Math.Max(x + Pass1FilterWidth + 24, permeateRight)
        AddLine(P1_S1_FilterLeft + Pass1FilterWidth + 40, 95, x - (P1_S1_FilterLeft + Pass1FilterWidth + 40), 8, Color.Aqua, False, False)
        If bPermeateBlendingChecked Then
            AddNumber(x, 40, 40, 1)
            AddLine(x + 7, 59, 11, 36, Color.Aqua, True, True)
            x += 24
            AddLine(x - 24, 95, 24, 8, Color.Aqua, False, False)
        End If
        If bPostTreatmentNew And gPassCount.PassCount = 1 Then
            AddNumber(x, 88, 47, 1)
            AddLine(x + 22, 95, 27, 8, Color.Aqua, False, False)
            With AddLine(x + 30, 64, 11, 30, Color.DarkRed, True, True) : .PassNo = 1 : .PostTreatment = True : End With
            With gMainForm
                Dim doses() As Decimal = {.nudNaOH_1.Value, .nudNaHCO3_2.Value, .nudNa2CO3_1.Value, .nudCaOH2_4.Value, .nudH2SO4_5.Value, .nudHCl_6.Value, .nudCO2_7.Value, .nudPTNaOCl.Value}
                pnl.Controls.Add(New Label With {.Font = New Font("Verdana", 7), .ForeColor = Color.DarkRed, .AutoSize = True, .Left = x + 15, .Top = 40, .Text = String.Join(", ", {"NaOH", "NaHCO3", "Na2CO3", "Ca(OH)2", "H2SO4", "HCl", "CO2", "NaOCl"}.Where(Function(n, i) doses(i) <> 0))})
            End With
            x += 49
        End If
        AddNumber(x, 88, If(gPassCount.PassCount = 2, 36, 39), 1) : x += 22
        AddLine(x, 95, 24, 8, Color.Aqua, False, gPassCount.PassCount = 1) : x += 24
        FinalPermeateConnector = x
    End Sub

    ''' <summary>
    ''' Adds the next row of the result grid: flow, pressure and TDS, then the values named in
    ''' FlowNamesToGrid (pH, conductivity, Langelier or an ion). Each stream column holds the value
    ''' of the shown number with the same position in ControlId order.
    ''' </summary>
    Public Sub ShowCalculatedStreamDatainFlowDiagram()
        Dim row As Integer = dgvCalculationResult.Rows.Add()
        FirstRowtxt = gLanguage.GetValue(LangSelected, "Flow") & " (" & f_FlowUnit & ")"
        SecondRowtxt = gLanguage.GetValue(LangSelected, "Pressure") & " (" & f_PressureUnit & ")"
        ThirdRowtxt = gLanguage.GetValue(LangSelected, "TDS") & " (mg/l)"
        FourthRowtxt = FlowNamesToGrid(0)
        FifthRowtxt = FlowNamesToGrid(1)
        SixthRowtxt = FlowNamesToGrid(2)
        SeventhRowtxt = FlowNamesToGrid(3)
        Dim name As String = {FirstRowtxt, SecondRowtxt, ThirdRowtxt, FourthRowtxt, FifthRowtxt, SixthRowtxt, SeventhRowtxt}(Math.Min(row, 6))
        dgvCalculationResult.Rows(row).Cells(0).Value = name

        Dim numbers = Panel1.Controls.OfType(Of Number).Where(Function(n) n.showObject).OrderBy(Function(n) n.ControlId).ToList
        For col As Integer = 1 To Math.Min(numbers.Count, dgvCalculationResult.Columns.Count - 1)
            Dim n As Number = numbers(col - 1)
            Dim point As clsImsdPoint = Nothing
            Dim flow As clsFlow = Nothing
            Dim pressure As clsPressure = Nothing
            Dim tubes As Integer = 1
            If n.StreamNumber > 0 Then
                point = ROStreams(n.StreamNumber)
                If point IsNot Nothing Then flow = point.Flow : pressure = point.Pressure
            Else
                Dim stage As clsStage = m_Design.Passes(n.PassNo - 1).StagesList(n.StageNo - 1)
                tubes = stage.TubesList.Count
                If n.Permeate Or n.StageToBypassFlow Then
                    point = stage.Permeate : flow = If(n.StageToBypassFlow, m_Design.Stage2BypassFlow, stage.PermeateFlow) : pressure = stage.PermeatePressure : tubes = 1
                ElseIf n.Reject Or n.TurbineExaustPressure Then
                    point = stage.Concentrate : flow = stage.ConcentrateFlow : pressure = stage.RejectPressure
                Else
                    point = stage.Feed : flow = stage.FeedFlow : pressure = stage.FeedPressure
                End If
            End If
            If point Is Nothing Then Continue For
            Dim value As Single
            Select Case row
                Case 0 : value = flow.ValueInUnits(f_FlowUnit) * tubes
                Case 1 : value = pressure.ValueInUnits(f_PressureUnit)
                Case 2 : value = point.Tds
                Case Else
                    If name = gLanguage.GetValue(LangSelected, "pH") Then
                        value = point.PH
                    ElseIf name = gLanguage.GetValue(LangSelected, "Econd (µs/cm)") Then
                        value = point.EConductivity
                    ElseIf name = gLanguage.GetValue(LangSelected, refImsForm.LangelierText) Then
                        value = point.Saturations.Langlier
                    ElseIf FindDynamicIon(name) >= 0 Then
                        value = point.Ion(FindDynamicIon(name))
                    End If
            End Select
            dgvCalculationResult.Rows(row).Cells(col).Value = ShowInUniversalValueFormat(value)
        Next
    End Sub

End Class
