''' <summary>
''' Numbers seven languages from 1 to 7, so an unset value of 0 matches no member.
''' </summary>
Public Enum LanguageNumber As Integer
    English = 1
    French = 2
    Spanish = 3
    Portugese = 4
    Chinese = 5
    Japnese = 6
    Arabic = 7
End Enum
