Imports Xunit
Imports ImsdDatabase

Namespace ImsdDatabaseTests

    Public Class SysdataTests

        <Fact>
        Public Sub SetDataSurvivesANewInstanceAndUnknownNamesGiveTheDefault()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".xml")
            Try
                Dim first As New clsSysdata(file)
                first.SetData("SHOW_SETUP", "0")
                ' A second instance over the same file sees the value the first one set, so
                ' SetData reaches the file. A name never set gives back the default passed in.
                Dim second As New clsSysdata(file)
                Assert.Equal("0", second.GetData("SHOW_SETUP", "1"))
                Assert.Equal("4", second.GetData("G_LEVEL", "4"))
            Finally
                IO.File.Delete(file)
            End Try
        End Sub

    End Class

End Namespace
