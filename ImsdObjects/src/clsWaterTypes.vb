' Translates between the WaterTypes enum, its integer value and fixed display strings for the
' first eleven members, None through RO_Permeate. ToString and SetWaterTypeValue convert between
' the WaterType property and text, while SetWaterTypeString and WaterTypeValue convert between
' integers and the same text without touching the property. A value round-trips only because the
' strings are spelled identically in every method.
Imports ImsdDatabase
Public Class clsWaterTypes
    Public Property WaterType As WaterTypes

    Public Overrides Function ToString() As String

        ' Members from Brackish onward have no label here and fall to the base ToString, which
        ' gives the class's type name rather than a water-type label.
        Select Case WaterType

            Case WaterTypes.None
                Return "None"
            Case WaterTypes.Brackish_Well_NonFouling
                Return "Brackish Well Non-Fouling"
            Case WaterTypes.Brackish_Well_HighFouling
                Return "Brackish Well High Fouling"
            Case WaterTypes.Brackish_Surface_Conventional
                Return "Brackish Surface Conventional"
            Case WaterTypes.Brackish_Surface_MF_UF
                Return "Brackish Surface MF/UF"
            Case WaterTypes.Sea_Well_Conventional
                Return "Sea Well Conventional"
            Case WaterTypes.Sea_Surface_Conventional
                Return "Sea Surface Conventional"
            Case WaterTypes.Sea_Surface_MF_UF
                Return "Sea Surface MF/UF"
            Case WaterTypes.Waste_Conventional
                Return "Waste Conventional"
            Case WaterTypes.Waste_MF_UF
                Return "Waste MF/UF"
            Case WaterTypes.RO_Permeate
                Return "RO Permeate"
            Case Else
                Return MyBase.ToString()

        End Select

    End Function

    ''' <summary>
    ''' Only returns the label and leaves WaterType unchanged; storing it takes a separate
    ''' SetWaterTypeValue call.
    ''' </summary>
    Public Function SetWaterTypeString(ByVal wtnum As Integer) As String
        ' The numbers follow the WaterTypes order, so 5 gives the Sea_Well_Conventional text; any
        ' number outside 0 to 10 gives the Brackish Well High Fouling text, not None.
        Select Case wtnum
            Case 0
                Return "None"
            Case 1
                Return "Brackish Well Non-Fouling"
            Case 2
                Return "Brackish Well High Fouling"
            Case 3
                Return "Brackish Surface Conventional"
            Case 4
                Return "Brackish Surface MF/UF"
            Case 5
                Return "Sea Well Conventional"
            Case 6
                Return "Sea Surface Conventional"
            Case 7
                Return "Sea Surface MF/UF"
            Case 8
                Return "Waste Conventional"
            Case 9
                Return "Waste MF/UF"
            Case 10
                Return "RO Permeate"
            Case Else
                Return "Brackish Well High Fouling"

        End Select
    End Function

    Public Function WaterTypeValue(ByVal Wtype As String) As Integer
        ' Inverse of SetWaterTypeString for the eleven labels; an unrecognised string matches no
        ' case, and the function returns the Integer default 0, the same as "None".
        Select Case Wtype
            Case "None"
                Return 0
            Case "Brackish Well Non-Fouling"
                Return 1
            Case "Brackish Well High Fouling"
                Return 2
            Case "Brackish Surface Conventional"
                Return 3
            Case "Brackish Surface MF/UF"
                Return 4
            Case "Sea Well Conventional"
                Return 5
            Case "Sea Surface Conventional"
                Return 6
            Case "Sea Surface MF/UF"
                Return 7
            Case "Waste Conventional"
                Return 8
            Case "Waste MF/UF"
                Return 9
            Case "RO Permeate"
                Return 10
        End Select
    End Function
    Public Sub SetWaterTypeValue(ByVal Wtype As String)
        ' Any unrecognised label, including text for a member past RO_Permeate, sets None, unlike
        ' SetWaterTypeString, which falls back to the High Fouling label.
        Select Case Wtype
            Case "None"
                WaterType = WaterTypes.None
            Case "Brackish Well Non-Fouling"
                WaterType = WaterTypes.Brackish_Well_NonFouling
            Case "Brackish Well High Fouling"
                WaterType = WaterTypes.Brackish_Well_HighFouling
            Case "Brackish Surface Conventional"
                WaterType = WaterTypes.Brackish_Surface_Conventional
            Case "Brackish Surface MF/UF"
                WaterType = WaterTypes.Brackish_Surface_MF_UF
            Case "Sea Well Conventional"
                WaterType = WaterTypes.Sea_Well_Conventional
            Case "Sea Surface Conventional"
                WaterType = WaterTypes.Sea_Surface_Conventional
            Case "Sea Surface MF/UF"
                WaterType = WaterTypes.Sea_Surface_MF_UF
            Case "Waste Conventional"
                WaterType = WaterTypes.Waste_Conventional
            Case "Waste MF/UF"
                WaterType = WaterTypes.Waste_MF_UF
            Case "RO Permeate"
                WaterType = WaterTypes.RO_Permeate
            Case Else
                WaterType = WaterTypes.None
        End Select
    End Sub

End Class
