' Hosts a maximized list window whose ListView (lv) is filled from DataListSource by the
' overridable ShowEntry hook, which LoadData calls once per row. New and edit open the data entry
' form returned by GetFormSource as a modal dialog and pass the affected row back to ShowEntry.
' Check marks on the items choose which rows are exported to Excel, printed or previewed. The Mark
' flag suppresses label refreshes during bulk check changes so ShowEntries runs once at the end.
' Search, column sorting and the calling menu's enabled state are handled here, while
' data-specific work is left to overridable hooks.
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms

Public Class frmBaseLists
    Private m_DataSource As DataTable
    Private m_DataListSource As DataTable
    Private m_FormSource As lsBaseForms.frmDataEntry
    ''' <summary>
    ''' Index of the last item matched by FindItem; Find Next resumes the search at from + 1.
    ''' </summary>
    Private from As Integer = 0
    ''' <summary>
    ''' Index of the column the list is currently sorted by, or -1 before any header has been
    ''' clicked.
    ''' </summary>
    Private SortColumn As Integer = -1
    Private m_MenuItem As ToolStripMenuItem
    Public DisplayMenuType As lsBasemod.MenuDisplay = lsBasemod.MenuDisplay.ImageAndText
    ''' <summary>
    ''' True while code changes check marks in bulk, so the check and selection handlers skip
    ''' ShowEntries until the caller refreshes once at the end.
    ''' </summary>
    Private Mark As Boolean = False
#Region "methods & props"
    Public Property CallingMenu() As ToolStripMenuItem
        Get
            Return m_MenuItem
        End Get
        Set(ByVal menu As ToolStripMenuItem)
            m_MenuItem = menu
        End Set
    End Property
    Public Property DataSource() As DataTable
        Get
            Return m_DataSource
        End Get
        Set(ByVal table As DataTable)
            m_DataSource = table
        End Set
    End Property
    Public Property DataListSource() As DataTable
        Get
            Return m_DataListSource
        End Get
        Set(ByVal Table As DataTable)
            m_DataListSource = table
        End Set
    End Property
    Public Property DataEntryForm() As frmDataEntry
        Get
            Return m_FormSource
        End Get
        Set(ByVal Value As frmDataEntry)
            m_FormSource = Value
        End Set
    End Property
    ''' <summary>
    ''' Counts every item shown in the list, whether checked or not.
    ''' </summary>
    Public ReadOnly Property Entries() As Integer
        Get
            If lv Is Nothing Then Return 0
            Return lv.Items.Count
        End Get
    End Property
#Region "Entries Selected"
    ''' <summary>
    ''' Updates the status label from the live ListView counts, so it must be called again after any
    ''' change to the items or their check marks.
    ''' </summary>
    Public Sub ShowEntries()
        If lv Is Nothing Then
            Me.lblEntries.Text = "Entries : 0"
        Else
            Me.lblEntries.Text = "Entries : " & lv.Items.Count & " Selected :" & lv.CheckedItems.Count
        End If
    End Sub
#End Region
#End Region
#Region "New Code"
    ''' <summary>
    ''' Re-enables the menu item that Load disabled, so the list can be opened again from that menu.
    ''' </summary>
    Private Sub frmBaseLists_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not m_MenuItem Is Nothing Then
            m_MenuItem.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Disabling the calling menu item while the form is open stops it from being clicked again;
    ''' closing the form enables it again.
    ''' </summary>
    Private Sub frmBaseLists_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not m_MenuItem Is Nothing Then
            m_MenuItem.Enabled = False
        End If
        Me.WindowState = FormWindowState.Maximized
        ' The find combo is filled from the column headers before the rows are loaded, and the
        ' label is updated only after loading because LoadData sets Mark, which suppresses
        ' refreshes.
        FillCombo()
        LoadData()
        ShowEntries()
    End Sub
    Private Sub ExportToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripButton.Click
        Call ExportList()
        ' Check marks are cleared after this toolbar export, whereas the Export menu item leaves
        ' them as they are.
        Call UnmarkAll()
    End Sub
    ''' <summary>
    ''' Exports only the checked rows, so export-all callers run MarkAll first. Excel is started
    ''' through late-bound COM automation, and any failure to create it or add a workbook ends the
    ''' export with a message box.
    ''' </summary>
    Public Overridable Sub ExportList()
        If lv.Items.Count <= 0 Then Exit Sub
        If lv.CheckedItems.Count <= 0 Then Exit Sub
        Dim xlBegin As Object
        Dim sErr As String = ""
        Try
            xlBegin = CreateObject("Excel.Application")
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Export Messages")
            Exit Sub
        End Try
        Try
            xlBegin.workbooks.add()
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Export Messages")
            Exit Sub
        End Try
        ' Each later stage keeps only the last error message in sErr, so one message box at the
        ' end reports at most one error.
        Me.Cursor = Cursors.WaitCursor
        'Export Name 
        Dim col As ListView.ColumnHeaderCollection
        col = lv.Columns
        Dim callc As Integer
        Dim callr As Integer
        Try
            callr = 1
            callc = 1
            Dim headc As Integer = 0
            ' Columns with zero width are hidden in the list and are skipped, so the visible
            ' headers fill consecutive sheet columns. For example, if the middle one of three
            ' columns is hidden, the headers go to A1 and B1.
            For callc = 0 To col.Count - 1
                If lv.Columns(callc).Width <> 0 Then
                    ' Chr(headc + 65) converts the zero-based sheet column into a letter: 0 gives
                    ' "A" and 2 gives "C".
                    xlBegin.Range(Chr(headc + 65) & callr.ToString).Select()
                    xlBegin.ActiveCell.Value = col(callc).Text
                    xlBegin.Selection.Font.Bold = True
                    headc = headc + 1
                End If
            Next
        Catch ex As Exception
            sErr = ex.Message
        End Try
        Try
            ' Row 1 holds the headers, so the first checked item is written to row 2.
            For Each it As ListViewItem In lv.Items
                callc = 0
                Dim coloum As Integer = 0
                If it.Checked = True Then
                    callr = callr + 1
                    'Exporting Data 
                    Try

                        For Each lvi As Object In it.SubItems
                            ' Each subitem is matched to the column at the same position, so the
                            ' hidden-column test skips the same columns as the header loop and the
                            ' values stay under their headers.
                            If lv.Columns(coloum).Width <> 0 Then
                                xlBegin.Range(Chr(callc + 65) & callr.ToString).Select()
                                xlBegin.ActiveCell.Value = lvi.Text
                                callc = callc + 1
                            End If
                            coloum = coloum + 1
                        Next
                    Catch ex As Exception
                        sErr = ex.Message
                    End Try
                End If
            Next
            xlBegin.range("A2").select()
        Catch ex As Exception
            sErr = ex.Message
        End Try
        Me.Cursor = Cursors.Default
        If sErr <> "" Then
            MsgBox("Error: " & sErr, MsgBoxStyle.Critical, "Export Messages")
        Else
            MsgBox("Exporting over...", MsgBoxStyle.Information, "Export Messages")
        End If
        ' Excel is shown whether or not an error was recorded, leaving the workbook open for the
        ' user.
        xlBegin.visible = True
        xlBegin = Nothing
    End Sub
    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        Call NewEntry()
    End Sub
    ''' <summary>
    ''' With bClear False the rows are appended to the items already in the list. Mark stays True
    ''' for the whole loop, so adding checked items does not refresh the label for each row.
    ''' </summary>
    Public Overridable Sub LoadData(Optional ByVal bClear As Boolean = True)
        If m_DataListSource Is Nothing Then Return
        If bClear Then lv.Items.Clear()
        Mark = True
        For Each r As DataRow In m_DataListSource.Rows
            ShowEntry(r, True)
        Next
        Mark = False
    End Sub
    ''' <summary>
    ''' Does nothing here; derived forms add or update the ListView item for row r.
    ''' </summary>
    Public Overridable Sub ShowEntry(ByVal r As DataRow, Optional ByVal bAddFlag As Boolean = True)

    End Sub
    Public Overridable Function GetFormSource() As frmDataEntry
        Return m_FormSource
    End Function
    ''' <summary>
    ''' Keeps opening the entry form for new rows until it is cancelled or its ContinueEntry is
    ''' False. Each pass gets a fresh detached row from DataSource.NewRow, which has the table's
    ''' columns.
    ''' </summary>
    Public Overridable Sub NewEntry()
        If m_DataSource Is Nothing Then
            MsgBox("Invalid DATA allocation" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "New")
            Return
        End If
        Do
            Dim f As frmDataEntry = GetFormSource()
            If f Is Nothing Then
                MsgBox("Invalid Display allocation" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "New")
                Return
            End If
            Dim r As DataRow = m_DataSource.NewRow
            f.Entry_Mode = lsBasemod.EntryModes.Add
            f.DataSource = r
            ' Derived forms can adjust the entry form after its mode and row are set and before it
            ' is shown.
            Call BeforeDisplaySettings(f)
            If f.ShowDialog() = DialogResult.Cancel Then
                f.Close()
                Return
            End If
            ' The list shows the row only when the form reports it was called from the list. It
            ' uses f.DataSource because the form may hand back a different row object.
            If f.CallingFrom = lsBasemod.CallingModes.FromList Then
                r = f.DataSource
                Call ShowEntry(r)
            End If
            ShowEntries()
            If f.ContinueEntry = False Then
                Exit Do
            End If
        Loop
    End Sub
    Public Overridable Sub BeforeDisplaySettings(ByRef f As frmDataEntry)

    End Sub
    ''' <summary>
    ''' Edits the row found by GetDataSourceToEdit, using the selected item rather than the checked
    ''' ones. The base GetDataSourceToEdit returns Nothing, so without an override this method only
    ''' shows the error message.
    ''' </summary>
    Public Overridable Sub EditEntry()
        If lv.Items.Count <= 0 Then Return
        If lv.SelectedItems.Count <= 0 Then Return
        Dim f As frmDataEntry = GetFormSource()
        If f Is Nothing Then
            MsgBox("Invalid Display allocation" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "Edit")
            Return
        End If
        Dim tb As DataTable = GetDataSourceToEdit()
        If tb Is Nothing Then
            MsgBox("Invalid DATA allocation for editing" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "Edit")
            Return
        End If
        If tb.Rows.Count <= 0 Then
            MsgBox("Unable to Locate the DATA for editing !!", MsgBoxStyle.Critical, "Edit")
            Return
        End If
        ' Only the first row is edited when the lookup returns several.
        Dim r As DataRow = tb.Rows(0)
        f.Entry_Mode = lsBasemod.EntryModes.Edit
        f.DataSource = r
        Call BeforeDisplaySettings(f)
        If f.ShowDialog = DialogResult.Cancel Then
            f.Close()
            Return
        End If
        If f.CallingFrom = lsBasemod.CallingModes.FromList Then
            r = f.DataSource
            ' Passes False for bAddFlag, where LoadData and NewEntry pass True.
            Call ShowEntry(r, False)
        End If
        ShowEntries()
    End Sub
    Public Overridable Function GetDataSourceToEdit() As DataTable
        Return Nothing
    End Function
    Public Overridable Sub DeleteEntry()

    End Sub
    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        Call NewEntry()
    End Sub
    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        Call EditEntry()
    End Sub
    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        Call EditEntry()
    End Sub
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        Call DeleteEntry()
    End Sub
    Private Sub ExportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem1.Click
        Call ExportList()
    End Sub
    ''' <summary>
    ''' Clicking a new header sorts ascending and shows image 0, and clears the arrow on the
    ''' previous sort column. Clicking the same header again switches between descending (image 1)
    ''' and ascending. For example, clicking column 2 twice gives ascending, then descending.
    ''' </summary>
    Private Sub lv_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        Dim ch As ColumnHeader
        If e.Column <> SortColumn Then
            If SortColumn <> -1 Then
                ch = lv.Columns(SortColumn)
                ch.ImageIndex = -1
            End If
            SortColumn = e.Column
            lv.Sorting = Windows.Forms.SortOrder.Ascending
            ch = lv.Columns(SortColumn)
            ch.ImageIndex = 0
        Else
            If lv.Sorting = Windows.Forms.SortOrder.Ascending Then
                lv.Sorting = Windows.Forms.SortOrder.Descending
                ch = lv.Columns(SortColumn)
                ch.ImageIndex = 1
            Else
                lv.Sorting = Windows.Forms.SortOrder.Ascending
                ch = lv.Columns(SortColumn)
                ch.ImageIndex = 0
            End If
        End If
        lv.Sort()
        ' The comparer is built from the clicked column and the order just set on lv.Sorting.
        lv.ListViewItemSorter = New ListViewItemComparer(e.Column, lv.Sorting)
    End Sub
    Private Sub ExitToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripButton.Click
        Call ExitList()
    End Sub
    Public Overridable Sub ExitList()
        If MsgBox("Are you sure", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Exit") = MsgBoxResult.No Then Return
        Me.Close()
    End Sub
    Private Sub ImportToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripButton.Click
        Call ImportData()
    End Sub
    Public Overridable Sub ImportData()

    End Sub
    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click
        DeleteEntry()
    End Sub
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Call ExitList()
    End Sub
    Private Sub tsbOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOptions.Click
        Call ShowOptions()
    End Sub
    Public Overridable Sub ShowOptions()

    End Sub
    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Call ShowOptions()
    End Sub
    Private Sub ToolStripcmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripcmdFind.Click
        ' The Find caption starts a search at the first item, while Find Next continues after the
        ' last match stored in from.
        lv.SelectedItems.Clear()
        If ToolStripcmdFind.Text = "Find" Then
            Call FindItem(0)
        Else
            ToolStripcmdFind.Text = "Find Next"
            Call FindItem(from + 1)
        End If
        lv.Focus()
    End Sub
    ''' <summary>
    ''' Searches the column whose header text equals the combo text. If no header matches, intColumn
    ''' keeps its default of 0, the first column. A match is a case-insensitive prefix test, and the
    ''' search stops at the first match at or after fr. For example, with matches at items 3 and 7,
    ''' Find selects 3, Find Next selects 7, and the next Find Next finds nothing, resets the
    ''' caption and shows a message.
    ''' </summary>
    Public Sub FindItem(ByVal fr As Integer)
        Dim TotNo As Integer = 0
        Dim val As String
        Dim ctr As Integer
        Dim intColumn As Integer
        For ctr = 0 To lv.Columns.Count - 1
            If ToolStripCmbFind.Text = lv.Columns(ctr).Text.ToString Then
                intColumn = ctr
                Exit For
            End If
        Next
        ' An empty or blank search text returns before the cursor is changed or any item is
        ' searched.
        If ToolStripTxtfind.Text.Trim = "" Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        For ctr = fr To lv.Items.Count - 1
            val = lv.Items.Item(ctr).Text
            val = lv.Items.Item(ctr).SubItems(intColumn).Text
            If val.ToUpper.StartsWith(ToolStripTxtfind.Text.ToUpper) Then
                TotNo = TotNo + 1
                lv.Items.Item(ctr).Selected = True
                lv.Items(ctr).EnsureVisible()
                ToolStripcmdFind.Text = "Find Next"
                from = ctr
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        Next
        Me.Cursor = Cursors.Default
        If TotNo = 0 Then
            ToolStripcmdFind.Text = "Find"
            MsgBox("Can't find " & ToolStripTxtfind.Text & " in " & ToolStripCmbFind.Text & "!", MsgBoxStyle.Information, "Find")
            ToolStripTxtfind.Focus()
        End If
    End Sub
    Private Sub tsbExportAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call MarkAll()
        Call ExportList()
        Call UnmarkAll()
    End Sub
    Private Sub tsbExportSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call ExportList()
        Call UnmarkAll()
    End Sub
    ''' <summary>
    ''' Mark stops the ItemCheck and ItemChecked handlers from refreshing the label for each item;
    ''' ShowEntries runs once after the loop.
    ''' </summary>
    Public Sub UnmarkAll()
        Mark = True
        For i As Integer = 0 To lv.Items.Count - 1
            lv.Items(i).Checked = False
        Next i
        Call ShowEntries()
        Mark = False
    End Sub
    Public Sub MarkAll()
        Mark = True
        For i As Integer = 0 To lv.Items.Count - 1
            lv.Items(i).Checked = True
        Next i
        Call ShowEntries()
        Mark = False
    End Sub
    Private Sub tsbPrintAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call MarkAll()
        Call PrintList()
        Call UnmarkAll()
    End Sub
    Public Overridable Sub PrintList()

    End Sub
    Private Sub AllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call MarkAll()
        Call PreviewList()
        Call UnmarkAll()
    End Sub
    Public Overridable Sub PreviewList()

    End Sub
    Private Sub SelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lv.CheckedItems.Count <= 0 Then Exit Sub
        Call PreviewList()
        Call UnmarkAll()
    End Sub
    Private Sub tsbPrintSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If lv.CheckedItems.Count <= 0 Then Exit Sub
        Call PrintList()
        Call UnmarkAll()
    End Sub
    Private Sub AllToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllToolStripMenuItem1.Click
        Call MarkAll()
    End Sub
    Private Sub UnmarkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnmarkToolStripMenuItem.Click
        Call UnmarkAll()
    End Sub
    ''' <summary>
    ''' Inverts the check mark of every item, using the same Mark guard as MarkAll and UnmarkAll.
    ''' </summary>
    Private Sub ToggelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToggelToolStripMenuItem.Click
        Mark = True
        For i As Integer = 0 To lv.Items.Count - 1
            If lv.Items(i).Checked Then
                lv.Items(i).Checked = False
            Else
                lv.Items(i).Checked = True
            End If
        Next i
        Call ShowEntries()
        Mark = False
    End Sub
    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.Click
        Call PreviewList()

        Call UnmarkAll()
    End Sub
    Private Sub tsbPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        Call PrintList()
        Call UnmarkAll()
    End Sub
    ''' <summary>
    ''' ItemCheck fires before the new check state is applied, and ItemChecked after it. Both
    ''' refresh the label unless a bulk change is in progress.
    ''' </summary>
    Private Sub lv_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lv.ItemCheck
        If Mark = False Then Call ShowEntries()
    End Sub
    Private Sub lv_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lv.ItemChecked
        If Mark = False Then Call ShowEntries()
    End Sub
    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        ' F3 in the list repeats the search, the same as clicking the find button.
        If e.KeyCode = Keys.F3 Then
            lv.SelectedItems.Clear()
            If ToolStripcmdFind.Text = "Find" Then
                Call FindItem(0)
            Else
                ToolStripcmdFind.Text = "Find Next"
                Call FindItem(from + 1)
            End If
            lv.Focus()
        End If
    End Sub
    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        If Mark = False Then Call ShowEntries()
    End Sub
    ''' <summary>
    ''' The button caption serves as the state: Hide collapses the lower split panel and Show
    ''' restores it.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If ToolStripButton1.Text = "Hide" Then
            ToolStripButton1.Text = "Show"
            SplitContainer1.Panel2Collapsed = True
            lv.Focus()
        ElseIf ToolStripButton1.Text = "Show" Then
            ToolStripButton1.Text = "Hide"
            SplitContainer1.Panel2Collapsed = False
            lv.Focus()
        End If
    End Sub
    Private Sub ToolStripTxtfind_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ToolStripTxtfind.KeyDown
        ' Any key typed in the search box resets the caption to Find, so the next button click
        ' searches from the first item again.
        ToolStripcmdFind.Text = "Find"
        If e.KeyCode = Keys.Enter Then
            lv.SelectedItems.Clear()
            Call FindItem(0)
            lv.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Only columns with a non-zero width are offered in the find combo, and the first one is
    ''' preselected so FindItem has a header text to match.
    ''' </summary>
    Public Sub FillCombo()

        If ToolStripcmdFind Is Nothing = False Then
            ToolStripCmbFind.Items.Clear()
            For i As Integer = 0 To lv.Columns.Count - 1
                If lv.Columns(i).Width <> 0 Then
                    ToolStripCmbFind.Items.Add(lv.Columns(i).Text.ToString)
                End If
            Next
            If ToolStripCmbFind.Items.Count > 0 Then
                ToolStripCmbFind.SelectedIndex = 0
            End If
        End If

    End Sub
#End Region

End Class
