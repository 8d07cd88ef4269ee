' Holds one text in seven languages under a LanguageID and is marked Serializable so instances can
' be serialized. CopyData overwrites every property from another instance.
Imports System.Xml.XPath

<Serializable()>
Public Class clsLanguage

    Public Sub New()
    End Sub
    Public Property LanguageID As Integer

    Public Property EnglishLanguage As String

    Public Property SpanishLanguage As String

    Public Property PotugeseLanguage As String

    Public Property ArabicLanguage As String

    Public Property FrenchLanguage As String

    Public Property JapneseLanguage As String

    Public Property ChineseLanguage As String

    ''' <summary>
    ''' Copies property by property into this instance instead of replacing it, so existing
    ''' references see the new values. Passing Nothing as src throws NullReferenceException.
    ''' </summary>
    Public Sub CopyData(ByVal src As clsLanguage)
        With src
            LanguageID = .LanguageID
            EnglishLanguage = .EnglishLanguage
            SpanishLanguage = .SpanishLanguage
            PotugeseLanguage = .PotugeseLanguage
            ArabicLanguage = .ArabicLanguage
            FrenchLanguage = .FrenchLanguage
            JapneseLanguage = .JapneseLanguage
            ChineseLanguage = .ChineseLanguage
        End With
    End Sub
End Class
