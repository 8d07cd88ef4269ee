''' <summary>
''' Holds one limit record: a value for a named field, water type, level and unit, plus an id;
''' CopyData copies all six properties from another instance.
''' </summary>
<Serializable>
Public Class clsLimits
    Public Property id As Integer
    Public Property fldName As String
    Public Property WaterType As Integer
    Public Property Level As Integer
    Public Property fldUnit As String
    Public Property fldValue As Single

    Public Sub CopyData(ByVal src As clsLimits)
        With src
            Me.id = .id
            Me.fldName = .fldName
            Me.WaterType = .WaterType
            Me.Level = .Level
            Me.fldUnit = .fldUnit
            Me.fldValue = .fldValue
        End With

    End Sub
End Class
