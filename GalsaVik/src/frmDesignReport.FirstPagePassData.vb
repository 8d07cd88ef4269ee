' Builds the two header tables of the design report's first page from the current design
' (m_Design), its stream points (ROStreams), the loaded inputs and the controls on the design and
' main forms. FirstPagePassDataRightSideOnePass writes a single column of values into dtHeader2,
' and FirstPagePassDataLeftSideTwoPass writes rows with separate pass-1 and pass-2 columns and
' limit flags into dtHeader1. Row labels pass through gLanguage for the selected language. In the
' left-side method the pass-1 loop iteration creates the rows and the pass-2 iteration fills the
' same rows by index. Its two branches must therefore add and skip rows under identical conditions
' and in identical order.
#Region "Option Statements"

Option Explicit On
Option Strict On

#End Region

#Region "Imports Statements"


Imports System.Data.OleDb
Imports ImsdDatabase.clsIMSDDatabase
Imports ImsdObjects
Imports ImsdObjects.Member_Functions

#End Region

Partial Public Class frmDesignReport
    Inherits Form

#Region "Form Control Events"

#End Region

#Region "Functions"


    ''' <summary>
    ''' Fills dtHeader2 for the right-hand panel, writing every value into fldPass2Value and its
    ''' unit into fldUnit. The loop runs once per pass, but rows are added only when i = 1. The rows
    ''' therefore describe pass 1 and system-wide settings whatever PassCount is. Later iterations
    ''' only repeat FlowFormat and rebuild tempFlow.
    ''' </summary>
    Public Sub FirstPagePassDataRightSideOnePass()

        ' Index of the row being filled. Each .Add() is followed by writes to .Item(ctr) and then
        ' ctr += 1, so ctr must equal Rows.Count just before every Add or values land on the wrong
        ' row.
        Dim ctr As Integer

        ' Columns are created only when the table has none, so later calls reuse them and only
        ' clear the rows. fldPass1Value is declared but nothing in this method writes to it.
        With dtHeader2.Columns
            If .Count <= 0 Then
                .Add("fldName", System.Type.GetType("System.String"))
                .Add("fldPass1Value", System.Type.GetType("System.String"))
                .Add("fldPass2Value", System.Type.GetType("System.String"))
                .Add("fldUnit", System.Type.GetType("System.String"))
            End If
        End With
        ' Clearing the rows makes the following Rows.Count read give 0, so ctr starts at the first
        ' row.
        dtHeader2.Rows.Clear()
        ctr = dtHeader2.Rows.Count

        With dtHeader2.Rows
            Dim tempFlow As clsFlow

            For i As Integer = 1 To m_Design.PassCount

                ' FlowFormat is called before any row below is formatted with strFormatFlow.
                FlowFormat()

                ' The current pass's blending flow is read in the permeate-flow unit and stored as
                ' a value in tmpBlendFlowUnit. The Blended flow row reads it back in
                ' cmbBlendingFlowUnit and adds it to the permeate flow.
                tempFlow = New clsFlow
                tempFlow.ValueInUnits(refDesForm.tmpBlendFlowUnit) = m_Design.Passes(i - 1).BlendingFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text)

                If i = 1 Then
                    .Add()
                    .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Permeate flow/train")
                    .Item(ctr).Item("fldPass2Value") = m_Design.Passes(i - 1).PermeateFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                    .Item(ctr).Item("fldUnit") = refDesForm.cmbPermeateFlow.Text

                    ctr += 1
                    ' Total product and train count rows appear only for more than one train. Both
                    ' values are parsed with Val, so text that isn't numeric shows as 0.
                    If nooftrain > 1 Then
                        .Add()
                        .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Total product flow")
                        .Item(ctr).Item("fldPass2Value") = Val(gMainForm.tbTotalProduct.Value).ToString("#0.00")
                        .Item(ctr).Item("fldUnit") = refDesForm.cmbPermeateFlow.Text

                        ctr += 1

                        .Add()
                        .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Number of trains")
                        .Item(ctr).Item("fldPass2Value") = Val(gMainForm.tbNumberTrainsCommonForPass.Value).ToString("#0")
                        .Item(ctr).Item("fldUnit") = ""

                        ctr += 1
                    End If

                    .Add()
                    .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Raw water flow/train")
                    ' Raw water flow per train is taken from stream point 1 and shown in the
                    ' permeate-flow unit.
                    .Item(ctr).Item("fldPass2Value") = CType(ROStreams(1), clsImsdPoint).Flow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                    .Item(ctr).Item("fldUnit") = refDesForm.cmbPermeateFlow.Text

                    ctr += 1
                    ' The share of pass-1 permeate sent to pass 2 is listed only for a two-pass
                    ' design using either partial-pass option.
                    If gPassCount.PassCount = 2 Then

                        If gMainForm.rbPartialPass2.Checked Or gMainForm.rbSplitPartial.Checked Then

                            .Add()
                            .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "P1 Permeate to P2 Feed")
                            .Item(ctr).Item("fldPass2Value") = Val(gMainForm.PercentagePass1PermeateGoingToPass2Feed).ToString("#0.0")
                            .Item(ctr).Item("fldUnit") = "%"

                            ctr += 1
                        End If

                    End If

                    .Add()
                    .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Permeate recovery")
                    ' With concentrate recirculation, recovery is computed as stream 9 flow over
                    ' stream 5 flow. Example: 75 and 100 in the selected unit give 75 / 100 * 100
                    ' = "75.00". Otherwise the pass's stored PermeateRecoveryPercentage is shown.
                    If refDesForm.rbConcRec.Checked Then
                        .Item(ctr).Item("fldPass2Value") = Val((CType(ROStreams(9), clsImsdPoint).Flow.ValueInUnits(refDesForm.cmbPermeateFlow.Text) / CType(ROStreams(5), clsImsdPoint).Flow.ValueInUnits(refDesForm.cmbPermeateFlow.Text)) * 100).ToString("#0.00")
                    Else
                        .Item(ctr).Item("fldPass2Value") = m_Design.Passes(i - 1).PermeateRecoveryPercentage.ToString("#0.00")
                    End If
                    .Item(ctr).Item("fldUnit") = "%"

                    ctr += 1

                    ' In concentrate-recirculation mode the stored PermeateRecoveryPercentage
                    ' moves to this Total system recovery row, since the row above shows the
                    ' stream ratio.
                    If refDesForm.rbConcRec.Checked Then
                        .Add()
                        .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Total system recovery")
                        .Item(ctr).Item("fldPass2Value") = m_Design.Passes(i - 1).PermeateRecoveryPercentage.ToString("#0.00")
                        .Item(ctr).Item("fldUnit") = "%"

                        ctr += 1
                    End If

                    ' Blended flow is the permeate flow plus the blending flow held in tempFlow,
                    ' formatted with strFormatFlow.
                    If refDesForm.rbPerBlend.Checked Then
                        .Add()
                        .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Blended flow")
                        .Item(ctr).Item("fldPass2Value") = Val(m_Design.Passes(i - 1).PermeateFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text) + tempFlow.ValueInUnits(refDesForm.cmbBlendingFlowUnit.Text)).ToString(strFormatFlow)
                        .Item(ctr).Item("fldUnit") = refDesForm.cmbPermeateFlow.Text

                        ctr += 1
                    End If

                    .Add()
                    .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Element age")
                    .Item(ctr).Item("fldPass2Value") = Val(refDesForm.tbElementAge1.Value).ToString("#0.0")
                    .Item(ctr).Item("fldUnit") = refDesForm.lblYearsDays.Text

                    ctr += 1

                    .Add()

                    ' The label is assembled from the translated text and the flux-decline unit
                    ' label, and the combined string is passed through GetValue again.
                    Dim tempFluxStr As String = gLanguage.GetValue(LangSelected, "Flux decline %") & ", " & refDesForm.lblFluxDeclineUnit.Text

                    .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, (tempFluxStr))
                    .Item(ctr).Item("fldPass2Value") = m_Design.Passes(i - 1).FluxDeclinePercentage.ToString("#0.0")

                    .Item(ctr).Item("fldUnit") = ""

                    ctr += 1

                    .Add()
                    ' The label text comes from the form's fouling-factor label and is translated
                    ' like the fixed labels.
                    .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, refDesForm.lblFoulingFactor.Text)
                    .Item(ctr).Item("fldPass2Value") = Val(refDesForm.tbFoulingFactor1.Value).ToString("#0.00")

                    ' When FForFluxLoss is 1 the value is a plain factor with no unit; any other
                    ' setting shows it as a percentage.
                    If m_Design.Passes(i - 1).FForFluxLoss = 1 Then
                        .Item(ctr).Item("fldUnit") = ""
                    Else
                        .Item(ctr).Item("fldUnit") = "%"
                    End If
                    ctr += 1

                    .Add()
                    .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "SP increase, per year")
                    .Item(ctr).Item("fldPass2Value") = m_Design.Passes(i - 1).SPIncrease.ToString("#0.0")
                    .Item(ctr).Item("fldUnit") = " %"

                    ctr += 1

                    ' The bypass row needs all four conditions: bypass checked, a single pass, two
                    ' stages in pass 1 and a water type beginning with "Sea ". VB's And evaluates
                    ' every operand, so all of them are read even when an earlier one is False.
                    If refDesForm.chkStage2bypass.Checked And gPassCount.PassCount = 1 And refDesForm.nudStagesPass1.Value = 2 And refDesForm.tmpwatertype1.StartsWith("Sea ") Then

                        ' Among these designs, only gLevel 1 or 5 shows the bypass flow.
                        If gLevel = 1 Or gLevel = 5 Then

                            .Add()
                            .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Stage 2 bypass flow")

                            ' Exactly the four unit strings gpd, gpm, mgd and migd select gpm. Any
                            ' other permeate-flow unit shows the bypass in m3/h.
                            If refDesForm.cmbPermeateFlow.Text = "gpd" Or refDesForm.cmbPermeateFlow.Text = "gpm" Or refDesForm.cmbPermeateFlow.Text = "mgd" Or refDesForm.cmbPermeateFlow.Text = "migd" Then
                                .Item(ctr).Item("fldPass2Value") = m_Design.Stage2BypassFlow.ValueInUnits("gpm").ToString("#0.00")
                                .Item(ctr).Item("fldUnit") = "gpm"
                            Else
                                .Item(ctr).Item("fldPass2Value") = m_Design.Stage2BypassFlow.ValueInUnits("m3/h").ToString("#0.00")
                                .Item(ctr).Item("fldUnit") = "m3/h"
                            End If

                            ctr += 1
                        End If

                    End If


                    ' Passes(0) is the pass handled in this i = 1 branch. Any stage count other
                    ' than one, including zero, adds the pipe-loss row.
                    If m_Design.Passes(0).StagesList.Count <> 1 Then
                        .Add()
                        .Item(ctr).Item("fldName") = gLanguage.GetValue(LangSelected, "Inter-stage pipe loss")
                        .Item(ctr).Item("fldPass2Value") = refDesForm.tbInterStagePipeLossDesign.Value.ToString("#0.000")
                        .Item(ctr).Item("fldUnit") = refDesForm.lblInterStagePipeLossUnitDesign.Text
                        ctr += 1
                    End If

                End If

            Next
        End With

    End Sub


    ''' <summary>
    ''' Fills dtHeader1 for the left-hand panel: pass 1 goes into fldPass1Value and LimitFlag, pass
    ''' 2 into fldPass2Value and LimitFlag2 of the same rows. The i = 1 iteration adds every row,
    ''' and the i = 2 iteration addresses them by index, so it relies on pass 1 having run first in
    ''' the same call. Example with concentrate recirculation, tbRecFlow2 = 0 and no ERD: rows 0–3
    ''' are fixed, 4 is recirculation, 5 pH, 6 chemical dose, 7 specific energy, 8 NDP and 9 average
    ''' flux, and RecFlow2 walks the same indices.
    ''' </summary>
    Public Sub FirstPagePassDataLeftSideTwoPass()

        ' DataTable.Reset removes the columns as well as the rows, so the Count check below finds
        ' none and re-adds all ten columns on every call.
        dtHeader1.Reset()

        With dtHeader1.Columns
            If .Count <= 0 Then
                .Add("fldName", System.Type.GetType("System.String"))
                .Add("fldPass1Value", System.Type.GetType("System.String"))
                .Add("fldPass2Value", System.Type.GetType("System.String"))
                .Add("fldPass1ValueActual", System.Type.GetType("System.String"))
                .Add("fldPass2ValueActual", System.Type.GetType("System.String"))
                .Add("fldUnit", System.Type.GetType("System.String"))
                ' LimitFlag/LimitVal belong to the pass-1 value and LimitFlag2/LimitVal2 to the
                ' pass-2 value of the same row.
                .Add("LimitFlag", System.Type.GetType("System.String"))
                .Add("LimitVal", System.Type.GetType("System.String"))
                .Add("LimitFlag2", System.Type.GetType("System.String"))
                .Add("LimitVal2", System.Type.GetType("System.String"))
            End If
        End With

        Dim PermeateFlowUnitGPM As String
        Dim PressureUnit As String


        ' Exactly the four US flow unit strings switch the flow and pressure columns to gpm and
        ' psi. Any other selection, for example "m3/d", gives m3/h and bar.
        If refDesForm.cmbPermeateFlow.Text = "gpd" Or refDesForm.cmbPermeateFlow.Text = "gpm" Or refDesForm.cmbPermeateFlow.Text = "mgd" Or refDesForm.cmbPermeateFlow.Text = "migd" Then
            PermeateFlowUnitGPM = "gpm"
            PressureUnit = "psi"
        Else
            PermeateFlowUnitGPM = "m3/h"
            PressureUnit = "bar"
        End If

        ' waterObj starts as the feed water type. It is switched only for the pass-2 flux limit,
        ' and being local it starts from the feed type again on each call.
        Dim waterObj As New clsWaterTypes
        waterObj.SetWaterTypeValue(refDesForm.tmpwatertype1)

        ' The average-flux limit is looked up in gfd for this water type and gLevel. When the flux
        ' label shows another unit, the value is set on a clsFlux in gfd and read back in the
        ' label's unit.
        Dim AvgFluxRangeLimit As Single = CSng(gLimits.GetValue("system_avg_flux", waterObj.WaterType, gLevel, "gfd"))
        If Not refDesForm.lblAvgFluxUnit.Text = "gfd" Then
            Dim tempFlux As New clsFlux
            tempFlux.ValueInUnits("gfd") = gLimits.GetValue("system_avg_flux", waterObj.WaterType, gLevel, "gfd")
            AvgFluxRangeLimit = CSng(tempFlux.ValueInUnits(refDesForm.lblAvgFluxUnit.Text))
        End If

        ' FlowFormat is called once before any row uses strFormatFlow.
        FlowFormat()
        With dtHeader1.Rows

            .Clear()
            For i As Integer = 1 To m_Design.PassCount

                ' Rows 0–3 are written at fixed indices because the table was just reset and
                ' cleared. The pass-2 branch relies on these exact positions.
                If i = 1 Then
                    .Add()
                    .Item(0).Item("fldName") = gLanguage.GetValue(LangSelected, "Calculated by")
                    .Item(0).Item("fldPass1Value") = refDesForm.tbCalculatedby2.Text
                    .Item(0).Item("LimitFlag") = False
                    '------------------------------------------------ For first pass -------------------------------------------------------------- '
                    .Add()
                    .Item(1).Item("fldName") = gLanguage.GetValue(LangSelected, "HP Pump flow")
                    ' Because this branch runs only at i = 1, ROStreams(i + 4) is stream point 5.
                    .Item(1).Item("fldPass1Value") = CType(ROStreams(i + 4), clsImsdPoint).Flow.ValueInUnits(PermeateFlowUnitGPM).ToString("#0.00")
                    .Item(1).Item("fldUnit") = PermeateFlowUnitGPM
                    .Item(1).Item("LimitFlag") = False

                    .Add()
                    .Item(2).Item("fldName") = gLanguage.GetValue(LangSelected, "Feed pressure")
                    .Item(2).Item("fldPass1Value") = m_Design.Passes(i - 1).FeedPressure.ValueInUnits(PressureUnit).ToString("#0.0")
                    .Item(2).Item("fldUnit") = PressureUnit
                    .Item(2).Item("LimitFlag") = False

                    .Add()
                    .Item(3).Item("fldName") = gLanguage.GetValue(LangSelected, "Feed temperature")
                    ' Temperature is written to the pass-2 column with the Fahrenheit value inside
                    ' the unit text, giving a unit of the form "°C(77.0°F)".
                    .Item(3).Item("fldPass2Value") = CType(m_inputs, clsImsdPoint).Temperature.Celsius.ToString("#0.0")
                    .Item(3).Item("fldUnit") = "°C" & "(" & CType(m_inputs, clsImsdPoint).Temperature.Farenheit.ToString("#0.0") & "°F)"
                    .Item(3).Item("LimitFlag") = False

                    Dim RecFlow1 As Integer

                    ' From here rows are conditional, so RecFlow1 tracks the next index, starting
                    ' at 4 after the fixed rows.
                    RecFlow1 = dtHeader1.Rows.Count

                    If refDesForm.rbConcRec.Checked Then
                        .Add()
                        .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Concentrate recirculation")
                        .Item(RecFlow1).Item("fldPass1Value") = m_Design.Passes(i - 1).RecirculationFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                        .Item(RecFlow1).Item("fldUnit") = refDesForm.cmbPermeateFlow.Text
                        .Item(RecFlow1).Item("LimitFlag") = False

                        RecFlow1 += 1
                    End If


                    ' This row is added with an empty pass-1 value. The pass-2 branch writes the
                    ' recirculation flow into it when tbRecFlow2 is still above zero.
                    If gMainForm.tbRecFlow2.Value > 0 Then
                        .Add()
                        .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Recirculation flow to pass 1")
                        .Item(RecFlow1).Item("fldPass1Value") = ""
                        .Item(RecFlow1).Item("fldUnit") = refDesForm.cmbPermeateFlow.Text
                        .Item(RecFlow1).Item("LimitFlag") = False
                        RecFlow1 += 1

                    End If


                    .Add()
                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Feed water pH")
                    .Item(RecFlow1).Item("fldPass1Value") = m_Design.Passes(i - 1).pH.ToString("#0.00")
                    .Item(RecFlow1).Item("fldUnit") = ""
                    .Item(RecFlow1).Item("LimitFlag") = False

                    RecFlow1 += 1

                    .Add()
                    ' tmpChemDoseText is not declared in this method, so its text survives into
                    ' the pass-2 iteration, which appends the pass-2 concentration. In this
                    ' zero-dose case the row's fldName is written only by the pass-2 branch.
                    If refDesForm.tbChemDose1.Value = 0 Then
                        tmpChemDoseText = gLanguage.GetValue(LangSelected, "Chem dose, ") & refDesForm.cmbChemicalDoseRateUnit.Text & ", " & "-"
                        .Item(RecFlow1).Item("fldPass1Value") = CStr(m_Design.Passes(i - 1).ChemicalType)
                        .Item(RecFlow1).Item("LimitFlag") = False
                    Else
                        tmpChemDoseText = gLanguage.GetValue(LangSelected, "Chem dose, ") & refDesForm.cmbChemicalDoseRateUnit.Text & ", " & refDesForm.nudChemConc1.Value & " %"
                        .Item(RecFlow1).Item("fldName") = tmpChemDoseText
                        .Item(RecFlow1).Item("fldPass1Value") = refDesForm.tbChemDose1.Value.ToString("#0.0") & " " & refDesForm.cmbChemType1.Text
                        .Item(RecFlow1).Item("LimitFlag") = False
                    End If

                    RecFlow1 += 1

                    ' ERD rows put their values in fldPass2Value. A single-stage PX design adds
                    ' four rows, single-stage turbo adds two, and a multi-stage design adds the
                    ' two turbo rows. The pass-2 branch skips exactly these counts.
                    If refDesForm.rbERD.Checked Then

                        If refDesForm.nudStagesPass1.Value = 1 Then

                            ' The label text is matched against the form's ERD type strings. Text
                            ' matching neither adds no rows, and the pass-2 Select then skips
                            ' none, keeping indices aligned.
                            Select Case refDesForm.lblERDType.Text

                                Case refDesForm.ERDTypePx
                                    .Add()
                                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Leakage")
                                    .Item(RecFlow1).Item("fldPass2Value") = m_Design.ERDPressureWorkExchanger.Leakage
                                    .Item(RecFlow1).Item("fldUnit") = "%"
                                    .Item(RecFlow1).Item("LimitFlag") = False

                                    RecFlow1 += 1
                                    .Add()
                                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Volumetric mixing")
                                    .Item(RecFlow1).Item("fldPass2Value") = m_Design.ERDPressureWorkExchanger.VolumetricMixing
                                    .Item(RecFlow1).Item("fldUnit") = "%"
                                    .Item(RecFlow1).Item("LimitFlag") = False

                                    RecFlow1 += 1
                                    .Add()
                                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "H.P. differential")
                                    .Item(RecFlow1).Item("fldPass2Value") = m_Design.ERDPressureWorkExchanger.HPDifferential.ValueInUnits(refDesForm.lblERDHpDiffUnit.Text).ToString("0.00")
                                    .Item(RecFlow1).Item("fldUnit") = refDesForm.lblERDHpDiffUnit.Text
                                    .Item(RecFlow1).Item("LimitFlag") = False

                                    RecFlow1 += 1
                                    .Add()
                                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Boost pressure")
                                    .Item(RecFlow1).Item("fldPass2Value") = m_Design.ERDPressureWorkExchanger.BoostPressure.ValueInUnits(refDesForm.lblERDHpDiffUnit.Text).ToString("0.00")
                                    .Item(RecFlow1).Item("fldUnit") = refDesForm.lblERDHpDiffUnit.Text
                                    .Item(RecFlow1).Item("LimitFlag") = False
                                    RecFlow1 += 1

                                Case refDesForm.ERDTypeTurbo
                                    .Add()
                                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Turbine exhaust pressure")
                                    .Item(RecFlow1).Item("fldPass2Value") = m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(refDesForm.lblERDTurbineExaustPreUnit.Text).ToString("0.00")
                                    .Item(RecFlow1).Item("fldUnit") = refDesForm.lblERDTurbineExaustPreUnit.Text
                                    .Item(RecFlow1).Item("LimitFlag") = False

                                    RecFlow1 += 1
                                    .Add()
                                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Turbo boost pressure")
                                    .Item(RecFlow1).Item("fldPass2Value") = m_Design.ERDTurbo.BoostProvidedByTurbo.ValueInUnits(refDesForm.lblERDBoostProByTurboUnit.Text).ToString("0.00")
                                    .Item(RecFlow1).Item("fldUnit") = refDesForm.lblERDBoostProByTurboUnit.Text
                                    .Item(RecFlow1).Item("LimitFlag") = False

                                    RecFlow1 += 1

                            End Select

                        Else

                            .Add()
                            .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Turbine exhaust pressure")
                            .Item(RecFlow1).Item("fldPass2Value") = m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(refDesForm.lblERDTurbineExaustPreUnit.Text).ToString("0.00")
                            .Item(RecFlow1).Item("fldUnit") = refDesForm.lblERDTurbineExaustPreUnit.Text
                            .Item(RecFlow1).Item("LimitFlag") = False

                            RecFlow1 += 1

                            .Add()
                            .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Turbo boost pressure")
                            .Item(RecFlow1).Item("fldPass2Value") = m_Design.ERDTurbo.BoostProvidedByTurbo.ValueInUnits(refDesForm.lblERDBoostProByTurboUnit.Text).ToString("0.00")
                            .Item(RecFlow1).Item("fldUnit") = refDesForm.lblERDBoostProByTurboUnit.Text
                            .Item(RecFlow1).Item("LimitFlag") = False
                            RecFlow1 += 1

                        End If

                    End If

                    ' Specific energy has no pass-1 value. Only the pass-2 branch fills it, from
                    ' m_PowerCalculation.
                    .Add()
                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Specific energy")
                    .Item(RecFlow1).Item("fldPass1Value") = ""
                    .Item(RecFlow1).Item("fldUnit") = refDesForm.lblPwrSpecificEnergyUnit.Text
                    .Item(RecFlow1).Item("LimitFlag") = False

                    RecFlow1 += 1

                    .Add()
                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass NDP")
                    .Item(RecFlow1).Item("fldPass1Value") = m_Design.Passes(i - 1).NDP.ValueInUnits(PressureUnit).ToString("#0.0")
                    .Item(RecFlow1).Item("fldUnit") = PressureUnit
                    .Item(RecFlow1).Item("LimitFlag") = False

                    RecFlow1 += 1

                    ' At this point waterObj still holds the feed water type, so this gives the
                    ' same limit as the calculation before the loop.
                    AvgFluxRangeLimit = CSng(gLimits.GetValue("system_avg_flux", waterObj.WaterType, gLevel, "gfd"))
                    If Not refDesForm.lblAvgFluxUnit.Text = "gfd" Then
                        Dim tempFlux As New clsFlux
                        tempFlux.ValueInUnits("gfd") = gLimits.GetValue("system_avg_flux", waterObj.WaterType, gLevel, "gfd")
                        AvgFluxRangeLimit = CSng(tempFlux.ValueInUnits(refDesForm.lblAvgFluxUnit.Text))
                    End If

                    .Add()
                    .Item(RecFlow1).Item("fldName") = gLanguage.GetValue(LangSelected, "Average flux rate")
                    .Item(RecFlow1).Item("fldPass1Value") = refDesForm.tbAverageFluxRate1.Text
                    ' The formatted text and the control's raw Value are both kept, in
                    ' fldPass1Value and fldPass1ValueActual.
                    .Item(RecFlow1).Item("fldPass1ValueActual") = refDesForm.tbAverageFluxRate1.Value
                    .Item(RecFlow1).Item("fldUnit") = refDesForm.lblAvgFluxUnit.Text
                    ' The limit flag is raised only for gLevel below 3, and LimitVal carries the
                    ' converted limit either way.
                    If gLevel >= 3 Then
                        .Item(RecFlow1).Item("LimitFlag") = False
                    Else
                        .Item(RecFlow1).Item("LimitFlag") = True
                    End If
                    .Item(RecFlow1).Item("LimitVal") = AvgFluxRangeLimit

                    RecFlow1 += 1

                Else
                    '------------------------------------------------ For second pass -------------------------------------------------------------- '

                    .Item(0).Item("fldPass2Value") = ""
                    ' The pass-2 branch adds no rows. It writes into rows created at i = 1, so
                    ' every index used below must already exist.
                    .Item(0).Item("LimitFlag2") = False

                    ' Pass-2 HP pump flow comes from stream point 8, in the same unit family
                    ' chosen above.
                    .Item(1).Item("fldPass2Value") = CType(ROStreams(8), clsImsdPoint).Flow.ValueInUnits(PermeateFlowUnitGPM).ToString("#0.00")
                    .Item(1).Item("LimitFlag2") = False

                    .Item(2).Item("fldPass2Value") = m_Design.Passes(i - 1).FeedPressure.ValueInUnits(PressureUnit).ToString("#0.0")
                    .Item(2).Item("LimitFlag2") = False

                    ' Row 3's pass-2 column already holds this Celsius value from the pass-1
                    ' iteration; it is written again unchanged.
                    .Item(3).Item("fldPass2Value") = CType(m_inputs, clsImsdPoint).Temperature.Celsius.ToString("#0.0")
                    .Item(3).Item("LimitFlag2") = False

                    ' RecFlow2 starts at 4 to mirror RecFlow1. Each conditional below must use the
                    ' same test as its pass-1 counterpart, or later values shift onto the wrong
                    ' rows or run past the last row.
                    Dim RecFlow2 As Integer = 4

                    If refDesForm.rbConcRec.Checked Then
                        ' The concentrate recirculation row takes the pass's
                        ' RecirculationFlowpass2 value.
                        .Item(RecFlow2).Item("fldPass2Value") = m_Design.Passes(i - 1).RecirculationFlowpass2.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                        .Item(RecFlow2).Item("LimitFlag2") = False
                        RecFlow2 += 1

                    End If

                    If gMainForm.tbRecFlow2.Value > 0 Then
                        ' This fills the "Recirculation flow to pass 1" row added empty in pass 1,
                        ' using the pass's RecirculationFlow.
                        .Item(RecFlow2).Item("fldPass2Value") = m_Design.Passes(i - 1).RecirculationFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                        .Item(RecFlow2).Item("LimitFlag2") = False
                        RecFlow2 += 1
                    End If

                    .Item(RecFlow2).Item("fldPass2Value") = m_Design.Passes(i - 1).pH.ToString("#0.00")
                    .Item(RecFlow2).Item("LimitFlag2") = False
                    RecFlow2 += 1

                    ' The row name combines both passes. Example: pass-1 text ending ", 98 %" plus
                    ' pass-2 concentration 50 gives "… 98 % / 50 %". A zero pass-2 dose appends "
                    ' /  - " and shows the chemical type instead.
                    If refDesForm.tbChemDose2.Value = 0 Then
                        .Item(RecFlow2).Item("fldName") = tmpChemDoseText & " /  - "
                        .Item(RecFlow2).Item("fldPass2Value") = CStr(m_Design.Passes(i - 1).ChemicalType)
                        .Item(RecFlow2).Item("LimitFlag2") = False
                    Else
                        .Item(RecFlow2).Item("fldName") = tmpChemDoseText & " / " & refDesForm.nudChemConc2.Value & " %"
                        .Item(RecFlow2).Item("fldPass2Value") = refDesForm.tbChemDose2.Value.ToString("#0.0")
                        .Item(RecFlow2).Item("fldUnit") = refDesForm.cmbChemType2.Text
                        .Item(RecFlow2).Item("LimitFlag2") = False

                    End If
                    RecFlow2 += 1

                    ' ERD values were already written during pass 1, so here only LimitFlag2 is
                    ' cleared while RecFlow2 advances by the same row counts as RecFlow1.
                    If refDesForm.rbERD.Checked Then

                        If refDesForm.nudStagesPass1.Value = 1 Then

                            Select Case refDesForm.lblERDType.Text

                                Case refDesForm.ERDTypePx
                                    .Item(RecFlow2).Item("LimitFlag2") = False
                                    RecFlow2 += 1
                                    .Item(RecFlow2).Item("LimitFlag2") = False
                                    RecFlow2 += 1
                                    .Item(RecFlow2).Item("LimitFlag2") = False
                                    RecFlow2 += 1
                                    .Item(RecFlow2).Item("LimitFlag2") = False
                                    RecFlow2 += 1

                                Case refDesForm.ERDTypeTurbo
                                    .Item(RecFlow2).Item("LimitFlag2") = False
                                    RecFlow2 += 1
                                    .Item(RecFlow2).Item("LimitFlag2") = False
                                    RecFlow2 += 1
                            End Select

                        Else
                            .Item(RecFlow2).Item("LimitFlag2") = False
                            RecFlow2 += 1
                            .Item(RecFlow2).Item("LimitFlag2") = False
                            RecFlow2 += 1
                        End If

                    End If

                    ' The pass-2 specific energy comes from the power calculation in the label's
                    ' unit and fills the row left empty in pass 1.
                    .Item(RecFlow2).Item("fldPass2Value") = Val(m_PowerCalculation.pwrPumpingSpecificEnergyForPass2.ValueInUnits(refDesForm.lblPwrSpecificEnergyUnit.Text)).ToString("#0.00")
                    .Item(RecFlow2).Item("LimitFlag2") = False
                    RecFlow2 += 1

                    .Item(RecFlow2).Item("fldPass2Value") = m_Design.Passes(i - 1).NDP.ValueInUnits(PressureUnit).ToString("#0.0")
                    .Item(RecFlow2).Item("LimitFlag2") = False
                    RecFlow2 += 1

                    ' The pass-2 flux limit is looked up for the "RO Permeate" water type rather
                    ' than the feed water type, then converted to the displayed flux unit as
                    ' before.
                    waterObj.SetWaterTypeValue("RO Permeate")

                    AvgFluxRangeLimit = CSng(gLimits.GetValue("system_avg_flux", waterObj.WaterType, gLevel, "gfd"))
                    If Not refDesForm.lblAvgFluxUnit.Text = "gfd" Then
                        Dim tempFlux As New clsFlux
                        tempFlux.ValueInUnits("gfd") = gLimits.GetValue("system_avg_flux", waterObj.WaterType, gLevel, "gfd")
                        AvgFluxRangeLimit = CSng(tempFlux.ValueInUnits(refDesForm.lblAvgFluxUnit.Text))
                    End If

                    .Item(RecFlow2).Item("fldPass2Value") = refDesForm.tbAverageFluxRate2.Text
                    .Item(RecFlow2).Item("fldPass2ValueActual") = refDesForm.tbAverageFluxRate2.Value


                    ' The same gLevel rule as pass 1 decides whether the pass-2 flux value is
                    ' flagged against LimitVal2.
                    If gLevel >= 3 Then
                        .Item(RecFlow2).Item("LimitFlag2") = False
                    Else
                        .Item(RecFlow2).Item("LimitFlag2") = True
                    End If

                    .Item(RecFlow2).Item("LimitVal2") = AvgFluxRangeLimit

                End If
            Next
        End With
    End Sub

#End Region

End Class
