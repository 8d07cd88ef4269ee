''' <summary>
''' Radio button whose text is translated once through GetLanguageText at run time; clearing the
''' flag first stops the assignment's own TextChanged from translating again.
''' </summary>
Public Class lsRadioButton
    Inherits System.Windows.Forms.RadioButton

    Private bFirstTime As Boolean = True

    Private Sub lsRadioButton_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        If DesignMode Then Exit Sub
        If Not bFirstTime Then Exit Sub


        bFirstTime = False
        Me.Text = GetLanguageText(Me.Text)
    End Sub

End Class
