Imports Xunit
Imports GalsaVik

Namespace GalsaVikTests

    Public Class XLSReaderTests

        ' A sheet written as the summary calculation writes it (widths, a hidden column, texts and
        ' numbers as text), saved, then opened again.
        <Fact>
        Public Sub ASavedSheetOpensAgainWithItsValues()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls")
            Dim xls As New clsXLSReader
            Assert.True(xls.OpenFile(file, "", "", True))
            xls.ColumnWidth("A") = 17
            xls("A1") = "Project Name"
            xls("B4") = "12.50"
            xls.ColumnWidth("C") = 0
            xls.SaveFile(file)
            xls.CloseFile()

            Dim again As New clsXLSReader
            Assert.True(again.OpenFile(file, "", "", False))
            Assert.Equal("Project Name", again("A1"))
            Assert.Equal(12.5, CDbl(again("B4")))
            again.CloseFile()
        End Sub

        <Fact>
        Public Sub AMissingFileIsNotOpenedUnlessItMayBeMade()
            Dim xls As New clsXLSReader
            Assert.False(xls.OpenFile(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls"), "", "", False))
            Assert.Equal(2, xls.ErrorNo)
        End Sub

        <Fact>
        Public Sub ClosingAnOpenedWorkbookReportsSuccess()
            Dim xls As New clsXLSReader
            Assert.True(xls.OpenFile(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls"), "", "", True))
            Assert.True(xls.CloseFile())
        End Sub

        ' A file that is there but does not open is no success, and no new workbook takes its place,
        ' in the program's reader and the engine's alike.
        <Fact>
        Public Sub AFileThatIsThereButDoesNotOpenIsNotReportedAsOpened()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xls")
            IO.File.WriteAllText(file, "not a workbook")
            Dim xls As New clsXLSReader
            Assert.False(xls.OpenFile(file))
            Assert.Equal(2, xls.ErrorNo)
            Dim engine As New ZenneTia.clsXLSReader
            Assert.False(engine.OpenFile(file))
            Assert.Equal(2, engine.ErrorNo)
        End Sub

    End Class

End Namespace
