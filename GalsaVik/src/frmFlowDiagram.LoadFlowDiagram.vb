' Fills the flow-diagram form from the current design results. It writes the header labels, picks
' US or metric display units from the permeate-flow unit chosen on refImsForm, draws the pass
' diagrams, and then collects the drawn Number, FilterControl and ConnectorControl controls from
' Panel1. It adds one grid column per stream marker and calls
' ShowCalculatedStreamDatainFlowDiagram a number of times tied to how many ion names
' lstFlowIonsPrinting holds. It then builds hover tooltips whose lower lines are read back from
' that grid. Stream values come either from ROStreams by stream number or from m_Design passes and
' stages, indexed by each control's 1-based pass and stage numbers. The order matters: units come
' before drawing and tooltips, grid columns and rows come before the tooltips that read them, and
' ViewIndex must stay in step with the column names.
Imports ImsdObjects
Imports DrawObjects


Partial Public Class frmFlowDiagram
    Inherits frmBaseForms

    ''' <summary>
    ''' With bflag False, the header labels are refreshed from refImsForm. With bflag True, those
    ''' labels are left as they are and lstFlowIonsPrinting is replaced by
    ''' gMainForm.lstFlowIonsPrintingImsFinal before the grid is filled. In both cases the diagram,
    ''' grid columns and tooltips are rebuilt from m_Design and ROStreams, so those must already
    ''' hold calculated values when this runs.
    ''' </summary>
    Public Sub LoadFlowDiagram(Optional ByVal bflag As Boolean = False)

        ' All four name slots are blanked first because the split loop further down overwrites
        ' only as many slots as it finds non-empty names. Without this, a load listing two ion
        ' names after one listing four would still show the last two names from before.
        FlowNamesToGrid(0) = ""
        FlowNamesToGrid(1) = ""
        FlowNamesToGrid(2) = ""
        FlowNamesToGrid(3) = ""
        Dim appVersion As String = Application.ProductVersion
        Dim appArray As String() = appVersion.Split("."c)
        Dim appName As String = appArray(0) + "." + appArray(1)

        ' The header labels are only written on the default path. Each one joins a translated
        ' caption from gLanguage with a value copied from a refImsForm control, so the text
        ' follows whatever those controls hold at the moment of the call.
        If Not bflag Then
            lblFDProjectName.Text = gLanguage.GetValue(LangSelected, "Project name") + " : " + refImsForm.tbProjectName2.Text.Trim()
            lblFDDate.Text = gLanguage.GetValue(LangSelected, "Date : ") + refImsForm.lblDateActual.Text
            lblFDCalulatedBy.Text = gLanguage.GetValue(LangSelected, "Calculated by") + " : " + refImsForm.tbCalculatedby2.Text.Trim()
            ' The version label joins appName, a dot, ImsdData.GetVersion() and indicateLevel.
            ' With appName "6.2" the label reads "Version : 6.2.<data version> <level>", with the
            ' caption coming from gLanguage.
            lblFDVersion.Text = gLanguage.GetValue(LangSelected, "Version :") + " " + appName + "." & ImsdData.GetVersion() & " " & indicateLevel
            lblFDTemperature.Text = gLanguage.GetValue(LangSelected, "Temperature") + " : " + CStr(refImsForm.tbTemp.Value) + " " + refImsForm.lblTempUnits.Text

            ' A single pass shows one element age, and anything else shows P1/P2 ages separated by
            ' a slash. Each age is rounded to one decimal place, so 2.46 shows as 2.5, followed by
            ' the years/days unit label taken from refImsForm.
            If gPassCount.PassCount = 1 Then
                lblFDMembraneAge.Text = gLanguage.GetValue(LangSelected, "Element age") + ", P1 : " + CStr(Math.Round(refImsForm.tbElementAge1.Value, 1)) + " " + refImsForm.lblYearsDays.Text
            Else
                lblFDMembraneAge.Text = gLanguage.GetValue(LangSelected, "Element age") + ", P1/P2 : " + CStr(Math.Round(refImsForm.tbElementAge1.Value, 1)) + "/" + CStr(Math.Round(refImsForm.tbElementAge2.Value, 1)) + " " + refImsForm.lblYearsDays.Text
            End If

        End If

        ' When bflag is True, the ion-name list used for the grid rows comes from the main form's
        ' final list instead of the value already held in lstFlowIonsPrinting. This must happen
        ' before the split below, which reads lstFlowIonsPrinting.
        If bflag = True Then
            lstFlowIonsPrinting = gMainForm.lstFlowIonsPrintingImsFinal
        End If
        ' Any of the four US flow units (gpd, gpm, mgd, migd) switches every displayed flow to gpm
        ' and every pressure to psi. Any other text, including m3/h or an empty selection, falls
        ' back to m3/h and bar. For example, choosing "mgd" still gives tooltips in gpm.
        ' f_FlowUnit and f_PressureUnit are read by all ValueInUnits calls further down.
        If refImsForm.cmbPermeateFlow.Text = "gpd" Or refImsForm.cmbPermeateFlow.Text = "gpm" Or refImsForm.cmbPermeateFlow.Text = "mgd" Or refImsForm.cmbPermeateFlow.Text = "migd" Then 'changed for gpd
            f_FlowUnit = "gpm"
            f_PressureUnit = "psi"
        Else
            f_FlowUnit = "m3/h"
            f_PressureUnit = "bar"
        End If

        ' With two passes, pass 1 is drawn once and pass 2 is drawn further down after the form is
        ' maximized. Otherwise DrawPass1FlowDiagram is called twice in a row through the loop, and
        ' no pass-2 drawing is made.
        If gPassCount.PassCount = 2 Then
            DrawPass1FlowDiagram()
        Else
            For i As Integer = 0 To 1
                DrawPass1FlowDiagram()
            Next
        End If
        ' AutoScroll is switched on before any size decision so that a diagram wider than the
        ' panel can be scrolled. Focus gives the panel keyboard scrolling.
        Panel1.AutoScroll = True
        Panel1.Focus()
        ' A two-pass diagram is maximized and anchored left, right and top before pass 2 is drawn.
        ' The marker-count check below can still set the window back to Normal when there are 16
        ' markers or fewer.
        If gPassCount.PassCount = 2 Then
            Panel1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            Me.WindowState = FormWindowState.Maximized
            DrawPass2FlowDiagram()
        End If
        ' These lists receive the drawn controls so that each kind can be sorted and handled in
        ' its own pass below.
        Dim LstNumbers As New List(Of Number)
        Dim LstFilters As New List(Of FilterControl)
        Dim LstConnectors As New List(Of ConnectorControl)
        ' RenumberingTotheNumberControl runs after all drawing and before the controls are
        ' collected, so the ControlId values used for sorting are the ones it leaves behind.
        RenumberingTotheNumberControl()
        For Each ctrlname As Control In Panel1.Controls
            ' Controls are sorted by their exact runtime type name. A control of a derived type
            ' with another name would be skipped and so would get no column or tooltip. Only
            ' direct children of Panel1 are examined.
            If ctrlname.GetType.Name = "Number" Then
                LstNumbers.Add(DirectCast(ctrlname, Number))
            ElseIf ctrlname.GetType.Name = "FilterControl" Then
                LstFilters.Add(DirectCast(ctrlname, FilterControl))
            ElseIf ctrlname.GetType.Name = "ConnectorControl" Then
                LstConnectors.Add(DirectCast(ctrlname, ConnectorControl))
            End If
        Next

        ' Number markers are ordered by ControlId. This order decides which grid column each
        ' marker's tooltip reads, because ViewIndex counts up in the same order.
        Dim lstnmbr = (From x In LstNumbers
                      Select x Order By x.ControlId).ToList
        ' Filters are ordered by stage number. Only their tooltips depend on them, so the order
        ' mainly affects which tooltip is set first.
        Dim lstFltr = (From y In LstFilters
                        Select y Order By y.StageNo).ToList

        ' Ordering by a Boolean puts False before True, so connectors that are not DarkRed come
        ' first and the DarkRed ones come last. Only DarkRed connectors get a tooltip below.
        Dim lstCtr = (From z In LstConnectors
                      Select z Order By z.ForeColor = Color.DarkRed).ToList

        ' cntNumbers is raised once per collected marker, whether the marker is shown or not. Both
        ' the window size and the number of grid columns depend on it.
        For Each nmbr As Number In lstnmbr
            cntNumbers += 1
        Next

        ' More than 16 markers keeps the form maximized with a scrolling, top-anchored panel.
        ' Sixteen or fewer sets the window to Normal, and this overrides the maximize applied
        ' earlier for two passes.
        If cntNumbers > 16 Then 'changed for 7 to 16
            Panel1.AutoScroll = True
            Panel1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If

        ' Existing rows are removed before columns are added, so the row-filling calls below start
        ' from an empty grid body.
        dgvCalculationResult.Rows.Clear()
        ' One column is added per marker except one. For example, 12 markers give columns named
        ' dgvROStream1 to dgvROStream11, with headers "1" to "11". ViewIndex later builds the same
        ' names, so these names and that counter must change together.
        For colCnt As Integer = 1 To cntNumbers - 1
            dgvCalculationResult.Columns.Add("dgvROStream" & colCnt, colCnt)
            ' Columns(colCnt) reaches the column just added only while exactly one column sits
            ' ahead of the stream columns at index 0. Adding or removing a fixed column would
            ' shift every width and alignment set here onto the wrong column.
            Dim columnWrap = dgvCalculationResult.Columns(colCnt)
            columnWrap.Width = 55
            columnWrap.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvCalculationResult.Columns(colCnt).HeaderText = colCnt
            dgvCalculationResult.Columns(colCnt).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvCalculationResult.Columns(colCnt).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next

        ' cntVar ends up as the number of non-empty ion names. It chooses both how many times the
        ' grid is filled and how many grid rows each marker tooltip shows.
        Dim cntVar As Integer = 0
        If lstFlowIonsPrinting <> "" Then
            ' Empty pieces from leading, trailing or doubled commas are skipped. For example,
            ' "Ca,,Mg," yields two names, and cntVar becomes 2.
            Dim arr() As String = lstFlowIonsPrinting.Split(","c)
            For Each val As String In arr
                If val <> "" Then
                    ' Each name is passed through gLanguage before being stored, so the grid shows
                    ' translated labels in slots 0 upward, in list order.
                    FlowNamesToGrid(cntVar) = gLanguage.GetValue(LangSelected, val)
                    cntVar = cntVar + 1
                End If
            Next
            ' The number of fill calls is three more than cntVar: 4 names give 7 calls, 3 give 6,
            ' 2 give 5, and 1 (or a list of only commas) gives 4. The tooltip loop reads rows 3 up
            ' to 2+cntVar, so these counts and those row indices must be changed together.
            If cntVar = 4 Then
                For j As Integer = 0 To 6
                    ShowCalculatedStreamDatainFlowDiagram()
                Next
            ElseIf cntVar = 3 Then
                For i As Integer = 0 To 5
                    ShowCalculatedStreamDatainFlowDiagram()
                Next
            ElseIf cntVar = 2 Then
                For i As Integer = 0 To 4
                    ShowCalculatedStreamDatainFlowDiagram()
                Next
            Else
                For i As Integer = 0 To 3
                    ShowCalculatedStreamDatainFlowDiagram()
                Next
            End If
        Else
            ' With no ion list at all, only three fill calls are made. The matching tooltips
            ' further down (the final Else branch) read no grid rows.
            For j As Integer = 0 To 2
                ShowCalculatedStreamDatainFlowDiagram()
            Next
        End If

        ' ViewIndex starts at 1 to match the first stream column, dgvROStream1. It advances once
        ' for each shown marker that gets a tooltip.
        Dim ViewIndex As Integer = 1
        For Each ctr As ConnectorControl In lstCtr
            ' Only DarkRed connectors get a tooltip. Pass 1 and pass 2 connectors without
            ' post-treatment show their own pass's chemical type, concentration and dose rate. A
            ' post-treatment connector of either pass shows the post-treatment chemical list.
            If ctr.ForeColor = Color.DarkRed Then
                ' VB's And evaluates both sides, so PostTreatment is read even when PassNo does
                ' not match. The order of the ElseIf tests means a post-treatment connector never
                ' reaches the dosing branches.
                If ctr.PassNo = 1 And ctr.PostTreatment = False Then
                    ToolTip3.SetToolTip(ctr, refImsForm.cmbChemType1.Text & " dosing" + ChrW(13) + ChrW(10) + "Chemical Concentration : " & refImsForm.nudChemConc1.Value & " %" & ChrW(13) + ChrW(10) + "Chemical dose rate : " & refImsForm.tbChemDose1.Text & " " & refImsForm.cmbChemicalDoseRateUnit.Text)
                ElseIf ctr.PassNo = 2 And ctr.PostTreatment = False Then
                    ToolTip3.SetToolTip(ctr, refImsForm.cmbChemType2.Text & " dosing" + ChrW(13) + ChrW(10) + "Chemical Concentration : " & refImsForm.nudChemConc2.Value & " %" & ChrW(13) + ChrW(10) + "Chemical dose rate : " & refImsForm.tbChemDose2.Text & " " & refImsForm.cmbChemicalDoseRateUnit.Text)
                ElseIf ctr.PostTreatment = True Then
                    ' The post-treatment text starts as Nothing and grows one line per chemical
                    ' whose value is not zero. VB concatenation treats Nothing as an empty string,
                    ' so when every value is zero the tooltip holds only its heading line.
                    Dim PostTreatmenttooltip As String = Nothing

                    If refImsForm.nudNaOH_1.Value <> 0 Then
                        PostTreatmenttooltip = "NaOH, (mg/l) : " & refImsForm.nudNaOH_1.Value & ChrW(13) + ChrW(10)
                    End If
                    If refImsForm.nudNaHCO3_2.Value <> 0 Then
                        PostTreatmenttooltip = PostTreatmenttooltip + "NaHCO3, (mg/l) : " & refImsForm.nudNaHCO3_2.Value & ChrW(13) + ChrW(10)
                    End If
                    If refImsForm.nudNa2CO3_1.Value <> 0 Then
                        PostTreatmenttooltip = PostTreatmenttooltip + "Na2CO3, (mg/l) : " & refImsForm.nudNa2CO3_1.Value & ChrW(13) + ChrW(10)
                    End If
                    If refImsForm.nudCaOH2_4.Value <> 0 Then
                        PostTreatmenttooltip = PostTreatmenttooltip + "Ca(OH)2, (mg/l) : " & refImsForm.nudCaOH2_4.Value & ChrW(13) + ChrW(10)
                    End If
                    If refImsForm.nudH2SO4_5.Value <> 0 Then
                        PostTreatmenttooltip = PostTreatmenttooltip + "H2SO4, (mg/l) : " & refImsForm.nudH2SO4_5.Value & ChrW(13) + ChrW(10)
                    End If
                    If refImsForm.nudHCl_6.Value <> 0 Then
                        PostTreatmenttooltip = PostTreatmenttooltip + "HCl, (mg/l) : " & refImsForm.nudHCl_6.Value & ChrW(13) + ChrW(10)
                    End If
                    If refImsForm.nudCO2_7.Value <> 0 Then
                        PostTreatmenttooltip = PostTreatmenttooltip + "CO2, (mg/l) : " & refImsForm.nudCO2_7.Value & ChrW(13) + ChrW(10)
                    End If
                    If refImsForm.nudPTNaOCl.Value <> 0 Then
                        PostTreatmenttooltip = PostTreatmenttooltip + "NaOCl, (mg/l) : " & refImsForm.nudPTNaOCl.Value & ChrW(13) + ChrW(10)
                    End If
                    ' For example, with NaOH 2 and every other chemical 0, the tooltip is "Post
                    ' Treatment: Pass 1", a line break, then "NaOH, (mg/l) : 2" and a trailing
                    ' line break. Each chemical line ends with CR LF, so the text always ends in a
                    ' line break.
                    ToolTip3.SetToolTip(ctr, "Post Treatment: Pass " & ctr.PassNo & ChrW(13) + ChrW(10) & PostTreatmenttooltip)
                End If
            End If
        Next

        ' LstFltr names the sorted list lstFltr, because VB identifiers ignore case. Each filter's
        ' pass and stage numbers are 1-based and pick m_Design.Passes and StagesList entries, so
        ' they must not exceed the design's counts.
        For Each ctrl As FilterControl In LstFltr
            ' The grouped element listing is only built for stage 1 of pass 1 when the hybrid
            ' option is checked. Every other stage shows the first membrane's element name.
            If refImsForm.rbHybrid.Checked = True And ctrl.PassNo = 1 And ctrl.StageNo = 1 Then
                Dim str As String = ""
                ' Any exception while walking the element list is caught and ignored. The tooltip
                ' is then built with whatever text str had collected up to that point, which may
                ' be empty.
                Try
                    Dim cnt As Integer = 0
                    Dim ename As String = ""
                    ' Consecutive elements with the same name are collapsed into one line with a
                    ' running count. For example, names A, A, B give "A -- [ 2 ]", a line break,
                    ' then "B -- [ 1 ]". A name that comes back after a different one starts a new
                    ' line rather than adding to its earlier count.
                    For v As Integer = 0 To gMainForm.tbEleTypeStg1Pass1.ElementsList.Count - 1
                        If ename <> gMainForm.tbEleTypeStg1Pass1.ElementsList(v).Ename Then
                            If str <> "" Then str = str & ChrW(13) + ChrW(10)
                            ename = gMainForm.tbEleTypeStg1Pass1.ElementsList(v).Ename
                            cnt = 1
                            str = str & ename + " -- [ " + cnt.ToString + " ]"
                        Else
                            cnt = cnt + 1
                            ' The last three characters (the count digit, the space and the
                            ' bracket) are cut off, and the new count plus " ]" is appended. With
                            ' "A -- [ 1 ]" and a second A, the text becomes "A -- [ 2 ]".
                            str = str.Substring(0, str.Length - 3) + cnt.ToString + " ]"
                        End If
                    Next
                Catch ex As Exception

                End Try

                ' The hybrid tooltip lists the grouped element names, then elements per vessel
                ' taken from the first tube's membrane count, then the vessel count taken from the
                ' number of tubes. The leading spaces only indent the heading lines.
                ToolTip2.SetToolTip(ctrl, "                 Hybrid " + ChrW(13) + ChrW(10) + "           Pass " & ctrl.PassNo & " Stage " & ctrl.StageNo & ChrW(13) + ChrW(10) + _
                            "Element name : " + ChrW(13) + ChrW(10) + str + ChrW(13) + ChrW(10) + ChrW(13) + ChrW(10) + "Element/vessels : " & m_Design.Passes(ctrl.PassNo - 1).StagesList(ctrl.StageNo - 1).TubesList(0).MembraneList.Count & _
                            ChrW(13) + ChrW(10) + "Vessels : " & m_Design.Passes(ctrl.PassNo - 1).StagesList(ctrl.StageNo - 1).TubesList.Count)

            Else
                ' The non-hybrid tooltip takes the element name from the first membrane of the
                ' first tube. First throws if that membrane list is empty.
                ToolTip2.SetToolTip(ctrl, "           Pass " & ctrl.PassNo & " Stage " & ctrl.StageNo & ChrW(13) + ChrW(10) + _
                            "Element name : " & m_Design.Passes(ctrl.PassNo - 1).StagesList(ctrl.StageNo - 1).TubesList(0).MembraneList.First.ElementName & ChrW(13) + ChrW(10) + "Element/vessels : " & m_Design.Passes(ctrl.PassNo - 1).StagesList(ctrl.StageNo - 1).TubesList(0).MembraneList.Count & _
                            ChrW(13) + ChrW(10) + "Vessels : " & m_Design.Passes(ctrl.PassNo - 1).StagesList(ctrl.StageNo - 1).TubesList.Count)
            End If

        Next

        ' Each marker's tooltip has up to seven lines: flow, pressure and TDS come first, followed
        ' by as many grid rows as cntVar selects, read from the column named by ViewIndex. Which
        ' model values fill the first three lines depends on whether the marker has a positive
        ' stream number or only role flags.
        For Each nmbr As Number In lstnmbr
            ' Hidden markers are skipped entirely and do not advance ViewIndex, so grid columns
            ' line up only with the shown markers, taken in ControlId order.
            If nmbr.showObject Then
                ' Pressure(0) holds the displayed flow and Pressure(1) the displayed pressure.
                ' Only these two of the four slots are used. They are Single, so the formatted
                ' value is converted back with CSng and printed with ToString.
                Dim Pressure(0 To 3) As Single
                Dim erdCondenserPressure As Single
                Dim PermeatePressure As Single
                Dim PermPassFlow As Single
                ' With four ion names, the tooltip adds grid rows 3 to 6 below flow, pressure and
                ' TDS. Those are the rows filled by the seven calls made earlier for this case.
                If cntVar = 4 Then
                    ' A positive stream number means the values come from ROStreams at that index,
                    ' cast to clsImsdPoint. The index must exist in ROStreams and hold that type,
                    ' or the cast throws.
                    If nmbr.StreamNumber > 0 Then
                        ' Both branches read the same stream's flow in f_FlowUnit, so stream 1
                        ' gets no special treatment here.
                        If nmbr.StreamNumber = 1 Then
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        Else
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        End If
                        ' The permeate pressure of every pass-1 stage is collected so that the
                        ' lowest one can be shown for stream 39 when pass 1 has two or more
                        ' stages.
                        Dim FeedpressurePass1 As New List(Of Single)
                        Dim FeedpressurePass2 As New List(Of Single)
                        For p As Integer = 1 To m_Design.Passes(0).StagesList.Count
                            FeedpressurePass1.Add(m_Design.Passes(0).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                        Next
                        ' Min throws on an empty list, so pass 1 must have at least one stage
                        ' whenever a marker with a positive stream number is processed.
                        Dim PermeatePressurePass1 As Single = FeedpressurePass1.Min
                        ' The pass-2 minimum is only computed in two-pass mode, because Passes(1)
                        ' is only read there. The result goes into PermeatePressure, which the
                        ' stream-35 case displays.
                        If gPassCount.PassCount = 2 Then
                            For p As Integer = 1 To m_Design.Passes(1).StagesList.Count
                                FeedpressurePass2.Add(m_Design.Passes(1).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                            Next
                            PermeatePressure = FeedpressurePass2.Min

                        End If

                        ' Streams 39 and 35 show a stage permeate pressure only when permeate
                        ' throttling is on. With one stage, that stage's pressure is shown. With
                        ' two or more, the pass minimum is shown. For example, pass-1 stage
                        ' pressures of 1.2 and 0.8 bar give 0.8 for stream 39.
                        If nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressurePass1))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressure))
                        ElseIf nmbr.StreamNumber = 7 Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).FeedPressure.ValueInUnits(f_PressureUnit)))
                        Else
                            Pressure(1) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)))
                        End If
                        'changed for Second column
                        ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " + Pressure(0).ToString + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + Pressure(1).ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Tds) _
                                      + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SeventhRowtxt + " : " & dgvCalculationResult.Rows(6).Cells("dgvROStream" & ViewIndex).Value)
                    Else
                        ' A marker without a positive stream number is read by role: feed or
                        ' interstage pump, then permeate, stage bypass, reject, and finally
                        ' turbine exhaust. Flags are tested in that order, so a marker with more
                        ' than one flag gets only the first matching tooltip.
                        If nmbr.Feed Or nmbr.InterstagePump Then
                            ' Only a pass-1 interstage-turbo marker that is not the
                            ' turbine-exhaust point, with ERD selected, can show something other
                            ' than the stage feed pressure. In manual mode an interstage pump
                            ' shows the booster discharge pressure. Every other case shows the
                            ' stage feed pressure.
                            If nmbr.PassNo = 1 And refImsForm.rbERD.Checked And nmbr.TurbineExaustPressure = False And nmbr.InterstageTurbo = True Then
                                If refImsForm.rbManual.Checked Then
                                    If nmbr.InterstagePump Then
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.ERDTurbo.BoosterDischarge.ValueInUnits(f_PressureUnit)))
                                    Else
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                    End If

                                Else
                                    erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                End If

                            Else
                                erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                            End If

                            ' The stage feed flow is multiplied by the number of tubes (vessels)
                            ' in that stage. For example, 10 m3/h with 6 vessels shows 60. TDS
                            ' comes from the stage feed, and the pressure line is
                            ' erdCondenserPressure as chosen above.
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + erdCondenserPressure.ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Feed.Tds) _
                                           + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SeventhRowtxt + " : " & dgvCalculationResult.Rows(6).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.Permeate Then
                            ' When a partial pass-1 split flow is set (tested in m3/h), stage 1 of
                            ' pass 1 shows its permeate flow minus the split flow divided by the
                            ' number of pass-1 trains. Division is done first, so 100 - 30 / 3
                            ' gives 90.
                            If m_Design.SplitPartialPass1Flow.Value(FlowUnits.flowm3_h) > 0 And nmbr.PassNo = 1 And nmbr.StageNo = 1 Then
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit) - m_Design.SplitPartialPass1Flow.ValueInUnits(f_FlowUnit) / m_Design.NoTrainsPass1
                            Else
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit)
                            End If

                            ' Permeate markers take pressure and TDS from their own stage's
                            ' permeate. Only the flow line depends on the split rule above.
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(PermPassFlow) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SeventhRowtxt + " : " & dgvCalculationResult.Rows(6).Cells("dgvROStream" & ViewIndex).Value)

                        ElseIf nmbr.StageToBypassFlow Then
                            ' The bypass marker shows m_Design.Stage2BypassFlow as its flow,
                            ' whatever stage it belongs to. Its pressure and TDS come from its
                            ' stage's permeate.
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Stage2BypassFlow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SeventhRowtxt + " : " & dgvCalculationResult.Rows(6).Cells("dgvROStream" & ViewIndex).Value)

                        ElseIf nmbr.Reject Then
                            ' A pass-1, stage-1 reject with the ERD condenser option reads stream
                            ' 11 from ROStreams instead of stage values. The repeated nmbr.Reject
                            ' test is always true inside this branch.
                            If nmbr.Reject And nmbr.PassNo = 1 And nmbr.StageNo = 1 And m_Design.DesignOptions.ERD = ErdCalculationTypes.ErdCondenser Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SeventhRowtxt + " : " & dgvCalculationResult.Rows(6).Cells("dgvROStream" & ViewIndex).Value)
                            ElseIf nmbr.PassNo = 1 And nmbr.StageNo = gMainForm.nudStagesPass1.Value Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SeventhRowtxt + " : " & dgvCalculationResult.Rows(6).Cells("dgvROStream" & ViewIndex).Value)
                            Else
                                ' Every other reject shows concentrate flow per vessel multiplied
                                ' by the vessel count, with that stage's reject pressure and
                                ' concentrate TDS.
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).RejectPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SeventhRowtxt + " : " & dgvCalculationResult.Rows(6).Cells("dgvROStream" & ViewIndex).Value)

                            End If
                        ElseIf nmbr.PassNo = 1 And nmbr.InterstageTurbo = True And nmbr.TurbineExaustPressure = True Then

                            ' The pass-1 turbine-exhaust marker shows the stage concentrate flow
                            ' (multiplied by vessels) and concentrate TDS, but takes its pressure
                            ' from ERDTurbo's exhaust pressure.
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SeventhRowtxt + " : " & dgvCalculationResult.Rows(6).Cells("dgvROStream" & ViewIndex).Value)
                        Else

                            ' A marker that matches none of the roles ends the whole tooltip loop.
                            ' Later markers in ControlId order get no tooltip, and ViewIndex stops
                            ' advancing.
                            Exit For
                        End If
                    End If
                ElseIf cntVar = 3 Then
                    ' With three ion names, each tooltip adds grid rows 3 to 5. That matches the
                    ' six fill calls made for this case, so row 6 is never read here.
                    If nmbr.StreamNumber > 0 Then
                        If nmbr.StreamNumber = 1 Then
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        Else
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        End If
                        Dim FeedpressurePass1 As New List(Of Single)
                        Dim FeedpressurePass2 As New List(Of Single)
                        For p As Integer = 1 To m_Design.Passes(0).StagesList.Count
                            FeedpressurePass1.Add(m_Design.Passes(0).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                        Next
                        ' The same throttling minimum is rebuilt for every numbered marker,
                        ' because these lists are local to the branch.
                        Dim PermeatePressurePass1 As Single = FeedpressurePass1.Min
                        If gPassCount.PassCount = 2 Then
                            For p As Integer = 1 To m_Design.Passes(1).StagesList.Count
                                FeedpressurePass2.Add(m_Design.Passes(1).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                            Next
                            PermeatePressure = FeedpressurePass2.Min

                        End If

                        ' The stream-specific pressure cases match the four-name branch: 39 and 35
                        ' under throttling, 7 from the pass-1 feed pressure, and otherwise the
                        ' stream's own pressure.
                        If nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressurePass1))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressure))
                        ElseIf nmbr.StreamNumber = 7 Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).FeedPressure.ValueInUnits(f_PressureUnit)))
                        Else
                            Pressure(1) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)))
                        End If
                        'changed for second column
                        ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " + Pressure(0).ToString + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + Pressure(1).ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Tds) _
                                      + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value)
                    Else
                        ' The feed and interstage-pump pressure choice repeats the four-name rule.
                        ' Only the number of grid lines in the tooltip is different.
                        If nmbr.Feed Or nmbr.InterstagePump Then
                            If nmbr.PassNo = 1 And refImsForm.rbERD.Checked And nmbr.TurbineExaustPressure = False And nmbr.InterstageTurbo = True Then
                                If refImsForm.rbManual.Checked Then
                                    If nmbr.InterstagePump Then
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.ERDTurbo.BoosterDischarge.ValueInUnits(f_PressureUnit)))
                                    Else
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                    End If

                                Else
                                    erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                End If

                            Else
                                erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                            End If

                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + erdCondenserPressure.ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Feed.Tds) _
                                           + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.Permeate Then
                            ' The split-flow subtraction applies only to stage 1 of pass 1. Other
                            ' permeate markers show their stage permeate flow unchanged.
                            If m_Design.SplitPartialPass1Flow.Value(FlowUnits.flowm3_h) > 0 And nmbr.PassNo = 1 And nmbr.StageNo = 1 Then
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit) - m_Design.SplitPartialPass1Flow.ValueInUnits(f_FlowUnit) / m_Design.NoTrainsPass1
                            Else
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit)
                            End If

                            ' The text follows the order flow, permeate pressure, permeate TDS,
                            ' then grid rows 3 to 5 for the current ViewIndex column.
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " + ShowInUniversalValueFormat(PermPassFlow) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.StageToBypassFlow Then
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Stage2BypassFlow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.Reject Then
                            ' Both reject cases that read stream 11 produce the same text. They
                            ' differ only in the conditions that select them.
                            If nmbr.Reject And nmbr.PassNo = 1 And nmbr.StageNo = 1 And m_Design.DesignOptions.ERD = ErdCalculationTypes.ErdCondenser Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value)
                            ElseIf nmbr.PassNo = 1 And nmbr.StageNo = gMainForm.nudStagesPass1.Value Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value)
                            Else
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).RejectPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value)
                            End If
                        ElseIf nmbr.PassNo = 1 And nmbr.InterstageTurbo = True And nmbr.TurbineExaustPressure = True Then

                            ' Unlike other concentrate markers, the turbine-exhaust tooltip takes
                            ' its pressure from the ERD turbo model.
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + SixthRowtxt + " : " & dgvCalculationResult.Rows(5).Cells("dgvROStream" & ViewIndex).Value)
                        Else

                            ' As in the four-name branch, an unmatched marker stops the loop
                            ' instead of skipping to the next marker.
                            Exit For
                        End If
                    End If
                ElseIf cntVar = 2 Then
                    ' With two ion names, each tooltip adds grid rows 3 and 4, matching the five
                    ' fill calls made earlier.
                    If nmbr.StreamNumber > 0 Then
                        If nmbr.StreamNumber = 1 Then
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        Else
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        End If
                        Dim FeedpressurePass1 As New List(Of Single)
                        Dim FeedpressurePass2 As New List(Of Single)
                        For p As Integer = 1 To m_Design.Passes(0).StagesList.Count
                            FeedpressurePass1.Add(m_Design.Passes(0).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                        Next
                        ' When pass 1 has more than one stage, the lowest stage permeate pressure
                        ' is the one shown for throttled stream 39. For example, stage pressures
                        ' 2.0, 1.5 and 1.7 give 1.5.
                        Dim PermeatePressurePass1 As Single = FeedpressurePass1.Min
                        If gPassCount.PassCount = 2 Then
                            For p As Integer = 1 To m_Design.Passes(1).StagesList.Count
                                FeedpressurePass2.Add(m_Design.Passes(1).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                            Next
                            PermeatePressure = FeedpressurePass2.Min

                        End If

                        ' Stream 35 reads Passes(1) only in the single-stage case. The multi-stage
                        ' case uses PermeatePressure, which is filled only when there are two
                        ' passes.
                        If nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressurePass1))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressure))
                        ElseIf nmbr.StreamNumber = 7 Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).FeedPressure.ValueInUnits(f_PressureUnit)))
                        Else
                            Pressure(1) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)))
                        End If
                        'changed for second column
                        ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " + Pressure(0).ToString + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + Pressure(1).ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Tds) _
                                      + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value)
                    Else
                        ' Feed and interstage-pump markers get their flow by multiplying
                        ' per-vessel stage feed flow by the vessel count, with the same pressure
                        ' rule as the other branches.
                        If nmbr.Feed Or nmbr.InterstagePump Then
                            If nmbr.PassNo = 1 And refImsForm.rbERD.Checked And nmbr.TurbineExaustPressure = False And nmbr.InterstageTurbo = True Then
                                If refImsForm.rbManual.Checked Then
                                    If nmbr.InterstagePump Then
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.ERDTurbo.BoosterDischarge.ValueInUnits(f_PressureUnit)))
                                    Else
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                    End If

                                Else
                                    erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                End If

                            Else
                                erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                            End If

                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + erdCondenserPressure.ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Feed.Tds) _
                                           + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.Permeate Then
                            ' The split-flow comparison uses the value in m3/h, while the
                            ' subtraction uses f_FlowUnit, so the displayed result is in the
                            ' chosen display unit.
                            If m_Design.SplitPartialPass1Flow.Value(FlowUnits.flowm3_h) > 0 And nmbr.PassNo = 1 And nmbr.StageNo = 1 Then
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit) - m_Design.SplitPartialPass1Flow.ValueInUnits(f_FlowUnit) / m_Design.NoTrainsPass1
                            Else
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit)
                            End If

                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " + ShowInUniversalValueFormat(PermPassFlow) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.StageToBypassFlow Then
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Stage2BypassFlow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.Reject Then
                            ' Reject handling matches the other branches, with grid rows 3 and 4
                            ' added to each tooltip.
                            If nmbr.Reject And nmbr.PassNo = 1 And nmbr.StageNo = 1 And m_Design.DesignOptions.ERD = ErdCalculationTypes.ErdCondenser Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value)
                            ElseIf nmbr.PassNo = 1 And nmbr.StageNo = gMainForm.nudStagesPass1.Value Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value)
                            Else
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).RejectPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value)
                            End If
                        ElseIf nmbr.PassNo = 1 And nmbr.InterstageTurbo = True And nmbr.TurbineExaustPressure = True Then

                            ' The turbine-exhaust tooltip combines stage concentrate values with
                            ' the ERD turbo exhaust pressure, and adds grid rows 3 and 4.
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value & ChrW(13) + ChrW(10) + FifthRowtxt + " : " & dgvCalculationResult.Rows(4).Cells("dgvROStream" & ViewIndex).Value)
                        Else

                            ' An unmatched marker ends the loop here too, leaving later markers
                            ' without tooltips.
                            Exit For
                        End If
                    End If
                ElseIf cntVar = 1 Then
                    ' With one ion name, each tooltip adds only grid row 3, which is filled by the
                    ' four calls made earlier.
                    If nmbr.StreamNumber > 0 Then
                        If nmbr.StreamNumber = 1 Then
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        Else
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        End If
                        Dim FeedpressurePass1 As New List(Of Single)
                        Dim FeedpressurePass2 As New List(Of Single)
                        For p As Integer = 1 To m_Design.Passes(0).StagesList.Count
                            FeedpressurePass1.Add(m_Design.Passes(0).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                        Next
                        ' PermeatePressurePass1 is used only for stream 39 under throttling with
                        ' two or more pass-1 stages. The minimum is still computed for every
                        ' numbered marker.
                        Dim PermeatePressurePass1 As Single = FeedpressurePass1.Min
                        If gPassCount.PassCount = 2 Then
                            For p As Integer = 1 To m_Design.Passes(1).StagesList.Count
                                FeedpressurePass2.Add(m_Design.Passes(1).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                            Next
                            PermeatePressure = FeedpressurePass2.Min

                        End If

                        ' The checks are made in order: stream 39 first, then 35, then 7. Any
                        ' other stream number shows the pressure stored on its ROStreams point.
                        If nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressurePass1))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressure))
                        ElseIf nmbr.StreamNumber = 7 Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).FeedPressure.ValueInUnits(f_PressureUnit)))
                        Else
                            Pressure(1) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)))
                        End If

                        'changed for second column
                        ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " + Pressure(0).ToString + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + Pressure(1).ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Tds) _
                                      + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value)
                    Else

                        ' Both Feed and InterstagePump lead into this branch. Inside it, only the
                        ' manual ERD case tells the two apart.
                        If nmbr.Feed Or nmbr.InterstagePump Then
                            If nmbr.PassNo = 1 And refImsForm.rbERD.Checked And nmbr.TurbineExaustPressure = False And nmbr.InterstageTurbo = True Then
                                If refImsForm.rbManual.Checked Then
                                    If nmbr.InterstagePump Then
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.ERDTurbo.BoosterDischarge.ValueInUnits(f_PressureUnit)))
                                    Else
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                    End If

                                Else
                                    erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                End If

                            Else
                                erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                            End If

                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + erdCondenserPressure.ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Feed.Tds) _
                                           + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.Permeate Then
                            ' Dividing by NoTrainsPass1 spreads the split flow over the trains
                            ' before it is subtracted from the single stage's permeate flow. For
                            ' example, 60 split across 2 trains removes 30.
                            If m_Design.SplitPartialPass1Flow.Value(FlowUnits.flowm3_h) > 0 And nmbr.PassNo = 1 And nmbr.StageNo = 1 Then
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit) - m_Design.SplitPartialPass1Flow.ValueInUnits(f_FlowUnit) / m_Design.NoTrainsPass1
                            Else
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit)
                            End If
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(PermPassFlow) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.StageToBypassFlow Then
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Stage2BypassFlow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value)
                        ElseIf nmbr.Reject Then
                            ' The ERD condenser test comes before the last-stage test. A
                            ' single-stage pass 1 without the condenser option still reaches
                            ' stream 11 through the last-stage test.
                            If nmbr.Reject And nmbr.PassNo = 1 And nmbr.StageNo = 1 And m_Design.DesignOptions.ERD = ErdCalculationTypes.ErdCondenser Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value)
                            ElseIf nmbr.PassNo = 1 And nmbr.StageNo = gMainForm.nudStagesPass1.Value Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value)
                            Else
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).RejectPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value)
                            End If
                        ElseIf nmbr.PassNo = 1 And nmbr.InterstageTurbo = True And nmbr.TurbineExaustPressure = True Then

                            ' The turbine-exhaust tooltip, like the others in this branch, ends
                            ' after grid row 3.
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds) + ChrW(13) + ChrW(10) + FourthRowtxt + " : " & dgvCalculationResult.Rows(3).Cells("dgvROStream" & ViewIndex).Value)
                        Else

                            ' Exiting here also skips the ViewIndex increment, so no later column
                            ' is matched to any marker.
                            Exit For
                        End If
                    End If
                Else

                    ' This branch covers no ion names at all and any name count that none of the
                    ' branches above match. The tooltip shows only flow, pressure and TDS, with no
                    ' grid rows.
                    If nmbr.StreamNumber > 0 Then
                        If nmbr.StreamNumber = 1 Then
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        Else
                            Pressure(0) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)))
                        End If
                        Dim FeedpressurePass1 As New List(Of Single)
                        Dim FeedpressurePass2 As New List(Of Single)
                        For p As Integer = 1 To m_Design.Passes(0).StagesList.Count
                            FeedpressurePass1.Add(m_Design.Passes(0).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                        Next
                        Dim PermeatePressurePass1 As Single = FeedpressurePass1.Min
                        If gPassCount.PassCount = 2 Then
                            For p As Integer = 1 To m_Design.Passes(1).StagesList.Count
                                FeedpressurePass2.Add(m_Design.Passes(1).StagesList(p - 1).PermeatePressure.ValueInUnits(f_PressureUnit))
                            Next
                            PermeatePressure = FeedpressurePass2.Min

                        End If

                        ' Throttling applies only to streams 39 and 35. Without throttling they
                        ' fall through to the stream-7 test and then to their own ROStreams
                        ' pressure.
                        If nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 39 And refImsForm.nudStagesPass1.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressurePass1))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value = 1 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(0).PermeatePressure.ValueInUnits(f_PressureUnit)))
                        ElseIf nmbr.StreamNumber = 35 And refImsForm.nudStagesPass2.Value >= 2 And m_Design.DesignOptions.PermeateThrottling = True Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(PermeatePressure))
                        ElseIf nmbr.StreamNumber = 7 Then
                            Pressure(1) = CSng(ShowInUniversalValueFormat(m_Design.Passes(0).FeedPressure.ValueInUnits(f_PressureUnit)))
                        Else
                            Pressure(1) = CSng(ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)))
                        End If
                        'changed for second column
                        ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " + Pressure(0).ToString + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + Pressure(1).ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(nmbr.StreamNumber), clsImsdPoint).Tds))
                    Else

                        ' The pressure rule here is the same as in every other branch. These
                        ' tooltips end after the TDS line, so ViewIndex still advances but no
                        ' column is read.
                        If nmbr.Feed Or nmbr.InterstagePump Then
                            If nmbr.PassNo = 1 And refImsForm.rbERD.Checked And nmbr.TurbineExaustPressure = False And nmbr.InterstageTurbo = True Then
                                If refImsForm.rbManual.Checked Then
                                    If nmbr.InterstagePump Then
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.ERDTurbo.BoosterDischarge.ValueInUnits(f_PressureUnit)))
                                    Else
                                        erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                    End If

                                Else
                                    erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                                End If

                            Else
                                erdCondenserPressure = CSng(ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedPressure.ValueInUnits(f_PressureUnit)))
                            End If

                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).FeedFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " + erdCondenserPressure.ToString + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Feed.Tds))
                        ElseIf nmbr.Permeate Then
                            ' The split-flow adjustment is the same here. The result is still
                            ' passed through ShowInUniversalValueFormat before it is displayed.
                            If m_Design.SplitPartialPass1Flow.Value(FlowUnits.flowm3_h) > 0 And nmbr.PassNo = 1 And nmbr.StageNo = 1 Then
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit) - m_Design.SplitPartialPass1Flow.ValueInUnits(f_FlowUnit) / m_Design.NoTrainsPass1
                            Else
                                PermPassFlow = m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeateFlow.ValueInUnits(f_FlowUnit)
                            End If
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(PermPassFlow) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds))
                        ElseIf nmbr.StageToBypassFlow Then
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Stage2BypassFlow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).PermeatePressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Permeate.Tds))
                        ElseIf nmbr.Reject Then
                            ' Reject tooltips in this branch end at the TDS line. Which source is
                            ' used (stream 11 or stage values) follows the same rules as the
                            ' branches above.
                            If nmbr.Reject And nmbr.PassNo = 1 And nmbr.StageNo = 1 And m_Design.DesignOptions.ERD = ErdCalculationTypes.ErdCondenser Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds))
                            ElseIf nmbr.PassNo = 1 And nmbr.StageNo = gMainForm.nudStagesPass1.Value Then
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Flow.ValueInUnits(f_FlowUnit)) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Pressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(CType(ROStreams(11), clsImsdPoint).Tds))
                            Else
                                ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).RejectPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds))
                            End If
                        ElseIf nmbr.PassNo = 1 And nmbr.InterstageTurbo = True And nmbr.TurbineExaustPressure = True Then

                            ' The turbine-exhaust marker shows concentrate flow multiplied by the
                            ' vessel count, the ERD exhaust pressure and concentrate TDS.
                            ToolTip1.SetToolTip(nmbr, "            " & nmbr.Text + ChrW(13) + ChrW(10) + FirstRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).ConcentrateFlow.ValueInUnits(f_FlowUnit) * m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).TubesList.Count) + ChrW(13) + ChrW(10) + SecondRowtxt + " : " & ShowInUniversalValueFormat(m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits(f_PressureUnit)) + ChrW(13) + ChrW(10) + ThirdRowtxt + " : " & ShowInUniversalValueFormat(m_Design.Passes(nmbr.PassNo - 1).StagesList(nmbr.StageNo - 1).Concentrate.Tds))
                        Else

                            ' An unmatched marker still ends the loop, even though no grid column
                            ' is read in this branch.
                            Exit For
                        End If
                    End If
                End If
                ' The column counter advances only after a shown marker has received its tooltip.
                ' This keeps the Nth shown marker tied to column dgvROStreamN.
                ViewIndex = ViewIndex + 1
            End If
        Next
        ' Only shown markers get the hover and leave handlers, which are the same markers that
        ' received tooltips and grid columns above.
        For Each nmbr As Number In lstnmbr
            If nmbr.showObject Then
                AddHandler nmbr.MouseHover, AddressOf dgvColumnSelectionHandler
                AddHandler nmbr.MouseLeave, AddressOf dgvColumnMouseLeaveHandler
            End If

        Next
        ' After sizing is settled, the panel is anchored to the bottom, left and right, which
        ' replaces the top anchoring set earlier.
        Panel1.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ' TwoPassTitles and OnePassTitles must run before their title property is read, because
        ' the title label copies that property right after the call.
        If gPassCount.PassCount = 2 Then
            refImsForm.TwoPassTitles()
            lblFlowDiagramTitle.Text = refImsForm.TwoPassTitle
        Else
            refImsForm.OnePassTitles()
            lblFlowDiagramTitle.Text = refImsForm.Title
        End If

        ' The clipboard button caption is translated through gLanguage and starts with a single
        ' space.
        btnFlDgClipboard.Text = " " & gLanguage.GetValue(LangSelected, "Clipboard")

    End Sub
End Class
