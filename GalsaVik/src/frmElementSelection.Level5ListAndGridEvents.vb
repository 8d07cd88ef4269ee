' Fills and handles the element grid of the element-selection form and lets the form be dragged
' with the mouse. ElementListLevel5 loads the sorted element records into lstAllMem and adds one
' grid row for each of four ids, storing the record in the row's Tag. Enter, or a double-click on
' a non-empty cell, then calls ElementSelectionFromDataGridView. A column header click sets
' H_click, which blocks selection on the next double-click that gets past the empty-cell check and
' is cleared by it. The mouse down, move and up handlers share isMouseDown and mouseOffset, so the
' form follows the cursor while the left button is held.
Imports ImsdDatabase
Imports ZenneTia
Imports ImsdObjects
Imports Microsoft.Reporting.WinForms
Imports System.Data.SqlClient
Imports System.Security.Permissions
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Partial Public Class frmElementSelection
    Inherits frmBaseForms

#Region "Private Variables"
    Private lstSelMem As List(Of clsElements) = New List(Of clsElements)
    ''' <summary>
    ''' Holds every record after ElementListLevel5, in its sort order, including records that get no
    ''' grid row.
    ''' </summary>
    Private lstAllMem As List(Of clsElements) = New List(Of clsElements)
    Private isHybrid As Boolean = False
    Private AllowedMem As Integer = 3
    Private MaxMembranesAllowed As Integer = 8
    Private ProductionStatus As String = "Membrane currently not in production."
    Private CustomElementText As String = "Custom Element"
    ''' <summary>
    ''' Set by a header click and read and cleared by the double-click handler, so a double-click on
    ''' a header does not select an element.
    ''' </summary>
    Private H_click As Boolean = False
#End Region

    Dim tmpFPUnit As String = ""
    Dim RwIndex As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "Array and variable Ordering on the basis of columns"

#End Region

    Private Sub dgv_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv.ColumnHeaderMouseClick
        H_click = True
    End Sub

#Region "dgv set Values and Back ground"

#End Region

    ''' <summary>
    ''' Enter is the keyboard route to the same selection a double-click makes.
    ''' </summary>
    Private Sub dgv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv.KeyDown
        If e.KeyCode = Keys.Enter Then
            ElementSelectionFromDataGridView()
        End If

    End Sub

    Private Sub dgv_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.CellDoubleClick
        ' The cell's double click, which Mono raises (it never raises the content's). An empty
        ' current cell picks nothing, and the exit skips the reset below, so a pending
        ' header-click flag carries over to the next double-click.
        If dgv.CurrentCell.Value = "" Then
            Exit Sub
        End If
        ' A header click since the last handled double-click suppresses this one selection only.
        If H_click = False Then
            ElementSelectionFromDataGridView()
        End If
        H_click = False
    End Sub
#Region "Moving of form : "
    ''' <summary>
    ''' True only between a left press and a left release on the form itself; these handlers are
    ''' wired to Me, so presses on child controls do not start a drag.
    ''' </summary>
    Private isMouseDown As Boolean = False


    Private Sub frmElementSelection_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = MouseButtons.Left Then
            ' The offset is the negative distance from the form's corner to the cursor, the
            ' client point. Example: client click (10,5) gives (-10,-5).
            Dim x_offset As Integer = -e.X
            Dim y_offset As Integer = -e.Y
            mouseOffset = New Point(x_offset, y_offset)
            isMouseDown = True
        End If
    End Sub

    Private Sub frmElementSelection_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown Then
            ' MousePosition is in screen coordinates, unlike e.X/e.Y. With the offset above, a
            ' cursor at (300,200) puts the form at (290,195), so the grabbed point stays under the
            ' cursor.
            Dim mousePos As Point = Control.MousePosition

            mousePos.Offset(mouseOffset.X, mouseOffset.Y)

            Location = mousePos
        End If
    End Sub

    Private Sub frmElementSelection_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = MouseButtons.Left Then

            isMouseDown = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds the grid from scratch each time, because it clears the rows first, so calling it
    ''' again does not duplicate rows.
    ''' </summary>
    Public Sub ElementListLevel5()
        ' Sorts by diameter, then name, then nominal product, so two elements of equal diameter
        ' are listed alphabetically, and equal names by product.
        lstAllMem = ImsdData.ElementList.Records.OrderBy(Function(x) x.diam).ThenBy(Function(x) x.Ename).ThenBy(Function(x) x.nprod).ToList()
        dgv.Rows.Clear()
        For Each Element In lstAllMem
            Dim rowIndex As Integer
            ' Only ids 542, 543, 544 and 547 get a row, each formatted the same way; any other
            ' record stays in lstAllMem but is never shown.
            If Element.id = 542 Then
                rowIndex = dgv.Rows.Add()
                dgv.Rows(rowIndex).Cells("colModel").Value = Element.Ename 'Model
                ' Val then "#0" rounds to a whole number, e.g. 11000.6 shows as 11001.
                dgv.Rows(rowIndex).Cells("colNomProd").Value = Val(Element.nprod.ToString).ToString("#0")
                ' The rounded string is converted back to Single, so 99.456 becomes 99.46;
                ' trailing zeros are lost, so 99.50 becomes 99.5 and its string has four
                ' characters.
                Dim valNrej As Single = Element.nrej.ToString("#0.00")
                ' At levels 3 and 4 a five-character value drops its last digit before formatting:
                ' 99.46 becomes "99.4", shown as "99.40", while 99.5 shows as "99.50". Both cases
                ' show two decimals.
                If gLevel = 3 Or gLevel = 4 Then
                    If valNrej.ToString.Length > 4 Then
                        Dim valNrej_1 As Single = valNrej.ToString.Substring(0, valNrej.ToString.Length - 1)
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej_1.ToString("#0.00")
                    Else
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.00")
                    End If
                Else
                    ' At other levels five characters keep both decimals (99.46 shows "99.46"),
                    ' and shorter values get one decimal (99.5 shows "99.5", and 99 shows "99.0").
                    If valNrej.ToString.Length > 4 Then
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.00")
                    Else
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.0")
                    End If
                End If
                dgv.Rows(rowIndex).Cells("colElementType").Value = Element.description
                ' "#.00" has no required integer digit, so diameter 8 and length 40 give "8.00 X
                ' 40.00", but a value under 1 such as 0.5 shows as ".50".
                dgv.Rows(rowIndex).Cells("colSize").Value = (Val(Element.diam.ToString).ToString("#.00") & " X " & Val(Element.length.ToString).ToString("#.00")) 'D X L
                ' Each row carries its whole record, not only the shown text, so code reading the
                ' row can work with the record itself.
                dgv.Rows(rowIndex).Tag = Element
            ElseIf Element.id = 543 Then
                rowIndex = dgv.Rows.Add()
                dgv.Rows(rowIndex).Cells("colModel").Value = Element.Ename 'Model
                dgv.Rows(rowIndex).Cells("colNomProd").Value = Val(Element.nprod.ToString).ToString("#0")
                Dim valNrej As Single = Element.nrej.ToString("#0.00")
                If gLevel = 3 Or gLevel = 4 Then
                    If valNrej.ToString.Length > 4 Then
                        Dim valNrej_1 As Single = valNrej.ToString.Substring(0, valNrej.ToString.Length - 1)
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej_1.ToString("#0.00")
                    Else
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.00")
                    End If
                Else
                    If valNrej.ToString.Length > 4 Then
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.00")
                    Else
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.0")
                    End If
                End If
                dgv.Rows(rowIndex).Cells("colElementType").Value = Element.description
                dgv.Rows(rowIndex).Cells("colSize").Value = (Val(Element.diam.ToString).ToString("#.00") & " X " & Val(Element.length.ToString).ToString("#.00")) 'D X L
                dgv.Rows(rowIndex).Tag = Element
            ElseIf Element.id = 544 Then
                rowIndex = dgv.Rows.Add()
                dgv.Rows(rowIndex).Cells("colModel").Value = Element.Ename 'Model
                dgv.Rows(rowIndex).Cells("colNomProd").Value = Val(Element.nprod.ToString).ToString("#0")
                Dim valNrej As Single = Element.nrej.ToString("#0.00")
                If gLevel = 3 Or gLevel = 4 Then
                    If valNrej.ToString.Length > 4 Then
                        Dim valNrej_1 As Single = valNrej.ToString.Substring(0, valNrej.ToString.Length - 1)
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej_1.ToString("#0.00")
                    Else
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.00")
                    End If
                Else
                    If valNrej.ToString.Length > 4 Then
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.00")
                    Else
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.0")
                    End If
                End If
                dgv.Rows(rowIndex).Cells("colElementType").Value = Element.description
                dgv.Rows(rowIndex).Cells("colSize").Value = (Val(Element.diam.ToString).ToString("#.00") & " X " & Val(Element.length.ToString).ToString("#.00")) 'D X L
                dgv.Rows(rowIndex).Tag = Element
            ElseIf Element.id = 547 Then
                rowIndex = dgv.Rows.Add()
                dgv.Rows(rowIndex).Cells("colModel").Value = Element.Ename 'Model
                dgv.Rows(rowIndex).Cells("colNomProd").Value = Val(Element.nprod.ToString).ToString("#0")
                Dim valNrej As Single = Element.nrej.ToString("#0.00")
                If gLevel = 3 Or gLevel = 4 Then
                    If valNrej.ToString.Length > 4 Then
                        Dim valNrej_1 As Single = valNrej.ToString.Substring(0, valNrej.ToString.Length - 1)
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej_1.ToString("#0.00")
                    Else
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.00")
                    End If
                Else
                    If valNrej.ToString.Length > 4 Then
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.00")
                    Else
                        dgv.Rows(rowIndex).Cells("colRejection").Value = valNrej.ToString("#0.0")
                    End If
                End If
                dgv.Rows(rowIndex).Cells("colElementType").Value = Element.description
                dgv.Rows(rowIndex).Cells("colSize").Value = (Val(Element.diam.ToString).ToString("#.00") & " X " & Val(Element.length.ToString).ToString("#.00")) 'D X L
                dgv.Rows(rowIndex).Tag = Element
            End If
        Next


        ' Sets the caption through the language table for the selected language, after the rows
        ' are filled.
        Label4.Text = gLanguage.GetValue(LangSelected, "All Membranes")

    End Sub

End Class
