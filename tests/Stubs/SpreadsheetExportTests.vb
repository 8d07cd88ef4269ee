Imports Xunit

Namespace StubsTests

    Public Class SpreadsheetExportTests

        Private Class CityList
            Inherits lsBaseForms.frmExplorer

            Public Sub New()
                lv.Columns.Add("City")
                lv.Columns.Add("Country")
            End Sub

            Public Overrides Sub ShowEntry(ByVal r As DataRow, Optional ByVal bAddFlag As Boolean = True)
                lv.Items.Add(New ListViewItem({CStr(r("City")), CStr(r("Country"))}))
            End Sub
        End Class

        <Fact>
        Public Sub ListExportWritesBoldHeadersAndTheRows()
            Dim table As New DataTable
            table.Columns.Add("City")
            table.Columns.Add("Country")
            table.Rows.Add("Turin", "Italy")
            table.Rows.Add("Lyon", "France")
            Using f As New CityList With {.DataSource = table}
                f.Show()
                ' The export ends with a message box; it is closed as soon as it shows.
                Using t As New Timer With {.Interval = 100}
                    AddHandler t.Tick, Sub()
                                           For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                               If w.Text = "Export Messages" Then w.Close()
                                           Next
                                       End Sub
                    t.Start()
                    CType(f.Controls.Find("ts", True)(0), ToolStrip).Items("ExportToolStripButton").PerformClick()
                End Using
                Using sheet As Form = Application.OpenForms.Cast(Of Form)().Single(Function(w) w.GetType().Name = "SheetWindow")
                    Dim grid As DataGridView = sheet.Controls.OfType(Of DataGridView)().Single()
                    Assert.Equal({"City", "Country", "Turin", "Italy", "Lyon", "France"}, From r In {0, 1, 2} From c In {0, 1} Select CStr(grid(c, r).Value))
                    Assert.True(grid(0, 0).Style.Font.Bold And grid(1, 0).Style.Font.Bold)
                    Assert.Null(grid(0, 1).Style.Font)
                End Using
            End Using
        End Sub

    End Class

End Namespace
