''' <summary>
''' Holds a chemical dose stored once in mg/l (ppm) and reads or writes it as mg/l, kg per hour or
''' lb per hour, converting through a flow kept alongside it. The enum picks the unit for Value and
''' the default Item. ValueInUnits does the same from unit strings, and all three share the single
''' stored figure.
''' </summary>
Public Enum DosingUnits
    None = -1
    ppm = 0
    lbPerHour = 1
    KgPerHour = 2
    ' The engine stores acid and base doses in mg/l.
    Percent = ppm
End Enum

Public Class clsDosingUnits

    ''' <summary>
    ''' The dose in mg/l; every other unit is computed from this on read and converted back into it
    ''' on write.
    ''' </summary>
    Private m_DosingPPM As Single
    ''' <summary>
    ''' Flow used for the mass-rate conversions; the kg and lb writes divide by it, so they need it
    ''' non-zero.
    ''' </summary>
    Private m_Flow As Single

    Public Property Value(Optional ByVal DosingUnit As DosingUnits = DosingUnits.ppm) As Single
        Get
            Select Case DosingUnit
                Case DosingUnits.ppm
                    Return m_DosingPPM
                Case DosingUnits.lbPerHour
                    ' Example: 5 mg/l at flow 200 gives 1 kg/h, and times 2.204 that is 2.204
                    ' lb/h.
                    Return m_DosingPPM * m_Flow / 1000 * 2.204
                Case DosingUnits.KgPerHour
                    Return m_DosingPPM * m_Flow / 1000
            End Select
            ' None reads as 0. Percent shares ppm's value, so it returns the mg/l figure.
            Return 0
        End Get
        Set(ByVal value As Single)
            ' A None unit leaves the stored dose unchanged.
            Select Case DosingUnit
                Case DosingUnits.ppm
                    m_DosingPPM = value
                Case DosingUnits.lbPerHour
                    ' Inverse of the getter: 2.204 lb/h at flow 200 stores 5 mg/l.
                    m_DosingPPM = value / m_Flow * 1000 / 2.204
                Case DosingUnits.KgPerHour
                    m_DosingPPM = value / m_Flow * 1000
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Lets callers write x(unit) for Value(unit).
    ''' </summary>
    Default Public Property Item(ByVal DosingUnit As DosingUnits) As Single
        Get
            Return Value(DosingUnit)
        End Get
        Set(ByVal value As Single)
            Me.Value(DosingUnit) = value
        End Set
    End Property
    Public Property ValueInUnits(Optional ByVal DosingUnitString As String = "mg/l") As Single
        Get
            ' Same conversions as Value, keyed by text. The strings must match exactly, so "lb/h"
            ' or "kg/h" read as 0 and writes with them are ignored.
            Select Case DosingUnitString
                Case "mg/l"
                    Return m_DosingPPM

                Case "lb/hr"
                    Return m_DosingPPM * m_Flow / 1000 * 2.204

                Case "kg/hr"
                    Return m_DosingPPM * m_Flow / 1000
            End Select
            Return 0
        End Get
        Set(ByVal value As Single)
            Select Case DosingUnitString
                Case "mg/l"
                    m_DosingPPM = value

                Case "lb/hr"
                    m_DosingPPM = value / m_Flow * 1000 / 2.204

                Case "kg/hr"
                    m_DosingPPM = value / m_Flow * 1000

            End Select
        End Set

    End Property

    Public Overrides Function ToString() As String
        ' Shows the mg/l figure with two decimals, whatever unit was last written.
        Return m_DosingPPM.ToString("#0.00")
    End Function

    Public Sub New()
        m_DosingPPM = 0
    End Sub

End Class
