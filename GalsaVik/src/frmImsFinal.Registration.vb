Partial Public Class frmImsFinal
    Inherits frmBaseForms

    '--- Help > Registration: the registration dialog, as Options > Register opens it
    Private Sub rbRegistration_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRegistration.Click
        Dim frmRegisterform As New frmRegister
        frmRegisterform.ShowDialog()
        frmRegisterform.Close()
        ' Reset once the modal dialog has closed.
        rbRegistration.Checked = False
    End Sub

End Class
