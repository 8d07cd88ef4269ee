Imports GalsaVik

Namespace GalsaVikTests

    ''' <summary>
    ''' The main window as the program's start makes it: the loading steps of Sub Main, then
    ''' frmImsFinal with a new design, shown. Close leaves no window behind for the next test.
    ''' </summary>
    Public Module MainWindow

        Public Function Open() As frmImsFinal
            LoadProgramData(Nothing)
            CreateMainForm("").Show()
            Application.DoEvents()
            Return gMainForm
        End Function

        ''' <summary>
        ''' Disposes every open window, the main window without its question to save, and gives the
        ''' next test a settings folder of its own, as on a first run.
        ''' </summary>
        Public Sub Close()
            If gMainForm IsNot Nothing Then gMainForm.saved = False
            For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                w.Dispose()
            Next
            If gFloatDiagram IsNot Nothing Then gFloatDiagram.Dispose()
            gMainForm = Nothing
            Application.DoEvents()
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString()))
        End Sub

    End Module

End Namespace
