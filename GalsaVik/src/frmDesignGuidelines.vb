' Fills a grid of design-guideline limits, with one row per guideline and one column per water
' type, and lets the user switch the display between American and metric units. On load, the unit
' system is picked from the main form's permeate flow unit. CommonFunction then rebuilds every row
' by calling DesignGuidelines once per row, and each call picks a label and limit field for its
' row index and passes them to AddRows or AddBlankRow. AddRows reads ten limits from gLimits and
' converts them when metric is shown. The FluxUnit, FlowUnit and PressureUnit fields, set in Load
' or by the unit-label click, decide which branch each row takes, and the main form's water-type
' column is highlighted after each rebuild.
Imports ImsdObjects

Public Class frmDesignGuidelines
    ''' <summary>
    ''' Both captions are translated once, when the form is constructed, and lblUnitType.Text is
    ''' compared against them to tell which unit system is currently shown.
    ''' </summary>
    Dim txtAmerican As String = gLanguage.GetValue(LangSelected, "American")
    Dim txtMetric As String = gLanguage.GetValue(LangSelected, "Metric")
    ''' <summary>
    ''' Untranslated name of the shown unit system, "American" or "Metric", kept in step with
    ''' lblUnitType; it stays empty until Load runs.
    ''' </summary>
    Public unittype As String = ""
    ''' <summary>
    ''' Display units passed to AddRows as UnitType; the metric values lmh, m3/h and bar select the
    ''' converting branches there, and the empty start values are replaced in Load before any row is
    ''' built.
    ''' </summary>
    Dim FluxUnit As String = ""
    Dim FlowUnit As String = ""
    Dim PressureUnit As String = ""

#Region " move according to mouse "
    ''' <summary>
    ''' Negated client position of the left-button press, added to the screen cursor position while
    ''' dragging.
    ''' </summary>
    Private mouseOffset As Point
    ''' <summary>
    ''' Set only by a left-button press and cleared only by a left-button release, so other buttons
    ''' neither start nor stop a drag.
    ''' </summary>
    Private isMouseDown As Boolean = False
    Private Sub frmDesignGuidelines_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then

            Dim xOffset As Integer
            Dim yOffset As Integer

            ' The offset is the negated click point. For a click at (100, 20), X becomes -100.
            xOffset = -e.X
            yOffset = -e.Y
            mouseOffset = New Point(xOffset, yOffset)
            isMouseDown = True
        End If
    End Sub
    Private Sub frmDesignGuidelines_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown Then
            Dim mousePos As Point
            mousePos = MousePosition
            ' Adding the negated offset to the screen cursor position keeps the grabbed point
            ' under the cursor: after a press at (100, 20), a cursor at screen (500, 300) moves
            ' the form to (400, 280).
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub
    Private Sub frmDesignGuidelines_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Fills one existing row with a label, level text, unit and ten limits, one per water-type
    ''' column, read from gLimits with column indexes 1 to 10. Unit is the unit the limits are read
    ''' in, while UnitType is the unit shown. The branch is picked by the shown unit system and
    ''' UnitType, and each branch fixes how many decimals appear. RowNo must already exist in the
    ''' grid, since the row is indexed here, not added.
    ''' </summary>
    Public Sub AddRows(ByVal RowNo As Integer, ByVal Particular As String, ByVal UnitType As String, ByVal FieldName As String, ByVal Unit As String, ByVal Level As Integer, ByVal LevelType As String)
        ' Metric flux: each limit is read in gfd, loaded into one reused clsFlux and read back in
        ' lmh, so the list ends up with the ten converted values in column order.
        If lblUnitType.Text = txtMetric And UnitType = "lmh" Then
            Dim lmh As New clsFlux
            Dim ArrayListDGLimit As New List(Of Single)
            Dim iCntr As Integer
            ' The counter runs 1 to 10 to match the gLimits column index, while the list it fills
            ' is zero-based.
            For iCntr = 1 To 10
                'Value is always in American so convert it in American
                lmh.ValueInUnits("gfd") = gLimits.GetValue(FieldName, iCntr, Level, Unit)
                ArrayListDGLimit.Add(lmh.ValueInUnits(UnitType))
            Next
            ' List items 0 to 9 go to the ten water-type columns in the same order as gLimits
            ' indexes 1 to 10; "#0.0" keeps one decimal, so 12.34 appears as "12.3".
            With dgvDesignGuidelines.Rows(RowNo)
                .Cells("colParticular").Value = Particular
                .Cells("colLevel").Value = LevelType
                .Cells("colUnit").Value = UnitType
                .Cells("colBWS").Value = ArrayListDGLimit.Item(0).ToString("#0.0")
                .Cells("colBWNS").Value = ArrayListDGLimit.Item(1).ToString("#0.0")
                .Cells("colBSC").Value = ArrayListDGLimit.Item(2).ToString("#0.0")
                .Cells("colBSMFUF").Value = ArrayListDGLimit.Item(3).ToString("#0.0")
                .Cells("colSWC").Value = ArrayListDGLimit.Item(4).ToString("#0.0")
                .Cells("colSSC").Value = ArrayListDGLimit.Item(5).ToString("#0.0")
                .Cells("colSSMFUF").Value = ArrayListDGLimit.Item(6).ToString("#0.0")
                .Cells("colMTWC").Value = ArrayListDGLimit.Item(7).ToString("#0.0")
                .Cells("colMTWMFUF").Value = ArrayListDGLimit.Item(8).ToString("#0.0")
                .Cells("colRP").Value = ArrayListDGLimit.Item(9).ToString("#0.0")
            End With
        ElseIf lblUnitType.Text = txtMetric And UnitType = "m3/h" Then
            Dim m3h As New clsFlow
            Dim ArrayListDGLimit As New List(Of Single)
            Dim iCntr As Integer
            For iCntr = 1 To 10
                'Value is always in American so convert it in American
                m3h.ValueInUnits("gpm") = gLimits.GetValue(FieldName, iCntr, Level, Unit)
                ArrayListDGLimit.Add(m3h.ValueInUnits(UnitType))
            Next
            With dgvDesignGuidelines.Rows(RowNo)
                .Cells("colParticular").Value = Particular
                .Cells("colLevel").Value = LevelType
                .Cells("colUnit").Value = UnitType
                .Cells("colBWS").Value = ArrayListDGLimit.Item(0).ToString("#0.0")
                .Cells("colBWNS").Value = ArrayListDGLimit.Item(1).ToString("#0.0")
                .Cells("colBSC").Value = ArrayListDGLimit.Item(2).ToString("#0.0")
                .Cells("colBSMFUF").Value = ArrayListDGLimit.Item(3).ToString("#0.0")
                .Cells("colSWC").Value = ArrayListDGLimit.Item(4).ToString("#0.0")
                .Cells("colSSC").Value = ArrayListDGLimit.Item(5).ToString("#0.0")
                .Cells("colSSMFUF").Value = ArrayListDGLimit.Item(6).ToString("#0.0")
                .Cells("colMTWC").Value = ArrayListDGLimit.Item(7).ToString("#0.0")
                .Cells("colMTWMFUF").Value = ArrayListDGLimit.Item(8).ToString("#0.0")
                .Cells("colRP").Value = ArrayListDGLimit.Item(9).ToString("#0.0")
            End With
        ElseIf lblUnitType.Text = txtMetric And UnitType = "bar" Then
            Dim bar As New clsPressure
            Dim ArrayListDGLimit As New List(Of Single)
            Dim iCntr As Integer
            For iCntr = 1 To 10
                'Value is always in American so convert it in American
                bar.ValueInUnits("psi") = gLimits.GetValue(FieldName, iCntr, Level, Unit)
                ArrayListDGLimit.Add(bar.ValueInUnits(UnitType))
            Next
            With dgvDesignGuidelines.Rows(RowNo)
                .Cells("colParticular").Value = Particular
                .Cells("colLevel").Value = LevelType
                .Cells("colUnit").Value = UnitType
                .Cells("colBWS").Value = ArrayListDGLimit.Item(0).ToString("#0.00")
                .Cells("colBWNS").Value = ArrayListDGLimit.Item(1).ToString("#0.00")
                .Cells("colBSC").Value = ArrayListDGLimit.Item(2).ToString("#0.00")
                .Cells("colBSMFUF").Value = ArrayListDGLimit.Item(3).ToString("#0.00")
                .Cells("colSWC").Value = ArrayListDGLimit.Item(4).ToString("#0.00")
                .Cells("colSSC").Value = ArrayListDGLimit.Item(5).ToString("#0.00")
                .Cells("colSSMFUF").Value = ArrayListDGLimit.Item(6).ToString("#0.00")
                .Cells("colMTWC").Value = ArrayListDGLimit.Item(7).ToString("#0.00")
                .Cells("colMTWMFUF").Value = ArrayListDGLimit.Item(8).ToString("#0.00")
                .Cells("colRP").Value = ArrayListDGLimit.Item(9).ToString("#0.00")
            End With
        ElseIf (lblUnitType.Text = txtAmerican And UnitType = "gfd") Or (lblUnitType.Text = txtAmerican And UnitType = "gpm") Then
            With dgvDesignGuidelines.Rows(RowNo)
                .Cells("colParticular").Value = Particular
                .Cells("colLevel").Value = LevelType
                .Cells("colUnit").Value = UnitType
                .Cells("colBWS").Value = gLimits.GetValue(FieldName, 1, Level, Unit).ToString("#0")
                .Cells("colBWNS").Value = gLimits.GetValue(FieldName, 2, Level, Unit).ToString("#0")
                .Cells("colBSC").Value = gLimits.GetValue(FieldName, 3, Level, Unit).ToString("#0")
                .Cells("colBSMFUF").Value = gLimits.GetValue(FieldName, 4, Level, Unit).ToString("#0")
                .Cells("colSWC").Value = gLimits.GetValue(FieldName, 5, Level, Unit).ToString("#0")
                .Cells("colSSC").Value = gLimits.GetValue(FieldName, 6, Level, Unit).ToString("#0")
                .Cells("colSSMFUF").Value = gLimits.GetValue(FieldName, 7, Level, Unit).ToString("#0")
                .Cells("colMTWC").Value = gLimits.GetValue(FieldName, 8, Level, Unit).ToString("#0")
                .Cells("colMTWMFUF").Value = gLimits.GetValue(FieldName, 9, Level, Unit).ToString("#0")
                .Cells("colRP").Value = gLimits.GetValue(FieldName, 10, Level, Unit).ToString("#0")
            End With
        ElseIf Particular.Contains("Ca3(PO4)2 SI") Then
            With dgvDesignGuidelines.Rows(RowNo)
                .Cells("colParticular").Value = Particular
                .Cells("colLevel").Value = LevelType
                .Cells("colUnit").Value = UnitType
                .Cells("colBWS").Value = gLimits.GetValue(FieldName, 1, Level, Unit).ToString("#0.0")
                .Cells("colBWNS").Value = gLimits.GetValue(FieldName, 2, Level, Unit).ToString("#0.0")
                .Cells("colBSC").Value = gLimits.GetValue(FieldName, 3, Level, Unit).ToString("#0.0")
                .Cells("colBSMFUF").Value = gLimits.GetValue(FieldName, 4, Level, Unit).ToString("#0.0")
                .Cells("colSWC").Value = gLimits.GetValue(FieldName, 5, Level, Unit).ToString("#0.0")
                .Cells("colSSC").Value = gLimits.GetValue(FieldName, 6, Level, Unit).ToString("#0.0")
                .Cells("colSSMFUF").Value = gLimits.GetValue(FieldName, 7, Level, Unit).ToString("#0.0")
                .Cells("colMTWC").Value = gLimits.GetValue(FieldName, 8, Level, Unit).ToString("#0.0")
                .Cells("colMTWMFUF").Value = gLimits.GetValue(FieldName, 9, Level, Unit).ToString("#0.0")
                .Cells("colRP").Value = gLimits.GetValue(FieldName, 10, Level, Unit).ToString("#0.0")
            End With
        Else
            ' All remaining rows, including unitless ones and American psi rows, store the gLimits
            ' values without any format string.
            With dgvDesignGuidelines.Rows(RowNo)
                .Cells("colParticular").Value = Particular
                .Cells("colLevel").Value = LevelType
                .Cells("colUnit").Value = UnitType
                .Cells("colBWS").Value = gLimits.GetValue(FieldName, 1, Level, Unit)
                .Cells("colBWNS").Value = gLimits.GetValue(FieldName, 2, Level, Unit)
                .Cells("colBSC").Value = gLimits.GetValue(FieldName, 3, Level, Unit)
                .Cells("colBSMFUF").Value = gLimits.GetValue(FieldName, 4, Level, Unit)
                .Cells("colSWC").Value = gLimits.GetValue(FieldName, 5, Level, Unit)
                .Cells("colSSC").Value = gLimits.GetValue(FieldName, 6, Level, Unit)
                .Cells("colSSMFUF").Value = gLimits.GetValue(FieldName, 7, Level, Unit)
                .Cells("colMTWC").Value = gLimits.GetValue(FieldName, 8, Level, Unit)
                .Cells("colMTWMFUF").Value = gLimits.GetValue(FieldName, 9, Level, Unit)
                .Cells("colRP").Value = gLimits.GetValue(FieldName, 10, Level, Unit)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Writes a label-only row: the given text goes in the first column and every other cell is
    ''' emptied; an empty label gives a spacer row between groups.
    ''' </summary>
    Public Sub AddBlankRow(ByVal RowNo As Integer, ByVal FldNameValueBlank As String)
        With dgvDesignGuidelines.Rows(RowNo)
            .Cells("colParticular").Value = FldNameValueBlank
            .Cells("colLevel").Value = ""
            .Cells("colUnit").Value = ""
            .Cells("colBWS").Value = ""
            .Cells("colBWNS").Value = ""
            .Cells("colBSC").Value = ""
            .Cells("colBSMFUF").Value = ""
            .Cells("colSWC").Value = ""
            .Cells("colSSC").Value = ""
            .Cells("colSSMFUF").Value = ""
            .Cells("colMTWC").Value = ""
            .Cells("colMTWMFUF").Value = ""
            .Cells("colRP").Value = ""
        End With
    End Sub

    ''' <summary>
    ''' Adds one row and fills it according to the index Rows.Add returns, so successive calls after
    ''' a Clear build the table from top to bottom. The index alone selects the label, gLimits field
    ''' and unit for the row. Level 4 rows are labelled Typical and level 1 rows Aggressive or
    ''' Maximum, and the fifth argument names the American unit the limits are read in.
    ''' </summary>
    Public Sub DesignGuidelines()
        With dgvDesignGuidelines.Rows
            Select Case .Add
                Case 0
                    AddRows(0, gLanguage.GetValue(LangSelected, "System"), FluxUnit, "system_avg_flux", "gfd", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 1
                    AddRows(1, gLanguage.GetValue(LangSelected, "Average flux"), FluxUnit, "system_avg_flux", "gfd", 1, gLanguage.GetValue(LangSelected, "Aggressive"))
                Case 2
                    AddBlankRow(2, "")
                Case 3
                    AddRows(3, gLanguage.GetValue(LangSelected, "Max"), FluxUnit, "lead_element_flux", "gfd", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 4
                    ' When gLevel is 3 or 4, the aggressive row keeps only its label, so this
                    ' guideline shows typical values alone; otherwise the aggressive limits are
                    ' filled in.
                    If gLevel = 3 Or gLevel = 4 Then
                        AddBlankRow(4, gLanguage.GetValue(LangSelected, "Element flux"))
                    Else
                        AddRows(4, gLanguage.GetValue(LangSelected, "Element flux"), FluxUnit, "lead_element_flux", "gfd", 1, gLanguage.GetValue(LangSelected, "Aggressive"))
                    End If
                Case 5
                    AddBlankRow(5, "")
                Case 6
                    ' Unitless guidelines pass an empty display unit and an empty read unit, so
                    ' AddRows does no conversion for them.
                    AddRows(6, gLanguage.GetValue(LangSelected, "Flux decline %"), "", "Flux_Decline_%", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 7
                    If gLevel = 3 Or gLevel = 4 Then
                        AddBlankRow(7, gLanguage.GetValue(LangSelected, "(per year)"))
                    Else
                        AddRows(7, gLanguage.GetValue(LangSelected, "(per year)"), "", "Flux_Decline_%", "", 1, gLanguage.GetValue(LangSelected, "Aggressive"))
                    End If
                Case 8
                    AddBlankRow(8, "")
                Case 9
                    AddRows(9, gLanguage.GetValue(LangSelected, "Salt Passage"), "", "Salt_Passage_Increase", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 10
                    If gLevel = 3 Or gLevel = 4 Then
                        AddBlankRow(10, gLanguage.GetValue(LangSelected, "Increase % (per year)"))
                    Else
                        AddRows(10, gLanguage.GetValue(LangSelected, "Increase % (per year)"), "", "Salt_Passage_Increase", "", 1, gLanguage.GetValue(LangSelected, "Aggressive"))
                    End If
                Case 11
                    AddBlankRow(11, "")
                Case 12
                    AddRows(12, gLanguage.GetValue(LangSelected, "Beta"), "", "Calc_Beta", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 13
                    If gLevel = 3 Or gLevel = 4 Then
                        AddBlankRow(13, gLanguage.GetValue(LangSelected, "Standard element"))
                    Else
                        AddRows(13, gLanguage.GetValue(LangSelected, "Standard element"), "", "Calc_Beta", "", 1, gLanguage.GetValue(LangSelected, "Aggressive"))
                    End If
                Case 14
                    AddBlankRow(14, "")
                Case 15
                    AddRows(15, gLanguage.GetValue(LangSelected, "Beta"), "", "Calc_Beta_Family_8", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 16
                    If gLevel = 3 Or gLevel = 4 Then
                        AddBlankRow(16, gLanguage.GetValue(LangSelected, "Full fit element"))
                    Else
                        AddRows(16, gLanguage.GetValue(LangSelected, "Full fit element"), "", "Calc_Beta_Family_8", "", 1, gLanguage.GetValue(LangSelected, "Aggressive"))
                    End If
                Case 17
                    AddBlankRow(17, "")
                Case 18
                    ' Group headings are written as label-only rows above the rows that hold
                    ' values.
                    AddBlankRow(18, gLanguage.GetValue(LangSelected, "Feed"))
                Case 19
                    AddBlankRow(19, gLanguage.GetValue(LangSelected, "(Maximum per vessel)"))
                Case 20
                    ' Vessel-size labels are literal text and are not translated; the limits are
                    ' read in gpm and shown in FlowUnit.
                    AddRows(20, "2.5""", FlowUnit, "Calc_Feed_Flow_2.5", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 21
                    AddRows(21, "4.0""", FlowUnit, "Calc_Feed_Flow_4", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 22
                    AddRows(22, "8.0""", FlowUnit, "Calc_Feed_Flow_Conservative_8", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 23
                    AddRows(23, "8.0"" (34 mil)", FlowUnit, "Calc_Feed_Flow_LD_8", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 24
                    AddRows(24, "16.0""", FlowUnit, "Calc_Feed_Flow_Conservative_16", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 25
                    AddBlankRow(25, "")
                Case 26
                    AddBlankRow(26, gLanguage.GetValue(LangSelected, "Reject"))
                Case 27
                    AddBlankRow(27, gLanguage.GetValue(LangSelected, "(Minimum per vessel)"))
                Case 28
                    AddRows(28, "2.5""", FlowUnit, "Calc_Reject_Flow_2.5", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 29
                    AddRows(29, "4.0""", FlowUnit, "Calc_Reject_Flow_4", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 30
                    AddRows(30, "8.0""", FlowUnit, "Calc_Reject_Flow_8", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 31
                    AddRows(31, "16.0""", FlowUnit, "Calc_Reject_Flow_16", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 32
                    AddRows(32, gLanguage.GetValue(LangSelected, "4.0"" full fit"), FlowUnit, "Calc_Reject_Flow_Family_8_4", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 33
                    AddRows(33, gLanguage.GetValue(LangSelected, "8.0"" full fit"), FlowUnit, "Calc_Reject_Flow_Family_8_8", "gpm", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 34
                    AddBlankRow(34, "")
                Case 35
                    AddBlankRow(35, gLanguage.GetValue(LangSelected, "Pressure drop"))
                Case 36
                    AddRows(36, gLanguage.GetValue(LangSelected, "6-M vessel"), PressureUnit, "Pressure_Drop_6M_Vessel", "psi", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 37
                    ' Same field as the row above, read at level 1 and labelled Maximum.
                    AddRows(37, gLanguage.GetValue(LangSelected, "6-M vessel"), PressureUnit, "Pressure_Drop_6M_Vessel", "psi", 1, gLanguage.GetValue(LangSelected, "Maximum"))
                Case 38
                    AddRows(38, gLanguage.GetValue(LangSelected, "Element"), PressureUnit, "Pressure_Drop_Element", "psi", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 39
                    AddRows(39, gLanguage.GetValue(LangSelected, "Element"), PressureUnit, "Pressure_Drop_Element", "psi", 1, gLanguage.GetValue(LangSelected, "Maximum"))
                Case 40
                    AddBlankRow(40, "")
                Case 41
                    AddBlankRow(41, gLanguage.GetValue(LangSelected, "Saturation limits with"))
                Case 42
                    AddBlankRow(42, gLanguage.GetValue(LangSelected, "Anti scalant"))
                Case 43
                    AddRows(43, "LSI (< 10000 ppm TDS)", "", "Calculated_Langelier", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 44
                    AddRows(44, "CaSO4 (%)", "", "Calculated_CaSO4", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 45
                    AddRows(45, "SrSO4 (%)", "", "Calculated_SrSO4", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 46
                    AddRows(46, "BaSO4 (%)", "", "Calculated_BaSO4", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 47
                    ' This label must stay exactly "Ca3(PO4)2 SI", because AddRows matches this
                    ' text to choose one-decimal formatting.
                    AddRows(47, "Ca3(PO4)2 SI", "", "Calculated_Ca3(PO4)2", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 48
                    AddRows(48, "SiO2 (%)", "", "Calculated_SiO2", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 49
                    AddRows(49, "CaF2 (%)", "", "Calculated_CaF2", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 50
                    AddRows(50, "CCPP (mg/l)", "", "Calculated_CCPP", "", 4, gLanguage.GetValue(LangSelected, "Typical"))
                Case 51
                    AddBlankRow(51, "")
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Clearing first matters: DesignGuidelines picks each row's content from the index Rows.Add
    ''' returns, so leftover rows would shift every index. The loop runs 51 times and gives rows 0
    ''' to 50.
    ''' </summary>
    Public Sub CommonFunction()
        dgvDesignGuidelines.Rows.Clear()
        For iCntr As Integer = 0 To 50
            DesignGuidelines()
        Next
    End Sub

    ''' <summary>
    ''' Translates the unit label, title, close button and every column header, using each one's
    ''' current text as the lookup key; the close caption gets two leading spaces.
    ''' </summary>
    Public Sub SetLanguage()
        lblUnitType.Text = gLanguage.GetValue(LangSelected, lblUnitType.Text)
        lblDesignGuidelines.Text = gLanguage.GetValue(LangSelected, lblDesignGuidelines.Text)
        btnDesignGuidelinesCancel.Text = "  " & gLanguage.GetValue(LangSelected, "Close")
        For iCntr As Integer = 0 To dgvDesignGuidelines.ColumnCount - 1
            dgvDesignGuidelines.Columns(iCntr).HeaderText = gLanguage.GetValue(LangSelected, dgvDesignGuidelines.Columns(iCntr).HeaderText)
        Next
    End Sub

    ''' <summary>
    ''' Closing with Cancel lets a caller that used ShowDialog see that the form was dismissed.
    ''' </summary>
    Private Sub btnDesignGuidelinesCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesignGuidelinesCancel.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub frmDesignGuidelines_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Permeate flow units gpd, gpm, mgd and migd select American display; any other text,
        ' including an empty combo, selects metric.
        If gMainForm.cmbPermeateFlow.Text = "gpd" Or gMainForm.cmbPermeateFlow.Text = "gpm" Or gMainForm.cmbPermeateFlow.Text = "mgd" Or gMainForm.cmbPermeateFlow.Text = "migd" Then
            lblUnitType.Text = txtAmerican
            FluxUnit = "gfd"
            FlowUnit = "gpm"
            PressureUnit = "psi"
            unittype = "American"
        Else
            lblUnitType.Text = txtMetric
            FluxUnit = "lmh"
            FlowUnit = "m3/h"
            PressureUnit = "bar"
            unittype = "Metric"
        End If
        ' Units must be set before the rows are built, because AddRows reads lblUnitType.Text and
        ' the unit fields. The highlight comes last because it styles cells of rows that must
        ' already exist.
        CommonFunction()
        SetLanguage()
        dgvSelectedWaterTypeColumnColorChanged()
    End Sub

    ''' <summary>
    ''' Highlights the column for the water type shown on the main form, painting its header and its
    ''' cell in every row. Type names map to fixed column indexes 3 to 12, and "None" maps to column
    ''' 0. A name that matches no case leaves the index at its starting value of 0.
    ''' </summary>
    Public Sub dgvSelectedWaterTypeColumnColorChanged()
        Dim intCntr As Integer
        Dim sWaterType As String
        Dim iColumnIndex As Integer
        sWaterType = gMainForm.lblWaterType
        For intCntr = 0 To dgvDesignGuidelines.RowCount - 1
            Select Case sWaterType
                Case "None"
                    iColumnIndex = 0
                Case "Brackish Well Non-Fouling"
                    iColumnIndex = 3
                Case "Brackish Well High Fouling"
                    iColumnIndex = 4
                Case "Brackish Surface Conventional"
                    iColumnIndex = 5
                Case "Brackish Surface MF/UF"
                    iColumnIndex = 6
                Case "Sea Well Conventional"
                    iColumnIndex = 7
                Case "Sea Surface Conventional"
                    iColumnIndex = 8
                Case "Sea Surface MF/UF"
                    iColumnIndex = 9
                Case "Waste Conventional"
                    iColumnIndex = 10
                Case "Waste MF/UF"
                    iColumnIndex = 11
                Case "RO Permeate"
                    iColumnIndex = 12
            End Select
            ' Columns survive Rows.Clear, so the header colour stays set across rebuilds, while
            ' the cell colour has to be applied again to each new row.
            dgvDesignGuidelines.Columns.Item(iColumnIndex).HeaderCell.Style.BackColor = Color.FromArgb(0, 216, 255)
            dgvDesignGuidelines.Item(iColumnIndex, intCntr).Style.BackColor = Color.FromArgb(0, 216, 255)
        Next
    End Sub

    ''' <summary>
    ''' Toggles between the two unit systems by comparing the label with the translated captions. If
    ''' the label matches neither, the units stay as they are and the table is only rebuilt. The
    ''' rebuild discards the old rows along with their cell styles, so the highlight is applied
    ''' again afterwards.
    ''' </summary>
    Private Sub lblUnitType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblUnitType.Click
        If lblUnitType.Text = txtAmerican Then
            lblUnitType.Text = txtMetric
            FluxUnit = "lmh"
            FlowUnit = "m3/h"
            PressureUnit = "bar"
            unittype = "Metric"
        ElseIf lblUnitType.Text = txtMetric Then
            lblUnitType.Text = txtAmerican
            FluxUnit = "gfd"
            FlowUnit = "gpm"
            PressureUnit = "psi"
            unittype = "American"
        End If
        CommonFunction()
        dgvSelectedWaterTypeColumnColorChanged()
    End Sub

    ''' <summary>
    ''' Opens the print report modally with a reference back to this form, then disposes it, since a
    ''' form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub btnDesignGuidelinesPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesignGuidelinesPrint.Click
        Dim frmDesignGuidelinesPrintReport As New frmDesignGuidelinesPrintReport
        frmDesignGuidelinesPrintReport.refDGForm = Me
        frmDesignGuidelinesPrintReport.Focus()
        frmDesignGuidelinesPrintReport.ShowDialog()
        frmDesignGuidelinesPrintReport.Dispose()
    End Sub

End Class
