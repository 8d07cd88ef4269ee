''' <summary>
''' One unit a user can pick (flow, temperature, flux or pressure). ToString gives the unit text,
''' so a ComboBox that holds these shows and selects them by that text ("gpm", "bar" ...).
''' </summary>
Public Class clsUnits
    Public Property Name As String
    Public Property UnitType As ImsdUnitTypes

    Public Sub New(ByVal UnitName As String, ByVal Type As ImsdUnitTypes)
        Name = UnitName
        UnitType = Type
    End Sub

    Public Overrides Function ToString() As String
        Return Name
    End Function
End Class

''' <summary>
''' The units of one kind. For Each gives the units of the FilteredOn system, and those that
''' serve every system; FilteredOn All or NONE gives every unit.
''' </summary>
Public Class clsUnitsList
    Implements IEnumerable(Of clsUnits)

    Private m_Units As New List(Of clsUnits)
    Public Property FilteredOn As ImsdUnitTypes = ImsdUnitTypes.NONE

    Public Sub New(ByVal ParamArray Units() As clsUnits)
        m_Units.AddRange(Units)
    End Sub

    Public Function GetEnumerator() As IEnumerator(Of clsUnits) Implements IEnumerable(Of clsUnits).GetEnumerator
        Return m_Units.Where(Function(u) FilteredOn = ImsdUnitTypes.NONE Or FilteredOn = ImsdUnitTypes.All _
                                 Or u.UnitType = ImsdUnitTypes.All Or u.UnitType = FilteredOn).GetEnumerator
    End Function

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
        Return GetEnumerator()
    End Function
End Class
