Imports System.Reflection

Namespace GalsaVikTests

    ''' <summary>
    ''' Answers the modal windows a click opens, as a user would, once they show (Mono's file
    ''' dialogs and message boxes).
    ''' </summary>
    Public Module Dialogs

        ''' <summary>
        ''' A click on a control of the window, as the mouse gives it.
        ''' </summary>
        Public Sub Click(ByVal w As Form, ByVal Name As String)
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w.Controls.Find(Name, True)(0), {EventArgs.Empty})
            Application.DoEvents()
        End Sub

        ''' <summary>
        ''' Runs Answer on the next window captioned Title that shows (of the class Kind, if given).
        ''' </summary>
        Public Sub WhenShown(ByVal Title As String, ByVal Answer As Action(Of Form), Optional ByVal Kind As String = "")
            Dim t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim w As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.Text = Title AndAlso x.Visible AndAlso (Kind = "" OrElse x.GetType().Name = Kind))
                                   If w Is Nothing Then Exit Sub
                                   t.Dispose()
                                   Answer(w)
                               End Sub
            t.Start()
        End Sub

        ''' <summary>
        ''' Types FileName in the file dialog captioned Title ("Open", "Save As") and accepts it.
        ''' </summary>
        Public Sub ChooseFile(ByVal Title As String, ByVal FileName As String)
            WhenShown(Title, Sub(w)
                                 w.Controls.OfType(Of ComboBox)().Last(Function(c) c.GetType() Is GetType(ComboBox)).Text = FileName
                                 w.Controls.OfType(Of Button)().Single(Function(b) b.Text = Title.Split(" "c)(0)).PerformClick()
                             End Sub)
        End Sub

        ''' <summary>
        ''' Closes the next message box captioned Title with the button Answer, and keeps its text in
        ''' Said.
        ''' </summary>
        Public Sub AnswerMessage(ByVal Title As String, ByVal Answer As String, ByVal Said As List(Of String))
            WhenShown(Title, Sub(w)
                                 Said.Add(CStr(w.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(w)))
                                 w.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = Answer).PerformClick()
                             End Sub, "MessageBoxForm")
        End Sub

    End Module

End Namespace
