Imports Xunit

Namespace StubsTests

    Public Class SpreadsheetExportTests

        ''' <summary>
        ''' CityList fills frmExplorer's list view lv with two columns and shows each DataRow as one
        ''' item.
        ''' </summary>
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

        ''' <summary>
        ''' TickedCityList turns on check boxes and ticks only rows whose Country is France, which
        ''' leaves Lyon as the only ticked row.
        ''' </summary>
        Private Class TickedCityList
            Inherits lsBaseForms.frmBaseLists

            Public Sub New()
                lv.CheckBoxes = True
                lv.Columns.Add("City")
                lv.Columns.Add("Country")
            End Sub

            Public Overrides Sub ShowEntry(ByVal r As DataRow, Optional ByVal bAddFlag As Boolean = True)
                lv.Items.Add(New ListViewItem({CStr(r("City")), CStr(r("Country"))}) With {.Checked = CStr(r("Country")) = "France"})
            End Sub
        End Class

        Private Shared Function Cities() As DataTable
            Dim table As New DataTable
            table.Columns.Add("City")
            table.Columns.Add("Country")
            table.Rows.Add("Turin", "Italy")
            table.Rows.Add("Lyon", "France")
            Return table
        End Function

        ' Clicks the list's Export and returns the sheet window it shows.
        Private Shared Function ExportedSheet(ByVal f As Form) As Form
            ' The export ends with a message box; it is closed as soon as it shows.
            Using t As New Timer With {.Interval = 100}
                ' OnOpenForms is copied with ToList first, because closing a form changes the
                ' collection and would break the enumeration. The timer runs on the UI thread, so
                ' it fires while the export's message box is waiting.
                AddHandler t.Tick, Sub()
                                       For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If w.Text = "Export Messages" Then w.Close()
                                       Next
                                   End Sub
                t.Start()
                ' The Using block disposes the timer once the click returns.
                CType(f.Controls.Find("ts", True)(0), ToolStrip).Items("ExportToolStripButton").PerformClick()
            End Using
            ' Single fails unless exactly one window of type SheetWindow is open after the export.
            Return Application.OpenForms.Cast(Of Form)().Single(Function(w) w.GetType().Name = "SheetWindow")
        End Function

        <Fact>
        Public Sub ListExportWritesBoldHeadersAndTheRows()
            Using f As New CityList With {.DataSource = Cities()}
                f.Show()
                Using sheet As Form = ExportedSheet(f)
                    Dim grid As DataGridView = sheet.Controls.OfType(Of DataGridView)().Single()
                    ' The query walks rows 0 to 2, and within each row columns 0 and 1. That reads
                    ' the header row and then the data rows left to right.
                    Assert.Equal({"City", "Country", "Turin", "Italy", "Lyon", "France"}, From r In {0, 1, 2} From c In {0, 1} Select CStr(grid(c, r).Value))
                    ' The header cells carry a bold font of their own, while a data cell has no
                    ' font set on its style.
                    Assert.True(grid(0, 0).Style.Font.Bold And grid(1, 0).Style.Font.Bold)
                    Assert.Null(grid(0, 1).Style.Font)
                End Using
            End Using
        End Sub

        <Fact>
        Public Sub ListExportWritesTheTickedRowsOneUnderTheOther()
            Using f As New TickedCityList With {.DataListSource = Cities()}
                f.Show()
                Using sheet As Form = ExportedSheet(f)
                    Dim grid As DataGridView = sheet.Controls.OfType(Of DataGridView)().Single()
                    ' Only the ticked Lyon row appears under the headers, and Turin is left out.
                    Assert.Equal({"City", "Country", "Lyon", "France"}, From r In {0, 1} From c In {0, 1} Select CStr(grid(c, r).Value))
                End Using
            End Using
        End Sub

    End Class

End Namespace
