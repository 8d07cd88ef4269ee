''' <summary>
''' Holds one flow rate, always stored internally as gallons per day, and converts it on every read
''' and write. Value takes a FlowUnits enum and ValueInUnits takes a short unit string such as "gpm"
''' or "m3/d"; both apply the same factors to the single stored number, so a value set through one
''' can be read back through the other in any recognised unit. CopyData and ToString work on the
''' stored number directly.
''' </summary>
Public Class clsFlow
    ' stores the values all in gallons per day

    Private m_Flow As Single = 0.0

    Public Sub New()

    End Sub

    Default Public Property FlowValue(ByVal FlowUnit As FlowUnits) As Single
        Get
            Return m_Flow
        End Get
        Set(ByVal value As Single)
            m_Flow = value
        End Set
    End Property
    Public Property Value(Optional ByVal FlowUnit As FlowUnits = FlowUnits.GallonsPerDay) As Single
        Get
            ' Each case converts from the stored gallons per day; for example 1,000,000 gpd reads
            ' as about 694.4 gpm, 3785.4 m3/d, 3.785 MLD, 1 MGD and about 0.833 MIGD.
            Select Case FlowUnit
                Case FlowUnits.GallonsPerMinute
                    Return m_Flow / 1440
                Case FlowUnits.GallonsPerDay
                    Return m_Flow
                Case FlowUnits.MeterCubicPerDay
                    Return m_Flow * 0.003785411784
                Case FlowUnits.MeterCubicPerHour
                    Return m_Flow / 6340.8
                Case FlowUnits.MLD
                    Return (m_Flow * 3.785411784) / 1000000.0
                Case FlowUnits.MGD
                    Return m_Flow / 1000000.0F
                Case FlowUnits.MIGD
                    Return (m_Flow / 1000000.0F) * 3.785411784 / 4.54609
                ' An enum value without a case reads as 0 rather than raising an error.
                Case Else
                    Return 0
            End Select
        End Get
        Set(ByVal value As Single)
            ' Each case is the inverse of the matching getter case, so setting 1 gpm stores 1440
            ' gpd; a unit with no case leaves the stored flow unchanged.
            Select Case FlowUnit
                Case FlowUnits.GallonsPerMinute
                    m_Flow = value * 1440
                Case FlowUnits.GallonsPerDay
                    m_Flow = value
                Case FlowUnits.MeterCubicPerDay
                    m_Flow = value / 0.003785411784
                Case FlowUnits.MeterCubicPerHour
                    m_Flow = value * 6340.8
                Case FlowUnits.MLD
                    m_Flow = (value / 3.785411784) * 1000000.0
                Case FlowUnits.MGD
                    m_Flow = value * 1000000.0F
                Case FlowUnits.MIGD
                    m_Flow = (value * 1000000.0F) / 3.785411784 * 4.54609
            End Select
        End Set
    End Property
    Public Property ValueInUnits(Optional ByVal FlowUnitString As String = "gpd") As Single
        Get
            ' The unit string must match one of these literals; any other string reads as 0, and
            ' the setter below ignores writes in an unknown unit.
            Select Case FlowUnitString
                Case "gpm"
                    Return m_Flow / 1440
                Case "gpd"
                    Return m_Flow
                Case "m3/d"
                    Return m_Flow * 0.003785411784
                Case "m3/h"
                    Return m_Flow / 6340.8
                Case "mld"
                    Return (m_Flow * 3.785411784) / 1000000.0
                Case "mgd"
                    Return m_Flow / 1000000.0F
                Case "migd"
                    Return (m_Flow / 1000000.0F) * 3.785411784 / 4.54609
                Case Else
                    Return 0
            End Select
        End Get
        Set(ByVal value As Single)
            Select Case FlowUnitString
                Case "gpm"
                    m_Flow = value * 1440
                Case "gpd"
                    m_Flow = value
                Case "m3/d"
                    m_Flow = value / 0.003785411784
                Case "m3/h"
                    m_Flow = value * 6340.8
                Case "mld"
                    m_Flow = (value / 3.785411784) * 1000000.0
                Case "mgd"
                    m_Flow = value * 1000000.0F
                Case "migd"
                    m_Flow = (value * 1000000.0F) / 3.785411784 * 4.54609
            End Select
        End Set
    End Property
    ''' <summary>
    ''' Shows the stored gallons-per-day value with one decimal place, so 1234.56 becomes "1234.6",
    ''' whatever unit the caller normally works in.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return m_Flow.ToString("#0.0")
    End Function

    ''' <summary>
    ''' Copies the raw stored gallons-per-day number, so no unit conversion or rounding happens.
    ''' </summary>
    Public Sub CopyData(ByVal src As clsFlow)
        Me.FlowValue(FlowUnits.GallonsPerDay) = src.FlowValue(FlowUnits.GallonsPerDay)
    End Sub
End Class
