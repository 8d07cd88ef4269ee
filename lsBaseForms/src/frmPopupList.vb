''' <summary>
''' Provides a list popup form whose list view is filled from a data source, sorted by column
''' clicks, counted, and exported to Excel. LoadData walks the rows of DataSource and passes each to
''' ShowEntry, which does nothing here, so a derived form decides how rows become list items.
''' Double-click or Enter calls ItemSelected, and checking items calls ItemChecked; both are empty
''' hooks for derived forms. A separate comparer class orders items by one column, reading the cells
''' as dates when it can and as text otherwise.
''' </summary>
Public Class frmPopupList

    Private m_DataSource As Object
    ''' <summary>
    ''' A value of -1 means no column has been sorted yet. Otherwise it is the index of the column
    ''' whose header shows the sort arrow: image 0 for ascending, image 1 for descending.
    ''' </summary>
    Private SortColumn As Integer = -1
    ''' <summary>
    ''' Running count of checked items, kept by lv_ItemChecked rather than recounted from the list,
    ''' so a caller that reloads the list may need to reset it through MarkedEntries.
    ''' </summary>
    Private m_Marked As Integer = 0

#Region "Properties"
    Public Property DataSource() As Object
        Get
            Return m_DataSource
        End Get
        Set(ByVal Value As Object)
            m_DataSource = Value
        End Set
    End Property
    Public ReadOnly Property Entries() As Integer
        Get
            If lv Is Nothing Then
                Return 0
            End If
            Return lv.Items.Count
        End Get

    End Property
    Public Property MarkedEntries() As Integer
        Get
            If lv Is Nothing Then
                Return 0
            End If
            Return m_Marked
        End Get
        Set(ByVal Value As Integer)
            m_Marked = Value
        End Set
    End Property
#End Region

#Region "Public Routines"
    Public Sub ShowEntries()
        If lv Is Nothing Then
            lblEntries.Text = "Entries : " & "0"
        Else
            lblEntries.Text = "Entries : " & lv.Items.Count
        End If
    End Sub
    ''' <summary>
    ''' The list is filled before the count label is set, so the label shows the loaded total.
    ''' </summary>
    Private Sub frmPopupList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadData()
        ShowEntries()
    End Sub

    ''' <summary>
    ''' Starts Excel through late-bound COM and writes the column headers in bold on row 1, then
    ''' each item's subitems from row 2 down. Column letters come from Chr(i + 65), so index 0 gives
    ''' "A" and index 2 gives "C"; the third list item lands on row 4.
    ''' </summary>
    Public Overridable Sub ExportList()

        Dim oApp As Object, oSheet As Object
        Dim i As Integer, k As Integer, j As Integer
        Dim row As Integer
        Dim bFailed As Boolean = False

        ' An empty list returns before Excel is started.
        If lv.Items.Count <= 0 Then
            Exit Sub
        End If

        ' Late binding
        Try
            oApp = CreateObject("Excel.Application")
        Catch ex As System.Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Export Messages")
            Exit Sub
        End Try

        Try
            oApp.workbooks.add()
        Catch ex As System.Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Export Messages")
            Exit Sub
        End Try

        Me.Cursor = Cursors.WaitCursor

        ' // kinda generic here . Anyway this should do the work
        With lv.Columns
            Try
                row = 1
                i = 1

                For i = 0 To .Count - 1
                    oApp.Range(Chr(i + 65) & row.ToString).Select()
                    oApp.ActiveCell.Value = .Item(i).Text
                    oApp.Selection.Font.Bold = True
                Next
            Catch ex As System.Exception
                bFailed = True
            End Try

            Try
                For Each lItem As ListViewItem In lv.Items
                    row += 1
                    i = 0
                    ' A failed cell write skips only that cell. The export carries on and
                    ' reports that some cells were not written.
                    For Each tSub In lItem.SubItems
                        Try
                            oApp.Range(Chr(i + 65) & row.ToString).Select()
                            oApp.ActiveCell.Value = tSub.Text
                        Catch ex As System.Exception
                            bFailed = True
                        End Try
                        i += 1
                    Next
                Next

                ' Leaves the selection on the first data row.
                oApp.range("A2").select()
            Catch ex As System.Exception

            End Try
        End With

        Me.Cursor = Cursors.Default
        If bFailed Then
            MsgBox("Exporting over, but some cells could not be written.", MsgBoxStyle.Exclamation, "Export Messages")
        Else
            MsgBox("Exporting over...", MsgBoxStyle.Information, "Export Messages")
        End If
        ' Excel is shown only after all cells are written, and is left open for the user while
        ' this form drops its references.
        oApp.visible = True

        ' Initialize to mermory
        oSheet = Nothing
        oApp = Nothing
    End Sub
    ''' <summary>
    ''' DataSource is late-bound and must expose a Rows collection of DataRow, as a DataTable does.
    ''' Passing bClear = False adds the rows after the existing items instead of replacing them.
    ''' </summary>
    Public Overridable Sub LoadData(Optional ByVal bClear As Boolean = True)
        If m_DataSource Is Nothing Then Exit Sub
        If bClear Then lv.Items.Clear()
        For Each r As DataRow In m_DataSource.Rows
            ShowEntry(r)
        Next
    End Sub
    ''' <summary>
    ''' Hook that a derived form overrides to turn a row into a list item; the base version adds
    ''' nothing.
    ''' </summary>
    Public Overridable Sub ShowEntry(ByVal r As DataRow, Optional ByVal bAddFlag As Boolean = True)
        ' -- Override this
    End Sub
    Public Overridable Sub BeforeDisplaySettings(ByRef f As frmDataEntry)
        ' Override this
    End Sub
    ''' <summary>
    ''' Clicking a new column clears the old column's arrow and sorts ascending. Clicking the same
    ''' column again switches between ascending and descending. The comparer is built from the
    ''' clicked column and the resulting order.
    ''' </summary>
    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        Dim cl As ColumnHeader

        If e.Column <> SortColumn Then
            If SortColumn <> -1 Then
                cl = lv.Columns.Item(SortColumn)
                cl.ImageIndex = -1
            End If
            SortColumn = e.Column
            lv.Sorting = Windows.Forms.SortOrder.Ascending
            cl = lv.Columns.Item(SortColumn)
            cl.ImageIndex = 0
        Else
            If lv.Sorting = Windows.Forms.SortOrder.Ascending Then
                lv.Sorting = Windows.Forms.SortOrder.Descending
                cl = lv.Columns.Item(SortColumn)
                cl.ImageIndex = 1
            Else
                lv.Sorting = Windows.Forms.SortOrder.Ascending
                cl = lv.Columns.Item(SortColumn)
                cl.ImageIndex = 0
            End If
        End If

        lv.Sort()
        lv.ListViewItemSorter = New ListViewItemComparer(e.Column, _
                                                              lv.Sorting)
    End Sub
    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        If lv.Items.Count <= 0 Then Exit Sub
        If lv.SelectedItems.Count <= 0 Then Exit Sub
        ItemSelected()
    End Sub
    ''' <summary>
    ''' When an item is unchecked while the count is already zero, the handler returns without
    ''' calling ItemChecked. This keeps the count from going negative.
    ''' </summary>
    Private Sub lv_ItemChecked(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckedEventArgs) Handles lv.ItemChecked
        If e.Item.Checked = True Then
            m_Marked += 1
        Else
            If m_Marked > 0 Then
                m_Marked -= 1
            Else
                Exit Sub
            End If
        End If
        ItemChecked(e)
    End Sub

    Public Overridable Sub ItemChecked(ByVal e As System.Windows.Forms.ItemCheckedEventArgs)
        ' override this
    End Sub

    ''' <summary>
    ''' Enter acts like a double-click on the selection. Escape hides the form instead of closing
    ''' it, so the form and its list can be shown again.
    ''' </summary>
    Private Sub lv_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles lv.PreviewKeyDown
        If e.KeyCode = Keys.Enter Then
            If lv.Items.Count <= 0 Then Exit Sub
            If lv.SelectedItems.Count <= 0 Then Exit Sub
            ItemSelected()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Hide()
        End If
    End Sub
    Public Overridable Sub ItemSelected()
        ' override this
    End Sub
#End Region
End Class
Public Class ListViewItemComparer
    Implements IComparer
    Private col As Integer
    Private order As SortOrder
    ''' <summary>
    ''' If True, cells are compared only as text. If False, which is the default, both cells are
    ''' first parsed as dates. If either parse fails, they are compared as text, so "10" sorts
    ''' before "9".
    ''' </summary>
    Public NoDates As Boolean = False
    Public Sub New()
        col = 0
        order = SortOrder.Ascending
    End Sub
    Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
        col = column
        Me.order = order
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim returnVal As Integer = 0
        If NoDates Then
            ' If the comparison throws, for example because col is beyond an item's subitems,
            ' returnVal stays 0 and the two items count as equal.
            Try
                returnVal = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, _
                  CType(y, ListViewItem).SubItems(col).Text)
            Catch ex As System.Exception

            End Try

            If (order = SortOrder.Descending) Then
                ' Invert the value returned by String.Compare. 
                returnVal = returnVal * -1
            End If
        Else
            Try
                ' Date.Parse uses the current culture, so the same text may parse differently on
                ' another machine.
                Dim d1 As Date = Date.Parse(CType(x, ListViewItem).SubItems(col).Text)
                Dim d2 As Date = Date.Parse(CType(y, ListViewItem).SubItems(col).Text)
                returnVal = Date.Compare(d1, d2)
            Catch ex As System.Exception
                returnVal = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, _
                  CType(y, ListViewItem).SubItems(col).Text)
            End Try

            If (order = SortOrder.Descending) Then
                ' Invert the value returned by String.Compare. 
                returnVal = returnVal * -1
            End If
        End If

        Return returnVal
    End Function
End Class
