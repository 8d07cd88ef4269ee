''' <summary>
''' Provides a borderless dialog for editing proxy settings stored in gSysdata under fixed keys.
''' Load reads each key into its control, Save writes every control back, calls gSysdata.Save and
''' closes with OK, and Cancel closes without writing anything. The mouse handlers let the user drag
''' the window by its own surface. ProxyControlsEnableDisable makes authentication depend on the
''' proxy box and the extra setting depend on authentication; it runs after loading and on every
''' proxy box change.
''' </summary>
Public Class frmProxy
    Private mouseOffset As Point
    Private isMouseDown As Boolean = False

#Region "Dragging logic for boderless form"
    Private Sub frmProxy_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The offset is the negated click point inside the form, so adding it to the screen
            ' cursor keeps that point under the cursor: a click at (30,10) with the cursor at
            ' (500,300) places the form at (470,290).
            Dim offsetX As Integer = 0 - e.X
            Dim offsetY As Integer = 0 - e.Y
            mouseOffset = New Point(offsetX, offsetY)
            isMouseDown = True
        End If
    End Sub
    Private Sub frmProxy_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown Then
            ' MousePosition is in screen coordinates, unlike e.X and e.Y, which is why the offset
            ' is needed.
            Dim mousePos As Point = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub
    Private Sub frmProxy_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub
#End Region

    Sub ProxyControlsEnableDisable()
        If chkWebProxy.Checked = True Then
            pnlWebProxy.Enabled = True
            chkAuthentication.Enabled = True
        Else
            pnlWebProxy.Enabled = False
            pnlAuthentication.Enabled = False
            chkAuthentication.Checked = False
            chkAuthentication.Enabled = False
            chkUseExtraSetting.Enabled = False
            chkUseExtraSetting.Checked = False
        End If

        ' This runs after the proxy block, so unchecking the proxy clears authentication first and
        ' this branch then clears the extra setting too.
        If chkAuthentication.Checked = True Then
            pnlAuthentication.Enabled = True
            chkUseExtraSetting.Enabled = True
        Else
            pnlAuthentication.Enabled = False
            chkAuthentication.Checked = False
            chkUseExtraSetting.Enabled = False
            chkUseExtraSetting.Checked = False
        End If
    End Sub

    Private Sub frmProxy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The stored flags are the strings from CStr, so CBool reads them back, and a missing key
        ' defaults to False.
        chkWebProxy.Checked = CBool(gSysdata.GetData("WEB_PROXY", CStr(False)))
        tbProxyServer.Text = gSysdata.GetData("PROXY_SERVER", "")
        tbPortNo.Text = gSysdata.GetData("PROXY_PORT", "")
        ' Setting this fires chkAuthentication_CheckedChanged, which clears the extra setting, so
        ' that setting must be loaded afterwards.
        chkAuthentication.Checked = CBool(gSysdata.GetData("PROXY_AUTHENTICATION", CStr(False)))
        tbUserName.Text = gSysdata.GetData("PROXY_USER_NAME", "")
        tbPassword.Text = gSysdata.GetData("PROXY_PASSWORD", "")
        chkUseExtraSetting.Checked = CBool(gSysdata.GetData("USE_EXTRA_SETTING", CStr(False)))

        ' The checkbox handlers fired during loading saw a partly loaded state, so this final call
        ' settles every enable state.
        ProxyControlsEnableDisable()
    End Sub

    Private Sub btnProxyCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProxyCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub chkWebProxy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkWebProxy.CheckedChanged
        ProxyControlsEnableDisable()
    End Sub

    Private Sub chkAuthentication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuthentication.CheckedChanged
        ' Checking authentication always clears the extra setting, so the user must tick it again.
        If chkAuthentication.Checked Then
            pnlAuthentication.Enabled = True
            chkUseExtraSetting.Enabled = True
            chkUseExtraSetting.Checked = False
        Else
            pnlAuthentication.Enabled = False
            chkAuthentication.Checked = False
            chkUseExtraSetting.Enabled = False
            chkUseExtraSetting.Checked = False
        End If
    End Sub

    Private Sub btnProxySave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProxySave.Click
        ' True and False are written as strings so that frmProxy_Load can read them back with
        ' CBool.
        If chkWebProxy.Checked Then
            gSysdata.SetData("WEB_PROXY", CStr(True))
        Else
            gSysdata.SetData("WEB_PROXY", CStr(False))
        End If
        gSysdata.SetData("PROXY_SERVER", tbProxyServer.Text)
        gSysdata.SetData("PROXY_PORT", tbPortNo.Text)
        If chkAuthentication.Checked Then
            gSysdata.SetData("PROXY_AUTHENTICATION", CStr(True))
        Else
            gSysdata.SetData("PROXY_AUTHENTICATION", CStr(False))
        End If
        gSysdata.SetData("PROXY_USER_NAME", tbUserName.Text)
        gSysdata.SetData("PROXY_PASSWORD", tbPassword.Text)
        If chkUseExtraSetting.Checked Then
            gSysdata.SetData("USE_EXTRA_SETTING", CStr(True))
        Else
            gSysdata.SetData("USE_EXTRA_SETTING", CStr(False))
        End If
        ' Save is called only after every key has been set, and only then does the dialog return
        ' OK.
        gSysdata.Save("")

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub
End Class
