''' <summary>
''' Shared enumerations for entry modes, form calling modes and menu display styles, used by the
''' base forms.
''' </summary>
Public Module lsBasemod
#Region "Enumerations"
    Public Enum EntryModes
        Add
        Edit
        Delete
    End Enum

    Public Enum CallingModes
        Direct = 1
        FromList = 2
    End Enum

    Public Enum MenuDisplay
        Image = 1
        ImageAndText = 2
        None = 3
        Text = 4
    End Enum
#End Region
End Module
