' Sets up the element-selection form when it loads and fills its grids. It first picks the
' feed-pressure unit from the main form's flow unit. At program level 5 it only builds the level-5
' list and a fixed layout, then returns. Otherwise it sizes the form for hybrid or single-membrane
' mode, filters the element library by level, and builds lstSelMem from water type, permeate flow,
' temperature and, outside pass 2, TDS. It then chooses the helper that fills dgv and which
' buttons show, selects the current element, and for hybrid stages rebuilds dgvSel and the hidden
' per-row counts from txtMembraneValue.ElementsList.
Imports ImsdDatabase
Imports ImsdDatabase.clsElements
Partial Public Class frmElementSelection
    Inherits frmBaseForms

    ''' <summary>
    ''' tmpFPUnit must be set before column 10's header is written. Both the level-5 path and the
    ''' normal path rely on that header.
    ''' </summary>
    Private Sub frmElementSelection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ref: 147
        If gMainForm.cmbPermeateFlow.Text = "gpm" Or gMainForm.cmbPermeateFlow.Text = "gpd" Or gMainForm.cmbPermeateFlow.Text = "mgd" Or gMainForm.cmbPermeateFlow.Text = "migd" Then
            tmpFPUnit = "psi"
        Else
            tmpFPUnit = "bar"
        End If

        dgv.Columns(10).HeaderText = "Feed pressure (" & tmpFPUnit & ")"


        ' Level 5 skips filtering, the hybrid setup, the element queries and the selection
        ' restore. After the level-5 list it keeps only the narrow layout with the extra buttons
        ' hidden.
        If gLevel = 5 Then

            ElementListLevel5()

            'disable additional buttons
            btnReset.Visible = False
            btnSelectAll.Visible = False
            btnWaterAll.Visible = False

            Me.Size = New Size(807, 476)
            btnEleOK.Location = New Point(641, 443)
            btnEleCancel.Location = New Point(706, 443)
            Me.BackgroundImage = My.Resources.element_selection_BG_R1
            Me.BackgroundImageLayout = ImageLayout.None
            lblHMEM.Visible = False

            Exit Sub
        End If

        ' isHybrid is read once here and then drives the later branches: which list helper runs,
        ' how dgvSel is rebuilt, and which columns and labels show.
        isHybrid = txtMembraneValue.IsHybrid

        If isHybrid Then
            'Background screen for hybrid system
            If txtMembraneValue.PassNo = 1 And txtMembraneValue.StageNo = 1 Then
                ' Only pass 1, stage 1 gets the wide hybrid layout.
                Me.Size = New Size(980, 478)

                'if selected list count is 0 then move from availableto selected list button is disable
                If dgvSel.RowCount = 0 Then
                    ' This reflects dgvSel as it stands before the rebuild further down. The check
                    ' is repeated after dgvSel is refilled.
                    cmdMoveAvl.Enabled = False
                Else
                    cmdMoveAvl.Enabled = True
                End If
            Else
                ' Other hybrid stages take the narrow size here. The lines after this If then
                ' overwrite the background and the OK/Cancel positions with hybrid values, so only
                ' this size survives.
                Me.Size = New Size(807, 476)
                btnEleOK.Location = New Point(641, 443)
                btnEleCancel.Location = New Point(706, 443)
                Me.BackgroundImage = My.Resources.element_selection_BG_R1
                Me.BackgroundImageLayout = ImageLayout.None
            End If

            ' Every hybrid stage gets the hidden count column. Adding it only when it is absent
            ' keeps the name "colCount" unique, so the Cells("colCount") lookups below find one
            ' column. The narrowest width and Visible False keep it as data only.
            If dgv.Columns.Contains("colCount") = False Then
                ' Columns.Add returns the index of the new column, which is used to set its width
                ' and visibility.
                Dim r As Integer
                r = dgv.Columns.Add("colCount", "Cnt")
                dgv.Columns(r).Width = dgv.Columns(r).MinimumWidth
                dgv.Columns(r).Visible = False
            End If

            ' A hybrid stage allows up to 8 selected membranes of at most 3 types. The 8 matches
            ' the count cap used when colCount is incremented and the denominator shown in the
            ' selected-count label.
            MaxMembranesAllowed = 8
            AllowedMem = 3
            dgv.Columns(1).Visible = False
            pnlMembraneNotInProduction.Visible = False

            Me.BackgroundImage = My.Resources.element_selection_hybridBG
            Me.BackgroundImageLayout = ImageLayout.None
            btnEleOK.Location = New Point(809, 432)
            btnEleCancel.Location = New Point(873, 432)
        Else
            Me.Size = New Size(807, 476)
            ' Single-membrane mode allows exactly one membrane and shows column 1, which hybrid
            ' mode hides.
            MaxMembranesAllowed = 1
            AllowedMem = 1
            dgv.Columns(1).Visible = True
            Me.BackgroundImage = My.Resources.element_selection_BG_R1
            Me.BackgroundImageLayout = ImageLayout.None
            btnEleOK.Location = New Point(641, 443)
            btnEleCancel.Location = New Point(706, 443)
        End If

        'Alignment of System file in horizontally
        Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width / 2) - (Me.Width / 2))

        ' Level 1 uses its own filter that takes no language or gGTMembranesNumber. Every other
        ' level filters on all three values. The filter runs before the list and query calls
        ' below.
        If gLevel <> 1 Then
            ImsdData.FilterElementsOnLanguagAndProgramLevel(gLevel, gLangNumber, gGTMembranesNumber)
        Else
            ImsdData.FilterElementsforLevelOne()
        End If

        GenerateListAllMembranes()

        Dim elementselected As clsElements

        ' Pass 2 leaves TDS untouched because its query takes no TDS argument. Both branches
        ' refresh wtype and PermeateFlow.
        If txtMembraneValue.PassNo = 2 Then
            wtype = txtMembraneValue.WaterType
            PermeateFlow = txtMembraneValue.PermeateFlowGPM
        Else
            wtype = txtMembraneValue.WaterType
            TDS = txtMembraneValue.Tds
            PermeateFlow = txtMembraneValue.PermeateFlowGPM
        End If

        ' DirectCast requires the textbox to sit on a frmImsFinal. A different form type raises
        ' InvalidCastException, and no form leaves MDIP Nothing when Temperature is read. deltaT
        ' holds the feed temperature in Celsius, not a difference.
        Dim MDIP As frmImsFinal = DirectCast(txtMembraneValue.FindForm, frmImsFinal)
        Dim deltaT As Single
        deltaT = MDIP.m_Inputs.Temperature.Celsius

        Dim i As Integer
        Dim lib_elemselected As clsElements

        ' Add excluding for SanRO Only and SanRO All
        If gSanROExcluding Then
            If txtMembraneValue.PassNo = 2 Then

                ' Sort keys in order are cus_identifier, then whether Family is 8 (False sorts
                ' before True, so other families come first), then diam, Ename and nprod.
                lstSelMem = ImsdData.ElementList.ElementDataByWaterTypeFlowPass2(wtype, PermeateFlow, deltaT, False) _
                    .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                    .ThenBy(Function(x) x.diam) _
                    .ThenBy(Function(x) x.Ename) _
                    .ThenBy(Function(x) x.nprod).ToList

                ' An empty first result triggers the second query with the last argument True. A
                ' non-empty first result is kept as it is.
                If lstSelMem.Count = 0 Then
                    lstSelMem = ImsdData.ElementList.ElementDataByWaterTypeFlowPass2(wtype, PermeateFlow, deltaT, True) _
                        .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                        .ThenBy(Function(x) x.diam) _
                        .ThenBy(Function(x) x.Ename) _
                        .ThenBy(Function(x) x.nprod).ToList
                End If
            Else
                lstSelMem = ImsdData.ElementList.ElementDataByTdsWaterTypeFlow(TDS, wtype, PermeateFlow, deltaT, False) _
                    .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                    .ThenBy(Function(x) x.diam) _
                    .ThenBy(Function(x) x.Ename) _
                    .ThenBy(Function(x) x.nprod).ToList

                If lstSelMem.Count = 0 Then
                    lstSelMem = ImsdData.ElementList.ElementDataByTdsWaterTypeFlow(TDS, wtype, PermeateFlow, deltaT, True) _
                        .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                        .ThenBy(Function(x) x.diam) _
                        .ThenBy(Function(x) x.Ename) _
                        .ThenBy(Function(x) x.nprod).ToList
                End If
            End If

            ' The loop walks backwards so RemoveAt never shifts an item that has not been checked
            ' yet. For families [3, 8, 8], i=2 and i=1 are removed and i=0 is kept. A forward loop
            ' would skip the item right after each removal.
            For i = lstSelMem.Count - 1 To 0 Step -1
                If lstSelMem(i).Family = 8 Then
                    lstSelMem.RemoveAt(i)
                End If
            Next
            '_SanRO
        ElseIf gSanROOnly Then
            If txtMembraneValue.PassNo = 2 Then

                lstSelMem = ImsdData.ElementList.ElementDataByWaterTypeFlowPass2(wtype, PermeateFlow, deltaT, False) _
                    .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                    .ThenBy(Function(x) x.diam) _
                    .ThenBy(Function(x) x.Ename) _
                    .ThenBy(Function(x) x.nprod).ToList

                If lstSelMem.Count = 0 Then
                    lstSelMem = ImsdData.ElementList.ElementDataByWaterTypeFlowPass2(wtype, PermeateFlow, deltaT, True) _
                        .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                        .ThenBy(Function(x) x.diam) _
                        .ThenBy(Function(x) x.Ename) _
                        .ThenBy(Function(x) x.nprod).ToList
                End If
            Else
                lstSelMem = ImsdData.ElementList.ElementDataByTdsWaterTypeFlow(TDS, wtype, PermeateFlow, deltaT, False) _
                    .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                    .ThenBy(Function(x) x.diam) _
                    .ThenBy(Function(x) x.Ename) _
                    .ThenBy(Function(x) x.nprod).ToList

                If lstSelMem.Count = 0 Then
                    lstSelMem = ImsdData.ElementList.ElementDataByTdsWaterTypeFlow(TDS, wtype, PermeateFlow, deltaT, True) _
                        .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                        .ThenBy(Function(x) x.diam) _
                        .ThenBy(Function(x) x.Ename) _
                        .ThenBy(Function(x) x.nprod).ToList
                End If
            End If

            ' Here the test is inverted: the empty Then branch keeps family 8, and every other
            ' family is removed, again walking backwards.
            For i = lstSelMem.Count - 1 To 0 Step -1
                If lstSelMem(i).Family = 8 Then
                Else
                    lstSelMem.RemoveAt(i)
                End If
            Next

            '_SanROALL
        ElseIf gSanROAll Then
            ' gSanROAll runs the same queries as the other branches but removes nothing
            ' afterwards.
            If txtMembraneValue.PassNo = 2 Then

                lstSelMem = ImsdData.ElementList.ElementDataByWaterTypeFlowPass2(wtype, PermeateFlow, deltaT, False) _
                    .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                    .ThenBy(Function(x) x.diam) _
                    .ThenBy(Function(x) x.Ename) _
                    .ThenBy(Function(x) x.nprod).ToList

                If lstSelMem.Count = 0 Then
                    lstSelMem = ImsdData.ElementList.ElementDataByWaterTypeFlowPass2(wtype, PermeateFlow, deltaT, True) _
                    .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                    .ThenBy(Function(x) x.diam) _
                    .ThenBy(Function(x) x.Ename) _
                    .ThenBy(Function(x) x.nprod).ToList
                End If
            Else
                lstSelMem = ImsdData.ElementList.ElementDataByTdsWaterTypeFlow(TDS, wtype, PermeateFlow, deltaT, False) _
                    .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                    .ThenBy(Function(x) x.diam) _
                    .ThenBy(Function(x) x.Ename) _
                    .ThenBy(Function(x) x.nprod).ToList

                If lstSelMem.Count = 0 Then
                    lstSelMem = ImsdData.ElementList.ElementDataByTdsWaterTypeFlow(TDS, wtype, PermeateFlow, deltaT, True) _
                        .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                        .ThenBy(Function(x) x.diam) _
                        .ThenBy(Function(x) x.Ename) _
                        .ThenBy(Function(x) x.nprod).ToList
                End If
            End If
        Else
            'ref: 146
            If txtMembraneValue.PassNo = 2 Then

                lstSelMem = ImsdData.ElementList.ElementDataByWaterTypeFlowPass2(wtype, PermeateFlow, deltaT, False) _
                .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                .ThenBy(Function(x) x.diam) _
                .ThenBy(Function(x) x.Ename) _
                .ThenBy(Function(x) x.nprod).ToList

                If lstSelMem.Count = 0 Then
                    lstSelMem = ImsdData.ElementList.ElementDataByWaterTypeFlowPass2(wtype, PermeateFlow, deltaT, True) _
                        .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                        .ThenBy(Function(x) x.diam) _
                        .ThenBy(Function(x) x.Ename) _
                        .ThenBy(Function(x) x.nprod).ToList
                End If
            Else
                lstSelMem = ImsdData.ElementList.ElementDataByTdsWaterTypeFlow(TDS, wtype, PermeateFlow, deltaT, False) _
                   .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                   .ThenBy(Function(x) x.diam) _
                   .ThenBy(Function(x) x.Ename) _
                   .ThenBy(Function(x) x.nprod).ToList

                If lstSelMem.Count = 0 Then
                    lstSelMem = ImsdData.ElementList.ElementDataByTdsWaterTypeFlow(TDS, wtype, PermeateFlow, deltaT, True) _
                       .OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8) _
                       .ThenBy(Function(x) x.diam) _
                       .ThenBy(Function(x) x.Ename) _
                       .ThenBy(Function(x) x.nprod).ToList
                End If
            End If
        End If

        ' Runs for every flag combination, after lstSelMem has been built and pruned.
        AdditionalFilterForCPA6_SWC6()

        ' Hybrid stages and element names ending in "S" always show the full list and hide the
        ' Reset, water-type and Select-All buttons. All other cases choose among the full,
        ' water-type and design-filtered views.
        If isHybrid Then
            ShowAllElementList()

            btnReset.Visible = False
            btnWaterAll.Visible = False
            btnSelectAll.Visible = False
        ElseIf txtMembraneValue.ElementName.EndsWith("S") Then
            ShowAllElementList()

            btnReset.Visible = False
            btnWaterAll.Visible = False
            btnSelectAll.Visible = False
        Else
            btnReset.Visible = True
            ' Without water-type showing, pass 2 always uses the water-type view. Other passes
            ' fall back to the full list when lstSelMem is empty, and otherwise follow
            ' gElementListShowAll. The button for the view now shown is the one that is disabled.
            If gAllowShowingElementsWaterType = False Then
                btnWaterAll.Visible = False
                btnSelectAll.Visible = True

                If txtMembraneValue.PassNo = 2 Then
                    btnReset.Enabled = True
                    btnWaterAll.Enabled = False
                    btnSelectAll.Enabled = True
                    ForAllWaterType()
                Else
                    If lstSelMem.Count = 0 Then
                        btnReset.Enabled = False
                        btnSelectAll.Enabled = False
                        btnWaterAll.Enabled = True
                        ShowAllElementList()
                    Else
                        If gElementListShowAll Then
                            btnReset.Enabled = True
                            btnSelectAll.Enabled = False
                            btnWaterAll.Enabled = True
                            ShowAllElementList()
                        Else
                            btnReset.Enabled = False
                            btnSelectAll.Enabled = True
                            btnWaterAll.Enabled = True
                            FilteredMembranesAsPerDesign()
                        End If
                    End If
                End If
            Else
                ' The checks run in priority order: gElementListShowAll, then an empty lstSelMem,
                ' then gElementListWaterType. For example, ShowAll False with an empty list and
                ' WaterType True still shows the full list.
                btnSelectAll.Visible = True

                If gElementListShowAll Then
                    btnReset.Enabled = True
                    btnSelectAll.Enabled = False
                    btnWaterAll.Enabled = True
                    ShowAllElementList()
                ElseIf lstSelMem.Count = 0 Then
                    btnReset.Enabled = False
                    btnSelectAll.Enabled = False
                    btnWaterAll.Enabled = True
                    ShowAllElementList()
                ElseIf gElementListWaterType Then
                    btnReset.Enabled = True
                    btnWaterAll.Enabled = False
                    btnSelectAll.Enabled = True
                    ForAllWaterType()
                Else
                    btnReset.Enabled = False
                    btnSelectAll.Enabled = True
                    btnWaterAll.Enabled = True
                    FilteredMembranesAsPerDesign()
                End If
            End If
        End If

        ' Restores the selection to the first dgv row whose Tag element has the same Ename as the
        ' first stored element. Each row's Tag must hold a clsElements. If no row matches, nothing
        ' is selected. If no element is stored, row 0 is selected when the grid has rows.
        If txtMembraneValue.ElementsList.Count > 0 Then
            For i = 0 To dgv.Rows.Count - 1
                elementselected = dgv.Rows(i).Tag
                If txtMembraneValue.ElementsList.First.Ename = elementselected.Ename Then
                    Dim row As Integer
                    row = i
                    dgv.ClearSelection()
                    dgv.CurrentCell = dgv.Rows(row).Cells(0)
                    dgv.Rows(row).Selected = True

                    CurrentlyNotProductionMembrane(row) 'ref 79
                    ' Lets pending window messages from the selection change run before the loop
                    ' exits.
                    Application.DoEvents()

                    Exit For
                End If
            Next
        Else
            If dgv.Rows.Count > 0 Then dgv.Rows(0).Selected = True
        End If

        If isHybrid Then
            ' btmpFlag becomes True as soon as any stored element's id differs from element 0, and
            ' the loop then stops. For ids [5, 5, 7] it is set at j=2. One element, or all ids
            ' equal, gives False. An empty list never enters the loop, so btmpFlag keeps its
            ' earlier value.
            dgvSel.Rows.Clear()
            For j As Integer = 0 To txtMembraneValue.ElementsList.Count - 1
                If j > 0 Then
                    If txtMembraneValue.ElementsList(0).id = txtMembraneValue.ElementsList(j).id Then
                        btmpFlag = False
                    Else
                        btmpFlag = True
                        Exit For
                    End If
                Else
                    btmpFlag = False
                End If
            Next

            Dim currentIndex As Integer = 0
            ' Mixed types: each stored element is added to dgvSel and raises the count on its
            ' matching dgv row. A row with no count gets 1 and the scan goes on. A count below 8
            ' is incremented and the scan stops. At 8 nothing changes and the scan continues.
            If btmpFlag Then
                For Each lib_elemselected In txtMembraneValue.ElementsList
                    AddMembraneInSelectedList(lib_elemselected)
                    For i = 0 To dgv.Rows.Count - 1
                        elementselected = dgv.Rows(i).Tag
                        If lib_elemselected.Ename = elementselected.Ename Then
                            If dgv.Rows(i).Cells("colCount").Value Is Nothing Then
                                dgv.Rows(i).Cells("colCount").Value = 1
                            Else
                                If dgv.Rows(i).Cells("colCount").Value < 8 Then
                                    dgv.Rows(i).Cells("colCount").Value = Val(dgv.Rows(i).Cells("colCount").Value.ToString) + 1
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                Next
            Else
                ' Single type: each element is added through the per-vessel helper, and
                ' currentIndex ends on the dgv row of the last element matched (0 if none
                ' matched).
                For Each lib_elemselected In txtMembraneValue.ElementsList
                    AddMembraneInSelectedListDependOnElementPerVessels(lib_elemselected)
                    For i = 0 To dgv.Rows.Count - 1
                        elementselected = dgv.Rows(i).Tag
                        If lib_elemselected.Ename = elementselected.Ename Then
                            currentIndex = i
                            Exit For
                        End If
                    Next
                Next

                ' ElementsList is rebuilt from the Tags in dgvSel, so afterwards it mirrors the
                ' selected grid. Each dgvSel row adds one to currentIndex's count; three rows
                ' starting from an empty cell leave a count of 3.
                txtMembraneValue.ElementsList.Clear()

                For i = 0 To dgvSel.Rows.Count - 1
                    Dim elem As clsElements
                    elem = dgvSel.Rows(i).Tag
                    txtMembraneValue.ElementsList.Add(elem)

                    If dgv.Rows(currentIndex).Cells("colCount").Value Is Nothing Then
                        dgv.Rows(currentIndex).Cells("colCount").Value = 1
                    Else
                        dgv.Rows(currentIndex).Cells("colCount").Value = Val(dgv.Rows(currentIndex).Cells("colCount").Value.ToString) + 1
                    End If
                Next
            End If

            ' An empty text stays empty. Any other text is replaced by the translated hybrid
            ' label.
            If txtMembraneValue.Text = "" Then
            Else
                txtMembraneValue.Text = gLanguage.GetValue(LangSelected, "<Hybrid>")
            End If

            ' The selected-count message is written only when dgvSel is empty, which shows as 0
            ' out of MaxMembranesAllowed, that is 0/8.
            If dgvSel.RowCount = 0 Then
                cmdMoveAvl.Enabled = False
                Me.lblSelectedMembranesMessage.Text = gLanguage.GetValue(LangSelected, "Membranes selected") & vbCrLf & "(" & Me.dgvSel.RowCount & "/" & MaxMembranesAllowed & ")"
            Else
                cmdMoveAvl.Enabled = True
            End If

            ' In hybrid mode OK and Clear All depend on dgvSel having rows. Single-membrane mode
            ' always enables them.
            If dgvSel.RowCount > 0 Then
                btnEleOK.Enabled = True
                btnClearAll.Visible = True
            Else
                btnEleOK.Enabled = False
                btnClearAll.Visible = False
            End If
        Else

            btnEleOK.Enabled = True
            btnClearAll.Visible = True
        End If

        ' Hybrid mode shows the three-type limit and hides columns 10 and 11, the feed-pressure
        ' column and its neighbour. cmdMoveToSel is enabled whether or not dgvSel has rows.
        If isHybrid Then
            lblHMEM.Visible = True
            lblHMEM.Text = "(" & gLanguage.GetValue(LangSelected, "You can select Maximum 3 type of Membranes.") & ")"

            If dgvSel.Rows.Count = 0 Then
                cmdMoveAvl.Enabled = False
                cmdMoveToSel.Enabled = True
            Else
                cmdMoveAvl.Enabled = True
                cmdMoveToSel.Enabled = True
            End If
            dgv.Columns(10).Visible = False
            dgv.Columns(11).Visible = False
        Else
            lblHMEM.Visible = False
            dgv.Columns(10).Visible = True
            dgv.Columns(11).Visible = True

        End If
        ' SetLanguage runs after all visibility and text settings above are in place.
        SetLanguage()

        ' Fonts are applied cell by cell to the rows that exist now. Rows added to dgv after this
        ' point do not pass through this loop.
        dgv.Columns(10).HeaderCell.Style.Font = New Font("Verdana", 7, FontStyle.Bold)
        dgv.Columns(11).HeaderCell.Style.Font = New Font("Verdana", 7, FontStyle.Bold)

        For k As Integer = 0 To dgv.RowCount - 1
            dgv.Rows(k).Cells(10).Style.Font = New Font("Verdana", 7, FontStyle.Bold)
            dgv.Rows(k).Cells(11).Style.Font = New Font("Verdana", 7, FontStyle.Bold)
        Next
    End Sub

End Class
