' A base list-browser form that turns each row of a DataTable into list content through the
' overridable ShowEntry, and hands adding and editing to a frmDataEntry dialog. The dialog comes
' from GetFormSource for the list, or from GetTVFormSource for the tree. Many hooks are empty here
' (ShowEntry, ShowTVEntry, GetDataSourceToEdit, DeleteEntry, DeleteTVEntry, ImportData,
' ShowOptions, ShowSelectedTVNode), so they do nothing until a derived form overrides them.
' DataSource should be set before Load, because Load fills the list from it and then updates the
' entries label. Export copies the list into a new Excel workbook through late-bound COM calls.
Imports lsBasemod

Public Class frmExplorer

#Region "Properties"

    ''' <summary>
    ''' LoadData reads rows from this table, and NewEntry and NewTVEntry create blank rows from it;
    ''' when it is Nothing, LoadData does nothing and both add paths show an error instead.
    ''' </summary>
    Private m_DataSource As DataTable
    ''' <summary>
    ''' The default GetFormSource returns this same instance on every call, so each round of a
    ''' ContinueEntry loop reuses one dialog object.
    ''' </summary>
    Private m_FormSource As frmDataEntry
    ''' <summary>
    ''' This is the tree-view counterpart of m_FormSource, returned by the default GetTVFormSource.
    ''' </summary>
    Private m_TVFormSource As frmDataEntry
    ''' <summary>
    ''' The form disables this item on Load and re-enables it on FormClosing, so it stays greyed out
    ''' while this explorer is open.
    ''' </summary>
    Private m_MenuItem As ToolStripMenuItem

    Public Property CallingMenu() As ToolStripMenuItem
        Get
            Return m_MenuItem
        End Get
        Set(ByVal value As ToolStripMenuItem)
            m_MenuItem = value
        End Set
    End Property

    Public Property DataSource() As DataTable
        Get
            Return m_DataSource
        End Get
        Set(ByVal value As DataTable)
            m_DataSource = value
        End Set
    End Property

    Public Property DataEntryForm() As frmDataEntry
        Get
            Return m_FormSource
        End Get
        Set(ByVal value As frmDataEntry)
            m_FormSource = value
        End Set
    End Property

    Public Property DataEntryTVForm() As frmDataEntry
        Get
            Return m_TVFormSource
        End Get
        Set(ByVal value As frmDataEntry)
            m_TVFormSource = value
        End Set
    End Property

    ''' <summary>
    ''' This returns 0 rather than failing when the ListView does not exist yet.
    ''' </summary>
    Public ReadOnly Property Entries() As Integer
        Get
            If lv Is Nothing Then Return 0
            Return lv.Items.Count
        End Get
    End Property

    ''' <summary>
    ''' Load, NewEntry and EditEntry call this after they change the list; the tree-view paths never
    ''' call it.
    ''' </summary>
    Public Sub ShowEntries()

        If lv Is Nothing Then
            lblEntries.Text = "Entries : 0"
            Return
        End If
        lblEntries.Text = "Entries : " & lv.Items.Count
    End Sub
#End Region

#Region "Standard Handlers"
    ''' <summary>
    ''' This re-enables the item disabled on Load, and it runs however the form closes, including
    ''' through ExitList.
    ''' </summary>
    Private Sub frmExplorer_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Not m_MenuItem Is Nothing Then m_MenuItem.Enabled = True
    End Sub

    ''' <summary>
    ''' LoadData must run before ShowEntries so that the label counts the items just loaded.
    ''' </summary>
    Private Sub frmExplorer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If Not m_MenuItem Is Nothing Then m_MenuItem.Enabled = False
        Me.WindowState = FormWindowState.Maximized
        LoadData()
        ShowEntries()
    End Sub

#End Region

#Region "Export Handlers"
    Private Sub ExportToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripButton.Click
        ExportList()
    End Sub

    ''' <summary>
    ''' Headers go to row 1 in bold, and each list item goes to the next row with its subitems
    ''' across the columns. Column letters come from Chr(j + 65), so index 0 gives A, 2 gives C and
    ''' 25 gives Z. Errors after Excel starts do not stop the export; only the last message is kept
    ''' and shown at the end.
    ''' </summary>
    Public Overridable Sub ExportList()
        ' An empty list exits before Excel is started, so no workbook is created.
        If lv.Items.Count <= 0 Then Exit Sub
        Dim li As ListView.ColumnHeaderCollection
        Dim i, j As Integer
        Dim o As Object
        Dim objwb As Object
        Dim ex As Exception
        Dim aLI As ListViewItem
        Dim liSub As Object
        Dim sErr As String = ""

        'Test for Excel Installed first
        Try
            ' This call fails when Excel automation cannot be created; the error is shown and
            ' nothing else happens.
            o = CreateObject("Excel.Application")

        Catch ex
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Critical, "Export Messages")
            Exit Sub
        End Try
        Try
            ' Adding a workbook gives the application an active sheet, which the Range and
            ' ActiveCell calls below depend on.
            o.workbooks.add()
        Catch ex
            MsgBox("Error: " + ex.Message, MsgBoxStyle.Critical, "Export Messages")
            Exit Sub
        End Try

        Me.Cursor = Cursors.WaitCursor

        ' i tracks the sheet row, and starting it at 1 puts the headers on the first row.
        li = lv.Columns
        Try
            i = 1
            j = 1

            For j = 0 To li.Count - 1
                ' For example, the third header (j = 2) on row 1 is written to cell "C1".
                o.Range(Chr(j + 65) & i.ToString).Select()
                o.ActiveCell.Value = li(j).Text()
                o.Selection.Font.Bold = True
            Next j
        Catch ex
            sErr = ex.Message
        End Try

        Try
            ' Each item increments i first, so the first item lands on row 2, directly under the
            ' headers.
            For Each aLI In lv.Items
                i = i + 1
                j = 0
                ' This inner Try means a failure on one item records its message and moves on to
                ' the next item instead of ending the export.
                Try
                    ' In WinForms, SubItems(0) is the item's own text, so column A gets the main
                    ' text and later subitems fill B, C and onward.
                    For Each liSub In aLI.SubItems

                        o.Range(Chr(j + 65) & i.ToString).Select()
                        o.ActiveCell.Value = liSub.Text
                        j += 1
                    Next liSub
                Catch ex
                    sErr = ex.Message
                End Try
            Next aLI
            ' Selecting A2 leaves the cursor on the first data row when the sheet is shown.
            o.range("A2").select()
        Catch ex
            sErr = ex.Message
        End Try

        Me.Cursor = Cursors.Default
        If sErr <> "" Then
            MsgBox("Error: " + sErr, MsgBoxStyle.Critical, "Export Messages")
        Else
            MsgBox("Exporting over...", MsgBoxStyle.Information, "Export Messages")
        End If
        ' Excel is made visible whether or not errors occurred, and the workbook stays open for
        ' the user; the local references are then released.
        o.visible = True
        objwb = Nothing
        o = Nothing
    End Sub

#End Region

#Region "New Entry Functions"
    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        NewEntry()
    End Sub

    ''' <summary>
    ''' When bClear is False, the rows are appended to the items already in the list. Each row goes
    ''' to ShowEntry, which is empty here, so nothing appears unless it is overridden.
    ''' </summary>
    Public Overridable Sub LoadData(Optional ByVal bClear As Boolean = True)
        If m_DataSource Is Nothing Then Exit Sub
        If bClear Then
            lv.Items.Clear()
        End If

        Dim r As DataRow

        For Each r In m_DataSource.Rows
            ShowEntry(r)
        Next r
    End Sub

    ''' <summary>
    ''' LoadData and NewEntry call this with the default True, and EditEntry passes False after an
    ''' edit; the body is empty in this base form.
    ''' </summary>
    Public Overridable Sub ShowEntry(ByVal r As DataRow, Optional ByVal bAddFlag As Boolean = True)

    End Sub

    Public Overridable Sub ShowTVEntry(ByVal r As DataRow, Optional ByVal bAddFlag As Boolean = True)

    End Sub

    Public Overridable Function GetFormSource() As frmDataEntry
        Return m_FormSource
    End Function

    ''' <summary>
    ''' This is a loop driven by the nxt label. Each round gets the dialog, gives it a fresh row,
    ''' and shows it modally. The loop ends on Cancel, or when the dialog's ContinueEntry is False.
    ''' </summary>
    Public Overridable Sub NewEntry()
        If m_DataSource Is Nothing Then
            MsgBox("Invalid DATA allocation" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "New")
            Exit Sub
        End If
        Dim r As DataRow
        Dim x As frmDataEntry
nxt:
        x = GetFormSource()

        If x Is Nothing Then
            MsgBox("Invalid Display allocation" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "New")
            Exit Sub
        End If

        ' NewRow gives a row with the table's columns but does not add it to the table, and this
        ' method never adds it either.
        r = m_DataSource.NewRow
        x.Entry_Mode = EntryModes.Add
        x.DataSource = r

        BeforeDisplaySettings(x)

        ' Cancel ends the whole loop, even after several rows have already been entered.
        If x.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            x.Close()
            Exit Sub

        End If
        ' The row is shown only when the dialog reports CallingModes.FromList. It is read back
        ' from x.DataSource because the dialog may hold a different row object than the one passed
        ' in.
        If x.CallingFrom = CallingModes.FromList Then

            r = x.DataSource
            ShowEntry(r)
        End If
        ShowEntries()

        ' Continuing starts again from GetFormSource with a new blank row.
        If x.ContinueEntry Then GoTo nxt
    End Sub

    ''' <summary>
    ''' This hook runs just before each add or edit dialog is shown; it is empty here.
    ''' </summary>
    Public Overridable Sub BeforeDisplaySettings(ByRef f As frmDataEntry)

    End Sub

#End Region

#Region "Edit Entry Functions"

    ''' <summary>
    ''' A selected item is required, but it is not passed on; GetDataSourceToEdit must find the row
    ''' itself. Its default returns Nothing, so an edit only reaches the "Invalid DATA allocation"
    ''' message unless that method is overridden.
    ''' </summary>
    Public Overridable Sub EditEntry()

        If lv.Items.Count <= 0 Then Exit Sub
        If lv.SelectedItems.Count <= 0 Then Exit Sub


        Dim x As frmDataEntry = GetFormSource()
        If x Is Nothing Then
            MsgBox("Invalid Display allocation" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "Edit")
            Exit Sub
        End If

        Dim m As DataTable = GetDataSourceToEdit()
        If m Is Nothing Then
            MsgBox("Invalid DATA allocation for editing" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "Edit")
            Exit Sub
        End If

        If m.Rows.Count <= 0 Then
            MsgBox("Unable to Locate the DATA for editing !!", MsgBoxStyle.Critical, "Edit")
            Exit Sub
        End If

        '-- We ensured only one row in the data table '--

        Dim r As DataRow = m.Rows(0)

        ' Only the first row of the returned table is edited, whatever the table holds.
        x.Entry_Mode = EntryModes.Edit
        x.DataSource = r

        BeforeDisplaySettings(x)

        If x.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            x.Close()
            Exit Sub
        End If

        ' False is passed here so ShowEntry can tell an edit from an add.
        If x.CallingFrom = CallingModes.FromList Then
            r = x.DataSource
            ShowEntry(r, False)
        End If
        ShowEntries()

    End Sub

    ''' <summary>
    ''' The edit paths expect a table holding at least one row; a table with zero rows produces the
    ''' "Unable to Locate" message.
    ''' </summary>
    Public Overridable Function GetDataSourceToEdit() As DataTable
        Return Nothing
    End Function

    Public Overridable Sub DeleteEntry()

    End Sub
    Public Overridable Sub DeleteTVEntry()

    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        NewEntry()
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        EditEntry()
    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click
        EditEntry()
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click
        DeleteEntry()
    End Sub

    Private Sub ExportToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToolStripMenuItem1.Click
        ExportList()
    End Sub

#End Region

#Region "List Sorting"

    ''' <summary>
    ''' A value of -1 means no column has been sorted yet, so there is no old header icon to clear.
    ''' </summary>
    Private SortColumn As Integer = -1

    ''' <summary>
    ''' ImageIndex 0 marks ascending and 1 marks descending. For example, a first click on column 2
    ''' sorts ascending with icon 0, a second click switches to descending with icon 1, and a click
    ''' on column 3 then clears column 2's icon and sorts column 3 ascending. lv.Sort uses the
    ''' ListView's own comparer; when no ListViewItemSorter is assigned, the built-in comparison
    ''' uses each item's text.
    ''' </summary>
    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        Dim new_sorting_column As ColumnHeader

        ' Figure out the new sorting order.
        If SortColumn <> e.Column Then
            ' New column. Start sorting ascending.
            Dim old_sort_column As ColumnHeader
            If SortColumn <> -1 Then
                ' See if this is the first time sorting.
                ' Not first. Get the old sorting column.
                old_sort_column = lv.Columns(SortColumn)

                ' Remove the old sort indicator.
                old_sort_column.ImageIndex = -1
            End If

            ' Display the new sort order.
            SortColumn = e.Column
            lv.Sorting = System.Windows.Forms.SortOrder.Ascending

            ' Get the new sorting column.
            new_sorting_column = lv.Columns(SortColumn)


            ' Display the new sort order.
            new_sorting_column.ImageIndex = 0
        Else ' Same column. Switch the sort order.
            If lv.Sorting = Windows.Forms.SortOrder.Ascending Then
                lv.Sorting = Windows.Forms.SortOrder.Descending

                ' Get the new sorting column.
                new_sorting_column = lv.Columns(SortColumn)

                ' Display the new sort order.    
                new_sorting_column.ImageIndex = 1
            Else
                lv.Sorting = Windows.Forms.SortOrder.Ascending

                ' Get the new sorting column.
                new_sorting_column = lv.Columns(SortColumn)

                ' Display the new sort order.
                new_sorting_column.ImageIndex = 0
            End If
        End If

        ' Sort.
        lv.Sort()
    End Sub


#End Region

#Region "Exit List"
    Private Sub ExitToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripButton.Click
        ExitList()
    End Sub

    ''' <summary>
    ''' Answering No keeps the form open; answering Yes closes it, which runs FormClosing and
    ''' re-enables the calling menu.
    ''' </summary>
    Public Overridable Sub ExitList()
        If MsgBox("Are you sure", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Exit") = MsgBoxResult.No Then Exit Sub
        Me.Close()
    End Sub
#End Region

#Region "Import Data"

    Private Sub ImportToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportToolStripButton.Click
        ImportData()
    End Sub

    ''' <summary>
    ''' This is an empty hook, reached from the Import toolbar button.
    ''' </summary>
    Public Overridable Sub ImportData()

    End Sub
#End Region

#Region "Other Fn"

    Private Sub tsbDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDelete.Click
        DeleteEntry()
    End Sub


    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ExitList()
    End Sub

    Private Sub tsbOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbOptions.Click
        ShowOptions()
    End Sub

    ''' <summary>
    ''' This is an empty hook, reached from both the Options toolbar button and the Options menu
    ''' item.
    ''' </summary>
    Public Overridable Sub ShowOptions()

    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        ShowOptions()
    End Sub

#End Region

#Region "Tree View Assignments"

    Public Overridable Function GetTVFormSource() As frmDataEntry
        Return m_TVFormSource
    End Function

    ''' <summary>
    ''' This mirrors NewEntry, with the tree dialog, BeforeDisplayTVSettings and ShowTVEntry taking
    ''' their places. It never calls ShowEntries, so the entries label does not change.
    ''' </summary>
    Public Overridable Sub NewTVEntry()
        If m_DataSource Is Nothing Then
            MsgBox("Invalid DATA allocation" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "New")
            Exit Sub
        End If
        Dim r As DataRow
        Dim x As frmDataEntry
nxt:
        x = GetTVFormSource()

        If x Is Nothing Then
            MsgBox("Invalid Display allocation" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "New")
            Exit Sub
        End If

        r = m_DataSource.NewRow
        x.Entry_Mode = EntryModes.Add
        x.DataSource = r

        BeforeDisplayTVSettings(x)

        If x.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            x.Close()
            Exit Sub

        End If
        If x.CallingFrom = CallingModes.FromList Then
            r = x.DataSource
            ShowTVEntry(r)
        End If
        If x.ContinueEntry Then GoTo nxt

    End Sub

    Public Overridable Sub BeforeDisplayTVSettings(ByRef f As frmDataEntry)

    End Sub

    ''' <summary>
    ''' This needs a selected node but does not pass it on. It shares GetDataSourceToEdit with the
    ''' list path, so the override must work out which row is meant for either view.
    ''' </summary>
    Public Overridable Sub EditTVEntry()

        If tv.Nodes.Count <= 0 Then Exit Sub
        If tv.SelectedNode Is Nothing Then Exit Sub


        Dim x As frmDataEntry = GetTVFormSource()
        If x Is Nothing Then
            MsgBox("Invalid Display allocation" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "Edit")
            Exit Sub
        End If

        Dim m As DataTable = GetDataSourceToEdit()
        If m Is Nothing Then
            MsgBox("Invalid DATA allocation for editing" & vbNewLine & "Please contact Software Vendor !!", MsgBoxStyle.Critical, "Edit")
            Exit Sub
        End If

        If m.Rows.Count <= 0 Then
            MsgBox("Unable to Locate the DATA for editing !!", MsgBoxStyle.Critical, "Edit")
            Exit Sub
        End If

        '-- We ensured only one row in the data table '--

        Dim r As DataRow = m.Rows(0)

        x.Entry_Mode = EntryModes.Edit
        x.DataSource = r

        BeforeDisplayTVSettings(x)

        If x.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            x.Close()
            Exit Sub
        End If

        If x.CallingFrom = CallingModes.FromList Then
            r = x.DataSource
            ShowTVEntry(r, False)
        End If

    End Sub

    Private Sub NewTVCx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTVCx.Click
        NewTVEntry()
    End Sub

    Private Sub EditTV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditTV.Click
        EditTVEntry()
    End Sub

    Private Sub NewTV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewTV.Click
        NewTVEntry()
    End Sub

    Private Sub DeleteTV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteTV.Click
        DeleteTVEntry()
    End Sub

    Private Sub EditTVcx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditTVcx.Click
        EditTVEntry()
    End Sub

    Private Sub DeleteTVcx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteTVcx.Click
        DeleteTVEntry()
    End Sub

    ''' <summary>
    ''' The Nothing guard means ShowSelectedTVNode only runs when a node is actually selected.
    ''' </summary>
    Private Sub tv_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        Dim n As TreeNode = tv.SelectedNode
        If n Is Nothing Then Exit Sub
        ShowSelectedTVNode()

    End Sub

    Public Overridable Sub ShowSelectedTVNode()

    End Sub

#End Region

End Class
