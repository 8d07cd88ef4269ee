''' <summary>
''' Lets the user choose whether the clipboard message is shown. Loading ticks the box from the
''' stored SHOW_CLIPBOARD_MESSAGE value, and OK writes it back, saves the settings and refreshes the
''' global bAllowClipboardMessage from the stored value.
''' </summary>
Public Class frmClipboard

    Private Sub frmClipboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkNoLongerMessage.Checked = CBool(gSysdata.GetData("SHOW_CLIPBOARD_MESSAGE", False))
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If chkNoLongerMessage.Checked = False Then
            gSysdata.SetData("SHOW_CLIPBOARD_MESSAGE", False)
        Else
            gSysdata.SetData("SHOW_CLIPBOARD_MESSAGE", True)
        End If
        gSysdata.Save("")
        bAllowClipboardMessage = CBool(gSysdata.GetData("SHOW_CLIPBOARD_MESSAGE", False))
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
