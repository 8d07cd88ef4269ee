Imports Xunit
Imports lsBaseControls

Namespace ControlsTests

    Public Class lsTextBoxTests

        <Fact>
        Public Sub DataEntryLoadsTheFieldIntoTheBoxAndWritesItBack()
            Dim table As New DataTable
            table.Columns.Add("Name")
            table.Columns.Add("City")
            ' City starts as DBNull, so the test also covers how a null field loads into a box.
            Dim row As DataRow = table.Rows.Add("Ada", DBNull.Value)
            Using f As New lsBaseForms.frmDataEntry
                Dim tbName As New lsTextBox With {.FieldName = "Name"}
                Dim tbCity As New lsTextBox With {.FieldName = "City"}
                f.Controls.Add(tbName)
                f.Controls.Add(tbCity)
                f.DataSource = row
                f.LoadDataFields()
                Assert.Equal("Ada", tbName.Text)
                ' The DBNull field loads as an empty text.
                Assert.Equal("", tbCity.Text)
                tbCity.Text = " Turin "
                f.SaveDataFields()
                ' The row holds the city without the spaces typed around it, so saving trims the
                ' box text before writing it.
                Assert.Equal("Turin", row("City"))
            End Using
        End Sub

    End Class

End Namespace
