' Keeps one power reading in kilowatts and converts to or from brake horsepower on each access,
' through the PowerUnits-based Value (also reached as the default Item) or the string-keyed
' ValueInUnits; all three share m_Power.
Imports ImsdDatabase

Public Class clsPowerUnits
    'Class to manage working internally with SI units of power in kw and English units
    Private m_Power As Single = 0.0#

    Public Property Value(Optional ByVal PowerUnit As PowerUnits = PowerUnits.kw) As Single
        Get
            Select Case PowerUnit
                Case PowerUnits.kw
                    Value = m_Power
                Case PowerUnits.BHP
                    ' One horsepower is 0.746 kW, so 74.6 kW stored reads as 100 BHP, and a BHP
                    ' write multiplies back by the same factor.
                    Value = m_Power / 0.746
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case PowerUnit
                Case PowerUnits.kw
                    m_Power = value
                Case PowerUnits.BHP
                    m_Power = value * 0.746
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Lets callers write x(unit) for Value(unit).
    ''' </summary>
    Default Public Property Item(ByVal PowerUnit As PowerUnits) As Single
        Get
            Return Value(PowerUnit)
        End Get
        Set(ByVal value As Single)
            Me.Value(PowerUnit) = value
        End Set
    End Property
    Public Overrides Function ToString() As String
        ' Always shows kilowatts with two decimals.
        ToString = m_Power.ToString("#0.00")
    End Function

    Public Property ValueInUnits(Optional ByVal PowerUnitString As String = "kw") As Single

        Get
            ' Only the exact strings "kw" and "BHP" match; any other string reads 0 and leaves the
            ' value unchanged on write.
            Select Case PowerUnitString
                Case "kw"
                    ValueInUnits = m_Power
                Case "BHP"
                    ValueInUnits = m_Power / 0.746
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case PowerUnitString
                Case "kw"
                    m_Power = value
                Case "BHP"
                    m_Power = value * 0.746
            End Select
        End Set

    End Property

End Class
