' Displays an error message box whose text and title are translated for the selected language
' before showing.
Imports GalsaVik.modMain

Partial Class frmSummaryCalc
    Inherits GalsaVik.frmBaseForms


    Public Sub ShowErrorMessage(ByVal _ErrMsg As String, _
                                ByRef mbs As MsgBoxStyle, _
                                ByVal _ErrTitle As String)

        ' _ErrMsg and _ErrTitle are lookup keys that gLanguage resolves for LangSelected, and mbs
        ' sets the buttons and icon.
        MsgBox(gLanguage.GetValue(LangSelected, _ErrMsg), mbs, gLanguage.GetValue(LangSelected, _ErrTitle))


    End Sub
End Class
