Imports GalsaVik

Namespace GalsaVikTests

    ''' <summary>
    ''' The main window as the program's start makes it: the loading steps of Sub Main, then
    ''' frmImsFinal with a new design, shown. Close leaves no window behind for the next test.
    ''' A dialog that no answer of the test closes within two minutes is closed, and fails the test
    ''' in Close, rather than holding the run.
    ''' </summary>
    Public Module MainWindow

        Private Guard As Timer
        Private ReadOnly LeftOpen As New List(Of String)

        Public Function Open() As frmImsFinal
            LoadProgramData(Nothing)
            CreateMainForm("").Show()
            Dim opened As Date = Now
            If Guard IsNot Nothing Then Guard.Dispose()
            Guard = New Timer With {.Interval = 1000}
            AddHandler Guard.Tick, Sub()
                                       If (Now - opened).TotalMinutes < 2 Then Exit Sub
                                       For Each w As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                           LeftOpen.Add(w.Text & " " & String.Join(" ", w.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                                           w.Close()
                                       Next
                                   End Sub
            Guard.Start()
            Application.DoEvents()
            Return gMainForm
        End Function

        ''' <summary>
        ''' Disposes every open window, the main window without its question to save, and gives the
        ''' next test a settings folder of its own, as on a first run.
        ''' </summary>
        Public Sub Close()
            If Guard IsNot Nothing Then Guard.Dispose()
            If gMainForm IsNot Nothing Then gMainForm.saved = False
            For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                w.Dispose()
            Next
            If gFloatDiagram IsNot Nothing Then gFloatDiagram.Dispose()
            gMainForm = Nothing
            Application.DoEvents()
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString()))
            Dim shown As String = String.Join("; ", LeftOpen)
            LeftOpen.Clear()
            If shown <> "" Then Throw New Xunit.Sdk.XunitException("A dialog was left open: " & shown)
        End Sub

    End Module

End Namespace
