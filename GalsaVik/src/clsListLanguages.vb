''' <summary>
''' Holds language records loaded through clsLanguageFileList and answers translation lookups keyed
''' by the English text. LoadData keeps full records with all seven translations in lstLanguage,
''' which GetValue and GetListOfLanguage search. LoadListData instead takes a single language as an
''' array indexed by record ID. GetLanguageNumber maps a language name to a number from 1 to 7. The
''' class inherits List(Of clsLanguage), but the shown members keep their data in private lists, not
''' in the inherited list.
''' </summary>
Public Class clsListLanguages
    Inherits List(Of clsLanguage)

    Private lstLanguage As New List(Of clsLanguage)
    Private lstArrayLanguage As New List(Of clsLanguage)
    Public lstLanguagearray(1550, 7) As String
    Public lst_Languagearray(1550) As String

    ''' <summary>
    ''' Reads only the langNo-th string of each record. On success lst_Languagearray becomes the
    ''' loader's own array object, so the cleared array is replaced rather than filled; on failure
    ''' it stays cleared.
    ''' </summary>
    Public Sub LoadListData(ByVal src As String, ByVal langNo As Integer)
        Dim t As New clsLanguageFileList
        System.Array.Clear(t.arr_LangSingle, 0, 1550)
        System.Array.Clear(lst_Languagearray, 0, 1550)
        If t.LoadLanguageList(src, langNo, False) Then
            lst_Languagearray = t.arr_LangSingle
            For Each l In t.Records
                Me.lstArrayLanguage.Add(l)
            Next
        End If
    End Sub
    Public Sub LoadData(ByVal src As String)
        Dim t As New clsLanguageFileList
        ' Opens the file read-only. Records are appended, so repeated calls add further copies to
        ' lstLanguage.
        If t.Load(src, False, True) Then
            For Each l In t.Records
                Me.lstLanguage.Add(l)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Matches English exactly and case-sensitively, then returns the translation for
    ''' modMain.LangSelected, compared in lower case. Example: "None" with LangSelected "Spanish"
    ''' returns the Spanish text of the first matching record. No match, or a language name not
    ''' listed, returns English unchanged.
    ''' </summary>
    Public Function GetValue(ByVal SelectedLangauge As String, ByVal English As String) As String
        Dim lstValue As List(Of GalsaVik.clsLanguage) = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals(English)).ToList

        If lstValue IsNot Nothing Then
            If lstValue.FirstOrDefault IsNot Nothing Then
                If modMain.LangSelected.ToLower = "english" Then
                    Return lstValue.FirstOrDefault.EnglishLanguage
                ElseIf modMain.LangSelected.ToLower = "spanish" Then
                    Return lstValue.FirstOrDefault.SpanishLanguage
                ElseIf modMain.LangSelected.ToLower = "portugese" Then
                    Return lstValue.FirstOrDefault.PotugeseLanguage
                ElseIf modMain.LangSelected.ToLower = "french" Then
                    Return lstValue.FirstOrDefault.FrenchLanguage
                ElseIf modMain.LangSelected.ToLower = "japanese" Then
                    Return lstValue.FirstOrDefault.JapneseLanguage
                ElseIf modMain.LangSelected.ToLower = "chinese" Then
                    Return lstValue.FirstOrDefault.ChineseLanguage
                ElseIf modMain.LangSelected.ToLower = "arabic" Then
                    Return lstValue.FirstOrDefault.ArabicLanguage
                End If
            End If
        End If
        Return English

    End Function
    ''' <summary>
    ''' Builds one line for each fixed English label, in the order listed. Each line holds that
    ''' label's seven translations joined by ", " in the order English, Spanish, Portuguese, French,
    ''' Japanese, Chinese, Arabic. LoadData must have supplied a record for every label, since a
    ''' missing one leaves FirstOrDefault as Nothing before its members are read.
    ''' </summary>
    Public Function GetListOfLanguage() As List(Of String)
        Dim lstOfList As New List(Of String)
        Dim lstTemp As New List(Of clsLanguage)
        Dim strValueofLanguages As String = ""
        For i As Integer = 0 To 10

            If i = 0 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("None")).ToList
            ElseIf i = 1 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("Brackish Well Non-Fouling")).ToList
            ElseIf i = 2 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("Brackish Well High Fouling")).ToList
            ElseIf i = 3 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("Brackish Surface Conventional")).ToList
            ElseIf i = 4 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("Brackish Surface MF/UF")).ToList
            ElseIf i = 5 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("Sea Well Conventional")).ToList
            ElseIf i = 6 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("Sea Surface Conventional")).ToList
            ElseIf i = 7 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("Sea Surface MF/UF")).ToList
            ElseIf i = 8 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("Waste Conventional")).ToList
            ElseIf i = 9 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("Waste MF/UF")).ToList
            ElseIf i = 10 Then
                lstTemp = Me.lstLanguage.Where(Function(l) l.EnglishLanguage.Equals("RO Permeate")).ToList

            End If
            strValueofLanguages = lstTemp.FirstOrDefault.EnglishLanguage & ", " & lstTemp.FirstOrDefault.SpanishLanguage & ", " & lstTemp.FirstOrDefault.PotugeseLanguage & ", " & lstTemp.FirstOrDefault.FrenchLanguage & ", " & lstTemp.FirstOrDefault.JapneseLanguage & ", " & lstTemp.FirstOrDefault.ChineseLanguage & ", " & lstTemp.FirstOrDefault.ArabicLanguage
            lstOfList.Add(strValueofLanguages)
        Next
        Return lstOfList


    End Function
    ''' <summary>
    ''' The comparison ignores case, and any name not listed, including an empty one, gives 1.
    ''' </summary>
    Public Function GetLanguageNumber(ByVal SelectedLanguage As String) As Integer
        If SelectedLanguage.ToLower = "english" Then
            Return 1
        ElseIf SelectedLanguage.ToLower = "french" Then
            Return 2
        ElseIf SelectedLanguage.ToLower = "spanish" Then
            Return 3
        ElseIf SelectedLanguage.ToLower = "portugese" Then
            Return 4
        ElseIf SelectedLanguage.ToLower = "chinese" Then
            Return 5
        ElseIf SelectedLanguage.ToLower = "japanese" Then
            Return 6
        ElseIf SelectedLanguage.ToLower = "arabic" Then
            Return 7
        End If
        Return 1

    End Function

End Class
