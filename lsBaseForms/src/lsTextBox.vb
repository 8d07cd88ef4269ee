Namespace Global.lsBaseControls
    ''' <summary>
    ''' A text box bound by name to one column of a DataRow. frmDataEntry hands it the row, has it
    ''' load its column, and writes the trimmed text back into that column on save.
    ''' </summary>
    Public Class lsTextBox
        Inherits TextBox

        Private m_RowData As DataRow
        ''' <summary>
        ''' Column name in the row. Blank leaves the box unbound.
        ''' </summary>
        Public Property FieldName As String = ""

        Public Sub SetDataSourceRow(ByVal RowData As DataRow)
            m_RowData = RowData
        End Sub

        Public Sub LoadFromSource()
            ' A DBNull column shows as an empty box.
            Text = m_RowData(FieldName).ToString
        End Sub
    End Class
End Namespace
