' Builds one of three local RDLC reports for a water analysis and shows it in ReportViewer1: the
' plain analysis, the post-treatment analysis, or the analysis-save report. The Load handler picks
' the report from gLevel and from options on the main form, sets the embedded report resource,
' then calls fill methods. These methods add columns and rows to the eight form-level DataTables
' and set named report parameters. Each fill method reads one segment field (m_inputs,
' m_PostTreatment or m_AnalysisSave) plus controls on gMainForm, so those fields must be assigned
' before the form loads. All eight tables are then bound as data sources, filled or not, and the
' viewer is refreshed; the export and clipboard handlers act on the rendered pages.
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports ImsdObjects
Imports ImsdDatabase

''' <summary>
''' Each instance builds exactly one report. The fill methods add columns to the shared tables
''' without checking, so running a second fill method on the same table, or running Load twice,
''' throws on the duplicate column names.
''' </summary>
Public Class frmAnalysisPrintReport

    ''' <summary>
    ''' Segment read by the plain analysis methods: InputData, AnalysisIonData and
    ''' AnalysisSaturationData.
    ''' </summary>
    Public m_inputs As clsSegment
    ''' <summary>
    ''' Supplies ion display names through IonsDataName, indexed with the same ion indices as the
    ''' segments' Ion and IonCaCO3 arrays.
    ''' </summary>
    Public m_imsddata As clsDatabase
    ''' <summary>
    ''' Segment read by the post-treatment fill methods.
    ''' </summary>
    Public m_PostTreatment As clsSegment
    ''' <summary>
    ''' Segment read by the analysis-save fill methods.
    ''' </summary>
    Public m_AnalysisSave As clsSegment
    ''' <summary>
    ''' Design whose last pass, at index gPassCount.PassCount - 1, supplies the post-treatment
    ''' chemical doses and costs, and whose CurrencyCode labels the cost caption.
    ''' </summary>
    Public m_design As clsDesign

    ''' <summary>
    ''' General water values (pH, conductivity, CO2, NH3, temperature, TDS) as name/value/unit rows,
    ''' bound as data source Header1.
    ''' </summary>
    Dim dtHeader1 As New DataTable("Header1")
    ''' <summary>
    ''' Cation rows; the cation total and its unit caption are stored only on row 0.
    ''' </summary>
    Dim dtHeader2 As New DataTable("Header2")
    ''' <summary>
    ''' Anion rows; the anion total and its unit caption are likewise stored only on row 0.
    ''' </summary>
    Dim dtHeader3 As New DataTable("Header3")
    ''' <summary>
    ''' Saturation and index rows. The table is bound under the data source name SaturationsDataset
    ''' rather than under its own table name.
    ''' </summary>
    Dim dtSaturations As New DataTable("Saturations")
    ''' <summary>
    ''' Single row holding the project name, the water source and the date.
    ''' </summary>
    Dim dtHeader5 As New DataTable("Header5")
    ''' <summary>
    ''' Post-treatment dose values read from the main form, one row per chemical.
    ''' </summary>
    Dim dtTreatmentData As New DataTable("TreatmentDataset")
    ''' <summary>
    ''' Chemical cost grid: a caption row followed by one row per chemical whose dose is nonzero.
    ''' </summary>
    Dim dtPTChemicalData As New DataTable("ChemicalCalculationForPT")
    ''' <summary>
    ''' Single row holding the licensee, project, feed type and creation date for the first page.
    ''' </summary>
    Dim dtFirstPageHeader As New DataTable("FirstPageHeader1")

    ''' <summary>
    ''' Indented list of visited container type names, built up while FindChildControl walks the
    ''' viewer's child controls.
    ''' </summary>
    Private tmpHierarchy As String
    ''' <summary>
    ''' Depth counter for that walk; it sets the indent width at eight spaces per level.
    ''' </summary>
    Private tmpLevel As Integer
    ''' <summary>
    ''' Rendering panel found by the walk. It stays Nothing when no child with that type name
    ''' exists, and the clipboard handler reports that case as a failure.
    ''' </summary>
    Private tmpRepCtrl As System.Windows.Forms.Control

    '***********************************************
    ' create column for datatable 1
    '***********************************************
    Public Sub InputData()

        ' Values are stored as preformatted strings, so the report prints them with exactly the
        ' decimals chosen here.
        With dtHeader1.Columns
            .Add("fldName", System.Type.GetType("System.String"))
            .Add("fldValue", System.Type.GetType("System.String"))
            .Add("fldUnit", System.Type.GetType("System.String"))
        End With

        ' Rows are addressed by fixed indices 0 to 5, which assumes the table was empty when this
        ' method began.
        With dtHeader1.Rows
            .Add()
            .Item(0)("fldName") = "pH"
            ' pH is shown to two decimals, so 7.456 becomes "7.46".
            .Item(0)("fldValue") = m_inputs.PH.ToString("#0.00")
            .Item(0)("fldUnit") = ""

            .Add()
            ' Display names pass through gLanguage for the selected language, while formula names
            ' such as pH, CO2 and TDS stay untranslated.
            .Item(1)("fldName") = gLanguage.GetValue(LangSelected, "E.cond")
            .Item(1)("fldValue") = m_inputs.EConductivity.ToString("#0.0")
            .Item(1)("fldUnit") = "µs/cm"

            .Add()
            .Item(2)("fldName") = "CO2"
            .Item(2)("fldValue") = m_inputs.Co2.ToString("#0.000")
            .Item(2)("fldUnit") = "mg/l"

            .Add()
            .Item(3)("fldName") = "NH3"
            .Item(3)("fldValue") = m_inputs.NH3.ToString("#0.000")
            .Item(3)("fldUnit") = "mg/l"

            .Add()
            .Item(4)("fldName") = gLanguage.GetValue(LangSelected, "Temperature")
            ' Temperature comes from the main form's box, not from the segment. Val turns
            ' unreadable text into 0, which prints as "0.0".
            .Item(4)("fldValue") = Val(gMainForm.tbTemp.Value).ToString("#0.0")
            ' The unit is whatever the main form's label shows at this moment, so the value and
            ' the unit follow the user's chosen temperature units together.
            .Item(4)("fldUnit") = gMainForm.lblTempUnits.Text

            .Add()
            .Item(5)("fldName") = "TDS"
            ' TDS up to 1000 keeps one decimal and larger values are rounded to whole units. For
            ' example, 850.37 gives "850.4" while 1234.6 gives "1235".
            If m_inputs.Tds <= 1000 Then
                .Item(5)("fldValue") = m_inputs.Tds.ToString("#0.0")
            Else
                .Item(5)("fldValue") = m_inputs.Tds.ToString("#0")
            End If
            .Item(5)("fldUnit") = "mg/l"
        End With

    End Sub

    '*******************************************************
    '*create column for datatable 2 from cation combobox  *
    '*                and datatable 3 from anion combobox *
    '*******************************************************
    Public Sub AnalysisIonData()

        'create column for DataTable2
        With dtHeader2.Columns
            ' The ppm columns are Single, so the numbers assigned below are stored as numbers and
            ' the report applies its own formatting.
            .Add("IonName", System.Type.GetType("System.String"))
            .Add("ppmValue", System.Type.GetType("System.Single"))
            .Add("ppmCaCO3Value", System.Type.GetType("System.Single"))
            .Add("CationsTotal", System.Type.GetType("System.Single"))
            .Add("CationsTotalUnit", System.Type.GetType("System.String"))
        End With

        ' AddCationData appends, so after this loop the table holds exactly seven rows, 0 to 6.
        ' The first optional row uses fixed index 7, which relies on this count.
        For i = 0 To 6
            ' Indices 0 to 6 select the seven fixed cations in the segment's Ion and IonCaCO3
            ' arrays, paired with their names from the database.
            AddCationData(m_imsddata.IonsDataName(i), m_inputs.Ion(i), m_inputs.IonCaCO3(i))
        Next

        With dtHeader2.Rows
            ' Up to three user-selected extra cations follow the fixed ones, and a blank combo box
            ' adds no row. The later extras write to Count - 1, so each lands on the new last row
            ' whichever earlier extras were skipped.
            If gMainForm.cmbCation1.Text <> "" Then
                .Add()
                .Item(7)("IonName") = gMainForm.cmbCation1.Text
                ' Val yields 0 for unparsable text, so a blank amount prints as zero instead of
                ' raising an error.
                .Item(7)("ppmValue") = Val(gMainForm.tbCIon1Ppm.Value)
                .Item(7)("ppmCaCO3Value") = Val(gMainForm.tbCIon1PpmCaCO3.Value)
            End If
            If gMainForm.cmbCation2.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.cmbCation2.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbCIon2Ppm.Value)
                .Item(.Count - 1)("ppmCaCO3Value") = Val(gMainForm.tbCIon2PpmCaCO3.Value)
            End If
            If gMainForm.cmbCation3.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.cmbCation3.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbCIon3Ppm.Value)
                .Item(.Count - 1)("ppmCaCO3Value") = Val(gMainForm.tbCIon3PpmCaCO3.Value)
            End If
            ' The total follows the unit label on the main form: the mg/l CaCO3 total box is used
            ' when the label shows that exact text, and the plain total box otherwise.
            If gMainForm.lblCationTotalUnit.Text = "mg/l CaCO3" Then
                ' Only row 0 carries the total and its unit caption; the other rows leave these
                ' two columns null.
                .Item(0)("CationsTotal") = gMainForm.tbTotalCationPpmCaCO3.Value
            Else
                .Item(0)("CationsTotal") = gMainForm.tbTotalCations.Value
            End If
            ' The caption joins the translated "Total, " prefix to the unit label, giving for
            ' example "Total, mg/l CaCO3" when that unit is selected.
            .Item(0)("CationsTotalUnit") = gLanguage.GetValue(LangSelected, "Total, ") + gMainForm.lblCationTotalUnit.Text
        End With
        'create column for DataTable3
        With dtHeader3.Columns
            .Add("IonName", System.Type.GetType("System.String"))
            .Add("ppmValue", System.Type.GetType("System.Single"))
            .Add("ppmCaCO3Value", System.Type.GetType("System.Single"))
            .Add("AnionsTotal", System.Type.GetType("System.Single"))
            .Add("AnionsTotalUnit", System.Type.GetType("System.String")) '** 16/09/2010
        End With

        ' Indices 30 to 36 are the seven fixed anions, mirroring the cation block at indices 0 to
        ' 6.
        For i = 30 To 36

            AddAnionData(m_imsddata.IonsDataName(i), m_inputs.Ion(i), m_inputs.IonCaCO3(i))
        Next

        'Return Total silicate and Total Sulfide
        For i = 49 To 50
            ' Indices 49 and 50 are added with a CaCO3 value of 0, so these rows carry only a ppm
            ' figure.
            AddAnionData(m_imsddata.IonsDataName(i), m_inputs.Ion(i), 0)

        Next
        With dtHeader3.Rows

            ' Extra anions are appended after the fixed ones and the two silicate and sulfide
            ' rows; there are at most two extra anions.
            If gMainForm.cmbAnion1.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.cmbAnion1.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbAnCIon1Ppm.Value)
                .Item(.Count - 1)("ppmCaCO3Value") = Val(gMainForm.tbAnCIon1PpmCaCO3.Value)
            End If

            If gMainForm.cmbAnion2.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.cmbAnion2.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbAnCIon2Ppm.Value)
                .Item(.Count - 1)("ppmCaCO3Value") = Val(gMainForm.tbAnCIon2PpmCaCO3.Value)
            End If
            ' As with the cations, the label text decides which main-form total box supplies the
            ' value on row 0.
            If gMainForm.lblAnionTotalUnit.Text = "mg/l CaCO3" Then
                .Item(0)("AnionsTotal") = gMainForm.tbTotalsAnionsPpmCaCO3.Value
            Else
                .Item(0)("AnionsTotal") = gMainForm.tbTotalAnions.Value
            End If
            .Item(0)("AnionsTotalUnit") = gLanguage.GetValue(LangSelected, "Total, ") + gMainForm.lblAnionTotalUnit.Text  '** 16/09/2010
        End With
    End Sub

    '**************
    ' datatable 4
    '
    '**************
    Public Sub AnalysisSaturationData()
        ' Tracks the next row index. It matters because the Langelier row is optional, and leaving
        ' it out shifts every row after it up by one.
        Dim RIndex As Integer
        'create column for DataTable4
        With dtSaturations.Columns
            .Add("fldName", System.Type.GetType("System.String"))
            ' fldValue is Single even though formatted strings are assigned below. The text is
            ' converted back to a number, so the stored value is already rounded: a CaSO4 ratio of
            ' 45.6 is stored as 46.
            .Add("fldValue", System.Type.GetType("System.Single"))
            .Add("fldUnit", System.Type.GetType("System.String"))
        End With
        RIndex = 0
        With dtSaturations.Rows
            .Add()
            ' The four sulfate and fluoride rows give the percent of the solubility product,
            ' rounded to whole numbers.
            .Item(RIndex)("fldName") = "CaSO4 / KSP * 100"
            .Item(RIndex)("fldValue") = m_inputs.Saturations.CaSO4.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "BaSO4 / KSP * 100"
            .Item(RIndex)("fldValue") = m_inputs.Saturations.BaSO4.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "SrSO4 / KSP * 100"
            .Item(RIndex)("fldValue") = m_inputs.Saturations.SrSO4.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "CaF2 / KSP * 100"
            .Item(RIndex)("fldValue") = m_inputs.Saturations.CaF2.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1
            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "SiO2 saturation")
            .Item(RIndex)("fldValue") = m_inputs.Saturations.SiO2.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            ' The row label joins a fixed formula to a translated phrase.
            .Item(RIndex)("fldName") = "Ca3(PO4)2 " & gLanguage.GetValue(LangSelected, "saturation index")
            .Item(RIndex)("fldValue") = m_inputs.Saturations.Ca_PO4.ToString("#0.0")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "CCPP, mg/l")
            .Item(RIndex)("fldValue") = m_inputs.Saturations.CCPP.ToString("#0.00")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            ' When the system setting SAT_INDEX_SHOW equals "2", the Langelier row is always
            ' included. Otherwise it is included only when TDS is at most 10000, so a TDS of 12000
            ' drops the row and the rows below it move up one.
            If gSysdata.GetData("SAT_INDEX_SHOW", "") = "2" Then

                .Add()
                .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Langelier saturation index")
                .Item(RIndex)("fldValue") = m_inputs.Saturations.Langlier.ToString("#0.00")
                .Item(RIndex)("fldUnit") = ""
                RIndex += 1
            Else
                If m_inputs.Tds <= 10000 Then

                    .Add()
                    .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Langelier saturation index")
                    .Item(RIndex)("fldValue") = m_inputs.Saturations.Langlier.ToString("#0.00")
                    .Item(RIndex)("fldUnit") = ""
                    RIndex += 1

                End If
            End If


            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Ionic strength")
            ' Val is applied to IonicStrength before it is formatted to three decimals.
            .Item(RIndex)("fldValue") = Val(m_inputs.IonicStrength).ToString("#0.000")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Osmotic pressure")
            ' The result of OsmoticPressure(False) is converted into the unit named by the main
            ' form's label, and the same label text is stored as the unit, which keeps the number
            ' and its unit in step.
            .Item(RIndex)("fldValue") = m_inputs.OsmoticPressure(False).ValueInUnits(gMainForm.lblOsmoPressureUnit.Text).ToString("#0.00")
            .Item(RIndex)("fldUnit") = gMainForm.lblOsmoPressureUnit.Text
        End With

    End Sub

    '*************************
    '*   datatable5
    '*************************
    Public Sub AnalysisHeaderData()

        'create column for DataTable5
        With dtHeader5.Columns
            .Add("fldProjectNameValue", System.Type.GetType("System.String"))
            .Add("fldWaterSourceValue", System.Type.GetType("System.String"))
            ' This method names the date column DateTime, while the post-treatment and
            ' analysis-save header methods name it fldDateTime.
            .Add("DateTime", System.Type.GetType("System.String"))
        End With

        With dtHeader5.Rows
            .Add()
            .Item(0)("fldProjectNameValue") = gMainForm.tbProjectName2.Text.Trim.Replace(vbCr, "").Replace(vbLf, "")
            ' lblWaterType is trimmed only, so any line breaks inside it are kept, unlike in
            ' FirstPageHeader1, which strips them.
            .Item(0)("fldWaterSourceValue") = gMainForm.lblWaterType.Trim
            .Item(0)("DateTime") = gMainForm.lblDateActual.Text.Trim.Replace(vbCr, "").Replace(vbLf, "")
        End With

    End Sub

    '******************************
    ' set header in analysis report
    '******************************
    Public Sub SetHeader()
        ' Builds the HeaderName parameter from the first checked analysis-source radio button. The
        ' pass 1 buttons are tested before the pass 2 buttons, and the caption is the button's
        ' text followed by its pass number.
        Dim RepParam1 = New ReportParameter
        RepParam1.Name = "HeaderName"
        If gMainForm.rdbASRaw_1.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASRaw_1.Text & " Pass 1")
        ElseIf gMainForm.rdbASFeed_1.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASFeed_1.Text & " Pass 1")
        ElseIf gMainForm.rdbASPermeate_1.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASPermeate_1.Text & " Pass 1")
        ElseIf gMainForm.rdbASFrontPermeate_1.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASFrontPermeate_1.Text & " Pass 1")
        ElseIf gMainForm.rdbASBackPermeate_1.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASBackPermeate_1.Text & " Pass 1")
        ElseIf gMainForm.rdbASConcentrate1_1.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASConcentrate1_1.Text & " Pass 1")
        ElseIf gMainForm.rdbASConcentrate2_1.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASConcentrate2_1.Text & " Pass 1")
        ElseIf gMainForm.rdbASConcentrate3_1.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASConcentrate3_1.Text & " Pass 1")
        ElseIf gMainForm.rdbASConcentrate4_1.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASConcentrate4_1.Text & " Pass 1")

        ElseIf gMainForm.rdbASRaw_2.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASRaw_2.Text & " Pass 2")
        ElseIf gMainForm.rdbASFeed_2.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASFeed_2.Text & " Pass 2")
        ElseIf gMainForm.rdbASPermeate_2.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASPermeate_2.Text & " Pass 2")
        ElseIf gMainForm.rdbASConcentrate1_2.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASConcentrate1_2.Text & " Pass 2")
        ElseIf gMainForm.rdbASConcentrate2_2.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASConcentrate2_2.Text & " Pass 2")
        ElseIf gMainForm.rdbASConcentrate3_2.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASConcentrate3_2.Text & " Pass 2")
        ElseIf gMainForm.rdbASConcentrate4_2.Checked Then
            RepParam1.Values.Add("Water Analysis : " & gMainForm.rdbASConcentrate4_2.Text & " Pass 2")
        Else
            ' When no source button is checked, the header reads just "Water Analysis".
            RepParam1.Values.Add("Water Analysis")
        End If
        ' Parameters are checked against the loaded report definition, so ReportEmbeddedResource
        ' must already be assigned when this runs.
        Me.ReportViewer1.LocalReport.SetParameters(RepParam1)
    End Sub

    '****************************
    '** FILL POST TREATMENT   **
    '****************************
    '******************************************************
    '**GET VALUE TO DATASET FOR POST TREATMENT INPUT DATA
    '******************************************************
    Public Sub PostTreatmentInputData()

        'Create column for DataTable1
        With dtHeader1.Columns
            ' Same layout as InputData, so only one of the two may run on a given form instance.
            .Add("fldName", System.Type.GetType("System.String"))
            .Add("fldValue", System.Type.GetType("System.String"))
            .Add("fldUnit", System.Type.GetType("System.String"))
        End With

        With dtHeader1.Rows
            .Add()
            .Item(0)("fldName") = "pH"
            ' pH, conductivity and TDS come from the post-treatment segment, but CO2 and NH3 below
            ' are read from the post-treatment boxes on the main form.
            .Item(0)("fldValue") = m_PostTreatment.PH.ToString("#0.00")
            .Item(0)("fldUnit") = ""

            .Add()
            .Item(1)("fldName") = gLanguage.GetValue(LangSelected, "E.cond")
            .Item(1)("fldValue") = m_PostTreatment.EConductivity.ToString("#0.0")
            .Item(1)("fldUnit") = "µs/cm"

            .Add()
            .Item(2)("fldName") = "CO2"
            .Item(2)("fldValue") = Val(gMainForm.tbPTCO2.Value).ToString("#0.000")
            .Item(2)("fldUnit") = "mg/l"

            .Add()
            .Item(3)("fldName") = "NH3"
            .Item(3)("fldValue") = Val(gMainForm.tbPTNH3.Value).ToString("#0.000")
            .Item(3)("fldUnit") = "mg/l"

            .Add()
            .Item(4)("fldName") = gLanguage.GetValue(LangSelected, "Temperature")
            ' Temperature uses the same main-form box as the plain analysis.
            .Item(4)("fldValue") = Val(gMainForm.tbTemp.Value).ToString("#0.0")
            .Item(4)("fldUnit") = gMainForm.lblTempUnits.Text

            .Add()
            .Item(5)("fldName") = "TDS"
            ' The same TDS rounding rule applies: one decimal up to 1000, whole units above.
            If m_PostTreatment.Tds <= 1000 Then
                .Item(5)("fldValue") = m_PostTreatment.Tds.ToString("#0.0")
            Else
                .Item(5)("fldValue") = m_PostTreatment.Tds.ToString("#0")
            End If
            .Item(5)("fldUnit") = "mg/l"
        End With
    End Sub
    '******************************************************
    '**GET VALUE TO DATASET FOR POST TREATMENT ION DATA
    '******************************************************
    Public Sub PostTreatmentIonData()
        'Create column for DataTable2
        With dtHeader2.Columns
            .Add("IonName", System.Type.GetType("System.String"))
            .Add("ppmValue", System.Type.GetType("System.Single"))
            .Add("ppmCaCO3Value", System.Type.GetType("System.Single"))
            .Add("CationsTotal", System.Type.GetType("System.Single"))
            .Add("CationsTotalUnit", System.Type.GetType("System.String"))
        End With

        For i = 0 To 6
            ' The fixed cations come from the post-treatment segment, while their names still come
            ' from the database.
            AddCationData(m_imsddata.IonsDataName(i), m_PostTreatment.Ion(i), m_PostTreatment.IonCaCO3(i))
        Next

        With dtHeader2.Rows
            ' The feed-analysis combo box decides whether an extra cation row is added. The name
            ' and the amounts then come from the post-treatment labels and boxes.
            If gMainForm.cmbCation1.Text <> "" Then
                .Add()
                .Item(7)("IonName") = gMainForm.lblPTCation1.Text
                ' ppm is formatted to three decimals before it goes into the Single column, so it
                ' is stored rounded: 1.23456 becomes 1.235.
                .Item(7)("ppmValue") = Val(gMainForm.tbPTCIon1Ppm.Value).ToString("#0.000")
                ' The CaCO3 amount is assigned straight from the control's Value, without Val.
                .Item(7)("ppmCaCO3Value") = gMainForm.tbPTCIon1PpmCaCO3.Value
            End If
            If gMainForm.cmbCation2.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.lblPTCation2.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbPTCIon2Ppm.Value).ToString("#0.000")
                .Item(.Count - 1)("ppmCaCO3Value") = gMainForm.tbPTCIon2PpmCaCO3.Value
            End If
            If gMainForm.cmbCation3.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.lblPTCation3.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbPTCIon3Ppm.Value).ToString("#0.000")
                .Item(.Count - 1)("ppmCaCO3Value") = gMainForm.tbPTCIon3PpmCaCO3.Value
            End If
            ' The total follows the post-treatment unit label, which is separate from the feed
            ' analysis labels.
            If gMainForm.lblPTCationTotalUnit.Text = "mg/l CaCO3" Then
                .Item(0)("CationsTotal") = gMainForm.tbPTCationTotalPpmCaCO3.Value
            Else
                .Item(0)("CationsTotal") = gMainForm.tbPTCationTotal.Value
            End If
            .Item(0)("CationsTotalUnit") = gLanguage.GetValue(LangSelected, "Total, ") + gMainForm.lblPTCationTotalUnit.Text '*16/09/2010
        End With

        'Create column for DataTable3
        With dtHeader3.Columns
            .Add("IonName", System.Type.GetType("System.String"))
            .Add("ppmValue", System.Type.GetType("System.Single"))
            .Add("ppmCaCO3Value", System.Type.GetType("System.Single"))
            .Add("AnionsTotal", System.Type.GetType("System.Single"))
            .Add("AnionsTotalUnit", System.Type.GetType("System.String")) '**16/09/2010
        End With

        For i = 30 To 36
            ' The fixed anions and the two silicate and sulfide rows come from the post-treatment
            ' segment, in the same index ranges as the plain analysis.
            AddAnionData(m_imsddata.IonsDataName(i), m_PostTreatment.Ion(i), m_PostTreatment.IonCaCO3(i))
        Next

        'Return Total silicate and Total Sulfide
        For i = 49 To 50
            AddAnionData(m_imsddata.IonsDataName(i), m_PostTreatment.Ion(i), 0)
        Next

        With dtHeader3.Rows

            ' As with the cations, the feed-analysis combo box gates each extra anion row, while
            ' the post-treatment controls supply its content.
            If gMainForm.cmbAnion1.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.lblPTAnion1.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbPTAnCIon1Ppm.Value).ToString("#0.000")
                .Item(.Count - 1)("ppmCaCO3Value") = gMainForm.tbPTAnCIon1PpmCaCO3.Value
            End If

            If gMainForm.cmbAnion2.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.lblPTAnion2.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbPTAnCIon2Ppm.Value).ToString("#0.000")
                .Item(.Count - 1)("ppmCaCO3Value") = gMainForm.tbPTAnCIon2PpmCaCO3.Value
            End If
            If gMainForm.lblPTAnionTotalUnit.Text = "mg/l CaCO3" Then
                .Item(0)("AnionsTotal") = gMainForm.tbPTAnionTotalPpmCaCO3.Value
            Else
                .Item(0)("AnionsTotal") = gMainForm.tbPTAnionTotal.Value
            End If
            .Item(0)("AnionsTotalUnit") = gLanguage.GetValue(LangSelected, "Total, ") + gMainForm.lblPTAnionTotalUnit.Text     '*16/09/2010
        End With
    End Sub

    '*****************************
    '* DATASET4 SATURATION DATA   *
    '*****************************
    Public Sub PostTreatmentSaturationData()
        ' Here every row, including Langelier, is always added, so the row sequence is fixed at
        ' eleven rows.
        Dim RIndex As Integer

        'create column for DataTable4
        With dtSaturations.Columns
            .Add("fldName", System.Type.GetType("System.String"))
            .Add("fldValue", System.Type.GetType("System.Single"))
            .Add("fldUnit", System.Type.GetType("System.String"))
        End With

        RIndex = 0
        With dtSaturations.Rows
            .Add()
            .Item(RIndex)("fldName") = "CaSO4 / KSP * 100"
            .Item(RIndex)("fldValue") = m_PostTreatment.Saturations.CaSO4.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "BaSO4 / KSP * 100"
            .Item(RIndex)("fldValue") = m_PostTreatment.Saturations.BaSO4.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "SrSO4 / KSP * 100"
            .Item(RIndex)("fldValue") = m_PostTreatment.Saturations.SrSO4.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "CaF2 / KSP * 100"
            .Item(RIndex)("fldValue") = m_PostTreatment.Saturations.CaF2.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1
            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "SiO2 saturation")
            .Item(RIndex)("fldValue") = m_PostTreatment.Saturations.SiO2.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "Ca3(PO4)2 " & gLanguage.GetValue(LangSelected, "saturation index")
            .Item(RIndex)("fldValue") = m_PostTreatment.Saturations.Ca_PO4.ToString("#0.0")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "CCPP, mg/l")
            .Item(RIndex)("fldValue") = m_PostTreatment.Saturations.CCPP.ToString("#0.00")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            ' Langelier is included unconditionally here, with no SAT_INDEX_SHOW or TDS test.
            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Langelier saturation index")
            .Item(RIndex)("fldValue") = m_PostTreatment.Saturations.Langlier.ToString("#0.00")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            .Add()
            ' The Ryznar index row appears only in this post-treatment table.
            .Item(RIndex)("fldName") = "Ryznar " & gLanguage.GetValue(LangSelected, "saturation index")
            .Item(RIndex)("fldValue") = m_PostTreatment.Saturations.Ryznar.ToString("#0.00")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Ionic strength")
            .Item(RIndex)("fldValue") = Val(m_PostTreatment.IonicStrength).ToString("#0.000")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Osmotic pressure")
            ' The post-treatment unit label is used both for the conversion and for the displayed
            ' unit.
            .Item(RIndex)("fldValue") = m_PostTreatment.OsmoticPressure(False).ValueInUnits(gMainForm.lblPTOsmoticPressureUnit.Text).ToString("#0.00")
            .Item(RIndex)("fldUnit") = gMainForm.lblPTOsmoticPressureUnit.Text
        End With
    End Sub

    '******************************************************
    '**CREATE DATASET4 POST TREATMENT HEADER AND FOOTER
    '******************************************************
    Public Sub PostTreatmentHeaderData()

        'Create column for Dataset 5
        With dtHeader5.Columns
            .Add("fldProjectNameValue", System.Type.GetType("System.String"))
            .Add("fldWaterSourceValue", System.Type.GetType("System.String"))
            ' The date column is named fldDateTime here, unlike DateTime in AnalysisHeaderData.
            .Add("fldDateTime", System.Type.GetType("System.String"))
        End With

        With dtHeader5.Rows
            .Add()
            .Item(0)("fldProjectNameValue") = gMainForm.tbProjectName2.Text.Trim.Replace(vbCr, "").Replace(vbLf, "")
            ' When the degasser flag is set, the source reads the translated "RO Permeate"
            ' followed by " - After Degasser"; the suffix itself is not translated.
            If gMainForm.bflag_Degasser = True Then
                .Item(0)("fldWaterSourceValue") = gLanguage.GetValue(LangSelected, "RO Permeate") & " - After Degasser"
            Else
                .Item(0)("fldWaterSourceValue") = gLanguage.GetValue(LangSelected, "RO Permeate")
            End If
            ' The date gets a fixed "Created on : " prefix, again with line breaks removed.
            .Item(0)("fldDateTime") = "Created on : " & gMainForm.lblDateActual.Text.Trim.Replace(vbCr, "").Replace(vbLf, "")
        End With

    End Sub

    ''' <summary>
    ''' Fills the single first-page header row. All three report paths call this method, so
    ''' dtFirstPageHeader is always populated.
    ''' </summary>
    Public Sub FirstPageHeader1()

        'Create column for Dataset 5
        With dtFirstPageHeader.Columns
            .Add("ROProgramLicense", System.Type.GetType("System.String"))
            .Add("ProjectName", System.Type.GetType("System.String"))
            .Add("FeedType", System.Type.GetType("System.String"))
            .Add("DateTime", System.Type.GetType("System.String"))
        End With

        With dtFirstPageHeader.Rows
            .Add()
            ' LicenseeName is trimmed only.
            .Item(0)("ROProgramLicense") = LicenseeName.Trim
            .Item(0)("ProjectName") = gMainForm.tbProjectName2.Text.Trim.Replace(vbCr, "").Replace(vbLf, "")
            ' The feed type has its line breaks stripped, unlike the header tables that also read
            ' lblWaterType.
            .Item(0)("FeedType") = gMainForm.lblWaterType.Trim.Replace(vbCr, "").Replace(vbLf, "")
            .Item(0)("DateTime") = "Created on : " & gMainForm.lblDateActual.Text.Trim.Replace(vbCr, "").Replace(vbLf, "")
        End With
    End Sub
    '*******************************************************
    '**CREATE DATATABLE 6 POST FOR TREATMENT TREATMENT DATA
    '*******************************************************
    Public Sub PostTreatmentData()
        Dim RIndex As Integer

        'Create column for Dataset 6
        With dtTreatmentData.Columns
            .Add("fldName", System.Type.GetType("System.String"))
            .Add("fldValue", System.Type.GetType("System.Single"))
        End With

        RIndex = 0
        With dtTreatmentData.Rows
            .Add()
            .Item(RIndex)("fldName") = "NaOH"
            ' Each dose is the Value of a main-form up-down control, read as it stands.
            .Item(RIndex)("fldValue") = gMainForm.nudNaOH_1.Value
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "NaHCO3"
            .Item(RIndex)("fldValue") = gMainForm.nudNaHCO3_2.Value
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "Na2CO3"
            .Item(RIndex)("fldValue") = gMainForm.nudNa2CO3_1.Value
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "Ca(OH)2"
            .Item(RIndex)("fldValue") = gMainForm.nudCaOH2_4.Value
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "H2SO4"
            .Item(RIndex)("fldValue") = gMainForm.nudH2SO4_5.Value
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "HCl"
            .Item(RIndex)("fldValue") = gMainForm.nudHCl_6.Value
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "CO2"
            .Item(RIndex)("fldValue") = gMainForm.nudCO2_7.Value
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "NaOCl"
            .Item(RIndex)("fldValue") = gMainForm.nudPTNaOCl.Value
            RIndex += 1
        End With

    End Sub

    '******************************************************
    '**CREATE DATATABLE5 POST FOR TREATMENT CHEMICAL DATA
    '******************************************************
    Public Sub PostTreatmentChemicalsData()
        'Create column for Dataset 4
        With dtPTChemicalData.Columns
            ' Every column is a string because row 0 holds captions rather than numbers.
            .Add("Chemicals", System.Type.GetType("System.String"))
            .Add("SolutionConcentration", System.Type.GetType("System.String"))
            .Add("SpecGravity", System.Type.GetType("System.String"))
            .Add("SolutionCost", System.Type.GetType("System.String"))
            .Add("Dose", System.Type.GetType("System.String"))
            .Add("Consumption", System.Type.GetType("System.String"))
        End With

        Dim rowIndex As Integer
        With dtPTChemicalData
            With .Rows
                rowIndex = 0

                ' Row 0 is a caption row of translated column titles. The cost caption includes
                ' the currency code, and the consumption caption includes the consumption unit
                ' label.
                .Add()
                .Item(rowIndex)("Chemicals") = ""
                .Item(rowIndex)("SolutionConcentration") = gLanguage.GetValue(LangSelected, "Solution conc %")
                .Item(rowIndex)("SpecGravity") = gLanguage.GetValue(LangSelected, "Specific Gravity")
                ' The reference m_Design is the same field as m_design, since Visual Basic names
                ' are not case-sensitive.
                .Item(rowIndex)("SolutionCost") = gLanguage.GetValue(LangSelected, "Solution Cost,") & " " & m_Design.CurrencyCode & "/l"
                .Item(rowIndex)("Dose") = gLanguage.GetValue(LangSelected, "Dose, 100% basis")
                .Item(rowIndex)("Consumption") = gLanguage.GetValue(LangSelected, "Consumption, ") + gMainForm.lblPT_ConsumptionUnit.Text

                rowIndex += 1

                ' Each chemical of the last pass gets a row only when its dose is nonzero, and
                ' rowIndex advances only then, so the rows stay contiguous. With only NaOH and HCl
                ' dosed, the table holds rows 0 to 2.
                If m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.Dose <> 0 Then
                    .Add()
                    .Item(rowIndex)("Chemicals") = "NaOH"
                    .Item(rowIndex)("SolutionConcentration") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.SolutionConcentration)
                    .Item(rowIndex)("SpecGravity") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.SpecificGravity)
                    .Item(rowIndex)("SolutionCost") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.SolutionCost)
                    .Item(rowIndex)("Dose") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.Dose)
                    ' Consumption is requested in the unit named by the main-form label, which
                    ' matches the caption written in row 0.
                    .Item(rowIndex)("Consumption") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))

                    rowIndex += 1
                End If

                If m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.Dose <> 0 Then
                    .Add()
                    .Item(rowIndex)("Chemicals") = "NaHCO3"
                    .Item(rowIndex)("SolutionConcentration") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.SolutionConcentration)
                    .Item(rowIndex)("SpecGravity") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.SpecificGravity)
                    .Item(rowIndex)("SolutionCost") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.SolutionCost)
                    .Item(rowIndex)("Dose") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.Dose)
                    .Item(rowIndex)("Consumption") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))

                    rowIndex += 1
                End If

                If m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.Dose <> 0 Then
                    .Add()
                    .Item(rowIndex)("Chemicals") = "Na2CO3"
                    .Item(rowIndex)("SolutionConcentration") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.SolutionConcentration)
                    .Item(rowIndex)("SpecGravity") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.SpecificGravity)
                    .Item(rowIndex)("SolutionCost") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.SolutionCost)
                    .Item(rowIndex)("Dose") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.Dose)
                    .Item(rowIndex)("Consumption") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))

                    rowIndex += 1
                End If

                If m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.Dose <> 0 Then
                    .Add()
                    .Item(rowIndex)("Chemicals") = "Ca(OH)2"
                    .Item(rowIndex)("SolutionConcentration") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.SolutionConcentration)
                    .Item(rowIndex)("SpecGravity") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.SpecificGravity)
                    .Item(rowIndex)("SolutionCost") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.SolutionCost)
                    .Item(rowIndex)("Dose") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.Dose)
                    .Item(rowIndex)("Consumption") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))

                    rowIndex += 1
                End If

                If m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.Dose <> 0 Then
                    .Add()
                    .Item(rowIndex)("Chemicals") = "H2SO4"
                    .Item(rowIndex)("SolutionConcentration") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.SolutionConcentration)
                    .Item(rowIndex)("SpecGravity") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.SpecificGravity)
                    .Item(rowIndex)("SolutionCost") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.SolutionCost)
                    .Item(rowIndex)("Dose") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.Dose)
                    .Item(rowIndex)("Consumption") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))

                    rowIndex += 1
                End If

                If m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.Dose <> 0 Then
                    .Add()
                    .Item(rowIndex)("Chemicals") = "HCl"
                    .Item(rowIndex)("SolutionConcentration") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.SolutionConcentration)
                    .Item(rowIndex)("SpecGravity") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.SpecificGravity)
                    .Item(rowIndex)("SolutionCost") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.SolutionCost)
                    .Item(rowIndex)("Dose") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.Dose)
                    .Item(rowIndex)("Consumption") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))

                    rowIndex += 1
                End If
                If m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.Dose <> 0 Then
                    .Add()
                    .Item(rowIndex)("Chemicals") = "CO2"
                    ' CO2 has no solution concentration or specific gravity, so these two cells
                    ' show dashes.
                    .Item(rowIndex)("SolutionConcentration") = "-"
                    .Item(rowIndex)("SpecGravity") = "-"
                    .Item(rowIndex)("SolutionCost") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.SolutionCost)
                    .Item(rowIndex)("Dose") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.Dose)
                    .Item(rowIndex)("Consumption") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))

                    rowIndex += 1
                End If
                If m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.Dose <> 0 Then
                    .Add()
                    .Item(rowIndex)("Chemicals") = "NaOCl"
                    .Item(rowIndex)("SolutionConcentration") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.SolutionConcentration)
                    .Item(rowIndex)("SpecGravity") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.SpecificGravity)
                    .Item(rowIndex)("SolutionCost") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.SolutionCost)
                    .Item(rowIndex)("Dose") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.Dose)
                    .Item(rowIndex)("Consumption") = ShowInUniversalValueFormat(m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.Consumption(gMainForm.lblPT_ConsumptionUnit.Text))

                    rowIndex += 1
                End If

            End With
            rowIndex = 0
        End With

    End Sub

    '*******************************************
    '*INVOKE REPORT VIEWER FOR INPUT ANALYSIS   *
    '*     PRINT REPORT                         *
    '*******************************************
    Public Sub CallAnalysisPrintReport()
        ' The embedded resource is set before the parameter methods run, since parameters are
        ' checked against this report definition.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaVik.AnalysisReport.rdlc"

        ' Fills the plain analysis tables and parameters. Unlike the analysis-save path, it does
        ' not call SetHeader, and the tables are bound to the viewer in Load after this returns.
        InputData()
        SetAnalysisParameter()
        SetCommonParameter()
        FirstPageHeader1()
        AnalysisIonData()
        AnalysisSaturationData()
        AnalysisHeaderData()
        SetVersion()

        '**************************************
        '*  INPUT DATA, SATURATION DATA END  *
        '**************************************
    End Sub

    '*************************************************
    '*INVOKE REPORT VIEWER FOR INPUT ANALYSIS SAVE   *
    '*                                              *
    '*                                              *
    '*************************************************
    Public Sub AnalysisSaveInputData()

        'create column for DataTable1
        With dtHeader1.Columns
            .Add("fldName", System.Type.GetType("System.String"))
            .Add("fldValue", System.Type.GetType("System.String"))
            .Add("fldUnit", System.Type.GetType("System.String"))
        End With

        ' Any exception while adding rows is caught and dropped, so the table keeps whatever rows
        ' were added before the exception.
        Try
            With dtHeader1.Rows
                .Add()
                .Item(0)("fldName") = "pH"
                ' Values come from m_AnalysisSave, except temperature, which is read from the main
                ' form as in the other reports.
                .Item(0)("fldValue") = m_AnalysisSave.PH.ToString("#0.00")
                .Item(0)("fldUnit") = ""

                .Add()
                .Item(1)("fldName") = gLanguage.GetValue(LangSelected, "E.cond")
                .Item(1)("fldValue") = m_AnalysisSave.EConductivity.ToString("#0.0")
                .Item(1)("fldUnit") = "µs/cm"

                .Add()
                .Item(2)("fldName") = "CO2"
                .Item(2)("fldValue") = m_AnalysisSave.Co2.ToString("#0.000")
                .Item(2)("fldUnit") = "mg/l"

                .Add()
                .Item(3)("fldName") = "NH3"
                .Item(3)("fldValue") = m_AnalysisSave.NH3.ToString("#0.000")
                .Item(3)("fldUnit") = "mg/l"

                .Add()
                .Item(4)("fldName") = gLanguage.GetValue(LangSelected, "Temperature")
                .Item(4)("fldValue") = Val(gMainForm.tbTemp.Value).ToString("#0.0")
                .Item(4)("fldUnit") = gMainForm.lblTempUnits.Text

                .Add()
                .Item(5)("fldName") = "TDS"
                If m_AnalysisSave.Tds <= 1000 Then
                    .Item(5)("fldValue") = m_AnalysisSave.Tds.ToString("#0.0")
                Else
                    .Item(5)("fldValue") = m_AnalysisSave.Tds.ToString("#0")
                End If
                .Item(5)("fldUnit") = "mg/l"
            End With

        Catch ex As Exception
        End Try
    End Sub

    '********************************************************
    '*create column for datatable 2 from cation combobox      *
    '*                and datatable 3 from anion combobox     *
    '*                for post treatment                      *
    '********************************************************
    Public Sub AnalysisSaveIonData()

        'create column for DataTable2
        With dtHeader2.Columns
            .Add("IonName", System.Type.GetType("System.String"))
            .Add("ppmValue", System.Type.GetType("System.Single"))
            .Add("ppmCaCO3Value", System.Type.GetType("System.Single"))
            .Add("CationsTotal", System.Type.GetType("System.Single"))
            .Add("CationsTotalUnit", System.Type.GetType("System.String"))
        End With

        For i = 0 To 6
            ' The fixed cations come from the saved segment.
            AddCationData(m_imsddata.IonsDataName(i), m_AnalysisSave.Ion(i), m_AnalysisSave.IonCaCO3(i))
        Next

        With dtHeader2.Rows
            ' Extra cation rows use the feed-analysis controls on the main form, not the saved
            ' segment.
            If gMainForm.cmbCation1.Text <> "" Then
                .Add()
                .Item(7)("IonName") = gMainForm.cmbCation1.Text
                .Item(7)("ppmValue") = Val(gMainForm.tbCIon1Ppm.Value)
                .Item(7)("ppmCaCO3Value") = Val(gMainForm.tbCIon1PpmCaCO3.Value)
            End If
            If gMainForm.cmbCation2.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.cmbCation2.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbCIon2Ppm.Value)
                .Item(.Count - 1)("ppmCaCO3Value") = Val(gMainForm.tbCIon2PpmCaCO3.Value)
            End If
            If gMainForm.cmbCation3.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.cmbCation3.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbCIon3Ppm.Value)
                .Item(.Count - 1)("ppmCaCO3Value") = Val(gMainForm.tbCIon3PpmCaCO3.Value)

            End If
            ' Unlike the other ion methods, this one computes the total itself, by summing
            ' IonCaCO3 over indices 0 to 29 of the saved segment instead of reading a main-form
            ' box.
            Dim total0 As Single = 0.0F
            For i = 0 To 29
                total0 += m_AnalysisSave.IonCaCO3(i)
            Next
            ' When the label shows mg/l CaCO3, the sum is used as it is. Otherwise it is divided
            ' by 50, so a sum of 250 becomes 5.
            If gMainForm.lblCationTotalUnit.Text = "mg/l CaCO3" Then
                .Item(0)("CationsTotal") = total0
            Else
                total0 = total0 / 50        'mg/l CaCO3 --> meq/l
                .Item(0)("CationsTotal") = total0
            End If
            .Item(0)("CationsTotalUnit") = gLanguage.GetValue(LangSelected, "Total, ") + gMainForm.lblCationTotalUnit.Text  '*** 16/09/2010
        End With

        'create column for DataTable3
        With dtHeader3.Columns
            .Add("IonName", System.Type.GetType("System.String"))
            .Add("ppmValue", System.Type.GetType("System.Single"))
            .Add("ppmCaCO3Value", System.Type.GetType("System.Single"))
            .Add("AnionsTotal", System.Type.GetType("System.Single"))
            .Add("AnionsTotalUnit", System.Type.GetType("System.String"))  's**16/09/2010
        End With

        For i = 30 To 36
            AddAnionData(m_imsddata.IonsDataName(i), m_AnalysisSave.Ion(i), m_AnalysisSave.IonCaCO3(i))
        Next

        'Return Total silicate and Total Sulfide
        For i = 49 To 50
            AddAnionData(m_imsddata.IonsDataName(i), m_AnalysisSave.Ion(i), 0)

        Next
        With dtHeader3.Rows

            If gMainForm.cmbAnion1.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.cmbAnion1.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbAnCIon1Ppm.Value)
                .Item(.Count - 1)("ppmCaCO3Value") = Val(gMainForm.tbAnCIon1PpmCaCO3.Value)
            End If

            If gMainForm.cmbAnion2.Text <> "" Then
                .Add()
                .Item(.Count - 1)("IonName") = gMainForm.cmbAnion2.Text
                .Item(.Count - 1)("ppmValue") = Val(gMainForm.tbAnCIon2Ppm.Value)
                .Item(.Count - 1)("ppmCaCO3Value") = Val(gMainForm.tbAnCIon2PpmCaCO3.Value)
            End If
            ' The anion total sums IonCaCO3 over indices 30 to 47, a wider range than the rows
            ' listed above, and is converted the same way: 150 becomes 3 outside mg/l CaCO3.
            Dim total1 As Single = 0.0F
            For i = 30 To 47
                total1 += m_AnalysisSave.IonCaCO3(i)
            Next
            If gMainForm.lblAnionTotalUnit.Text = "mg/l CaCO3" Then
                .Item(0)("AnionsTotal") = total1
            Else
                total1 = total1 / 50
                .Item(0)("AnionsTotal") = total1
            End If

            .Item(0)("AnionsTotalUnit") = gLanguage.GetValue(LangSelected, "Total, ") + gMainForm.lblAnionTotalUnit.Text '*** 16/09/2010
        End With
    End Sub

    '**************
    ' datatable 4
    '**************
    Public Sub AnalysisSaveSaturationData()
        Dim RIndex As Integer
        'create column for DataTable4
        With dtSaturations.Columns
            .Add("fldName", System.Type.GetType("System.String"))
            .Add("fldValue", System.Type.GetType("System.Single"))
            .Add("fldUnit", System.Type.GetType("System.String"))
        End With

        RIndex = 0
        With dtSaturations.Rows
            .Add()
            .Item(RIndex)("fldName") = "CaSO4 / KSP * 100"
            .Item(RIndex)("fldValue") = m_AnalysisSave.Saturations.CaSO4.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "BaSO4 / KSP * 100"
            .Item(RIndex)("fldValue") = m_AnalysisSave.Saturations.BaSO4.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "SrSO4 / KSP * 100"
            .Item(RIndex)("fldValue") = m_AnalysisSave.Saturations.SrSO4.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "CaF2 / KSP * 100"
            .Item(RIndex)("fldValue") = m_AnalysisSave.Saturations.CaF2.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1
            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "SiO2 saturation")
            .Item(RIndex)("fldValue") = m_AnalysisSave.Saturations.SiO2.ToString("#0")
            .Item(RIndex)("fldUnit") = "%"
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = "Ca3(PO4)2 " & gLanguage.GetValue(LangSelected, "saturation index")
            .Item(RIndex)("fldValue") = m_AnalysisSave.Saturations.Ca_PO4.ToString("#0.0")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "CCPP, mg/l")
            .Item(RIndex)("fldValue") = m_AnalysisSave.Saturations.CCPP.ToString("#0.00")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            ' The same SAT_INDEX_SHOW rule decides whether the Langelier row is included.
            If gSysdata.GetData("SAT_INDEX_SHOW", "") = "2" Then

                .Add()
                .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Langelier saturation index")
                .Item(RIndex)("fldValue") = m_AnalysisSave.Saturations.Langlier.ToString("#0.00")
                .Item(RIndex)("fldUnit") = ""
                RIndex += 1
            Else
                ' Here the 10000 limit is tested against the main form's calculated TDS box rather
                ' than the segment's Tds.
                If gMainForm.tbCalculatedTDS.Value <= 10000 Then

                    .Add()
                    .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Langelier saturation index")
                    .Item(RIndex)("fldValue") = m_AnalysisSave.Saturations.Langlier.ToString("#0.00")
                    .Item(RIndex)("fldUnit") = ""
                    RIndex += 1

                End If
            End If


            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Ionic strength")
            .Item(RIndex)("fldValue") = Val(m_AnalysisSave.IonicStrength).ToString("#0.000")
            .Item(RIndex)("fldUnit") = ""
            RIndex += 1

            .Add()
            .Item(RIndex)("fldName") = gLanguage.GetValue(LangSelected, "Osmotic pressure")
            ' Pressure is converted to, and labelled with, the feed analysis unit label.
            .Item(RIndex)("fldValue") = m_AnalysisSave.OsmoticPressure(False).ValueInUnits(gMainForm.lblOsmoPressureUnit.Text).ToString("#0.00")
            .Item(RIndex)("fldUnit") = gMainForm.lblOsmoPressureUnit.Text
        End With

    End Sub

    '*************************
    '*   datatable5
    '*************************
    Public Sub AnalysisSaveHeaderData()

        'create column for DataTable5
        With dtHeader5.Columns
            .Add("fldProjectNameValue", System.Type.GetType("System.String"))
            .Add("fldWaterSourceValue", System.Type.GetType("System.String"))
            .Add("fldDateTime", System.Type.GetType("System.String"))
        End With

        With dtHeader5.Rows
            .Add()
            .Item(0)("fldProjectNameValue") = gMainForm.tbProjectName2.Text.Trim.Replace(vbCr, "").Replace(vbLf, "")
            ' lblWaterType is stored as it is, without trimming or removing line breaks.
            .Item(0)("fldWaterSourceValue") = gMainForm.lblWaterType
            .Item(0)("fldDateTime") = gMainForm.lblDateActual.Text.Trim.Replace(vbCr, "").Replace(vbLf, "")
        End With

    End Sub

    '*************************************************
    '************ SET REPORT VIEWER VERSION 
    '**** Created on 28 Jan 2008
    Sub SetVersion()

        Dim vSplits() As String = Application.ProductVersion.Split(".")
        Dim sVersion As String = vSplits(0) & "." & vSplits(1)
        Dim repParam1 = New ReportParameter
        repParam1.Name = "version"
        ' The text is the translated label, the major.minor pair, then ImsdData.GetVersion after
        ' another dot, and finally indicateLevel after a space.
        repParam1.Values.Add(gLanguage.GetValue(LangSelected, " Version :") & " " & sVersion & "." & ImsdData.GetVersion & " " & indicateLevel)
        Me.ReportViewer1.LocalReport.SetParameters(repParam1)
    End Sub

    '************* This will set for common parameter in analysis report
    Sub SetAnalysisParameter()
        ' Sets the title, header and footer parameters of the plain analysis report. Each text
        ' goes through gLanguage with the English wording as its key.
        Dim repParam0 = New ReportParameter
        repParam0.Name = "WaterAnalysis"
        repParam0.Values.Add(gLanguage.GetValue(LangSelected, "Water Analysis"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam0)

        Dim repParam20 = New ReportParameter
        repParam20.Name = "AnalysisHeader"
        repParam20.Values.Add(gLanguage.GetValue(LangSelected, "Integrated Membranes Solutions Design Software"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam20)

        Dim repParam21 = New ReportParameter
        repParam21.Name = "AnalysisFooter"
        repParam21.Values.Add(gLanguage.GetValue(LangSelected, "Product performance calculations are based on nominal element performance when operated on a feed water of acceptable quality. The results shown on the printouts produced by this program are estimates of product performance. No guarantee of product or system performance is expressed or implied unless provided in a separate warranty statement signed by an authorized Pelderix representative. Calculations for chemical consumption are provided for convenience and are based on various assumptions concerning water quality and composition. As the actual amount of chemical needed for pH adjustment is feedwater dependent and not membrane dependent, Pelderix does not warrant chemical consumption. If a product or system warranty is required, please contact your Pelderix representative. Non-standard or extended warranties may result in different pricing than previously quoted."))
        Me.ReportViewer1.LocalReport.SetParameters(repParam21)
    End Sub

    '*************************************************
    '************* This is to set Post Treatment Report
    Sub SetPostTreatmentParameter()
        ' Section captions set only on the post-treatment path.
        Dim repParam66 = New ReportParameter
        repParam66.Name = "PTWaterAnalysis"
        repParam66.Values.Add(gLanguage.GetValue(LangSelected, "Post Treatment Water Analysis"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam66)

        Dim repParam67 = New ReportParameter
        repParam67.Name = "ChemicalsAdded"
        repParam67.Values.Add(gLanguage.GetValue(LangSelected, "Chemicals Added"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam67)

        Dim repParam68 = New ReportParameter
        repParam68.Name = "CalculationChemical"
        repParam68.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION OF CHEMICAL COST"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam68)
    End Sub

    '*************************************************
    '************* This is to set Analysis Save Report
    Sub SetAnalysisSaveParameter()
        ' Errors while setting these parameters are caught and dropped, so the remaining Load
        ' steps still run.
        Try
            Dim repParam20 = New ReportParameter
            repParam20.Name = "ASHeader"
            repParam20.Values.Add(gLanguage.GetValue(LangSelected, "Pelderix Membrane Solutions Design Software, v. 2014"))
            Me.ReportViewer1.LocalReport.SetParameters(repParam20)

            Dim repParam21 = New ReportParameter
            repParam21.Name = "ASFooter"
            repParam21.Values.Add(gLanguage.GetValue(LangSelected, "Product performance calculations are based on nominal element performance when operated on a feed water of acceptable quality. The results shown on the printouts produced by this program are estimates of product performance. No guarantee of product or system performance is expressed or implied unless provided in a separate warranty statement signed by an authorized Pelderix representative. Calculations for chemical consumption are provided for convenience and are based on various assumptions concerning water quality and composition. As the actual amount of chemical needed for pH adjustment is feedwater dependent and not membrane dependent, Pelderix does not warrant chemical consumption. If a product or system warranty is required, please contact your Pelderix representative. Non-standard or extended warranties may result in different pricing than previously quoted."))
            Me.ReportViewer1.LocalReport.SetParameters(repParam21)
        Catch ex As Exception
        End Try

    End Sub

    '*************************************************
    Sub SetCommonParameter()
        ' Called on all three report paths. It sets element symbols, the extra-ion labels and the
        ' translated captions shared by the reports.
        Dim repParam30 = New ReportParameter
        repParam30.Name = "Ba"
        repParam30.Values.Add("Ba")
        Me.ReportViewer1.LocalReport.SetParameters(repParam30)

        Dim repParam31 = New ReportParameter
        repParam31.Name = "Sr"
        repParam31.Values.Add("Sr")
        Me.ReportViewer1.LocalReport.SetParameters(repParam31)

        Dim repParam33 = New ReportParameter
        repParam33.Name = "cat1"

        ' Each extra-ion parameter takes the chosen combo text. When nothing is chosen, it falls
        ' back to its own parameter name, such as "cat1".
        If gMainForm.cmbCation1.Text <> "" Then
            repParam33.Values.Add(gMainForm.cmbCation1.Text)
        Else
            repParam33.Values.Add("cat1")
        End If

        Me.ReportViewer1.LocalReport.SetParameters(repParam33)

        Dim repParam34 = New ReportParameter
        repParam34.Name = "cat2"

        If gMainForm.cmbCation2.Text <> "" Then
            repParam34.Values.Add(gMainForm.cmbCation2.Text)
        Else
            repParam34.Values.Add("cat2")
        End If

        Me.ReportViewer1.LocalReport.SetParameters(repParam34)

        Dim repParam35 = New ReportParameter
        repParam35.Name = "cat3"

        If gMainForm.cmbCation3.Text <> "" Then
            repParam35.Values.Add(gMainForm.cmbCation3.Text)
        Else
            repParam35.Values.Add("cat3")
        End If

        Me.ReportViewer1.LocalReport.SetParameters(repParam35)

        Dim repParam36 = New ReportParameter
        repParam36.Name = "anion1"

        If gMainForm.cmbAnion1.Text <> "" Then
            repParam36.Values.Add(gMainForm.cmbAnion1.Text)
        Else
            repParam36.Values.Add("anion1")
        End If

        Me.ReportViewer1.LocalReport.SetParameters(repParam36)

        Dim repParam37 = New ReportParameter
        repParam37.Name = "anion2"

        If gMainForm.cmbAnion2.Text <> "" Then
            repParam37.Values.Add(gMainForm.cmbAnion2.Text)
        Else
            repParam37.Values.Add("anion2")
        End If

        Me.ReportViewer1.LocalReport.SetParameters(repParam37)

        Dim repParam40 = New ReportParameter
        repParam40.Name = "CO3"
        repParam40.Values.Add("CO3")
        Me.ReportViewer1.LocalReport.SetParameters(repParam40)

        Dim repParam41 = New ReportParameter
        ' The parameter named Boron carries the symbol "B".
        repParam41.Name = "Boron"
        repParam41.Values.Add("B")
        Me.ReportViewer1.LocalReport.SetParameters(repParam41)

        Dim repParam46 = New ReportParameter
        repParam46.Name = "ProjectName"
        repParam46.Values.Add(gLanguage.GetValue(LangSelected, "Project name"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam46)

        Dim repParam47 = New ReportParameter
        repParam47.Name = "WaterSource"
        repParam47.Values.Add(gLanguage.GetValue(LangSelected, "Water source"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam47)

        Dim repParam48 = New ReportParameter
        repParam48.Name = "Ion"
        repParam48.Values.Add(gLanguage.GetValue(LangSelected, "Ion"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam48)

        Dim repParam49 = New ReportParameter
        repParam49.Name = "SaturationsInformation"
        repParam49.Values.Add(gLanguage.GetValue(LangSelected, "Saturations Information"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam49)

        Dim repParam50 = New ReportParameter
        repParam50.Name = "LicensedTo"
        repParam50.Values.Add(gLanguage.GetValue(LangSelected, "Licensed to"))
        Me.ReportViewer1.LocalReport.SetParameters(repParam50)

        ' PRHeader and PRFooter carry the same texts as the analysis header and footer, under
        ' different parameter names.
        Dim repParamPRHeader = New ReportParameter
        repParamPRHeader.Name = "PRHeader"
        repParamPRHeader.Values.Add(gLanguage.GetValue(LangSelected, "Integrated Membranes Solutions Design Software"))
        Me.ReportViewer1.LocalReport.SetParameters(repParamPRHeader)

        Dim repParamPRFooter = New ReportParameter
        repParamPRFooter.Name = "PRFooter"
        repParamPRFooter.Values.Add(gLanguage.GetValue(LangSelected, "Product performance calculations are based on nominal element performance when operated on a feed water of acceptable quality. The results shown on the printouts produced by this program are estimates of product performance. No guarantee of product or system performance is expressed or implied unless provided in a separate warranty statement signed by an authorized Pelderix representative. Calculations for chemical consumption are provided for convenience and are based on various assumptions concerning water quality and composition. As the actual amount of chemical needed for pH adjustment is feedwater dependent and not membrane dependent, Pelderix does not warrant chemical consumption. If a product or system warranty is required, please contact your Pelderix representative. Non-standard or extended warranties may result in different pricing than previously quoted."))
        Me.ReportViewer1.LocalReport.SetParameters(repParamPRFooter)

    End Sub

    Private Sub frmAnalysisPrintReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Releases the sandbox app domain the local report used, when the form closes.
        ReportViewer1.LocalReport.ReleaseSandboxAppDomain()
    End Sub

#Region "Report Viewer dll loading problem fixed"

    ''' <summary>
    ''' Chooses and fills one report. A gLevel of 5 always gets the plain analysis. Otherwise the
    ''' post-treatment option takes priority over As_Print_Clicked, and with neither set the plain
    ''' analysis runs.
    ''' </summary>
    Private Sub frmAnalysisPrintReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If gLevel = 5 Then

            CallAnalysisPrintReport()

        Else

            If gMainForm.rbtPostTreatment.Checked Then

                ' On the post-treatment path the resource is set first, then the tables and
                ' parameters. The chemical cost table is filled only when some dose is nonzero.
                ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaVik.PostTreatmentReport.rdlc"
                PostTreatmentInputData()        'data source 1
                SetCommonParameter()        ' set Ba and Sr and others items 
                SetPostTreatmentParameter()     ' set common header and footer among print reports
                PostTreatmentIonData()          'data source 2 and 3
                PostTreatmentSaturationData()   'data source 4
                PostTreatmentHeaderData()       'data source 5
                FirstPageHeader1()
                PostTreatmentData()             'data source 6
                '* create ChemicalCalculation data source for post treatment
                Dim postTreatmentChemicalCount As Integer = 0
                ' All eight doses of the last pass are compared with zero; if any is nonzero, the
                ' chemical table is built.
                If m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOH.Dose = 0 And
                m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaHCO3.Dose = 0 And
                m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.Na2CO3.Dose = 0 And
                m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CaOH2.Dose = 0 And
                m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.H2SO4.Dose = 0 And
                m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.HCL.Dose = 0 And
                m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.CO2.Dose = 0 And
                m_design.Passes(gPassCount.PassCount - 1).PostTreatmentChemicals.NaOCL.Dose = 0 Then

                    postTreatmentChemicalCount = 0
                Else
                    postTreatmentChemicalCount = 1
                    PostTreatmentChemicalsData()        'datasource 7
                End If
                Dim repParamChemCount = New ReportParameter
                repParamChemCount.Name = "ChemicalDataHeader"
                ' ChemicalDataHeader is passed as the text "0" when every last-pass dose is zero,
                ' and "1" otherwise.
                repParamChemCount.Values.Add(CStr(postTreatmentChemicalCount))
                Me.ReportViewer1.LocalReport.SetParameters(repParamChemCount)
                SetVersion()
                '***** END POST TREATMENT REPORT *****

            ElseIf gMainForm.As_Print_Clicked Then  '** Analysis save report

                ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaVik.AnalysisSaveReport.rdlc"
                AnalysisSaveInputData()
                SetCommonParameter()
                FirstPageHeader1()
                SetAnalysisSaveParameter()     ' set common header and footer among print reports
                AnalysisSaveIonData()
                AnalysisSaveSaturationData()
                AnalysisSaveHeaderData()
                SetVersion()
                ' Only the analysis-save path sets HeaderName from the source radio buttons.
                SetHeader()
            Else    '** Analysis report

                CallAnalysisPrintReport()

            End If

        End If

        ' All eight tables are bound on every path, including ones left empty and without columns.
        ' These data source names are the ones the report definitions look up, so they must match
        ' those definitions.
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("Header1", dtHeader1))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("Header2", dtHeader2))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("Header3", dtHeader3))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("SaturationsDataset", dtSaturations))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("Header5", dtHeader5))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("TreatmentDataset", dtTreatmentData))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("ChemicalCalculationForPT", dtPTChemicalData))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("FirstPageHeader1", dtFirstPageHeader))

        ' Print layout is shown at page width, and RefreshReport then renders with the bound data.
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
        ReportViewer1.RefreshReport()

        ' Sends a Tab keystroke to the focused control once loading is done.
        SendKeys.Send("{TAB}")

    End Sub
#End Region

    ''' <summary>
    ''' Appends one cation row. The new row's index equals the row count taken before Add, so with 3
    ''' rows the new one is row 3; the total columns stay null.
    ''' </summary>
    Sub AddCationData(ByVal IonName As String, ByVal ppmValue As Single, ByVal ppmCaCO3Value As Single)
        Dim rowIndex As Integer

        rowIndex = dtHeader2.Rows.Count
        With dtHeader2.Rows
            .Add()
            .Item(rowIndex)("IonName") = IonName
            .Item(rowIndex)("ppmValue") = ppmValue
            .Item(rowIndex)("ppmCaCO3Value") = ppmCaCO3Value
        End With
    End Sub

    ''' <summary>
    ''' Appends one anion row, using the same index rule as AddCationData.
    ''' </summary>
    Sub AddAnionData(ByVal IonName As String, ByVal ppmValue As Single, ByVal ppmCaCO3Value As Single)
        Dim rowIndex As Integer

        rowIndex = dtHeader3.Rows.Count
        With dtHeader3.Rows
            .Add()
            .Item(rowIndex)("IonName") = IonName
            .Item(rowIndex)("ppmValue") = ppmValue
            .Item(rowIndex)("ppmCaCO3Value") = ppmCaCO3Value
        End With
    End Sub

    '****************************************************
    '* HANDLE REPORT PREVIEW EXPORT                     *
    '****************************************************
    Private Sub ReportViewer1_ReportExport(sender As Object, e As Microsoft.Reporting.WinForms.ReportExportEventArgs) Handles ReportViewer1.ReportExport

        ' Cancels the viewer's own export so that this handler chooses the file. The filter
        ' follows the chosen renderer, and any other renderer keeps the dialog's default filter.
        e.Cancel = True
        Dim SaveReportFile As New SaveFileDialog()
        If (e.Extension.Name.ToLower() = "excel") Then
            SaveReportFile.Filter = "Excel Workbook (*.xls)|*.xls|All files (*.*)|*.*"
        ElseIf (e.Extension.Name.ToLower() = "pdf") Then
            SaveReportFile.Filter = "PDF files (*.pdf)|*.pdf|All files (*.*)|*.*"
        ElseIf (e.Extension.Name.ToLower() = "word") Then
            SaveReportFile.Filter = "Word Documents (*.doc)|*.doc|All files (*.*)|*.*"
        End If
        SaveReportFile.FilterIndex = 1

        If SaveReportFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim Stream As IO.Stream = Nothing
            ' Opening and closing the stream creates or empties the file before ExportDialog
            ' writes to that path.
            Stream = SaveReportFile.OpenFile()
            Stream.Close()
            ' ExportDialog renders the report with the requested extension and device settings to
            ' the chosen file.
            ReportViewer1.ExportDialog(e.Extension, e.DeviceInfo, SaveReportFile.FileName)
            ' Opens the exported file with the application associated with its extension; where
            ' there is none (Mono then throws) the written file stands.
            Try
                System.Diagnostics.Process.Start(SaveReportFile.FileName)
            Catch ex As System.ComponentModel.Win32Exception
            End Try
        End If
    End Sub

#Region "Clipboard"

    ''' <summary>
    ''' Copies the rendered page as a bitmap: the rendering panel is located by its type name, drawn
    ''' to a bitmap of its own size, and placed on the clipboard.
    ''' </summary>
    Private Sub btnClipboard_Click(sender As System.Object, e As System.EventArgs) Handles btnClipboard.Click
        '------------------------------
        'Try to find the ReportViewer
        '------------------------------
        tmpHierarchy = ""
        ' The search state is reset on each click, so a panel found on an earlier click is not
        ' reused.
        tmpLevel = 0
        tmpRepCtrl = Nothing
        Dim tmpControl As Control
        tmpControl = Me.ReportViewer1
        FindChildControl(tmpControl)
        Me.ReportViewer1 = tmpControl
        If tmpRepCtrl Is Nothing Then
            MsgBox("Unable to copy to Clipboard", MsgBoxStyle.Critical, "Report")
        Else
            Try
                Dim newRect As Rectangle = tmpRepCtrl.Bounds
                Dim myBitmap As New Bitmap(newRect.Width, newRect.Height)
                ' The bitmap has the panel's bounds, so what is copied is the area the viewer
                ' shows.
                tmpRepCtrl.DrawToBitmap(myBitmap, New Rectangle(0, 0, newRect.Width, newRect.Height))
                My.Computer.Clipboard.SetImage(myBitmap)
                Using msgform As New frmClipboard
                msgform.lblMessage.Text = "Page copied to Clipboard"
                ' The confirmation form is shown only when bAllowClipboardMessage is False, and
                ' choosing Cancel there ends the handler early.
                If Not bAllowClipboardMessage Then
                    If msgform.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                        msgform.Close()
                        Exit Sub
                    End If
                End If
                End Using

            Catch ex As Exception
                ' Any drawing or clipboard error is reported with its message instead of being
                ' thrown.
                MsgBox("Unable to copy to Clipboard" & Chr(13) + Chr(10) + "Error: " & ex.Message, MsgBoxStyle.Critical, "Report")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Depth-first search under tmp for the child whose full type name is the viewer's nested
    ''' rendering panel. It records the match in tmpRepCtrl and always returns Nothing, so callers
    ''' read the result from tmpRepCtrl.
    ''' </summary>
    Public Function FindChildControl(ByRef tmp As Control) As Control
        ' tmpLevel is raised on entry and never lowered, so it counts the calls made rather than
        ' the current depth.
        tmpLevel += 1

        For Each cntrl As Control In tmp.Controls
            ' Appends the parent's type name once per child visited, indented by tmpLevel * 8
            ' spaces.
            tmpHierarchy += New String(" "c, tmpLevel * 8) & tmp.GetType.FullName & vbCr & vbLf
            If cntrl.GetType.FullName = "Microsoft.Reporting.WinForms.ReportPanel+RenderingPanel" Then
                tmpRepCtrl = cntrl
                Return Nothing
            ElseIf tmpRepCtrl IsNot Nothing Then
                Return Nothing
            Else
                FindChildControl(cntrl)
            End If
        Next
        Return Nothing

    End Function

#End Region

End Class
