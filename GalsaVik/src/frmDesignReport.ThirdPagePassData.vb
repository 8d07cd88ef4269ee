' Builds the two DataTables behind the third report page for a single-pass design. Each row holds
' a translated label, a formatted value and a unit. ThirdPagePassDataLeftSideOnePass fills
' dtThirdPageLeftSideData with the feed, chemical, energy recovery, energy, NDP and flux rows.
' ThirdPagePassDataRightSideOnePass fills dtThirdPageRightSideData with the permeate, blending,
' aging and fouling rows. Both methods read the same shared state (refDesForm controls,
' m_Design.Passes(0), ROStreams, gLanguage and LangSelected). Both add the table columns only on
' the first call and clear the rows on every call, so calling them again rebuilds each table.
Imports ImsdObjects
Imports ImsdDatabase
Imports GalsaVik.frmImsFinal
Imports System.Data
Imports Microsoft.Reporting
Imports Microsoft.Reporting.WinForms
Imports System.IO


Partial Public Class frmDesignReport
    Inherits Form

    'Values passing for one pass case 
    Public Sub ThirdPagePassDataLeftSideOnePass()
        ' Fills the left-side table one row at a time. Rows are written by position, so each
        ' .Add() must be followed by writes to that same index. Only the average flux row sets
        ' LimitFlag to True, and only below level 3.
        Dim strFormatFlowTemp, strFormatPressureTemp As String
        Dim englishsystemtemp As clsWaterTypes = New clsWaterTypes
        Dim strSystemAvgFlux As Single
        Dim fluxtemp As clsFlux

        'First column names //These are column titles @MID 7054
        With dtThirdPageLeftSideData.Columns
            ' Columns are created only while the table has none, so later calls keep the existing
            ' schema and only reset the rows.
            If .Count <= 0 Then
                .Add("TfldName", Type.GetType("System.String"))
                .Add("TfldPass1Value", Type.GetType("System.String"))
                .Add("TfldPass2Value", Type.GetType("System.String"))
                ' Used only by the average flux row, which keeps the raw numeric value here
                ' alongside the displayed text.
                .Add("fldPass2ValueActual", Type.GetType("System.String"))
                .Add("TfldUnit", Type.GetType("System.String"))
                ' LimitFlag and LimitVal are set as a pair on the flux row. Every other row writes
                ' only LimitFlag = False.
                .Add("LimitFlag", Type.GetType("System.String"))
                .Add("LimitVal", Type.GetType("System.String"))

            End If
        End With
        dtThirdPageLeftSideData.Rows.Clear()

        ' Any of the four English flow units makes the feed rows use gpm and psi, e.g. "mgd" shows
        ' feed flow in gpm. Any other selection, including one not in this list, falls back to
        ' m3/h and bar.
        If refDesForm.cmbPermeateFlow.Text = "gpd" Or refDesForm.cmbPermeateFlow.Text = "gpm" Or refDesForm.cmbPermeateFlow.Text = "mgd" Or refDesForm.cmbPermeateFlow.Text = "migd" Then
            strFormatFlowTemp = "gpm"
            strFormatPressureTemp = "psi"
        Else
            strFormatFlowTemp = "m3/h"
            strFormatPressureTemp = "bar"
        End If

        'Taking system average value from limits.dat file
        englishsystemtemp.SetWaterTypeValue(refDesForm.tmpwatertype1) 'MID 7214 passing proper value

        ' The system average flux limit is looked up in gfd for the current water type and gLevel.
        ' It stays in gfd unless the average flux label shows a different unit.
        strSystemAvgFlux = gLimits.GetValue("system_avg_flux", englishsystemtemp.WaterType, gLevel, "gfd")

        'converting system avg flux from gfd to avg flux unit   

        If refDesForm.lblAvgFluxUnit.Text <> "gfd" Then
            ' Sets a flux value in gfd and reads it back in the label's unit, so the limit is
            ' compared in the same unit as the displayed flux.
            fluxtemp = New ImsdObjects.clsFlux
            fluxtemp.ValueInUnits("gfd") = gLimits.GetValue("system_avg_flux", englishsystemtemp.WaterType, gLevel, "gfd")
            strSystemAvgFlux = fluxtemp.ValueInUnits(refDesForm.lblAvgFluxUnit.Text)
        End If
        ' Runs once before any row is built. The recirculation row below formats with
        ' strFormatFlow.
        FlowFormat() 'Changed Calling the format function once in One pass and two pass case @MID 7069 & 7105

        'adding the rows to respective columns
        With dtThirdPageLeftSideData.Rows

            'Calculated by @ MID 6861
            .Add()
            ' This is the only row that fills TfldPass1Value; every other row on this side writes
            ' TfldPass2Value.
            .Item(0).Item("TfldName") = gLanguage.GetValue(LangSelected, "Calculated by")
            .Item(0).Item("TfldPass1Value") = refDesForm.tbCalculatedby2.Text
            .Item(0).Item("LimitFlag") = False

            .Add()
            .Item(1).Item("TfldName") = gLanguage.GetValue(LangSelected, "Feed flow")
            ' Feed flow comes from ROStreams(7) in the unit chosen above, with two decimals.
            .Item(1).Item("TfldPass2Value") = ROStreams(7).Flow.ValueInUnits(strFormatFlowTemp).ToString("#0.00")

            .Item(1).Item("TfldUnit") = strFormatFlowTemp
            .Item(1).Item("LimitFlag") = False

            .Add()
            .Item(2).Item("TfldName") = gLanguage.GetValue(LangSelected, "Feed pressure")
            .Item(2).Item("TfldPass2Value") = m_Design.Passes(0).FeedPressure.ValueInUnits(strFormatPressureTemp).ToString("#0.0")
            .Item(2).Item("TfldUnit") = strFormatPressureTemp

            .Item(2).Item("LimitFlag") = False

            .Add()
            .Item(3).Item("TfldName") = gLanguage.GetValue(LangSelected, "Feed temperature")
            .Item(3).Item("TfldPass2Value") = m_inputs.Temperature.Celsius.ToString("#0.0")
            ' The value column holds Celsius and the unit column carries the Fahrenheit
            ' equivalent, e.g. value "25.0" with unit "°C(77.0°F)".
            .Item(3).Item("TfldUnit") = "°C" & "(" & m_inputs.Temperature.Farenheit.ToString("#0.0") & "°F)"

            .Item(3).Item("LimitFlag") = False

            ' After the four fixed rows this is 4, which is the index of the next row to be added.
            ' From here on j must be increased once after every .Add().
            Dim j As Integer = dtThirdPageLeftSideData.Rows.Count

            If (refDesForm.rbConcRec.Checked = True) Then
                .Add()
                .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Concentrate recirculation")
                ' Recirculation is shown in the permeate flow unit from the combo box, not in the
                ' feed unit chosen at the top.
                .Item(j).Item("TfldPass2Value") = m_Design.Passes(0).RecirculationFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                .Item(j).Item("TfldUnit") = refDesForm.cmbPermeateFlow.Text
                .Item(j).Item("LimitFlag") = False
                j = j + 1
            End If

            .Add()
            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Feed water pH")
            .Item(j).Item("TfldPass2Value") = m_Design.Passes(0).PH.ToString("#0.00")
            .Item(j).Item("TfldUnit") = ""
            .Item(j).Item("LimitFlag") = False

            j = j + 1
            .Add()
            ' With a zero dose, the label ends in "-" and the value column shows the chemical type
            ' with no unit. Otherwise the label includes the concentration percentage, the value
            ' is the dose, and the chemical type moves to the unit column.
            If refDesForm.tbChemDose1.Value = 0 Then
                .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Chem dose, ") & refDesForm.cmbChemicalDoseRateUnit.Text & ", " & "-"
                .Item(j).Item("TfldPass2Value") = m_Design.Passes(0).ChemicalType
                .Item(j).Item("LimitFlag") = False
            Else
                .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Chem dose, ") & refDesForm.cmbChemicalDoseRateUnit.Text & ", " & refDesForm.nudChemConc1.Value & " %"
                .Item(j).Item("TfldPass2Value") = refDesForm.tbChemDose1.Value.ToString("#0.0")
                .Item(j).Item("TfldUnit") = m_Design.Passes(0).ChemicalType
                .Item(j).Item("LimitFlag") = False
            End If
            j = j + 1

            ' Energy recovery rows appear only when ERD is selected. With one stage, the ERD type
            ' label picks the rows: PX adds four and turbo adds two. A label matching neither adds
            ' none, and j is unchanged.
            If refDesForm.rbERD.Checked = True Then
                If refDesForm.nudStagesPass1.Value = 1 Then
                    Select Case refDesForm.lblERDType.Text
                        Case refDesForm.ERDTypePx
                            .Add()
                            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Leakage")
                            .Item(j).Item("TfldPass2Value") = m_Design.ERDPressureWorkExchanger.Leakage
                            .Item(j).Item("TfldUnit") = "%"
                            .Item(j).Item("LimitFlag") = False
                            j = j + 1
                            .Add()
                            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Volumetric mixing")
                            .Item(j).Item("TfldPass2Value") = m_Design.ERDPressureWorkExchanger.VolumetricMixing
                            .Item(j).Item("TfldUnit") = "%"
                            .Item(j).Item("LimitFlag") = False
                            j = j + 1
                            .Add()
                            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "H.P. differential")
                            .Item(j).Item("TfldPass2Value") = m_Design.ERDPressureWorkExchanger.HPDifferential.ValueInUnits(refDesForm.lblERDHpDiffUnit.Text).ToString("0.00")
                            .Item(j).Item("TfldUnit") = refDesForm.lblERDHpDiffUnit.Text
                            .Item(j).Item("LimitFlag") = False
                            j = j + 1
                            .Add()
                            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Boost pressure")
                            ' Boost pressure is converted with the same unit label as the H.P.
                            ' differential row.
                            .Item(j).Item("TfldPass2Value") = m_Design.ERDPressureWorkExchanger.BoostPressure.ValueInUnits(refDesForm.lblERDHpDiffUnit.Text).ToString("0.00")
                            .Item(j).Item("TfldUnit") = refDesForm.lblERDHpDiffUnit.Text
                            .Item(j).Item("LimitFlag") = False
                            j = j + 1
                        Case refDesForm.ERDTypeTurbo
                            .Add()
                            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Turbine exhaust pressure")
                            .Item(j).Item("TfldPass2Value") = m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(refDesForm.lblERDTurbineExaustPreUnit.Text).ToString("0.00")
                            .Item(j).Item("TfldUnit") = refDesForm.lblERDTurbineExaustPreUnit.Text
                            .Item(j).Item("LimitFlag") = False
                            j = j + 1
                            .Add()
                            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Turbo boost pressure")
                            .Item(j).Item("TfldPass2Value") = m_Design.ERDTurbo.BoostProvidedByTurbo.ValueInUnits(refDesForm.lblERDBoostProByTurboUnit.Text).ToString("0.00")
                            .Item(j).Item("TfldUnit") = refDesForm.lblERDBoostProByTurboUnit.Text
                            .Item(j).Item("LimitFlag") = False
                            j = j + 1
                    End Select
                Else
                    ' With any stage count other than 1, the turbo rows are always written,
                    ' whatever the ERD type label says.
                    .Add()
                    .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Turbine exhaust pressure")
                    .Item(j).Item("TfldPass2Value") = m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(refDesForm.lblERDTurbineExaustPreUnit.Text).ToString("0.00")
                    .Item(j).Item("TfldUnit") = refDesForm.lblERDTurbineExaustPreUnit.Text
                    .Item(j).Item("LimitFlag") = False
                    j = j + 1
                    .Add()
                    .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Turbo boost pressure")
                    .Item(j).Item("TfldPass2Value") = m_Design.ERDTurbo.BoostProvidedByTurbo.ValueInUnits(refDesForm.lblERDBoostProByTurboUnit.Text).ToString("0.00")
                    .Item(j).Item("TfldUnit") = refDesForm.lblERDBoostProByTurboUnit.Text
                    .Item(j).Item("LimitFlag") = False

                    j = j + 1
                End If
            End If

            ' Worked count: with recirculation and a one-stage PX device, the fixed rows take 0 to
            ' 3, recirculation 4, pH 5, chemical dose 6, PX rows 7 to 10, and this row 11. NDP is
            ' then 12 and flux 13, for 14 rows in all.
            .Add()
            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Specific energy")


            ' The value is read from refDesForm.Pass1SEWhenTwoPass even on this one-pass page.
            .Item(j).Item("TfldPass2Value") = refDesForm.Pass1SEWhenTwoPass.ToString("#0.00")

            .Item(j).Item("TfldUnit") = refDesForm.lblPwrSpecificEnergyUnit.Text
            .Item(j).Item("LimitFlag") = False

            j = j + 1

            .Add()
            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Pass NDP")
            ' NDP uses the same pressure unit as feed pressure.
            .Item(j).Item("TfldPass2Value") = m_Design.Passes(0).NDP.ValueInUnits(strFormatPressureTemp).ToString("#0.0")
            .Item(j).Item("TfldUnit") = strFormatPressureTemp
            .Item(j).Item("LimitFlag") = False
            j = j + 1


            .Add()
            .Item(j).Item("TfldName") = gLanguage.GetValue(LangSelected, "Average flux rate")
            ' The displayed text is copied as it stands from the text box, while its numeric Value
            ' goes to fldPass2ValueActual.
            .Item(j).Item("TfldPass2Value") = refDesForm.tbAverageFluxRate1.Text
            .Item(j).Item("fldPass2ValueActual") = refDesForm.tbAverageFluxRate1.Value
            .Item(j).Item("TfldUnit") = refDesForm.lblAvgFluxUnit.Text
            ' At level 3 and above, the flux row is not flagged against the limit. Below that, the
            ' flag is set and LimitVal carries the converted system average flux.
            If gLevel >= 3 Then ' beta
                .Item(j).Item("LimitFlag") = False

            Else
                .Item(j).Item("LimitFlag") = True

            End If

            .Item(j).Item("LimitVal") = strSystemAvgFlux

            j = j + 1

        End With


    End Sub
    'Left side of the design report passing the datatable values to report datasource while one pass

    'Values passing for one pass case 
    Public Sub ThirdPagePassDataRightSideOnePass()

        'Formatting variables for flow
        Dim blendflow As clsFlow
        ' Row index into dtThirdPageRightSideData. It starts at the row count after the clear,
        ' which is 0, and must be increased after every .Add().
        Dim v As Integer

        'Right side of the page 3 first column names 
        With dtThirdPageRightSideData.Columns
            ' Unlike the left side, this table has no actual-value or limit columns.
            If .Count <= 0 Then
                .Add("TfldName", Type.GetType("System.String"))
                .Add("TfldPass1Value", Type.GetType("System.String"))
                .Add("TfldPass2Value", Type.GetType("System.String"))
                .Add("TfldUnit", Type.GetType("System.String"))
            End If
        End With
        dtThirdPageRightSideData.Rows.Clear()

        FlowFormat()

        v = dtThirdPageRightSideData.Rows.Count
        With dtThirdPageRightSideData.Rows

            blendflow = New clsFlow
            ' The blending flow is read in the permeate flow unit and stored under
            ' tmpBlendFlowUnit. The rows below read it back in the blending flow combo's unit and
            ' add it to flows in the permeate unit.
            blendflow.ValueInUnits(refDesForm.tmpBlendFlowUnit) = m_Design.Passes(0).BlendingFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text)

            'Permeate flow
            .Add()
            .Item(v).Item("TfldName") = gLanguage.GetValue(LangSelected, "Permeate flow/train")
            .Item(v).Item("TfldPass2Value") = m_Design.Passes(0).PermeateFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
            .Item(v).Item("TfldUnit") = refDesForm.cmbPermeateFlow.Text
            v = v + 1

            'Raw water flow
            .Add()
            .Item(v).Item("TfldName") = gLanguage.GetValue(LangSelected, "Raw water flow/train")

            ' With permeate blending, raw water flow is the ROStreams(1) flow plus the blend flow.
            ' Without it, only the stream flow is shown. Both branches advance v, so the next row
            ' index stays correct.
            If refDesForm.rbPerBlend.Checked = True Then
                .Item(v).Item("TfldPass2Value") = Val(ROStreams(1).Flow.ValueInUnits(refDesForm.cmbPermeateFlow.Text) + blendflow.ValueInUnits(refDesForm.cmbBlendingFlowUnit.Text)).ToString(strFormatFlow)
                .Item(v).Item("TfldUnit") = refDesForm.cmbPermeateFlow.Text  ' MID # 6790
                v = v + 1

            Else
                .Item(v).Item("TfldPass2Value") = ROStreams(1).Flow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                .Item(v).Item("TfldUnit") = refDesForm.cmbPermeateFlow.Text  ' MID # 6790
                v = v + 1

            End If

            'Permeate recovery
            .Add()
            .Item(v).Item("TfldName") = gLanguage.GetValue(LangSelected, "Permeate recovery")
            ' Recovery is written as a percentage with two decimals.
            .Item(v).Item("TfldPass2Value") = m_Design.Passes(0).PermeateRecoveryPercentage.ToString("#0.00")
            .Item(v).Item("TfldUnit") = "%"
            v = v + 1


            ' The blended flow row appears only with permeate blending. Its value is the pass
            ' permeate flow plus the same blend flow, so without blending the rows after it move
            ' up by one.
            If refDesForm.rbPerBlend.Checked = True Then
                .Add()
                .Item(v).Item("TfldName") = gLanguage.GetValue(LangSelected, "Blended flow")
                .Item(v).Item("TfldPass2Value") = Val(m_Design.Passes(0).PermeateFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text) + blendflow.ValueInUnits(refDesForm.cmbBlendingFlowUnit.Text)).ToString(strFormatFlow)
                .Item(v).Item("TfldUnit") = refDesForm.cmbPermeateFlow.Text   ' MID # 6790
                v = v + 1

            End If

            'Element Age
            .Add()
            .Item(v).Item("TfldName") = gLanguage.GetValue(LangSelected, "Element age")
            ' The unit comes from the years/days label, so the value is shown in whichever age
            ' unit the form currently displays.
            .Item(v).Item("TfldPass2Value") = Val((refDesForm.tbElementAge1.Value)).ToString("#0.0")
            .Item(v).Item("TfldUnit") = refDesForm.lblYearsDays.Text
            v = v + 1

            'Flux decline %
            .Add()
            ' The translated label and the unit label are joined first, and the joined text is
            ' then used as the lookup key for the row name.
            Dim strfluxdecline As String = gLanguage.GetValue(LangSelected, "Flux decline %") & ", " & refDesForm.lblFluxDeclineUnit.Text
            .Item(v).Item("TfldName") = gLanguage.GetValue(LangSelected, strfluxdecline)
            .Item(v).Item("TfldPass2Value") = m_Design.Passes(0).FluxDeclinePercentage.ToString("#0.0")
            .Item(v).Item("TfldUnit") = ""
            v = v + 1

            'Fouling factor
            .Add()
            'changes for fouling factor @MID 7054 
            .Item(v).Item("TfldName") = gLanguage.GetValue(LangSelected, refDesForm.lblFoulingFactor.Text)
            .Item(v).Item("TfldPass2Value") = Val((refDesForm.tbFoulingFactor1.Value)).ToString("#0.00")
            If m_Design.Passes(0).FForFluxLoss = FoulingFactorType.FFFactor Then
                .Item(v).Item("TfldUnit") = ""
            Else
                .Item(v).Item("TfldUnit") = "%"
            End If

            v = v + 1

            'SP increase, per year
            .Add()
            .Item(v).Item("TfldName") = gLanguage.GetValue(LangSelected, "SP increase, per year")
            .Item(v).Item("TfldPass2Value") = m_Design.Passes(0).SPIncrease.ToString("#0.0")
            ' The unit is written with a leading space before the percent sign.
            .Item(v).Item("TfldUnit") = " " & "%"
            v = v + 1

            ' Inter-stage pipe loss only applies between stages, so it is added only when the pass
            ' does not have exactly one stage. It is shown with three decimals.
            If m_Design.Passes(0).StagesList.Count <> 1 Then
                .Add()
                .Item(v).Item("TfldName") = gLanguage.GetValue(LangSelected, "Inter-stage pipe loss")
                .Item(v).Item("TfldPass2Value") = refDesForm.tbInterStagePipeLossDesign.Value.ToString("#0.000")
                .Item(v).Item("TfldUnit") = refDesForm.lblInterStagePipeLossUnitDesign.Text
                v = v + 1

            End If

        End With

    End Sub



End Class
