' Builds two report tables for the design report form from the form's shared state: ROStreams,
' m_Design, m_inputs, refDesForm and the gLimits/gLanguage/gLevel lookups. ThirdPageSaturationData
' fills dtThirdPageSatData with one row per scaling or saturation measure, giving raw, feed and
' concentrate values and a limit for each. FourthPagePassDataLeftSideTwoPass fills
' dtFourthPageLeftSideData with the second pass's operating figures. Some of those rows appear
' only for certain radio-button, ERD and stage settings. Each method builds its columns when the
' table has none, clears the old rows, and then appends rows in a fixed order, so the report's row
' order is the order of the code.
#Region "Imports statements"

Imports IMSD2
Imports ImsdLibrary
Imports ImsdLibrary.ReportData
Imports DrawObjects
Imports lsBaseForms
Imports ImsdObjects
Imports ZenneTia
#End Region

Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

#Region "Global declarations"
#End Region

    ''' <summary>
    ''' The three arguments are indexes into ROStreams. Each row passes AddThirdPageSaturationData a
    ''' translated name, then a formatted text and a raw value for each of raw, feed and
    ''' concentrate, then a limit. That order matches the column pairs created below (value, then
    ''' Actual value).
    ''' </summary>
    Public Sub ThirdPageSaturationData(ByVal RawWaterStreamNo As Integer, ByVal FeedWaterStreamNo As Integer, ByVal ConcentrateWaterStreamNo As Integer)
        ' Columns are added only while the table has none, so repeated calls keep the same schema.
        ' The Rows.Clear that follows drops the previous call's rows so they don't pile up.
        With dtThirdPageSatData.Columns
            If .Count = 0 Then
                .Add("SaturationName", System.Type.GetType("System.String"))
                .Add("RawWaterValue", System.Type.GetType("System.String"))
                .Add("ActualRawWaterValue", System.Type.GetType("System.String"))
                .Add("FeedWaterValue", System.Type.GetType("System.String"))
                .Add("ActualFeedWaterValue", System.Type.GetType("System.String"))
                .Add("ConcentrateWaterValue", System.Type.GetType("System.String"))
                .Add("ActualConcentrateWaterValue", System.Type.GetType("System.String"))
                .Add("SatLimits", System.Type.GetType("System.String"))
            End If
        End With

        dtThirdPageSatData.Rows.Clear()
        Dim tmpwatertyp As New clsWaterTypes
        ' The water type taken from refDesForm.tmpwatertype1 selects which limit set
        ' gLimits.GetValue reads for every Calculated_* limit in this method.
        tmpwatertyp.SetWaterTypeValue((refDesForm.tmpwatertype1))
        ' Only the feed and concentrate streams are recalculated here, and the raw stream's
        ' saturations are read as they stand. The rows below read Saturations, so these calls must
        ' come first or feed and concentrate would show stale figures.
        ROStreams(FeedWaterStreamNo).CalculateSaturations()
        ROStreams(ConcentrateWaterStreamNo).CalculateSaturations()

        'CaSO4 / ksp * 100, %
        AddThirdPageSaturationData("CaSO4 / ksp * 100, % " _
        , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CaSO4.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CaSO4 _
        , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CaSO4.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CaSO4 _
         , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CaSO4.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CaSO4 _
        , gLimits.GetValue("Calculated_CaSO4", tmpwatertyp.WaterType, gLevel, ""))
        'SrSO4 / ksp * 100, %
        AddThirdPageSaturationData("SrSO4 / ksp * 100, % " _
        , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.SrSO4.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.SrSO4 _
        , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.SrSO4.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.SrSO4 _
         , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.SrSO4.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.SrSO4 _
        , gLimits.GetValue("Calculated_SrSO4", tmpwatertyp.WaterType, gLevel, ""))
        'BaSO4 / ksp * 100, %
        AddThirdPageSaturationData("BaSO4 / ksp * 100, % " _
        , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.BaSO4.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.BaSO4 _
        , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.BaSO4.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.BaSO4 _
        , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.BaSO4.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.BaSO4 _
        , gLimits.GetValue("Calculated_BaSO4", tmpwatertyp.WaterType, gLevel, ""))

        'SiO2 saturation, %
        AddThirdPageSaturationData(gLanguage.GetValue(LangSelected, "SiO2 saturation, %") & " " _
        , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.SiO2.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.SiO2 _
        , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.SiO2.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.SiO2 _
           , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.SiO2.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.SiO2 _
        , gLimits.GetValue("Calculated_SiO2", tmpwatertyp.WaterType, gLevel, ""))
        ' CaF2 / ksp * 100, %
        AddThirdPageSaturationData("CaF2 / ksp * 100, % " _
        , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CaF2.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CaF2 _
        , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CaF2.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CaF2 _
        , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CaF2.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CaF2 _
        , gLimits.GetValue("Calculated_CaF2", tmpwatertyp.WaterType, gLevel, ""))

        'Ca3(PO4)2 saturation index
        AddThirdPageSaturationData(gLanguage.GetValue(LangSelected, "Ca3(PO4)2 saturation index") & " " _
        , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4.ToString("#0.0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4 _
        , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4.ToString("#0.0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4 _
        , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4.ToString("#0.0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4 _
        , Val(gLimits.GetValue("Calculated_Ca3(PO4)2", tmpwatertyp.WaterType, gLevel, "")).ToString("#0.0"))


        'CCPP, mg/l
        AddThirdPageSaturationData(gLanguage.GetValue(LangSelected, "CCPP, mg/l") & " " _
        , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CCPP.ToString("#0.00"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CCPP _
           , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CCPP.ToString("#0.00"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CCPP _
           , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CCPP.ToString("#0.00"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CCPP _
        , gLimits.GetValue("Calculated_CCPP", tmpwatertyp.WaterType, gLevel, ""))

        ' The Langelier row is forced when the system setting SAT_INDEX_SHOW is "2". Otherwise it
        ' appears only when the input TDS is at most 10000. For example, with the setting at "1"
        ' and a TDS of 12000, no Langelier row is added and the Ionic strength row follows CCPP
        ' directly. Callers that expect a fixed row count must allow for this.
        If (gSysdata.GetData("SAT_INDEX_SHOW", "") = "2") Then
            'Langelier saturation index, if 'sat_index_show' = 2 (Langelier is shown)
            AddThirdPageSaturationData(gLanguage.GetValue(LangSelected, "Langelier saturation index") & " " _
            , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Langlier,
                                        CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Langlier,
                                        CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Langlier,
                                        gLimits.GetValue("Calculated_Langelier", tmpwatertyp.WaterType, gLevel, ""))
        Else
            'Langelier saturation index, otherwise only if TDS is less than or equal to 10000 mg/L

            If (CType(m_inputs, clsImsdPoint).Tds <= 10000) Then
                ' This is the same row as the forced case, so the formats ("#0.00") and the
                ' Calculated_Langelier limit must stay in step with it.
                AddThirdPageSaturationData(gLanguage.GetValue(LangSelected, "Langelier saturation index") & " " _
                   , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Langlier _
                   , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Langlier _
                   , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Langlier _
                    , gLimits.GetValue("Calculated_Langelier", tmpwatertyp.WaterType, gLevel, ""))
            End If
        End If

        'Ionic strength
        AddThirdPageSaturationData(gLanguage.GetValue(LangSelected, "Ionic strength") & " " _
        , Val(CType(ROStreams(RawWaterStreamNo), clsImsdPoint).IonicStrength).ToString("#0.00"), "" _
        , Val(CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).IonicStrength).ToString("#0.00"), "" _
        , Val(CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).IonicStrength).ToString("#0.00"), "" _
        , "")

        'Osmotic pressure
        If refDesForm.lblCalcResultOsmoticPressUnit.Text = "psi" Then
            ' For psi the value is read through the PressureUnits.psi enum; for any other unit it
            ' is read by passing the label text to ValueInUnits. In both branches the label text
            ' is also appended to the row name, so the shown unit and the converted figure come
            ' from the same source. The Ionic strength row above and both osmotic pressure rows
            ' pass empty actual values and an empty limit.
            AddThirdPageSaturationData(gLanguage.GetValue(LangSelected, "Osmotic pressure") & ",  " & refDesForm.lblCalcResultOsmoticPressUnit.Text _
                    , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).OsmoticPressure.Value(PressureUnits.psi).ToString("#0.0"), "" _
                    , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).OsmoticPressure.Value(PressureUnits.psi).ToString("#0.0"), "" _
                    , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).OsmoticPressure.Value(PressureUnits.psi).ToString("#0.0"), "" _
                    , "")

        Else
            ' ValueInUnits receives the label's text as it stands, so that text must be a unit
            ' string the pressure class accepts.
            AddThirdPageSaturationData(gLanguage.GetValue(LangSelected, "Osmotic pressure") & ",  " & refDesForm.lblCalcResultOsmoticPressUnit.Text _
    , CType(ROStreams(RawWaterStreamNo), clsImsdPoint).OsmoticPressure.ValueInUnits(refDesForm.lblCalcResultOsmoticPressUnit.Text).ToString("#0.0"), "" _
    , CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).OsmoticPressure.ValueInUnits(refDesForm.lblCalcResultOsmoticPressUnit.Text).ToString("#0.0"), "" _
    , CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).OsmoticPressure.ValueInUnits(refDesForm.lblCalcResultOsmoticPressUnit.Text).ToString("#0.0"), "" _
    , "")
        End If

    End Sub

    ''' <summary>
    ''' Fills the left side of the fourth page with second-pass figures, mostly in the
    ''' FfldPass2Value column. The row index is tracked by hand, because several rows are optional.
    ''' </summary>
    Sub FourthPagePassDataLeftSideTwoPass()
        ' Reset empties the table of rows and columns alike, so the Count = 0 test below passes on
        ' every call and the schema is rebuilt each time.
        dtFourthPageLeftSideData.Reset()
        Dim strFlowUnit As String
        Dim strPressUnit As String
        With dtFourthPageLeftSideData.Columns
            If .Count = 0 Then
                .Add("FfldName", System.Type.GetType("System.String"))
                .Add("FfldPass1Value", System.Type.GetType("System.String"))
                .Add("FfldPass2Value", System.Type.GetType("System.String"))
                .Add("fldPass2ValueActual", System.Type.GetType("System.String"))
                .Add("FfldUnit", System.Type.GetType("System.String"))
                .Add("LimitFlag", System.Type.GetType("System.String"))
                .Add("LimitVal", System.Type.GetType("System.String"))

            End If
        End With
        dtFourthPageLeftSideData.Rows.Clear()


        ' The four listed permeate-flow units lead to gpm and psi; any other unit text leads to
        ' m3/h and bar. For example, "m3/d" gives m3/h and bar. These two units are used for the
        ' feed flow, feed pressure and Pass NDP rows.
        If refDesForm.cmbPermeateFlow.Text = "gpd" Or refDesForm.cmbPermeateFlow.Text = "gpm" Or refDesForm.cmbPermeateFlow.Text = "mgd" Or refDesForm.cmbPermeateFlow.Text = "migd" Then
            strFlowUnit = "gpm"
            strPressUnit = "psi"
        Else
            strFlowUnit = "m3/h"
            strPressUnit = "bar"
        End If
        Dim tmpwatertyp As New clsWaterTypes
        ' The "RO Permeate" water type selects the limit set for the average-flux limit read
        ' below.
        tmpwatertyp.SetWaterTypeValue("RO Permeate")

        Dim ValAvgFlux As Single
        ' The limit is fetched in gfd. If the flux label shows another unit, the next block stores
        ' that gfd figure in a clsFlux and reads it back in the label's unit, so LimitVal and the
        ' displayed flux share one unit.
        ValAvgFlux = gLimits.GetValue("system_avg_flux", tmpwatertyp.WaterType, gLevel, "gfd")

        If refDesForm.lblAvgFluxUnit.Text <> "gfd" Then
            Dim tmpAvgFlux As New clsFlux
            tmpAvgFlux.ValueInUnits("gfd") = gLimits.GetValue("system_avg_flux", tmpwatertyp.WaterType, gLevel, "gfd")

            ValAvgFlux = tmpAvgFlux.ValueInUnits(refDesForm.lblAvgFluxUnit.Text)
        End If

        ' Runs before the recirculation rows, which format their values with strFormatFlow.
        FlowFormat()
        With dtFourthPageLeftSideData
            'Calculated by
            .Rows.Add()
            ' The table was just emptied, so the first four rows sit at fixed indexes 0 to 3.
            ' "Calculated by" is the only row written to the FfldPass1Value column.
            .Rows(0)("FfldName") = gLanguage.GetValue(LangSelected, "Calculated by")
            .Rows(0)("FfldPass1Value") = refDesForm.tbCalculatedby2.Text
            .Rows(0)("LimitFlag") = False

            'Feed flow
            .Rows.Add()
            .Rows(1)("FfldName") = gLanguage.GetValue(LangSelected, "Feed flow")
            ' Feed flow is read from the fixed stream index 8 rather than from a parameter.
            .Rows(1)("FfldPass2Value") = CType(ROStreams(8), clsImsdPoint).Flow.ValueInUnits(strFlowUnit).ToString("#0.00")
            .Rows(1)("FfldUnit") = strFlowUnit
            .Rows(1)("LimitFlag") = False

            'Feed pressure
            .Rows.Add()
            .Rows(2)("FfldName") = gLanguage.GetValue(LangSelected, "Feed pressure")
            .Rows(2)("FfldPass2Value") = m_Design.Passes(1).FeedPressure.ValueInUnits(strPressUnit).ToString("#0.0")
            .Rows(2)("FfldUnit") = strPressUnit
            .Rows(2)("LimitFlag") = False

            'Feed temperature
            .Rows.Add()
            .Rows(3)("FfldName") = gLanguage.GetValue(LangSelected, "Feed temperature")
            .Rows(3)("FfldPass2Value") = CType(m_inputs, clsImsdPoint).Temperature.Celsius.ToString("#0.0")
            ' The value column holds Celsius and the unit column carries the Fahrenheit figure.
            ' For example, 25.0 °C gives the value "25.0" and the unit "°C(77.0°F)".
            .Rows(3)("FfldUnit") = "°C(" & CType(m_inputs, clsImsdPoint).Temperature.Farenheit.ToString("#0.0") & "°F)"
            .Rows(3)("LimitFlag") = False
            ' From here on, sTmpStr (starting at 4) is the index of the row just added. Every
            ' Rows.Add is followed by writes at sTmpStr and then an increment, keeping it equal to
            ' the new row's position. If one increment were missed, the next row's data would
            ' overwrite the previous row and leave a blank row at the end.
            Dim sTmpStr As Integer = dtFourthPageLeftSideData.Rows.Count


            ' Added only when concentrate recirculation is selected. The value is converted to the
            ' permeate-flow combo's unit text, and that text is also shown as the unit.
            If refDesForm.rbConcRec.Checked = True Then
                .Rows.Add()
                .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Concentrate recirculation")
                .Rows(sTmpStr)("FfldPass2Value") = m_Design.Passes(1).RecirculationFlowpass2.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                .Rows(sTmpStr)("FfldUnit") = refDesForm.cmbPermeateFlow.Text
                .Rows(sTmpStr)("LimitFlag") = False
                sTmpStr += 1
            End If

            ' Added only when the main form's recirculation flow box holds a positive value.
            If gMainForm.tbRecFlow2.Value > 0 Then
                .Rows.Add()
                .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Recirculation flow to pass 1")
                .Rows(sTmpStr)("FfldPass2Value") = m_Design.Passes(1).RecirculationFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                .Rows(sTmpStr)("FfldUnit") = refDesForm.cmbPermeateFlow.Text
                .Rows(sTmpStr)("LimitFlag") = False
                sTmpStr += 1
            End If

            'pH
            .Rows.Add()
            .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Feed water pH")
            .Rows(sTmpStr)("FfldPass2Value") = m_Design.Passes(1).pH.ToString("#0.00")
            .Rows(sTmpStr)("FfldUnit") = ""
            .Rows(sTmpStr)("LimitFlag") = False
            sTmpStr += 1
            'Chem dose

            .Rows.Add()
            ' With a zero dose, the name ends in ", -" and the chemical type goes into the value
            ' column. For example, "Chem dose, mg/l, -". Otherwise the name carries the
            ' concentration percentage, the dose fills the value and the chemical type moves to
            ' the unit column.
            If refDesForm.tbChemDose2.Value = 0 Then
                .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Chem dose, ") & refDesForm.cmbChemicalDoseRateUnit.Text & ", " & "-"
                .Rows(sTmpStr)("FfldPass2Value") = m_Design.Passes(1).ChemicalType
                .Rows(sTmpStr)("LimitFlag") = False
            Else
                .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Chem dose, ") & refDesForm.cmbChemicalDoseRateUnit.Text & ", " & refDesForm.nudChemConc2.Value & " %"
                .Rows(sTmpStr)("FfldPass2Value") = refDesForm.tbChemDose2.Value.ToString("#0.0")
                .Rows(sTmpStr)("FfldUnit") = m_Design.Passes(1).ChemicalType
                .Rows(sTmpStr)("LimitFlag") = False
            End If
            ' The increment follows both branches, because one row was added before the If.
            sTmpStr += 1
            ' ERD rows depend on the stage count of pass 1. With one stage, a pressure-exchanger
            ' label adds four rows and a turbo label adds two, while any other label adds none.
            ' With more than one stage, the two turbo rows are added whatever the label says.
            If refDesForm.rbERD.Checked = True Then
                If refDesForm.nudStagesPass1.Value = 1 Then
                    If refDesForm.lblERDType.Text = refDesForm.ERDTypePx Then
                        .Rows.Add()
                        .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Leakage")
                        .Rows(sTmpStr)("FfldPass2Value") = m_Design.ERDPressureWorkExchanger.Leakage
                        .Rows(sTmpStr)("FfldUnit") = "%"
                        .Rows(sTmpStr)("LimitFlag") = False
                        sTmpStr += 1

                        .Rows.Add()
                        .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Volumetric mixing")
                        .Rows(sTmpStr)("FfldPass2Value") = m_Design.ERDPressureWorkExchanger.VolumetricMixing
                        .Rows(sTmpStr)("FfldUnit") = "%"
                        .Rows(sTmpStr)("LimitFlag") = False
                        sTmpStr += 1

                        'H.P. differential
                        .Rows.Add()
                        .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "H.P. differential")
                        ' Boost pressure below is also converted to and labelled with the H.P.
                        ' differential unit label, not a label of its own.
                        .Rows(sTmpStr)("FfldPass2Value") = m_Design.ERDPressureWorkExchanger.HPDifferential.ValueInUnits(refDesForm.lblERDHpDiffUnit.Text).ToString("0.00")
                        .Rows(sTmpStr)("FfldUnit") = refDesForm.lblERDHpDiffUnit.Text
                        .Rows(sTmpStr)("LimitFlag") = False
                        sTmpStr += 1

                        .Rows.Add()
                        .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Boost pressure")
                        .Rows(sTmpStr)("FfldPass2Value") = m_Design.ERDPressureWorkExchanger.BoostPressure.ValueInUnits(refDesForm.lblERDHpDiffUnit.Text).ToString("0.00")
                        .Rows(sTmpStr)("FfldUnit") = refDesForm.lblERDHpDiffUnit.Text
                        .Rows(sTmpStr)("LimitFlag") = False
                        sTmpStr += 1

                    ElseIf refDesForm.lblERDType.Text = refDesForm.ERDTypeTurbo Then

                        'Turbine exhaust pressure
                        .Rows.Add()
                        .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Turbine exhaust pressure")
                        .Rows(sTmpStr)("FfldPass2Value") = m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(refDesForm.lblERDTurbineExaustPreUnit.Text).ToString("0.00")
                        .Rows(sTmpStr)("FfldUnit") = refDesForm.lblERDTurbineExaustPreUnit.Text
                        .Rows(sTmpStr)("LimitFlag") = False
                        sTmpStr += 1

                        'Turbo boost pressure
                        .Rows.Add()
                        .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Turbo boost pressure")
                        .Rows(sTmpStr)("FfldPass2Value") = m_Design.ERDTurbo.BoostProvidedByTurbo.ValueInUnits(refDesForm.lblERDBoostProByTurboUnit.Text).ToString("0.00")
                        .Rows(sTmpStr)("FfldUnit") = refDesForm.lblERDBoostProByTurboUnit.Text
                        .Rows(sTmpStr)("LimitFlag") = False
                        sTmpStr += 1
                    End If
                Else
                    'Turbine exhaust pressure
                    .Rows.Add()
                    .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Turbine exhaust pressure")
                    .Rows(sTmpStr)("FfldPass2Value") = m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(refDesForm.lblERDTurbineExaustPreUnit.Text).ToString("0.00")
                    .Rows(sTmpStr)("FfldUnit") = refDesForm.lblERDTurbineExaustPreUnit.Text
                    .Rows(sTmpStr)("LimitFlag") = False
                    sTmpStr += 1

                    'Turbo boost pressure
                    .Rows.Add()
                    .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Turbo boost pressure")
                    .Rows(sTmpStr)("FfldPass2Value") = m_Design.ERDTurbo.BoostProvidedByTurbo.ValueInUnits(refDesForm.lblERDBoostProByTurboUnit.Text).ToString("0.00")
                    .Rows(sTmpStr)("FfldUnit") = refDesForm.lblERDBoostProByTurboUnit.Text
                    .Rows(sTmpStr)("LimitFlag") = False
                    sTmpStr += 1

                End If
            End If

            'Specific energy
            .Rows.Add()
            .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Specific energy")

            ' Specific energy is taken precomputed from refDesForm and shown in that form's
            ' power-unit label.
            .Rows(sTmpStr)("FfldPass2Value") = (refDesForm.SpecificEnergyPass2).ToString("#0.00")
            .Rows(sTmpStr)("FfldUnit") = refDesForm.lblPwrSpecificEnergyUnit.Text
            .Rows(sTmpStr)("LimitFlag") = False
            sTmpStr += 1

            'Pass NDP
            .Rows.Add()
            .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Pass NDP")
            ' NDP uses the unit pair chosen from the permeate-flow combo, matching the feed
            ' pressure row.
            .Rows(sTmpStr)("FfldPass2Value") = m_Design.Passes(1).NDP.ValueInUnits(strPressUnit).ToString("#0.0")
            .Rows(sTmpStr)("FfldUnit") = strPressUnit
            .Rows(sTmpStr)("LimitFlag") = False
            sTmpStr += 1
            'Average flux rate
            .Rows.Add()
            .Rows(sTmpStr)("FfldName") = gLanguage.GetValue(LangSelected, "Average flux rate")
            ' The text shown comes from the textbox, and the numeric Value goes into the actual
            ' column. LimitVal holds the limit converted to the same label unit, so the two can be
            ' compared. LimitFlag is True only below level 3. For example, gLevel 2 flags this
            ' row, while gLevel 3 does not.
            .Rows(sTmpStr)("FfldPass2Value") = refDesForm.tbAverageFluxRate2.Text
            .Rows(sTmpStr)("fldPass2ValueActual") = refDesForm.tbAverageFluxRate2.Value
            .Rows(sTmpStr)("FfldUnit") = refDesForm.lblAvgFluxUnit.Text
            If gLevel >= 3 Then
                .Rows(sTmpStr)("LimitFlag") = False
            Else
                .Rows(sTmpStr)("LimitFlag") = True
            End If
            .Rows(sTmpStr)("LimitVal") = ValAvgFlux
            sTmpStr += 1
        End With

    End Sub


End Class
