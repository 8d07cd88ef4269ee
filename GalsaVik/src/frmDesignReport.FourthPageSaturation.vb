' Builds the saturation table for one page of the design report, covering three water streams:
' raw, feed and concentrate. Its one method defines the table's columns on the first call only and
' clears any earlier rows. It then recalculates saturations on each stream and adds one row per
' indicator through AddFourthPageSaturationData. Each indicator row pairs every stream's formatted
' text with its unformatted value and ends with a limit from gLimits, keyed by water type and
' gLevel. The Langelier row depends on a system setting and the input TDS, and the ionic strength
' and osmotic pressure rows carry no unformatted values or limit.
Imports lsCtrl.modMain
Imports ImsdObjects.modMain

Imports ImsdObjects
Imports ImsdDatabase.modMain
Imports TorroNex
Imports ZenneTia.modMain
Imports lsBaseForms

Imports System.Data.OleDb
Imports System.Data.Odbc
Imports ReportViewing.ImagePrinting
Imports Microsoft.Reporting.WinForms
Imports DrawObjects
Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' The three stream numbers must index ROStreams, and each element there must be a
    ''' clsImsdPoint, or CType throws InvalidCastException. The same stream may be passed more than
    ''' once; its saturations are then just recalculated again.
    ''' </summary>
    Public Sub FourthPageSaturationData(ByVal RawWaterStreamNo As Integer, ByVal FeedWaterStreamNo As Integer, ByVal ConcentrateWaterStreamNo As Integer)
        With dtFourthPageSatData.Columns
            ' Columns are added only while the table has none, because adding an existing column
            ' name to a DataColumnCollection throws DuplicateNameException. Later calls reuse the
            ' schema from the first call.
            If .Count <= 0 Then
                ' Every column is typed String. Each stream has a display column followed by an
                ' "Actual" column, which receives the unformatted value in the matching argument
                ' slot.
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
        ' Clearing the rows keeps a repeat call from appending a second set of rows under the ones
        ' already built.
        dtFourthPageSatData.Rows.Clear()
        ' Saturations are recalculated before any value is read, so the rows reflect each stream's
        ' current composition rather than an earlier calculation.
        CType(ROStreams(RawWaterStreamNo), clsImsdPoint).CalculateSaturations()
        CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).CalculateSaturations()
        CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).CalculateSaturations()
        ' One water type, taken from refDesForm.tmpwatertype1, is used for every limit lookup
        ' below, so all limits in the table come from the same water category and gLevel.
        Dim WaterType = New clsWaterTypes
        WaterType.SetWaterTypeValue(refDesForm.tmpwatertype1)
        ' "#0" rounds to a whole percent: 87.6 shows as "88" and 0.4 as "0", while the unrounded
        ' double is passed alongside it. The limit string from gLimits is passed through
        ' unchanged.
        AddFourthPageSaturationData("CaSO4 / ksp * 100, % ", CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CaSO4.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CaSO4, CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CaSO4.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CaSO4, CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CaSO4.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CaSO4, gLimits.GetValue("Calculated_CaSO4", WaterType.WaterType, gLevel, ""))
        AddFourthPageSaturationData("SrSO4 / ksp * 100, % ", CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.SrSO4.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.SrSO4, CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.SrSO4.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.SrSO4, CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.SrSO4.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.SrSO4, gLimits.GetValue("Calculated_SrSO4", WaterType.WaterType, gLevel, ""))
        AddFourthPageSaturationData("BaSO4 / ksp * 100, % ", CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.BaSO4.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.BaSO4, CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.BaSO4.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.BaSO4, CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.BaSO4.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.BaSO4, gLimits.GetValue("Calculated_BaSO4", WaterType.WaterType, gLevel, ""))
        ' Unlike the fixed formula captions above, this caption goes through gLanguage for the
        ' selected language, and a trailing space is appended to match the other captions.
        AddFourthPageSaturationData(gLanguage.GetValue(LangSelected, "SiO2 saturation, %") & " ", CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.SiO2.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.SiO2, CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.SiO2.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.SiO2, CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.SiO2.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.SiO2, gLimits.GetValue("Calculated_SiO2", WaterType.WaterType, gLevel, ""))
        AddFourthPageSaturationData("CaF2 / ksp * 100, % ", CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CaF2.ToString("#0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CaF2, CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CaF2.ToString("#0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CaF2, CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CaF2.ToString("#0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CaF2, gLimits.GetValue("Calculated_CaF2", WaterType.WaterType, gLevel, ""))
        ' Shown with one decimal. The limit alone is converted with Val and reformatted, so "1.26"
        ' becomes "1.3", and text that does not start with a number becomes "0.0".
        AddFourthPageSaturationData(gLanguage.GetValue(LangSelected, "Ca3(PO4)2 saturation index") & " ", CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4.ToString("#0.0"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4, CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4.ToString("#0.0"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4, CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4.ToString("#0.0"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Ca_PO4, Val(gLimits.GetValue("Calculated_Ca3(PO4)2", WaterType.WaterType, gLevel, "")).ToString("#0.0"))

        ' CCPP keeps two decimals, so 3.456 shows as "3.46". Its limit is passed as stored, like
        ' the sulfate rows.
        AddFourthPageSaturationData(gLanguage.GetValue(LangSelected, "CCPP, mg/l") & " ", CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CCPP.ToString("#0.00"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.CCPP, CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CCPP.ToString("#0.00"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.CCPP, CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CCPP.ToString("#0.00"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.CCPP, gLimits.GetValue("Calculated_CCPP", WaterType.WaterType, gLevel, ""))

        ' A setting of "2" always shows the Langelier row. Any other value shows it only when the
        ' input water's TDS is at most 10000.
        If gSysdata.GetData("SAT_INDEX_SHOW") = "2" Then
            AddFourthPageSaturationData(gLanguage.GetValue(LangSelected, "Langelier saturation index") & " ", CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Langlier, CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Langlier, CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Langlier, gLimits.GetValue("Calculated_Langelier", WaterType.WaterType, gLevel, ""))
        Else
            ' The TDS tested here comes from m_inputs, not from the three streams. For example,
            ' 10000 keeps the row and 10000.5 drops it, leaving no Langelier row in the table.
            If (CType(m_inputs, clsImsdPoint).Tds <= 10000) Then
                AddFourthPageSaturationData(gLanguage.GetValue(LangSelected, "Langelier saturation index") & " ", CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(RawWaterStreamNo), clsImsdPoint).Saturations.Langlier, CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).Saturations.Langlier, CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Langlier.ToString("#0.00"), CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).Saturations.Langlier, gLimits.GetValue("Calculated_Langelier", WaterType.WaterType, gLevel, ""))
            End If
        End If

        ' Ionic strength goes through Val and is shown with two decimals. The "Actual" slots and
        ' the limit are empty strings, so this row has nothing to compare against.
        AddFourthPageSaturationData(gLanguage.GetValue(LangSelected, "Ionic strength") & " ", Val(CType(ROStreams(RawWaterStreamNo), clsImsdPoint).IonicStrength).ToString("#0.00"), "", Val(CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).IonicStrength).ToString("#0.00"), "", Val(CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).IonicStrength).ToString("#0.00"), "", "")

        ' The unit is read from the label text on refDesForm. The caption and the numbers
        ' therefore always use one unit, and the caption reads "Osmotic pressure," followed by two
        ' spaces and the unit.
        If refDesForm.lblCalcResultOsmoticPressUnit.Text = "psi" Then
            ' For psi the enum value is used directly, without going through the label text.
            AddFourthPageSaturationData(gLanguage.GetValue(LangSelected, "Osmotic pressure") & ", " & " " & refDesForm.lblCalcResultOsmoticPressUnit.Text, CType(ROStreams(RawWaterStreamNo), clsImsdPoint).OsmoticPressure(False).Value(PressureUnits.psi).ToString("#0.0"), "", CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).OsmoticPressure(False).Value(PressureUnits.psi).ToString("#0.0"), "", CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).OsmoticPressure(False).Value(PressureUnits.psi).ToString("#0.0"), "", "")
        Else
            ' Any other unit is passed to ValueInUnits as the label's text, so the numbers depend
            ' on that text naming a unit ValueInUnits accepts. One decimal is shown, with no
            ' "Actual" values and no limit.
            AddFourthPageSaturationData(gLanguage.GetValue(LangSelected, "Osmotic pressure") & ", " & " " & refDesForm.lblCalcResultOsmoticPressUnit.Text, CType(ROStreams(RawWaterStreamNo), clsImsdPoint).OsmoticPressure(False).ValueInUnits(refDesForm.lblCalcResultOsmoticPressUnit.Text).ToString("#0.0"), "", CType(ROStreams(FeedWaterStreamNo), clsImsdPoint).OsmoticPressure(False).ValueInUnits(refDesForm.lblCalcResultOsmoticPressUnit.Text).ToString("#0.0"), "", CType(ROStreams(ConcentrateWaterStreamNo), clsImsdPoint).OsmoticPressure(False).ValueInUnits(refDesForm.lblCalcResultOsmoticPressUnit.Text).ToString("#0.0"), "", "")
        End If

    End Sub

End Class
