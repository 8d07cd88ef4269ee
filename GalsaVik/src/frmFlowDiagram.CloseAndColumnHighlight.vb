' Handles the flow diagram form's close button and the highlighting of one column in the
' calculation-result grid. The selection handler reads a column index from the text of a
' DrawObjects.Number sender. It paints that column's header and cells in a highlight colour and
' resets every other column to a grey header with white cells, while the mouse-leave handler
' resets all columns. Both handlers work out how many rows to paint from the comma-separated
' lstFlowIonsPrinting field, so the grid's row count has to match that list.
Option Strict Off

Imports System.Data.SqlClient
Imports Microsoft.Reporting.WinForms

Imports System.Drawing.Printing


Imports Message

Imports ImsdObjects
Imports ZenneTia
Imports ImsdDatabase

Imports DrawObjects
Imports lsBaseForms

Partial Public Class frmFlowDiagram
    Inherits frmBaseForms


#Region "Buttons"


#Region "Close"
    ''' <summary>
    ''' Setting Cancel lets a caller waiting on ShowDialog see that the form was dismissed without
    ''' confirming. Hide rather than Close keeps the instance and its grid state for the next
    ''' showing.
    ''' </summary>
    Private Sub btnFlDgClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlDgClose.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub
#End Region

#End Region


#Region "DataGridView"

#Region "MouseLeave"
    ''' <summary>
    ''' Resets every column to the unselected look. Neither handler here has a Handles clause, so
    ''' each acts only once it is attached to an event at run time.
    ''' </summary>
    Sub dgvColumnMouseLeaveHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lstFlowIons As List(Of String) = lstFlowIonsPrinting.Split(",").ToList
        ' nElemIons is one less than the number of comma-separated entries. For example, "A,B,C"
        ' gives 3 entries and nElemIons 2, so rows 0 to 4 are reset. Rows 0 to 2 are always
        ' painted, then rows 3 up to 2 + nElemIons, and any count outside 1 to 4 leaves only the
        ' first three rows. The grid must have those rows, or the indexer throws.
        Dim nElemIons As Integer = lstFlowIons.Count - 1

        For i As Integer = 0 To dgvCalculationResult.ColumnCount - 1
            dgvCalculationResult.Columns(i).HeaderCell.Style.BackColor = Color.LightGray

            dgvCalculationResult(i, 0).Style.BackColor = Color.White
            dgvCalculationResult(i, 1).Style.BackColor = Color.White
            dgvCalculationResult(i, 2).Style.BackColor = Color.White

            If nElemIons = 4 Then
                dgvCalculationResult(i, 3).Style.BackColor = Color.White
                dgvCalculationResult(i, 4).Style.BackColor = Color.White
                dgvCalculationResult(i, 5).Style.BackColor = Color.White
                dgvCalculationResult(i, 6).Style.BackColor = Color.White
            ElseIf nElemIons = 3 Then
                dgvCalculationResult(i, 3).Style.BackColor = Color.White
                dgvCalculationResult(i, 4).Style.BackColor = Color.White
                dgvCalculationResult(i, 5).Style.BackColor = Color.White
            ElseIf nElemIons = 2 Then
                dgvCalculationResult(i, 3).Style.BackColor = Color.White
                dgvCalculationResult(i, 4).Style.BackColor = Color.White
            ElseIf nElemIons = 1 Then
                dgvCalculationResult(i, 3).Style.BackColor = Color.White
            End If
        Next
    End Sub
#End Region

#Region "MouseSelection"
    Sub dgvColumnSelectionHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim selectionIndex As Object = sender.ToString
        ' sender must be a DrawObjects.Number whose Text is an integer, or Convert.ToInt32 throws.
        ' An index outside 0 to ColumnCount - 1 matches no column, so every column is simply
        ' reset.
        Dim nSelectionIndex As Integer = Convert.ToInt32(CType(sender, DrawObjects.Number).Text)
        Dim lstFlowIons As List(Of String) = lstFlowIonsPrinting.Split(",").ToList
        ' Uses the same row rule as the mouse-leave handler. The two must stay in step so that
        ' every row painted here is also cleared there.
        Dim nElemIons As Integer = lstFlowIons.Count - 1

        For i As Integer = 0 To dgvCalculationResult.ColumnCount - 1
            If i = nSelectionIndex Then
                ' Only the matching column gets the highlight on its header and on the same rows
                ' the reset branch covers.
                dgvCalculationResult.Columns(nSelectionIndex).HeaderCell.Style.BackColor = Color.FromArgb(0, 216, 255)

                dgvCalculationResult(nSelectionIndex, 0).Style.BackColor = Color.FromArgb(0, 216, 255)
                dgvCalculationResult(nSelectionIndex, 1).Style.BackColor = Color.FromArgb(0, 216, 255)
                dgvCalculationResult(nSelectionIndex, 2).Style.BackColor = Color.FromArgb(0, 216, 255)

                If nElemIons = 4 Then
                    dgvCalculationResult(nSelectionIndex, 3).Style.BackColor = Color.FromArgb(0, 216, 255)
                    dgvCalculationResult(nSelectionIndex, 4).Style.BackColor = Color.FromArgb(0, 216, 255)
                    dgvCalculationResult(nSelectionIndex, 5).Style.BackColor = Color.FromArgb(0, 216, 255)
                    dgvCalculationResult(nSelectionIndex, 6).Style.BackColor = Color.FromArgb(0, 216, 255)
                ElseIf nElemIons = 3 Then
                    dgvCalculationResult(nSelectionIndex, 3).Style.BackColor = Color.FromArgb(0, 216, 255)
                    dgvCalculationResult(nSelectionIndex, 4).Style.BackColor = Color.FromArgb(0, 216, 255)
                    dgvCalculationResult(nSelectionIndex, 5).Style.BackColor = Color.FromArgb(0, 216, 255)
                ElseIf nElemIons = 2 Then
                    dgvCalculationResult(nSelectionIndex, 3).Style.BackColor = Color.FromArgb(0, 216, 255)
                    dgvCalculationResult(nSelectionIndex, 4).Style.BackColor = Color.FromArgb(0, 216, 255)
                ElseIf nElemIons = 1 Then
                    dgvCalculationResult(nSelectionIndex, 3).Style.BackColor = Color.FromArgb(0, 216, 255)
                End If
            Else
                ' Resetting all other columns on each selection clears the previous highlight,
                ' even if no mouse-leave event fired in between.
                dgvCalculationResult.Columns(i).HeaderCell.Style.BackColor = Color.LightGray

                dgvCalculationResult(i, 0).Style.BackColor = Color.White
                dgvCalculationResult(i, 1).Style.BackColor = Color.White
                dgvCalculationResult(i, 2).Style.BackColor = Color.White

                If nElemIons = 4 Then
                    dgvCalculationResult(i, 3).Style.BackColor = Color.White
                    dgvCalculationResult(i, 4).Style.BackColor = Color.White
                    dgvCalculationResult(i, 5).Style.BackColor = Color.White
                    dgvCalculationResult(i, 6).Style.BackColor = Color.White
                ElseIf nElemIons = 3 Then
                    dgvCalculationResult(i, 3).Style.BackColor = Color.White
                    dgvCalculationResult(i, 4).Style.BackColor = Color.White
                    dgvCalculationResult(i, 5).Style.BackColor = Color.White
                ElseIf nElemIons = 2 Then
                    dgvCalculationResult(i, 3).Style.BackColor = Color.White
                    dgvCalculationResult(i, 4).Style.BackColor = Color.White
                ElseIf nElemIons = 1 Then
                    dgvCalculationResult(i, 3).Style.BackColor = Color.White
                End If
            End If
        Next

    End Sub
#End Region


#End Region

End Class
