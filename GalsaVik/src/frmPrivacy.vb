''' <summary>
''' Shows a privacy statement loaded as RTF from resources and asks the user to agree; choosing
''' disagree disables OK and choosing agree enables it, while OK and the other button set
''' DialogResult and hide the form.
''' </summary>
Public Class frmPrivacy

    Private Sub frmPrivacy_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rtb.Rtf = My.Resources.IMSD2013PrivacyStatement
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when this option is cleared, so only the checked state changes the
    ''' OK button.
    ''' </summary>
    Private Sub rbDisagree_CheckedChanged(sender As Object, e As EventArgs) Handles rbDisagree.CheckedChanged
        If rbDisagree.Checked Then
            cmdOk.Enabled = False
        End If
    End Sub

    Private Sub rbAgree_CheckedChanged(sender As Object, e As EventArgs) Handles rbAgree.CheckedChanged
        If rbAgree.Checked Then
            cmdOk.Enabled = True
        End If
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Hide()
    End Sub
End Class
