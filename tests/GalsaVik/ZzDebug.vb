Imports Xunit
Imports GalsaVik
Namespace GalsaVikTests
    Public Class ZzDebug
        Private Shared Sub Dump(c As Control, depth As Integer, w As IO.StreamWriter)
            w.WriteLine(New String(" "c, depth * 2) & c.GetType().Name & " " & c.Name & " [" & c.Text.Replace(vbCr, "").Replace(vbLf, " ") & "] " & c.Bounds.ToString() & If(c.Visible, "", " HIDDEN"))
            For Each ch As Control In c.Controls
                If depth < 4 Then Dump(ch, depth + 1, w)
            Next
        End Sub
        <Fact>
        Public Sub Shot()
            Dim f = MainWindow.Open()
            For i = 1 To 20 : Application.DoEvents() : Threading.Thread.Sleep(50) : Next
            Using w As New IO.StreamWriter("/tmp/h12/dump.txt")
                Dump(f, 0, w)
            End Using
            Process.Start("import", "-window root /tmp/h12/t.png").WaitForExit()
            MainWindow.Close()
        End Sub
    End Class
End Namespace
