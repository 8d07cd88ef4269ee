Imports Xunit
Imports GalsaVik

Namespace GalsaVikTests

    Public Class StartTests

        <Fact>
        Public Sub TheStartShowsTheMainWindowWithItsTabsOnTheAnalysis()
            Try
                Dim f As frmImsFinal = MainWindow.Open()
                Assert.True(f.Visible)
            Finally
                MainWindow.Close()
            End Try
        End Sub

    End Class

End Namespace
