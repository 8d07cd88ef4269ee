Imports System.Net

''' <summary>
''' Registration: the user's details go to the registration service through
''' pelderixprojections.wsHydraReg, at the address of the GalsaVik_pelderixprojections_wsHydraReg
''' setting and through the proxy set in frmProxy. The service's answer, or why it could not be
''' reached, is shown to the user. Registering grants no level: gLevel stays as it is.
''' </summary>
Public Class frmRegister

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Dim bRegistered As Boolean
        Dim Answer As String = SendRegistration(bRegistered)
        MsgBox(Answer, If(bRegistered, MsgBoxStyle.Information, MsgBoxStyle.Exclamation), Me.Text)
        If bRegistered Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Sends the fields, one XML text named as the service's registration fields (Comp, fname,
    ''' lname, usr, pwd, addr1, city, st, Zp), and returns what the user is to read: the service's
    ''' answer, the request to fill in the fields marked *, or why the service could not be reached.
    ''' bRegistered is True only when the service answered; bflag_Register then tells frmOptions
    ''' that a registration took place.
    ''' </summary>
    Public Function SendRegistration(ByRef bRegistered As Boolean) As String
        bRegistered = False
        For Each tb As TextBox In New TextBox() {tbCompany, tbFirstName, tbLastName, tbEmail, tbPassword}
            If tb.Text.Trim = "" Then
                tb.Focus()
                Return GetLanguageText("Please fill in the fields marked *.")
            End If
        Next

        Dim data As String = <Registration>
                                 <Comp><%= tbCompany.Text.Trim %></Comp>
                                 <fname><%= tbFirstName.Text.Trim %></fname>
                                 <lname><%= tbLastName.Text.Trim %></lname>
                                 <usr><%= tbEmail.Text.Trim %></usr>
                                 <pwd><%= tbPassword.Text %></pwd>
                                 <addr1><%= tbAddress.Text.Trim %></addr1>
                                 <city><%= tbCity.Text.Trim %></city>
                                 <st><%= tbState.Text.Trim %></st>
                                 <Zp><%= tbZip.Text.Trim %></Zp>
                             </Registration>.ToString(SaveOptions.DisableFormatting)
        Try
            Dim ws As New pelderixprojections.wsHydraReg
            If CBool(gSysdata.GetData("WEB_PROXY", CStr(False))) Then
                ws.Proxy = New WebProxy(gSysdata.GetData("PROXY_SERVER", ""), CInt(Val(gSysdata.GetData("PROXY_PORT", ""))))
                If CBool(gSysdata.GetData("PROXY_AUTHENTICATION", CStr(False))) Then ws.Proxy.Credentials = New NetworkCredential(gSysdata.GetData("PROXY_USER_NAME", ""), gSysdata.GetData("PROXY_PASSWORD", ""))
            End If
            Dim Answer As String = ws.SaveRegistrationInfo(data)
            bRegistered = True
            bflag_Register = True
            Return Answer
        Catch ex As Exception
            Return GetLanguageText("The registration could not be sent:") & " " & ex.Message
        End Try
    End Function

    Private Sub btnProxy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProxy.Click
        Dim frmProxySetup As New frmProxy
        frmProxySetup.ShowDialog()
        frmProxySetup.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
