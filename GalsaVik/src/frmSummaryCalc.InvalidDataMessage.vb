' Checks the form's high/low limit pairs in order and stops at the first pair whose high value is
' below its low value, where it shows a translated message, sets bFlag_InValid and focuses the low
' box. The flag is never reset to False here.
Partial Public Class frmSummaryCalc
    Inherits GalsaVik.frmBaseForms

    Public Sub InvalidDataMessage()
        With Me
            ' Val gives 0 for blank or non-numeric text, so a blank high with low 5 fails (0 < 5);
            ' equal limits pass since the test is strict.
            If Val(.tbTemperatureHigh.Text) < Val(.tbTemperatureLow.Text) Then
                MsgBox(gLanguage.GetValue(LangSelected, "Upper Limit must be greater than Lower Limit"), MsgBoxStyle.Information)
                bFlag_InValid = True
                Me.tbTemperatureLow.Focus()
                ' Exit Sub after the first failure means later pairs go unchecked and only one
                ' message shows.
                Exit Sub
            End If
            If Val(.tbAgeHigh.Text) < Val(.tbAgeLow.Text) Then
                MsgBox(gLanguage.GetValue(LangSelected, "Upper Limit must be greater than Lower Limit"), MsgBoxStyle.Information)
                bFlag_InValid = True
                Me.tbAgeLow.Focus()
                Exit Sub
            End If
            If Val(.tbRecoveryHigh.Text) < Val(.tbRecoveryLow.Text) Then
                MsgBox(gLanguage.GetValue(LangSelected, "Upper Limit must be greater than Lower Limit"), MsgBoxStyle.Information)
                bFlag_InValid = True
                Me.tbRecoveryLow.Focus()
                Exit Sub
            End If

            If Val(.tbFeedpHPass1High.Text) < Val(.tbFeedpHPass1Low.Text) Then
                MsgBox(gLanguage.GetValue(LangSelected, "Upper Limit must be greater than Lower Limit"), MsgBoxStyle.Information)
                bFlag_InValid = True
                Me.tbFeedpHPass1Low.Focus()
                Exit Sub
            End If

            ' The pass-2 pH pair is checked only when PassCount is exactly 2.
            If gPassCount.PassCount = 2 Then

                If Val(.tbFeedpHPass2High.Text) < Val(.tbFeedpHPass2Low.Text) Then
                    MsgBox(gLanguage.GetValue(LangSelected, "Upper Limit must be greater than Lower Limit"), MsgBoxStyle.Information)
                    bFlag_InValid = True
                    Me.tbFeedpHPass2Low.Focus()
                    Exit Sub
                Else

                End If

            Else

            End If

        End With
    End Sub

End Class
