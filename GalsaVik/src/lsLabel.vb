''' <summary>
''' Label that, at run time, replaces its text once with what GetLanguageText returns for it; later
''' text changes are left as they are.
''' </summary>
Public Class lsLabel
    Inherits System.Windows.Forms.Label

    Private bFirstTime As Boolean = True

    Private Sub lsLabel_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.TextChanged
        ' Exits before the flag is cleared, so text changes in the designer never use up the
        ' single replacement.
        If DesignMode Then Exit Sub
        If Not bFirstTime Then Exit Sub

        ' Cleared first, because assigning Text raises TextChanged again.
        bFirstTime = False
        Me.Text = GetLanguageText(Me.Text)
    End Sub

End Class
