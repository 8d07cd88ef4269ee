' Fills the shared report tables in modReports with warning limits, saturation limits,
' flow-diagram stream values and cost figures, and passes flow-diagram settings to
' ReportViewer1.LocalReport as parameters. Each table method follows the same pattern: it adds the
' string columns only when the table has none, clears every row, then adds rows and writes them by
' fixed index. Values come from refDesForm, refFlowDiagram, gLimits and m_CostCalculation, and
' labels are translated through gLanguage for LangSelected. Every cell is stored as text, with
' units and formatting already applied.
Option Strict Off
Option Explicit On
Imports ImsdObjects
Imports Microsoft.Reporting.WinForms

Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds two rows for one element diameter, taken from the first element of
    ''' refDesForm.tbEleTypeStg1Pass1. The rows share the label diameter and the maximum feed flow;
    ''' they differ in the label suffix and in the limit key used for the minimum concentrate flow.
    ''' </summary>
    Sub FlowWarningData()
        '================================================================================================================================================================
        'function for filling table for flow rate warning
        '===================================================  ==================================================================================================
        '---- First check if schema is created or not
        With modReports.dtFlowsWarningData.Columns
            ' Columns are added only on the first call, because adding a column whose name already
            ' exists would throw a DuplicateNameException on later calls.
            If .Count <= 0 Then
                .Add("ElementDiam", Type.GetType("System.String"))
                .Add("MaxFeedFlowRate", Type.GetType("System.String"))
                .Add("MinConcFlowRate", Type.GetType("System.String"))
            End If
        End With

        '----- Empty datatable before adding data
        modReports.dtFlowsWarningData.Rows.Clear()

        ' Rows are written by index 0 and 1 right after each Add, which is correct only because
        ' the Clear above leaves the table empty.
        With modReports.dtFlowsWarningData.Rows

            ' One water type, set from refDesForm.tmpwatertype1, is passed to every gLimits lookup
            ' below, together with gLevel, so both rows use the same water type and level.
            Dim m_WaterType1 As New clsWaterTypes()

            m_WaterType1.SetWaterTypeValue(refDesForm.tmpwatertype1)

            ' The diameter is kept as given, so limit keys get its number as suffix; for
            ' example, 8 gives "Calc_Feed_Flow_Conservative_8".
            Dim eleDiam2_1 As Double = refDesForm.tbEleTypeStg1Pass1.ElementsList(0).diam

            .Add()
            ' The cell holds the number followed by the translated " inches" suffix, so the text
            ' depends on LangSelected.
            .Item(0).Item("ElementDiam") = eleDiam2_1 & gLanguage.GetValue(LangSelected, " inches")
            ' Only diameters 2.5 and 4 use the plain feed-flow key, such as "Calc_Feed_Flow_4".
            ' Every other diameter uses the conservative key.
            If eleDiam2_1 = 2.5 Or eleDiam2_1 = 4 Then
                ' GetValue is asked for gpm, and the " gpm" text is appended to the result, so the
                ' cell always shows gpm whatever flow unit the form uses.
                .Item(0).Item("MaxFeedFlowRate") = gLimits.GetValue("Calc_Feed_Flow_" & eleDiam2_1, m_WaterType1.WaterType, gLevel, "gpm") & " gpm"
            Else
                .Item(0).Item("MaxFeedFlowRate") = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & eleDiam2_1, m_WaterType1.WaterType, gLevel, "gpm") & " gpm"
            End If

            ' The first row's minimum concentrate flow uses the per-diameter key; for example, 4
            ' gives "Calc_Reject_Flow_4".
            .Item(0).Item("MinConcFlowRate") = gLimits.GetValue("Calc_Reject_Flow_" & eleDiam2_1, m_WaterType1.WaterType, gLevel, "gpm") & " gpm"

            '---- Very IMP
            ' cut-off for Conc Flow here is different as we select 8 inch element of the family 8.

            .Add()
            ' The second row repeats the diameter with the translated " inches (Full fit)" suffix.
            .Item(1).Item("ElementDiam") = eleDiam2_1 & gLanguage.GetValue(LangSelected, " inches (Full fit)")
            ' This branch matches the first row's, so both rows show the same maximum feed flow.
            If eleDiam2_1 = 2.5 Or eleDiam2_1 = 4 Then
                .Item(1).Item("MaxFeedFlowRate") = gLimits.GetValue("Calc_Feed_Flow_" & eleDiam2_1, m_WaterType1.WaterType, gLevel, "gpm") & " gpm"
            Else
                .Item(1).Item("MaxFeedFlowRate") = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & eleDiam2_1, m_WaterType1.WaterType, gLevel, "gpm") & " gpm"
            End If

            ' The key inserts "Family_8_" before the diameter; for example, 8 gives
            ' "Calc_Reject_Flow_Family_8_8", a different limit from the one in the first row.
            .Item(1).Item("MinConcFlowRate") = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & eleDiam2_1, m_WaterType1.WaterType, gLevel, "gpm") & " gpm"

        End With

    End Sub

    ''' <summary>
    ''' Builds six rows in a fixed order, one per salt. Each value comes from a "Calculated_" key
    ''' for the salt, using the same water-type and gLevel lookup as FlowWarningData.
    ''' </summary>
    Sub SaturationWarningData()
        '================================================================================================================================================================
        'function for filling table for saturation warning
        '===================================================  ==================================================================================================
        '---- First check if schema is created or not
        With modReports.dtSaturationWarningData.Columns
            ' The schema is created once; later calls reuse the two columns and only replace the
            ' rows.
            If .Count <= 0 Then
                .Add("SolubleSalt", Type.GetType("System.String"))
                .Add("Saturation", Type.GetType("System.String"))

            End If
        End With

        '----- Empty datatable before adding data
        modReports.dtSaturationWarningData.Rows.Clear()

        With modReports.dtSaturationWarningData.Rows

            Dim m_WaterType1 As New clsWaterTypes()

            ' The water type comes from refDesForm.tmpwatertype1, so all six limits belong to the
            ' same water type.
            m_WaterType1.SetWaterTypeValue(refDesForm.tmpwatertype1)

            ' Row indexes 0 to 5 depend on the Clear above; the display order here is the order
            ' the report shows.
            .Add()
            .Item(0).Item("SolubleSalt") = "CaSO4"
            ' An empty unit string is passed for saturation limits, and " %" is appended to the
            ' returned text unchanged.
            .Item(0).Item("Saturation") = gLimits.GetValue("Calculated_CaSO4", m_WaterType1.WaterType, gLevel, "") & " %"

            .Add()
            .Item(1).Item("SolubleSalt") = "SrSO4"
            .Item(1).Item("Saturation") = gLimits.GetValue("Calculated_SrSO4", m_WaterType1.WaterType, gLevel, "") & " %"

            .Add()
            .Item(2).Item("SolubleSalt") = "BaSO4"
            .Item(2).Item("Saturation") = gLimits.GetValue("Calculated_BaSO4", m_WaterType1.WaterType, gLevel, "") & " %"

            .Add()
            .Item(3).Item("SolubleSalt") = "SiO2"
            .Item(3).Item("Saturation") = gLimits.GetValue("Calculated_SiO2", m_WaterType1.WaterType, gLevel, "") & " %"

            .Add()
            .Item(4).Item("SolubleSalt") = "CaF2"
            .Item(4).Item("Saturation") = gLimits.GetValue("Calculated_CaF2", m_WaterType1.WaterType, gLevel, "") & " %"

            .Add()
            .Item(5).Item("SolubleSalt") = "Ca3(PO4)2 SI"
            ' Unlike the other rows, this value is parsed with Val and reformatted to one decimal,
            ' with no " %" suffix; for example, "1.26" gives "1.3". Text with no leading number
            ' gives 0, shown as "0.0".
            .Item(5).Item("Saturation") = Val(gLimits.GetValue("Calculated_Ca3(PO4)2", m_WaterType1.WaterType, gLevel, "")).ToString("#0.0")
        End With

    End Sub

    ''' <summary>
    ''' Picks flow and pressure units, sets ten report parameters, collects up to four translated
    ''' option names, then adds one row per stream by calling AddFlowDiagramData with values read
    ''' from refFlowDiagram.dgvCalculationResult.
    ''' </summary>
    Sub FlowDiagramData()
        Dim flowunit As String
        Dim PressureUnit As String

        '---- First check if schema is created or not
        With modReports.dtFlowDiagramData.Columns
            ' Eight string columns are created once: a name column and seven stream-value columns.
            If .Count <= 0 Then
                .Add("fldName", Type.GetType("System.String"))
                .Add("Stream1", Type.GetType("System.String"))
                .Add("Stream2", Type.GetType("System.String"))
                .Add("Stream3", Type.GetType("System.String"))
                .Add("Stream4", Type.GetType("System.String"))
                .Add("Stream5", Type.GetType("System.String"))
                .Add("Stream6", Type.GetType("System.String"))
                .Add("Stream7", Type.GetType("System.String"))
            End If
        End With
        '----- Empty datatable before adding data
        modReports.dtFlowDiagramData.Rows.Clear()

        ' The four US flow units map to gpm and psi; any other text, including "m3/d" or an empty
        ' combo, maps to m3/h and bar.
        If refDesForm.cmbPermeateFlow.Text = "gpd" Or refDesForm.cmbPermeateFlow.Text = "gpm" Or refDesForm.cmbPermeateFlow.Text = "mgd" Or refDesForm.cmbPermeateFlow.Text = "migd" Then
            flowunit = "gpm"
            PressureUnit = "psi"
        Else
            flowunit = "m3/h"
            PressureUnit = "bar"
        End If

        Dim Param1 As ReportParameter
        Param1 = New ReportParameter
        Param1.Name = "StreamCount"
        ' StreamCount takes refFlowDiagram.cntNumbers directly; the stream loop below uses the
        ' same count.
        Param1.Values.Add(refFlowDiagram.cntNumbers)
        ReportViewer1.LocalReport.SetParameters(Param1)

        Dim Param2 As New ReportParameter
        Param2.Name = "FlowUnit"
        Param2.Values.Add(flowunit)
        ReportViewer1.LocalReport.SetParameters(Param2)


        Dim Param3 As New ReportParameter
        Param3.Name = "PressureUnit"
        Param3.Values.Add(PressureUnit)
        ReportViewer1.LocalReport.SetParameters(Param3)

        Dim Param4 As New ReportParameter
        Param4.Name = "CustCheckedStatus"
        ' CustCheckedStatus passes gAllowPrintWithFlowDiagram unchanged.
        Param4.Values.Add(gAllowPrintWithFlowDiagram)
        ReportViewer1.LocalReport.SetParameters(Param4)

        Dim Param5 As New ReportParameter
        Param5.Name = "StreamNoFD"
        ' The stream-number heading is translated before it is passed, like the other labels.
        Param5.Values.Add(gLanguage.GetValue(LangSelected, "Stream No."))
        ReportViewer1.LocalReport.SetParameters(Param5)

        Dim OptionCount As Integer = 0
        ' Four slots are kept so that FlowDiagramOption_1 to FlowDiagramOption_4 each get a value;
        ' unfilled slots stay as empty strings.
        Dim FlowOptionData As String() = {"", "", "", ""}
        Dim SplitFlowIonsPrinting As String()
        Dim TempstrFlowIonsPrining As String
        If refFlowDiagram.lstFlowIonsPrinting <> "" Then
            ' Entries are split on commas, and empty entries are skipped without using a slot. For
            ' example, "A,,B," fills two slots and leaves OptionCount at 2.
            SplitFlowIonsPrinting = refFlowDiagram.lstFlowIonsPrinting.Split(",")
            For Each TempstrFlowIonsPrining In SplitFlowIonsPrinting
                If TempstrFlowIonsPrining <> "" Then
                    ' Each entry is translated before it is stored, so the report receives display
                    ' text.
                    FlowOptionData(OptionCount) = gLanguage.GetValue(LangSelected, TempstrFlowIonsPrining)
                    OptionCount += 1
                End If
            Next
        End If

        Dim param6 As New ReportParameter
        param6.Name = "FlowDiagramOption_1"
        param6.Values.Add(FlowOptionData(0))
        ReportViewer1.LocalReport.SetParameters(param6)

        Dim param7 As New ReportParameter
        param7.Name = "FlowDiagramOption_2"
        param7.Values.Add(FlowOptionData(1))
        ReportViewer1.LocalReport.SetParameters(param7)

        Dim param8 As New ReportParameter
        param8.Name = "FlowDiagramOption_3"
        param8.Values.Add(FlowOptionData(2))
        ReportViewer1.LocalReport.SetParameters(param8)

        Dim param9 As New ReportParameter
        param9.Name = "FlowDiagramOption_4"
        param9.Values.Add(FlowOptionData(3))
        ReportViewer1.LocalReport.SetParameters(param9)

        Dim param10 As New ReportParameter
        param10.Name = "FlowDiagramOptionCount"
        ' FlowDiagramOptionCount is the number of non-empty entries, which also decides below how
        ' many grid rows are read per stream.
        param10.Values.Add(OptionCount)
        ReportViewer1.LocalReport.SetParameters(param10)

        With modReports.dtFlowDiagramData.Rows

            ' Streams are numbered from 1 to cntNumbers - 1, and each one reads the grid column
            ' "dgvROStream" & i. For example, cntNumbers 5 adds streams 1 to 4 from dgvROStream1
            ' to dgvROStream4. A count of 1 or less adds nothing.
            For i As Integer = 1 To refFlowDiagram.cntNumbers - 1
                If refFlowDiagram.lstFlowIonsPrinting <> "" Then
                    ' Grid rows 0 to 2 are always read, and each counted option adds one more row.
                    ' With 4 options rows 0 to 6 are read, with 3 rows 0 to 5, and with 2 rows 0
                    ' to 4. Any other count, including 0 when the list holds only commas, reads
                    ' rows 0 to 3. Unread positions are passed as empty strings.
                    If OptionCount = 4 Then
                        AddFlowDiagramData((i), refFlowDiagram.dgvCalculationResult.Rows(0).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(1).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(2).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(3).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(4).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(5).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(6).Cells("dgvROStream" & i).Value)
                    ElseIf OptionCount = 3 Then
                        AddFlowDiagramData((i), refFlowDiagram.dgvCalculationResult.Rows(0).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(1).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(2).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(3).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(4).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(5).Cells("dgvROStream" & i).Value, "")
                    ElseIf OptionCount = 2 Then
                        AddFlowDiagramData((i), refFlowDiagram.dgvCalculationResult.Rows(0).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(1).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(2).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(3).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(4).Cells("dgvROStream" & i).Value, "", "")
                    Else
                        AddFlowDiagramData((i), refFlowDiagram.dgvCalculationResult.Rows(0).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(1).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(2).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(3).Cells("dgvROStream" & i).Value, "", "", "")
                    End If
                Else
                    ' With no option list, only grid rows 0 to 2 are read and the last four values
                    ' are empty.
                    AddFlowDiagramData((i), refFlowDiagram.dgvCalculationResult.Rows(0).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(1).Cells("dgvROStream" & i).Value, refFlowDiagram.dgvCalculationResult.Rows(2).Cells("dgvROStream" & i).Value, "", "", "", "")
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Fills sixteen cost input rows in a fixed order; labels are translated through gLanguage, and
    ''' units come from the form combos or from the currency chosen for the calculation.
    ''' </summary>
    Sub CostInputData()

        '---- First check if schema is created or not
        With modReports.dtCostInputs.Columns
            ' The cost inputs use the same three columns as the cost results, so the report can
            ' show both tables in the same layout.
            If .Count <= 0 Then
                .Add("CostfldName", Type.GetType("System.String"))
                .Add("CostfldPassValue", Type.GetType("System.String"))
                .Add("CostfldUnit", Type.GetType("System.String"))
            End If
        End With

        '----- Empty datatable before adding data
        modReports.dtCostInputs.Rows.Clear()

        With modReports.dtCostInputs.Rows

            .Add()
            .Item(0).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Plant capacity as permeate")
            ' Every branch reads the capacity in FlowUnits.GallonsPerDay, and only the decimal
            ' places change with the selected unit. For example, 1234.5678 shows as "1234.6" for
            ' gpd or m3/d, as "1234.568" for mgd, migd or mld, and as "1234.57" for gpm or m3/h.
            ' Any other unit text leaves the cell unset.
            If refDesForm.cmbPlantCapcityUnit.Text = "gpd" Or refDesForm.cmbPlantCapcityUnit.Text = "m3/d" Then
                .Item(0).Item("CostfldPassValue") = m_CostCalculation.cstPlantCapacity.Value(FlowUnits.GallonsPerDay).ToString("#0.0")
            ElseIf refDesForm.cmbPlantCapcityUnit.Text = "mgd" Or refDesForm.cmbPlantCapcityUnit.Text = "migd" Or refDesForm.cmbPlantCapcityUnit.Text = "mld" Then
                .Item(0).Item("CostfldPassValue") = m_CostCalculation.cstPlantCapacity.Value(FlowUnits.GallonsPerDay).ToString("#0.000")
            ElseIf refDesForm.cmbPlantCapcityUnit.Text = "gpm" Or refDesForm.cmbPlantCapcityUnit.Text = "m3/h" Then
                .Item(0).Item("CostfldPassValue") = m_CostCalculation.cstPlantCapacity.Value(FlowUnits.GallonsPerDay).ToString("#0.00")
            End If

            ' The unit shown is the combo text, whichever branch was taken above.
            .Item(0).Item("CostfldUnit") = refDesForm.cmbPlantCapcityUnit.Text

            .Add()
            .Item(1).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Specific investment")
            ' Values below 999 use "#0.00"; larger values use "#,000.00", which adds group
            ' separators, so 1500 gives "1,500.00".
            If m_CostCalculation.cstSpecificInvestment < 999 Then
                .Item(1).Item("CostfldPassValue") = m_CostCalculation.cstSpecificInvestment.ToString("#0.00")
            Else
                .Item(1).Item("CostfldPassValue") = m_CostCalculation.cstSpecificInvestment.ToString("#,000.00")
            End If

            ' The unit combines the design currency code with the plant-capacity unit, so it reads
            ' as currency per capacity unit.
            .Item(1).Item("CostfldUnit") = m_Design.CurrencyCode & "/" & refDesForm.cmbPlantCapcityUnit.Text

            .Add()
            .Item(2).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Investment")
            ' Investment always uses "#,000.00", so a value under 100 shows leading zeros; for
            ' example, 12.5 gives "012.50".
            .Item(2).Item("CostfldPassValue") = m_CostCalculation.cstInvestment.ToString("#,000.00")
            .Item(2).Item("CostfldUnit") = m_Design.CurrencyCode

            .Add()
            .Item(3).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Plant life")
            .Item(3).Item("CostfldPassValue") = m_CostCalculation.cstPlantLife.ToString("#0.0")
            .Item(3).Item("CostfldUnit") = gLanguage.GetValue(LangSelected, "years")

            .Add()
            .Item(4).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Membrane life")
            .Item(4).Item("CostfldPassValue") = m_CostCalculation.cstMembraneLife.ToString("#0.0")
            .Item(4).Item("CostfldUnit") = gLanguage.GetValue(LangSelected, "years")
            .Add()
            .Item(5).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Interest rate")
            .Item(5).Item("CostfldPassValue") = m_CostCalculation.cstInterestRate.ToString("#0.0")
            .Item(5).Item("CostfldUnit") = "%"

            .Add()
            .Item(6).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Membrane cost")
            ' Membrane cost switches format at 999, as specific investment does.
            If m_CostCalculation.cstMembraneCost < 999 Then
                .Item(6).Item("CostfldPassValue") = m_CostCalculation.cstMembraneCost.ToString("#0.00")
            Else
                .Item(6).Item("CostfldPassValue") = m_CostCalculation.cstMembraneCost.ToString("#,000.00")

            End If

            .Item(6).Item("CostfldUnit") = m_Design.CurrencyCode & "/element"

            .Add()
            .Item(7).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Plant factor")
            .Item(7).Item("CostfldPassValue") = m_CostCalculation.cstPlantFactor.ToString("#0.0")

            .Item(7).Item("CostfldUnit") = "%"

            .Add()
            .Item(8).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Number of elements")
            ' The element count is formatted with one decimal, like the other plain numbers.
            .Item(8).Item("CostfldPassValue") = m_CostCalculation.cstNumberOfElement.ToString("#0.0")
            .Item(8).Item("CostfldUnit") = ""

            .Add()
            .Item(9).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Power cost")
            .Item(9).Item("CostfldPassValue") = m_CostCalculation.cstPowerCost.ToString("#0.000")
            .Item(9).Item("CostfldUnit") = m_Design.CurrencyCode & "/kwhr"


            .Add()
            .Item(10).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Inhibitor cost")
            ' The value is read in CostUnits.lbs while the unit cell shows whatever
            ' refDesForm.cmbInhibitorCost holds.
            .Item(10).Item("CostfldPassValue") = m_CostCalculation.cstInhibitorCost.Value(CostUnits.lbs).ToString("#0.00")
            .Item(10).Item("CostfldUnit") = refDesForm.cmbInhibitorCost.Text

            .Add()
            .Item(11).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Power consumption")
            .Item(11).Item("CostfldPassValue") = m_CostCalculation.cstPowerConsumption.ToString("#0.00")
            ' The power consumption value is formatted as stored, and its unit is taken from the
            ' form combo.
            .Item(11).Item("CostfldUnit") = refDesForm.cmbPwrConsumption.Text

            .Add()
            .Item(12).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Inhibitor dosing")
            .Item(12).Item("CostfldPassValue") = m_CostCalculation.cstInhibitorDosing.ToString("#0.0")
            .Item(12).Item("CostfldUnit") = refDesForm.cmbInhibitorDosing.Text

            .Add()
            .Item(13).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Maintenance(as % of investment)")
            .Item(13).Item("CostfldPassValue") = m_CostCalculation.cstMaintainance.ToString("#0.0")
            .Item(13).Item("CostfldUnit") = "%"

            .Add()
            .Item(14).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Acid cost")
            ' Acid cost is read in CostUnits.lbs, as inhibitor cost is, and labelled with the text
            ' in refDesForm.cmbAcidCost.
            .Item(14).Item("CostfldPassValue") = m_CostCalculation.cstAcidCost.Value(CostUnits.lbs).ToString("#0.00")
            .Item(14).Item("CostfldUnit") = refDesForm.cmbAcidCost.Text

            .Add()
            .Item(15).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Acid dosing")
            .Item(15).Item("CostfldPassValue") = m_CostCalculation.cstAcidDosing.ToString("#0.00")
            .Item(15).Item("CostfldUnit") = refDesForm.cmbAcidDosing.Text

        End With
    End Sub

    ''' <summary>
    ''' Builds seven rows: five cost components, a blank row, then the total water cost. Every
    ''' non-blank row is labelled with the unit in refDesForm.cmbCapitalCostUnit.
    ''' </summary>
    Sub CostResults()

        '---- First check if schema is created or not
        With modReports.dtCostResults.Columns
            ' The column names match CostInputData, so both cost tables share one layout.
            If .Count <= 0 Then

                .Add("CostfldName", Type.GetType("System.String"))
                .Add("CostfldPassValue", Type.GetType("System.String"))
                .Add("CostfldUnit", Type.GetType("System.String"))
            End If
        End With

        '----- Empty datatable before adding data
        modReports.dtCostResults.Rows.Clear()

        With modReports.dtCostResults.Rows

            .Add()
            .Item(0).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Capital cost")
            ' Each cost value is formatted to two decimals with no group separators, unlike the
            ' larger figures in CostInputData.
            .Item(0).Item("CostfldPassValue") = m_CostCalculation.cstCapitalCost.ToString("#0.00")
            .Item(0).Item("CostfldUnit") = refDesForm.cmbCapitalCostUnit.Text

            .Add()
            .Item(1).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Power cost")
            .Item(1).Item("CostfldPassValue") = m_CostCalculation.cstCalculatePowerCost.ToString("#0.00")
            .Item(1).Item("CostfldUnit") = refDesForm.cmbCapitalCostUnit.Text

            .Add()
            .Item(2).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Chemicals cost")
            .Item(2).Item("CostfldPassValue") = m_CostCalculation.cstChemicalCost.ToString("#0.00")
            .Item(2).Item("CostfldUnit") = refDesForm.cmbCapitalCostUnit.Text

            .Add()
            .Item(3).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Membrane replacement costs")
            .Item(3).Item("CostfldPassValue") = m_CostCalculation.cstMembraneReplacement.ToString("#0.00")
            .Item(3).Item("CostfldUnit") = refDesForm.cmbCapitalCostUnit.Text

            .Add()
            .Item(4).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Maintenance")
            .Item(4).Item("CostfldPassValue") = m_CostCalculation.cstCalculateMaintainanace.ToString("#0.00")
            .Item(4).Item("CostfldUnit") = refDesForm.cmbCapitalCostUnit.Text

            .Add()
            ' Row 5 holds empty strings in all three columns as a spacer, which puts the total at
            ' row 6.
            .Item(5).Item("CostfldName") = ""
            .Item(5).Item("CostfldPassValue") = ""
            .Item(5).Item("CostfldUnit") = ""

            .Add()
            .Item(6).Item("CostfldName") = gLanguage.GetValue(LangSelected, "Total water cost")
            ' The total is read from cstTotalWaterCost as stored, not summed from the rows above.
            .Item(6).Item("CostfldPassValue") = m_CostCalculation.cstTotalWaterCost.ToString("#0.00")
            .Item(6).Item("CostfldUnit") = refDesForm.cmbCapitalCostUnit.Text

        End With

    End Sub

End Class
