' Builds the data tables behind the post-treatment section of the design report on this form.
' PostTreatmentChemicalsData gives dtPTChemicalData six text columns, writes one localized header
' row, then adds one row for each chemical in the last pass whose dose is not zero. AddCationData
' and AddAnionData each add one ion row to dtPTHeader2 or dtPTHeader3, and those tables must
' already have IonName, ppmValue and ppmCaCO3Value columns. All chemical values come from m_Design
' through ShowInUniversalValueFormat, so the report gets text that is already formatted rather
' than raw numbers.
Imports Microsoft.Reporting.WinForms
Imports ImsdObjects
Imports ZenneTia
Imports ImsdDatabase
Imports DrawObjects


Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills dtPTChemicalData from the post-treatment chemicals of the final pass. It must run only
    ''' once on a given table, because adding a column name the table already has raises an
    ''' exception in System.Data.
    ''' </summary>
    Public Sub PostTreatmentChemicalsData()
        ' Every column is a string so that the header captions and the formatted numbers can share
        ' one column, and so that CO2 can show "-" where it has no value.
        With dtPTChemicalData.Columns
            .Add("Chemicals", Type.GetType("System.String"))
            .Add("SolutionConcentration", Type.GetType("System.String"))
            .Add("SpecGravity", Type.GetType("System.String"))
            .Add("SolutionCost", Type.GetType("System.String"))
            .Add("Dose", Type.GetType("System.String"))
            .Add("Consumption", Type.GetType("System.String"))
        End With

        With dtPTChemicalData.Rows
            ' Addrow starts at 0 and is used as the index of the row just added, so the table must
            ' be empty on entry. If it already held rows, the values would be written over those
            ' older rows instead of the new one.
            Dim Addrow As Integer = 0
            .Add()
            .Item(Addrow)("Chemicals") = ""
            .Item(Addrow)("SolutionConcentration") = gLanguage.GetValue(LangSelected, "Solution conc %")
            .Item(Addrow)("SpecGravity") = gLanguage.GetValue(LangSelected, "Specific Gravity")
            ' The cost caption adds the design's currency code and a per-litre unit, so every cost
            ' value in that column is read in that currency per litre.
            .Item(Addrow)("SolutionCost") = gLanguage.GetValue(LangSelected, "Solution Cost,") & " " & m_Design.CurrencyCode & "/l"
            .Item(Addrow)("Dose") = gLanguage.GetValue(LangSelected, "Dose, 100% basis")
            ' The consumption caption takes its unit from the main form's label, and each chemical
            ' row below passes that same label text to Consumption. This keeps the numbers in the
            ' unit the header shows.
            .Item(Addrow)("Consumption") = gLanguage.GetValue(LangSelected, "Consumption, ") & gMainForm.lblPT_ConsumptionUnit.Text
            Addrow = Addrow + 1
            ' PassCount - 1 picks the last pass, so for PassCount 2 the data comes from Passes(1),
            ' and a PassCount of 0 would give an index of -1. The test is <> 0, so a negative dose
            ' still adds a row. Chemicals appear in this fixed order: NaOH, NaHCO3, Na2CO3,
            ' Ca(OH)2, H2SO4, HCl, CO2, NaOCl. For example, if only NaOH and CO2 are dosed, row 0
            ' is the header, row 1 is NaOH and row 2 is CO2.
            If m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.Dose <> 0 Then
                .Add()
                .Item(Addrow)("Chemicals") = "NaOH"
                .Item(Addrow)("SolutionConcentration") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.SolutionConcentration)
                .Item(Addrow)("SpecGravity") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.SpecificGravity)
                .Item(Addrow)("SolutionCost") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.SolutionCost)
                .Item(Addrow)("Dose") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.Dose)
                .Item(Addrow)("Consumption") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))
                ' Addrow goes up only when a row was actually added, so it always equals
                ' Rows.Count. Skipping a chemical leaves no gap in the table.
                Addrow = Addrow + 1
            End If
            ' This block has the same pattern as the NaOH block: it adds a row only for a nonzero
            ' dose, and each value is formatted by ShowInUniversalValueFormat.
            If m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.Dose <> 0 Then
                .Add()
                .Item(Addrow)("Chemicals") = "NaHCO3"
                .Item(Addrow)("SolutionConcentration") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.SolutionConcentration)
                .Item(Addrow)("SpecGravity") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.SpecificGravity)
                .Item(Addrow)("SolutionCost") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.SolutionCost)
                .Item(Addrow)("Dose") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.Dose)
                .Item(Addrow)("Consumption") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))
                Addrow = Addrow + 1
            End If
            If m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.Dose <> 0 Then
                .Add()
                .Item(Addrow)("Chemicals") = "Na2CO3"
                .Item(Addrow)("SolutionConcentration") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.SolutionConcentration)
                .Item(Addrow)("SpecGravity") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.SpecificGravity)
                .Item(Addrow)("SolutionCost") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.SolutionCost)
                .Item(Addrow)("Dose") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.Dose)
                .Item(Addrow)("Consumption") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))
                Addrow = Addrow + 1
            End If
            ' The code reads the property named CaOH2 but shows the label Ca(OH)2, so the text in
            ' the report differs from the property name.
            If m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.Dose <> 0 Then
                .Add()
                .Item(Addrow)("Chemicals") = "Ca(OH)2"
                .Item(Addrow)("SolutionConcentration") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.SolutionConcentration)
                .Item(Addrow)("SpecGravity") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.SpecificGravity)
                .Item(Addrow)("SolutionCost") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.SolutionCost)
                .Item(Addrow)("Dose") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.Dose)
                .Item(Addrow)("Consumption") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))
                Addrow = Addrow + 1
            End If
            If m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.Dose <> 0 Then
                .Add()
                .Item(Addrow)("Chemicals") = "H2SO4"
                .Item(Addrow)("SolutionConcentration") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.SolutionConcentration)
                .Item(Addrow)("SpecGravity") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.SpecificGravity)
                .Item(Addrow)("SolutionCost") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.SolutionCost)
                .Item(Addrow)("Dose") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.Dose)
                .Item(Addrow)("Consumption") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))
                Addrow = Addrow + 1
            End If
            ' The property is named HCL, while the report shows HCl.
            If m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.Dose <> 0 Then
                .Add()
                .Item(Addrow)("Chemicals") = "HCl"
                .Item(Addrow)("SolutionConcentration") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.SolutionConcentration)
                .Item(Addrow)("SpecGravity") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.SpecificGravity)
                .Item(Addrow)("SolutionCost") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.SolutionCost)
                .Item(Addrow)("Dose") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.Dose)
                .Item(Addrow)("Consumption") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))
                Addrow = Addrow + 1
            End If
            ' CO2 follows the same dose rule as the other chemicals.
            If m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.Dose <> 0 Then
                .Add()
                .Item(Addrow)("Chemicals") = "CO2"
                ' CO2 is given no solution concentration or specific gravity. Dashes fill both
                ' cells so they don't show up empty; only cost, dose and consumption come from the
                ' model.
                .Item(Addrow)("SolutionConcentration") = "-"
                .Item(Addrow)("SpecGravity") = "-"
                .Item(Addrow)("SolutionCost") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.SolutionCost)
                .Item(Addrow)("Dose") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.Dose)
                .Item(Addrow)("Consumption") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))
                Addrow = Addrow + 1
            End If
            ' NaOCl is the last chemical checked, so when it is dosed it is always the final row.
            If m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.Dose <> 0 Then
                .Add()
                .Item(Addrow)("Chemicals") = "NaOCl"
                .Item(Addrow)("SolutionConcentration") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.SolutionConcentration)
                .Item(Addrow)("SpecGravity") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.SpecificGravity)
                .Item(Addrow)("SolutionCost") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.SolutionCost)
                .Item(Addrow)("Dose") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.Dose)
                .Item(Addrow)("Consumption") = _
                ShowInUniversalValueFormat(m_Design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))
                Addrow = Addrow + 1
            End If
        End With

    End Sub
    ''' <summary>
    ''' Adds one cation row to dtPTHeader2. The index is taken from Rows.Count before Add, so the
    ''' new row is exactly at index i. Unlike the chemical table, this works on a table that already
    ''' has rows, and each call adds to the end. For example, with 3 rows already present, i is 3
    ''' and the new row fills index 3.
    ''' </summary>
    Public Sub AddCationData(ByVal IonName As String, ByVal ppmValue As Single, ByVal ppmCaCO3Value As Single)
        Dim i As Integer = dtPTHeader2.Rows.Count
        With dtPTHeader2.Rows
            .Add()
            .Item(i)("IonName") = IonName
            ' The Single values are stored as given, and any conversion depends on the column
            ' types set up wherever dtPTHeader2 is created.
            .Item(i)("ppmValue") = ppmValue
            .Item(i)("ppmCaCO3Value") = ppmCaCO3Value
        End With
    End Sub
    ''' <summary>
    ''' This is the anion version of AddCationData, writing to dtPTHeader3 with the same index rule:
    ''' i is read before Add, so the new row lands at the end whatever the table already holds.
    ''' </summary>
    Public Sub AddAnionData(ByVal IonName As String, ByVal ppmValue As Single, ByVal ppmCaCO3Value As Single)
        Dim i As Integer = dtPTHeader3.Rows.Count
        With dtPTHeader3.Rows
            .Add()
            .Item(i)("IonName") = IonName
            ' Both concentration values are stored without rounding or formatting. This differs
            ' from the chemical table, which stores text already formatted by
            ' ShowInUniversalValueFormat.
            .Item(i)("ppmValue") = ppmValue
            .Item(i)("ppmCaCO3Value") = ppmCaCO3Value
        End With
    End Sub

End Class
