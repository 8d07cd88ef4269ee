Imports ImsdObjects

Partial Public Class frmSummaryCalc
    Inherits frmBaseForms

    ''' <summary>
    ''' The columns of a Csv row, headers and values alike.
    ''' </summary>
    Private CsvColumns As Integer

    ''' <summary>
    ''' Runs the design of the main window once for every feed temperature, element age, pass 1
    ''' recovery and feed pH (pass 1 and 2) in the ranges and steps chosen, and writes one Csv row
    ''' a run: the inputs, then per pass the feed, permeate and brine results and the permeate
    ''' ions. Row 1 holds the headers, "name (PassN)". False when the ranges are invalid, a run
    ''' fails or the user stops it.
    ''' </summary>
    Private Function SummaryCalc() As Boolean
        ' The flag is cleared first so that only InvalidDataMessage's check of the current ranges
        ' can stop the run before anything is written.
        bFlag_InValid = False
        InvalidDataMessage()
        If bFlag_InValid Then Return False
        Dim passes As Integer = gPassCount.PassCount
        Dim flowUnit As String = refImsFinalForm.cmbPermeateFlow.Text
        Dim pressUnit As String = gSysdata.GetData("PRESSURE_UNITS", "psi")
        Dim ions As New List(Of String)
        ' Every row of both grids is taken, cations first and then anions; the same order is
        ' reused for each pass's header and value columns, so the two stay aligned.
        For Each row As DataGridViewRow In dgvCationList.Rows
            ions.Add(CStr(row.Cells("colIonList").Value).Trim)
        Next
        For Each row As DataGridViewRow In dgvAnionList.Rows
            ions.Add(CStr(row.Cells("colAnionList").Value).Trim)
        Next

        ' The header order must match the value order built further down: the inputs, then for
        ' each pass the eleven result fields and the ions. For example, two passes and ten ions
        ' give 5 + 2 × (11 + 10) = 47 columns.
        Dim headers As New List(Of String) From {chkFeedTemp.Text & " (Pass1)", chkMembraneAge.Text & " (Pass1)", chkPerRec.Text & " (Pass1)", chkFeedpH1.Text & " (Pass1)"}
        If passes = 2 Then headers.Add(chkFeedpH2.Text & " (Pass2)")
        For p As Integer = 1 To passes
            For Each chk As CheckBox In {chkFeedPressure, chkFeedFlow, chkFeedTDS, chkPumpSpeEnergy, chkPerFlow, chkPerTDS, chkBrinePressure, chkBrineFlow, chkBrineTDS, chkSumBrineLSI, chkSumBrineSDSI}
                headers.Add(chk.Text & " (Pass" & p & ")")
            Next
            headers.AddRange(ions.Select(Function(ion) ion & " (Pass" & p & ")"))
        Next
        ' Csv is filled from index 1, and row 1 holds the headers; data rows start at ArrayCtr =
        ' 2.
        For c As Integer = 1 To headers.Count
            Csv(1, c) = headers(c - 1)
        Next
        CsvColumns = headers.Count
        ArrayCtr = 2

        ' While bCalcProgress is set, the cancel button sets bStopCalc instead of closing the
        ' form; every exit below clears it again.
        bCalcProgress = True
        bStopCalc = False
        ' Temperature is the outermost loop and pass 2 pH the innermost, so consecutive rows
        ' differ first in pH2. The row count is the product of the step counts.
        For Each temp As Single In Steps(tbTemperatureLow.Value, tbTemperatureHigh.Value, nudTemp.Value)
            For Each age As Single In Steps(tbAgeLow.Value, tbAgeHigh.Value, nudAge.Value)
                For Each recovery As Single In Steps(tbRecoveryLow.Value, tbRecoveryHigh.Value, nudRecovery.Value)
                    For Each ph1 As Single In Steps(tbFeedpHPass1Low.Value, tbFeedpHPass1High.Value, nudFeedphPass1.Value)
                        ' With one pass, a single dummy 0 lets the body run once; that value is
                        ' neither headed nor written.
                        For Each ph2 As Single In If(passes = 2, Steps(tbFeedpHPass2Low.Value, tbFeedpHPass2High.Value, nudFeedphPass2.Value), {0.0F})
                            lblLoopTempValue.Text = CStr(temp)
                            lblLoopAgeValue.Text = CStr(age)
                            lblLoopRecoveryValue.Text = CStr(recovery)
                            lblLoopPHPass1Value.Text = CStr(ph1)
                            ' DoEvents lets a cancel click be handled between runs. Because
                            ' ArrayCtr is checked before a row is written, the last row written is
                            ' row 5000, which is at most 4999 runs. Rows already in Csv stay when
                            ' this returns False.
                            Application.DoEvents()
                            If bStopCalc Or ArrayCtr > 5000 Then
                                bCalcProgress = False
                                Return False
                            End If

                            Dim engine As New clsEngine
                            engine.c_Design = refImsFinalForm.GetDesignObject(False)
                            engine.c_Inputs.CopyData(refImsFinalForm.m_Inputs)
                            ' The unit is chosen from the label copied from the main window: a
                            ' label containing "C" means Celsius, otherwise Fahrenheit.
                            If lblTempUnit2.Text.Contains("C") Then engine.c_Inputs.Temperature.Celsius = temp Else engine.c_Inputs.Temperature.Farenheit = temp
                            For Each pass As clsPass In engine.c_Design.Passes
                                pass.MembraneAge = age
                                ' The fouling factor is recomputed for the new age from each
                                ' pass's own flux decline.
                                pass.FoulingFactor = refImsFinalForm.FoulingFactor(pass.FluxDeclinePercentage, age)
                            Next
                            With engine.c_Design.Passes(0)
                                .PH = ph1
                                .PermeateRecoveryPercentage = recovery
                                ' Permeate flow is held and feed flow is derived from recovery.
                                ' For example, 100,000 gpd at 75 % gives a feed of 133,333 gpd and
                                ' a reject of 33,333 gpd.
                                .FeedFlow.Value(FlowUnits.GallonsPerDay) = .PermeateFlow.Value(FlowUnits.GallonsPerDay) / recovery * 100
                                .RejectFlow.Value(FlowUnits.GallonsPerDay) = .FeedFlow.Value(FlowUnits.GallonsPerDay) - .PermeateFlow.Value(FlowUnits.GallonsPerDay)
                            End With
                            If passes = 2 Then engine.c_Design.Passes(1).PH = ph2
                            ' A failed run reports the engine's message and stops the whole
                            ' summary; it does not skip to the next run.
                            If Not engine.Calculate() Then
                                MsgBox(gLanguage.GetValue(LangSelected, "Error: ") & engine.ErrorMessage, MsgBoxStyle.Critical, "Summary Calc")
                                bCalcProgress = False
                                Return False
                            End If

                            Dim values As New List(Of Single) From {temp, age, recovery, ph1}
                            If passes = 2 Then values.Add(ph2)
                            For p As Integer = 1 To passes
                                Dim pass As clsPass = engine.c_Design.Passes(p - 1)
                                Dim last As clsStage = pass.StagesList.Last
                                Dim permeate As clsStream = engine._ROStreams(If(p = 1, 47, 34))
                                ' These eleven values follow the checkbox order used in the
                                ' headers. Brine pressure, TDS, LSI and SDSI come from the pass's
                                ' last stage.
                                values.AddRange({pass.FeedPressure.ValueInUnits(pressUnit), pass.FeedFlow.ValueInUnits(flowUnit), engine._ROStreams(If(p = 1, 7, 28)).Tds,
                                                 SpecificEnergy(engine.c_Design, engine._ROStreams(5).Flow, p), pass.PermeateFlow.ValueInUnits(flowUnit), permeate.Tds,
                                                 last.RejectPressure.ValueInUnits(pressUnit), pass.RejectFlow.ValueInUnits(flowUnit), last.Concentrate.Tds,
                                                 last.Concentrate.Saturations.Langlier, last.Concentrate.Saturations.StiffDavis})
                                ' An ion that FindDynamicIon does not find writes 0, so the row
                                ' keeps as many columns as the headers.
                                values.AddRange(ions.Select(Function(ion) If(FindDynamicIon(ion) >= 0, permeate.Ion(FindDynamicIon(ion)), 0.0F)))
                            Next
                            For c As Integer = 1 To values.Count
                                Csv(ArrayCtr, c) = ShowInUniversalValueFormat(values(c - 1))
                            Next
                            ArrayCtr += 1
                        Next
                    Next
                Next
            Next
        Next
        bCalcProgress = False
        Return True
    End Function

    ''' <summary>
    ''' Low, low + Every, ... up to High; just Low when Every is not above zero.
    ''' </summary>
    Private Function Steps(ByVal Low As Double, ByVal High As Double, ByVal Every As Decimal) As List(Of Single)
        ' Low is always the first value, even when High is below it. For example, Low 20, High 25,
        ' Every 2 gives 20, 22, 24.
        Dim list As New List(Of Single) From {CSng(Low)}
        If Every > 0 Then
            Dim v As Double = Low + Every
            ' The small tolerance keeps High in the list when adding the step repeatedly lands
            ' just above it, for example Low 7, High 8, Every 0.1.
            Do While v <= High + 0.000001
                list.Add(CSng(v))
                v += Every
            Loop
        End If
        Return list
    End Function

    ''' <summary>
    ''' Pump specific energy of a pass, in SpecUnit, at the efficiencies on the power tab; the
    ''' high-pressure pump carries PumpFlow (stream 5), as on the power tab.
    ''' </summary>
    Private Function SpecificEnergy(ByVal design As clsDesign, ByVal PumpFlow As clsFlow, ByVal PassNo As Integer) As Single
        ' A new power calculation is made for each call. The main pump uses pass 1's feed pressure
        ' and the given flow; pass 2 pump settings are filled in only for two-pass designs.
        Dim power As New clsPowerCalculation
        With power
            .p_design = design
            .pwrFeedPressureMain = design.Passes(0).FeedPressure
            .pwrPumpFeedFlowMain = PumpFlow
            .pwrPumpEfficiencyMain = CSng(tbSumPumpEffiMain.Value)
            .pwrMotorEfficiencyMain = CSng(tbSumMotorEffiMain.Value)
            .pwrVFDEfficiencyMain = CSng(tbVFDEfficiencyMain.Value)
            If design.PassCount = 2 Then
                .pwrFeedPressurePass2 = design.Passes(1).FeedPressure
                .pwrPumpFeedFlowPass2 = design.Passes(1).FeedFlow
                .pwrPumpEfficiencyPass2 = CSng(tbSumPumpEfficiencyPass2.Value)
                .pwrMotorEfficiencyPass2 = CSng(tbSumMotorEfficiencyPass2.Value)
                .pwrVFDEfficiencyPass2 = CSng(tbVFDEfficiencyPass2.Value)
                ._TotalPlantProductFlow = design.TotalPlantProductFlow
            End If
            .CalcPower(New clsPressure)
            ' Both passes' energies come from one CalcPower call; PassNo only picks which of them
            ' is converted to SpecUnit.
            Return If(PassNo = 1, .pwrPumpingSpecificEnergy, .pwrPumpingSpecificEnergyForPass2).ValueInUnits(SpecUnit)
        End With
    End Function

End Class
