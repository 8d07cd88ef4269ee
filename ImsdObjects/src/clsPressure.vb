' Stores a pressure in psi and converts it on each access to bar, MPa or kPa, either by
' PressureUnits through Value and the default Item or by text through ValueInUnits. All paths
' share m_Pressure, so a value written in one unit can be read in any other.
Imports ImsdDatabase

Public Class clsPressure
    Private m_Pressure As Single = 0.0#
    'Gets or sets value of the pressure argument
    'Default value for pressure is in psi

    Public Property Value(Optional ByVal PressureUnit As PressureUnits = PressureUnits.PSI) As Single
        Get
            Select Case PressureUnit
                Case PressureUnits.PSI
                    Value = m_Pressure
                Case PressureUnits.Bar
                    ' Bar uses 14.5 psi per bar: 145 psi reads as 10 bar, and writing 10 bar
                    ' stores 145 psi.
                    Value = m_Pressure / 14.5
                Case PressureUnits.MPa
                    Value = m_Pressure * 0.006894757
                Case PressureUnits.KPa
                    ' One psi is 6.894757 kPa, and MPa is that over 1000: 100 psi reads as
                    ' 689.4757 kPa or about 0.689 MPa.
                    Value = m_Pressure * 6.894757
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case PressureUnit
                Case PressureUnits.PSI
                    m_Pressure = value
                Case PressureUnits.Bar
                    m_Pressure = value * 14.5
                Case PressureUnits.MPa
                    m_Pressure = value / 0.006894757
                Case PressureUnits.KPa
                    m_Pressure = value / 6.894757
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Lets callers write x(unit) for Value(unit).
    ''' </summary>
    Default Public Property Item(ByVal PressureUnit As PressureUnits) As Single
        Get
            Return Value(PressureUnit)
        End Get
        Set(ByVal value As Single)
            Me.Value(PressureUnit) = value
        End Set
    End Property
    Public Overrides Function ToString() As String
        ' Shows psi with one decimal, not the unit the caller last used.
        ToString = m_Pressure.ToString("#0.0")
    End Function
    Public Property ValueInUnits(Optional ByVal PressureUnitString As String = "psi") As Single

        Get
            ' The keys differ in case from the enum names ("Mpa", "KPa") and must match exactly;
            ' an unknown string reads 0 and leaves the value unchanged on write.
            Select Case PressureUnitString
                Case "psi"
                    ValueInUnits = m_Pressure
                Case "bar"
                    ValueInUnits = m_Pressure / 14.5
                Case "Mpa"
                    ValueInUnits = m_Pressure * 0.006894757
                Case "KPa"
                    ValueInUnits = m_Pressure * 6.894757
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case PressureUnitString
                Case "psi"
                    m_Pressure = value
                Case "bar"
                    m_Pressure = value * 14.5
                Case "Mpa"
                    m_Pressure = value / 0.006894757
                Case "KPa"
                    m_Pressure = value / 6.894757
            End Select
        End Set

    End Property

End Class
