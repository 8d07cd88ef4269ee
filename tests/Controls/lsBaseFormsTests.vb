Imports Xunit
Imports lsBaseControls

Namespace ControlsTests

    Public Class lsBaseFormsTests

        <Fact>
        Public Sub DataEntrySaveReportsAValueTheColumnCannotHold()
            Dim table As New DataTable
            table.Columns.Add("Name")
            table.Columns.Add("Age", GetType(Integer))
            Dim row As DataRow = table.Rows.Add("Ada", 36)
            ' The box is matched to the Age column by its FieldName once it sits among the form's
            ' controls.
            Using f As New lsBaseForms.frmDataEntry
                Dim tbAge As New lsTextBox With {.FieldName = "Age"}
                f.Controls.Add(tbAge)
                f.DataSource = row
                f.LoadDataFields()
                tbAge.Text = "thirty"
                ' The save must fail rather than store "thirty" in an Integer column; ThrowsAny
                ' accepts any exception type.
                Assert.ThrowsAny(Of Exception)(Sub() f.SaveDataFields())
            End Using
        End Sub

    End Class

End Namespace
