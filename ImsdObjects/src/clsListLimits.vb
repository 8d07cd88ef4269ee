''' <summary>
''' Answers limit lookups from a private list filled by LoadData, which reads a limits file
''' read-only, or by LoadLimitList, which appends given records; lookups search that private list,
''' not items added through the inherited List members.
''' </summary>
Public Class clsListLimits
    Inherits List(Of clsLimits)

    Private m_List As List(Of clsLimits)
    Public Sub New()
        m_List = New List(Of clsLimits)
    End Sub
    Public Sub LoadData(ByVal src As String)
        Dim tmpList As New clsLimitsFileList
        If tmpList.Load(src, False, True) Then
            For Each item As clsLimits In tmpList.Records
                m_List.Add(item)
            Next
        End If
    End Sub
    Public Sub LoadLimitList(ByVal LimitList As List(Of clsLimits))
        For Each item As clsLimits In LimitList
            m_List.Add(item)
        Next

    End Sub
    Public Function GetValue(ByVal fldName As String,
                             ByVal WaterType As Integer,
                             ByVal Level As Integer,
                             ByVal fldUnit As String) As Single

        ' Levels above 4 are looked up as level 4, so a request for level 6 returns the level 4
        ' limit; lower levels are used as given.
        If Level >= 4 Then Level = 4


        Dim query = (From item In m_List Where item.fldName.Equals(fldName) _
                                        And item.WaterType.Equals(WaterType) _
                                        And item.Level.Equals(Level) _
                                        And item.fldUnit.Equals(fldUnit)).ToList
        ' Returns the value of the first record matching all four keys exactly, or 0 when none
        ' matches.
        If Not query Is Nothing Then
            If Not query.FirstOrDefault Is Nothing Then
                Return query.FirstOrDefault.fldValue
            End If
        End If
        Return 0

    End Function


End Class
