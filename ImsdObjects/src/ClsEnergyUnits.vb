' Holds one energy-per-volume figure, always stored in kWh/m3, and converts it on each read or
' write through either an EnergyUnits value or a unit string. Value and ValueInUnits share
' m_Energy, and the default Item property forwards to Value, so each of them sees the others'
' writes.
Imports ImsdDatabase

Public Class clsEnergyUnits

    Private m_Energy As Single = 0.0#
    'Default value for Energy is in kwhr/m3


    Public Property Value(Optional ByVal EnergyUnit As EnergyUnits = EnergyUnits.kwhrPerm3) As Single
        Get
            Select Case EnergyUnit
                Case EnergyUnits.kwhrPerkgal
                    ' 1 kgal is 3.785 m3, so kWh per kgal is 3.785 times kWh per m3: 2 kWh/m3
                    ' stored reads as 7.57 kWh/kgal.
                    Value = m_Energy * 3.785
                Case EnergyUnits.kwhrPerm3
                    Value = m_Energy
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case EnergyUnit
                Case EnergyUnits.kwhrPerkgal
                    m_Energy = value / 3.785
                Case EnergyUnits.kwhrPerm3
                    m_Energy = value
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Lets callers write x(unit) for Value(unit).
    ''' </summary>
    Default Public Property Item(ByVal EnergyUnit As EnergyUnits) As Single
        Get
            Return Value(EnergyUnit)
        End Get
        Set(ByVal value As Single)
            Me.Value(EnergyUnit) = value
        End Set
    End Property
    Public Overrides Function ToString() As String
        ' Formats the stored kWh/m3 figure with two decimals, whatever unit was used to set it.
        ToString = m_Energy.ToString("#0.00")
    End Function
    Public Property ValueInUnits(Optional ByVal EnergyUnitString As String = "kwh/m3") As Single

        Get
            ' Matching is exact and case-sensitive; any other string reads 0, and a write with it
            ' leaves the stored value unchanged.
            Select Case EnergyUnitString
                Case "kwh/kgal"
                    ValueInUnits = m_Energy * 3.785
                Case "kwh/m3"
                    ValueInUnits = m_Energy
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case EnergyUnitString
                Case "kwh/kgal"
                    m_Energy = value / 3.785
                Case "kwh/m3"
                    m_Energy = value
            End Select
        End Set

    End Property

End Class
