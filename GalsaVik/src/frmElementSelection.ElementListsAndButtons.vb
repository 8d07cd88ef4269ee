' Builds the membrane element picker's lists and drives its buttons and grid. A full list is taken
' from ImsdData.ElementList according to the SanRO flags, pruned by level, pass and TDS, and then
' written into dgv with size, rejection and tier markers. The view buttons switch between the full
' list, the water-type list and the design-filtered list, keeping gElementListShowAll and
' gElementListWaterType in step and setting the production-status panel from row 0's selection
' colour. A choice ends in txtMembraneValue.ElementsList, either taken from dgvSel in hybrid mode
' or from the selected dgv row. Ticking column 1 runs a full clsEngine calculation for that
' element and writes feed pressure and permeate TDS back into the row.
#Region "Imports"

Imports System.Data.SqlClient
Imports System.ComponentModel
Imports ImsdObjects

Imports ImsdDatabase

#End Region

Partial Public Class frmElementSelection
    Inherits frmBaseForms

#Region "Methods - Public"

 
    ''' <summary>
    ''' The SanRO flags are tested in order and the first True one wins, so excluding beats only,
    ''' and only beats all. Each branch replaces lstAllMem with a new list sorted by cus_identifier,
    ''' then by diameter, name and nominal product.
    ''' </summary>
    Public Sub GenerateListAllMembranes()

        If gSanROExcluding = True Then

            ' The same family number 8 goes to the excluding query here and to the family query in
            ' the next branch, so these two lists hold opposite sets.
            lstAllMem = ImsdData.ElementList.ElementListExceptSanRO(8).OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.diam).ThenBy(Function(x) x.Ename).ThenBy(Function(x) x.nprod).ToList

        ElseIf gSanROOnly = True Then

            lstAllMem = ImsdData.ElementList.ElementDataByFamilyNumber(8).OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.diam).ThenBy(Function(x) x.Ename).ThenBy(Function(x) x.nprod).ToList

        ElseIf gSanROAll = True Then

            ' The Boolean key sorts False before True, so within each cus_identifier the family 8
            ' elements come after all the others.
            lstAllMem = ImsdData.ElementList.Records.OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8).ThenBy(Function(x) x.diam).ThenBy(Function(x) x.Ename).ThenBy(Function(x) x.nprod).ToList

        Else

            ' With no SanRO flag set, elements are grouped by their numeric family value.
            lstAllMem = ImsdData.ElementList.Records.OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family).ThenBy(Function(x) x.diam).ThenBy(Function(x) x.Ename).ThenBy(Function(x) x.nprod).ToList

        End If

        ' The pruning runs after every rebuild, so each caller that regenerates the list gets the
        ' same filter.
        AdditionalFilterForCPA6_SWC6() '----Additional filter...
    End Sub

    ''' <summary>
    ''' ----Additional filter for CPA6 and SWC6 elements...
    ''' </summary>
    Public Sub AdditionalFilterForCPA6_SWC6()
        ' Only levels above 2 are pruned. Worked example at level 3: pass 1 with TDS 20000 removes
        ' CPA6 codes and keeps SWC6, while TDS 10000 removes SWC6. On pass 2, SWC6 is removed
        ' whatever the TDS.
        If gLevel > 2 Then
            If txtMembraneValue.PassNo = 2 Then
                ' The loop runs backwards so that RemoveAt does not shift items that have not been
                ' visited yet. Contains is a case-sensitive substring match anywhere in the code.
                For i As Integer = lstAllMem.Count - 1 To 0 Step -1
                    If lstAllMem(i).code.Contains("SWC6") Then
                        lstAllMem.RemoveAt(i)
                    End If
                Next
            Else
                ' A TDS of exactly 15000 goes to the else branch, so CPA6 elements are removed.
                If TDS < 15000 Then
                    For i As Integer = lstAllMem.Count - 1 To 0 Step -1
                        If lstAllMem(i).code.Contains("SWC6") Then
                            lstAllMem.RemoveAt(i)
                        End If
                    Next
                Else
                    For i As Integer = lstAllMem.Count - 1 To 0 Step -1
                        If lstAllMem(i).code.Contains("CPA6") Then
                            lstAllMem.RemoveAt(i)
                        End If
                    Next
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' In hybrid mode this moves the pick into dgvSel and keeps OK and Clear All in step with its
    ''' row count. Otherwise it commits one element and closes the form at once.
    ''' </summary>
    Public Sub ElementSelectionFromDataGridView()

        Dim oElem As clsElements

        If isHybrid = True Then

            MoveToSelected()

            If dgvSel.RowCount > 0 Then
                btnEleOK.Enabled = True
                Me.btnClearAll.Visible = True
            Else
                btnEleOK.Enabled = False
                Me.btnClearAll.Visible = False
            End If
        Else

            ' DialogResult is set before Close so that the caller reads OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK

            ' At least one row must be selected. The row Tag holds the clsElements that
            ' ShowAllElementList stored there.
            oElem = dgv.SelectedRows(0).Tag
            txtMembraneValue.ElementsList.Clear()
            txtMembraneValue.ElementsList.Add(oElem)
            txtMembraneValue.Text = oElem.Ename
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Rebuilds lstAllMem first, then clears and refills dgv with one row per element that has a
    ''' water type.
    ''' </summary>
    Public Sub ShowAllElementList()

        'Show all element list
        GenerateListAllMembranes()

        dgv.Rows.Clear()
        Dim r As DataGridViewRow
        Dim sgFamily As String
        Dim fType As Single
        Dim ndxRow As Integer
        Dim stage As String = ""
        Dim level As String = ""
        Dim sgElementSize As Single

        Dim Style1 As DataGridViewAdvancedBorderStyle = New DataGridViewAdvancedBorderStyle
        Dim Style2 As DataGridViewAdvancedBorderStyle = New DataGridViewAdvancedBorderStyle

        For Each eleColl As clsElements In lstAllMem
            ' Elements with an empty water_type_app get no row, so dgv can hold fewer rows than
            ' lstAllMem.
            If eleColl.water_type_app = "" Then
                Continue For
            Else
                ndxRow = dgv.Rows.Add '---Add Rows...
                ' Writing False into the tick column raises CellValueChanged, but that handler
                ' exits on False, so no calculation starts while the grid loads.
                dgv.Rows(ndxRow).Cells(1).Value = False
                sgFamily = eleColl.Ename
                dgv.Rows(ndxRow).Cells("colModel").Value = sgFamily
                dgv.Rows(ndxRow).Cells("colNomProd").Value = Val(eleColl.nprod.ToString).ToString("#0")

                ' A 2.5 diameter is kept as is; any other is rounded to a whole number, e.g. 7.9
                ' gives "8" and then 8.
                If eleColl.diam = 2.5 Then
                    fType = eleColl.diam
                Else
                    fType = (Val(eleColl.diam.ToString).ToString("#0"))
                End If

                ' Rejection is rounded to two decimals and parsed back into a Single, which drops
                ' trailing zeros: 99.70 becomes 99.7, whose text is 4 characters long, while 99.75
                ' stays at 5.
                Dim fType1 As Single = eleColl.nrej.ToString("#0.00")

                ' At levels 3 and 4, a text longer than 4 characters loses its last digit and is
                ' shown with two decimals: 99.75 gives "99.7" and then "99.70", and 99.7 shows
                ' "99.70". At other levels, 99.75 shows "99.75" and 99.7 shows "99.7".
                If gLevel = 3 Or gLevel = 4 Then
                    If fType1.ToString.Length > 4 Then
                        Dim fType21 As Single = fType1.ToString.Substring(0, fType1.ToString.Length - 1)
                        dgv.Rows(ndxRow).Cells("colRejection").Value = fType21.ToString("#0.00")
                    Else
                        dgv.Rows(ndxRow).Cells("colRejection").Value = fType1.ToString("#0.00")
                    End If
                Else
                    If fType1.ToString.Length > 4 Then
                        dgv.Rows(ndxRow).Cells("colRejection").Value = fType1.ToString("#0.00")
                    Else
                        dgv.Rows(ndxRow).Cells("colRejection").Value = fType1.ToString("#0.0")
                    End If
                End If

                dgv.Rows(ndxRow).Cells("colElementType").Value = eleColl.description

                ' Size text: a 2.5 diameter keeps one decimal ("2.5 X 40"), a 40.9 length keeps
                ' one decimal ("8 X 40.9"), and all other sizes are whole numbers ("8 X 40").
                If eleColl.diam = 2.5 Then
                    dgv.Rows(ndxRow).Cells("colSize").Value = (Val(eleColl.diam.ToString).ToString("#0.0")) & " X " & (Val(eleColl.length.ToString).ToString("#0"))
                ElseIf eleColl.length = 40.9 Then
                    dgv.Rows(ndxRow).Cells("colSize").Value = (Val(eleColl.diam.ToString).ToString("#0")) & " X " & (Val(eleColl.length.ToString).ToString("#0.0"))
                Else
                    dgv.Rows(ndxRow).Cells("colSize").Value = (Val(eleColl.diam.ToString).ToString("#0")) & " X " & (Val(eleColl.length.ToString).ToString("#0"))
                    sgElementSize = (Val(eleColl.diam.ToString).ToString("#0"))
                End If

                dgv.Rows(ndxRow).Cells("colSqFt").Value = eleColl.area
                dgv.Rows(ndxRow).Cells("colSpacerThickness").Value = eleColl.mil
                dgv.Rows(ndxRow).Cells("colTestPressure").Value = eleColl.fpres
                ' The Tag carries the element object that the OK handler, the grid pick and the
                ' tick calculation read back.
                dgv.Rows(ndxRow).Tag = eleColl

                ' Elements with an id above 100000, or a name ending in "S", get the "*" marker, a
                ' DarkGreen selection colour and the custom tooltip. Continue For then skips the
                ' tier letter, so column 0 stays blank for them.
                If eleColl.id > 100000 Or eleColl.Ename.EndsWith("S") Then
                    dgv.Rows(ndxRow).Cells("colNotSel").Value = ("*")
                    CurrentlyNotProductionMembrane(ndxRow)
                    dgv.Rows(ndxRow).DefaultCellStyle.SelectionBackColor = Color.DarkGreen
                    dgv.Rows(ndxRow).Cells("colNotSel").ToolTipText = CustomElementText
                    Continue For
                End If

                ' Commas are stripped and only the last character decides the tier letter, e.g.
                ' "1,2,3" becomes "123" and ends in '3', giving "S". Any other last character
                ' leaves column 0 empty. The tooltip goes on the colNotSel cell.
                level = eleColl.program_level.Replace(",", "")
                Select Case level.Last
                    Case "4"c
                        dgv.Rows(ndxRow).Cells(0).Value = ("C")
                        dgv.Rows(ndxRow).Cells("colNotSel").ToolTipText = "Customer"
                    Case "3"c
                        dgv.Rows(ndxRow).Cells(0).Value = ("S")
                        dgv.Rows(ndxRow).Cells("colNotSel").ToolTipText = "Sales"
                    Case "2"c
                        dgv.Rows(ndxRow).Cells(0).Value = ("T")
                        dgv.Rows(ndxRow).Cells("colNotSel").ToolTipText = "Technical"
                    Case "1"c
                        dgv.Rows(ndxRow).Cells(0).Value = ("D")
                        dgv.Rows(ndxRow).Cells("colNotSel").ToolTipText = "Developer"
                End Select

            End If
        Next
        Label4.Text = gLanguage.GetValue(LangSelected, "All Membranes")
    End Sub

#End Region

#Region "Methods - Private"


    Private Sub btnSelectAll_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectAll.Click
        ShowAllElementList()

        ' The not-in-production panel shows only when the current cell holds the "*" marker.
        If (dgv.CurrentCell.Value = "*") Then
            pnlMembraneNotInProduction.Visible = True
        Else
            pnlMembraneNotInProduction.Visible = False
        End If

        ' Reset is offered only when there are recommended membranes in lstSelMem to return to.
        If lstSelMem.Count = 0 Then
            btnReset.Enabled = False
        Else
            btnReset.Enabled = True
        End If

        ' The pressed view button is disabled and the other enabled. The two global flags record
        ' which view is showing and are never both True.
        btnWaterAll.Enabled = True
        btnSelectAll.Enabled = False
        gElementListShowAll = True
        gElementListWaterType = False
    End Sub

    Private Sub btnWaterAll_Click(sender As System.Object, e As System.EventArgs) Handles btnWaterAll.Click
        ForAllWaterType()

        If lstSelMem.Count = 0 Then
            btnReset.Enabled = False
        Else
            btnReset.Enabled = True
        End If
        btnSelectAll.Enabled = True
        btnWaterAll.Enabled = False
        gElementListWaterType = True
        gElementListShowAll = False


        ' The panel reflects only the first row. DarkGreen, set by ShowAllElementList for custom
        ' elements, shows the custom text. Red shows the ProductionStatus text. Any other colour
        ' hides the panel. This needs at least one row in dgv.
        If dgv.Rows(0).DefaultCellStyle.SelectionBackColor = Color.DarkGreen Then
            lblNotInProductionMembrane.ForeColor = Color.DarkGreen
            lblHNBullet.ForeColor = Color.DarkGreen
            dgv.Rows(0).Cells("colNotSel").ToolTipText = CustomElementText
            lblNotInProductionMembrane.Text = gLanguage.GetValue(modMain.LangSelected, CustomElementText)
            pnlMembraneNotInProduction.Visible = True
        ElseIf dgv.Rows(0).DefaultCellStyle.SelectionBackColor = Color.Red Then
            lblNotInProductionMembrane.ForeColor = Color.Red
            lblHNBullet.ForeColor = Color.Red
            dgv.Rows(0).Cells("colNotSel").ToolTipText = ProductionStatus
            lblNotInProductionMembrane.Text = gLanguage.GetValue(modMain.LangSelected, ProductionStatus)
            pnlMembraneNotInProduction.Visible = True
        Else
            pnlMembraneNotInProduction.Visible = False
        End If
    End Sub

    Private Sub btnReset_Click(sender As System.Object, e As System.EventArgs) Handles btnReset.Click

        ' With no recommended membranes, Reset only explains and disables itself, and the grid is
        ' left as it is.
        If lstSelMem.Count = 0 Then
            MsgBox("There is no Recommended membranes for this particular projection.", MsgBoxStyle.Information, "Element selection")
            btnReset.Enabled = False
        Else
            ' Back on the design-filtered list, both view buttons are enabled and both view flags
            ' are cleared, since neither "all" nor "water type" is showing.
            FilteredMembranesAsPerDesign()
            btnReset.Enabled = False
            btnSelectAll.Enabled = True
            btnWaterAll.Enabled = True
            gElementListShowAll = False
            gElementListWaterType = False

            If dgv.Rows(0).DefaultCellStyle.SelectionBackColor = Color.DarkGreen Then
                lblNotInProductionMembrane.ForeColor = Color.DarkGreen
                lblHNBullet.ForeColor = Color.DarkGreen
                dgv.Rows(0).Cells("colNotSel").ToolTipText = CustomElementText
                lblNotInProductionMembrane.Text = gLanguage.GetValue(modMain.LangSelected, CustomElementText)
                pnlMembraneNotInProduction.Visible = True
            ElseIf dgv.Rows(0).DefaultCellStyle.SelectionBackColor = Color.Red Then
                lblNotInProductionMembrane.ForeColor = Color.Red
                lblHNBullet.ForeColor = Color.Red
                dgv.Rows(0).Cells("colNotSel").ToolTipText = ProductionStatus
                lblNotInProductionMembrane.Text = gLanguage.GetValue(modMain.LangSelected, ProductionStatus)
                pnlMembraneNotInProduction.Visible = True
            Else
                pnlMembraneNotInProduction.Visible = False
            End If
        End If

    End Sub

    Private Sub btnEleCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnEleCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Moving to the selected list only ever enables OK, and moving back only ever disables it,
    ''' each based on dgvSel's row count.
    ''' </summary>
    Private Sub cmdMoveToSel_Click(sender As System.Object, e As System.EventArgs) Handles cmdMoveToSel.Click
        MoveToSelected()

        If dgvSel.RowCount > 0 Then
            btnEleOK.Enabled = True
            Me.btnClearAll.Visible = True
        End If
    End Sub

    Private Sub cmdMoveAvl_Click(sender As System.Object, e As System.EventArgs) Handles cmdMoveAvl.Click
        MoveToAvaliable()

        If dgvSel.RowCount = 0 Then
            btnEleOK.Enabled = False
            Me.btnClearAll.Visible = False
        End If
    End Sub

    Private Sub btnEleOK_Click(sender As System.Object, e As System.EventArgs) Handles btnEleOK.Click

        ' The row index is read before any branch, so the form needs a selected cell even when the
        ' hybrid branch does not use it.
        Dim ndxRow As Integer = dgv.SelectedCells(0).RowIndex

        ' The list is created if missing and then cleared, so the result holds only this
        ' confirmation's picks.
        If txtMembraneValue.ElementsList Is Nothing Then txtMembraneValue.ElementsList = New List(Of clsElements)
        txtMembraneValue.ElementsList.Clear()
        Dim oElem As clsElements

        If isHybrid = True Then

            ' Only pass 1, stage 1 takes the hybrid set from dgvSel. Every other position takes
            ' just the dgv row, even with hybrid on.
            If txtMembraneValue.StageNo = 1 And txtMembraneValue.PassNo = 1 Then
                txtMembraneValue.ElementsList.Clear()
                Dim ndx As Integer
                For ndx = 0 To dgvSel.Rows.Count - 1
                    oElem = dgvSel.Rows(ndx).Tag
                    txtMembraneValue.ElementsList.Add(oElem)
                Next

                txtMembraneValue.Text = gLanguage.GetValue(modMain.LangSelected, "<Hybrid>")

                ' btmpFlag turns True as soon as an id differs from the first one: for ids 5, 5, 7
                ' it turns True at kk = 2. With a single row it stays False. With no rows the loop
                ' does not run and btmpFlag keeps its earlier value.
                For kk As Integer = 0 To dgvSel.Rows.Count - 1
                    If kk > 0 Then
                        If txtMembraneValue.ElementsList(0).id = txtMembraneValue.ElementsList(kk).id Then

                            btmpFlag = False

                        Else
                            btmpFlag = True
                            Exit For

                        End If
                    Else
                        btmpFlag = False
                    End If
                Next

                If btmpFlag = False Then

                    Dim result As MsgBoxResult = MsgBox("You have selected Hybrid option but not selected different types of membranes." & vbNewLine & "Do you want to de-select Hybrid feature ?", MsgBoxStyle.YesNo, gLanguage.GetValue(modMain.LangSelected, "Hybrid"))

                    ' No leaves the form open, and the list is cleared only when pass 1, stage 1
                    ' has zero vessels. Yes keeps the first element as a single choice, unchecks
                    ' hybrid on the main form and closes with OK. The flag is set before
                    ' HybridEnableDisable so that the method can see it.
                    If result = MsgBoxResult.No Then
                        btmpFlag = False
                        If gMainForm.tbElementpVesselsPass1Stg1.Value = 0.0 Then
                            txtMembraneValue.ElementsList.Clear()
                        End If

                        Exit Sub
                    Else
                        txtMembraneValue.Text = txtMembraneValue.ElementsList.First.Ename
                        isHybrid = False
                        gMainForm.rbHybrid.Checked = False
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Close()
                        gMainForm.bFlag_HybridDeselectFromElementSelectionForm = True
                        gMainForm.HybridEnableDisable()
                        Exit Sub
                    End If

                End If

            Else
                oElem = dgv.Rows(ndxRow).Tag
                txtMembraneValue.ElementsList.Add(oElem)
                txtMembraneValue.Text = oElem.Ename

            End If
        Else
            btmpFlag = False

            ' Any error reading the row is swallowed. The list then stays empty and the "No
            ' Elements selected" message below is shown.
            Try
                oElem = dgv.Rows(ndxRow).Tag
                txtMembraneValue.ElementsList.Add(oElem)
                txtMembraneValue.Text = oElem.Ename
            Catch ex As Exception

            End Try


        End If


        ' The form closes with OK only when at least one element was gathered, whichever branch
        ' ran.
        If txtMembraneValue.ElementsList.Count > 0 Then

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("No Elements selected", MsgBoxStyle.Information, "Element Selection")


        End If
    End Sub

    Private Sub dgv_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellValueChanged

        ' Only a tick in column 1 starts work; unticking does nothing. The cell stays read-only
        ' during the calculation so a second click cannot start another run, and it is released at
        ' the end or when validation fails.
        If e.ColumnIndex <> 1 Then Exit Sub
        If dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = True Then
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True
        Else
            Exit Sub
        End If

        ' DoEvents on both sides lets the grid repaint "Calculation in progress" in column 10
        ' before the blocking work begins.
        Windows.Forms.Application.DoEvents()
        dgv.Rows(e.RowIndex).Cells(10).Value = gLanguage.GetValue(LangSelected, "Calculation in progress")
        Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor

        ' The ticked element becomes the only element before AutoCalculateUsingElement runs.
        ' Errors from setting the text and from that call are both swallowed.
        Dim oElem As clsElements = dgv.Rows(e.RowIndex).Tag
        txtMembraneValue.ElementsList.Clear()
        txtMembraneValue.ElementsList.Add(oElem)

        Try
            txtMembraneValue.Text = oElem.Ename
        Catch ex As Exception

        End Try

        gMainForm.bFlag_FloatDiagramDisable = True
        Try

            txtMembraneValue.AutoCalculateUsingElement()
        Catch ex As Exception

        End Try

        ' The UI thread is held for one second before the run data is checked.
        System.Threading.Thread.Sleep(1000)

        gElementCellChecked = True  '---When user enter any data on Recovery click that time it should run with previous Element else It should run on run anyway..

        ' If validation fails, the tick is removed. That raises this handler again, which exits on
        ' False. Then the cursor, the lock and the status text are restored.
        If gMainForm.CheckRunDataValidity(False) = False Then
            dgv.Rows(e.RowIndex).Cells(1).Value = False
            Me.Cursor = Cursors.Default
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = False
            dgv.Rows(e.RowIndex).Cells(10).Value = ""
            Exit Sub
        End If

        Dim objEngine As New clsEngine

        ' The text box must sit on an frmImsFinal. The engine takes that form's design object and
        ' copies in its inputs before Calculate.
        Dim frm As frmImsFinal = txtMembraneValue.FindForm

        objEngine.c_Design = frm.GetDesignObject(False)
        objEngine.c_Inputs.CopyData(frm.m_Inputs)

        Try
            If objEngine.Calculate() = True Then

                ' PassNo 1 reads feed pressure from Passes(0); any other pass number reads
                ' Passes(1).
                If txtMembraneValue.PassNo = 1 Then
                    dgv.Rows(e.RowIndex).Cells("colFP").Value = ShowInUniversalValueFormat(objEngine.c_Design.Passes(0).FeedPressure.ValueInUnits(tmpFPUnit))

                Else
                    dgv.Rows(e.RowIndex).Cells("colFP").Value = ShowInUniversalValueFormat(objEngine.c_Design.Passes(1).FeedPressure.ValueInUnits(tmpFPUnit))

                End If

                ' The permeate TDS comes from stream index 47 when there is one pass and from
                ' index 34 otherwise.
                If gPassCount.PassCount = 1 Then
                    dgv.Rows(e.RowIndex).Cells("colPermTDS").Value = ShowInUniversalValueFormat(objEngine._ROStreams(47).Tds)

                Else
                    dgv.Rows(e.RowIndex).Cells("colPermTDS").Value = ShowInUniversalValueFormat(objEngine._ROStreams(34).Tds)

                End If


            Else
                ' On a failed or throwing calculation, the status is cleared, the message is shown
                ' and the tick is removed, which re-enters this handler harmlessly.
                dgv.Rows(e.RowIndex).Cells(10).Value = ""

                MsgBox(objEngine.ErrorMessage, MsgBoxStyle.Critical, "Error")
                dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False

            End If
        Catch ex As Exception
            dgv.Rows(e.RowIndex).Cells(10).Value = ""
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
            dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = False
        End Try
        ' Columns 10 and 11 get a bold font on every row, with new Font objects each time a
        ' calculation finishes.
        For kk1 As Integer = 0 To dgv.RowCount - 1
            dgv.Rows(kk1).Cells(10).Style.Font = New Font("Verdana", 7, FontStyle.Bold)
            dgv.Rows(kk1).Cells(11).Style.Font = New Font("Verdana", 7, FontStyle.Bold)
        Next

        Me.Cursor = Cursors.Default
        dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = False
    End Sub

    ''' <summary>
    ''' Commits a checkbox edit at once, so CellValueChanged fires on the click itself instead of
    ''' waiting for the cell to lose focus (which would commit it again). Mono marks no cell dirty:
    ''' there the click on a tick box that takes it commits, once the box has toggled.
    ''' </summary>
    Private Sub dgv_CurrentCellDirtyStateChanged(sender As Object, e As System.EventArgs) Handles dgv.CurrentCellDirtyStateChanged, dgv.CellContentClick
        ' The ReadOnly test keeps EndEdit from firing while a running calculation holds the tick
        ' cell locked.
        If dgv.IsCurrentCellDirty OrElse (dgv.CurrentCell.ColumnIndex = 1 AndAlso Not dgv.CurrentCell.ReadOnly) Then
            dgv.EndEdit()
        End If
    End Sub

#End Region


End Class
