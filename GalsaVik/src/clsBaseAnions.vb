' Exposes the anion concentrations of one segment as properties for data binding. Each ion has a
' ppm property backed by Segment.Ion and an as-CaCO3 property backed by Segment.IonCaCO3. No
' concentration is stored here: every getter reads the segment and every setter writes to it.
' Setters then raise PropertyChanged for their own name and for Totals, and NotifyPropertyChanged
' extends that to TotalsInPpmCaCO3 so bound totals recompute. Segment must be assigned before any
' ion property is read or written.
Imports ImsdObjects
Imports ImsdDatabase
Imports System.ComponentModel

Public Class clsBaseAnions
    Implements INotifyPropertyChanged
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Public and settable; assigning a new segment raises no PropertyChanged, so bound views keep
    ''' showing old values until some property setter fires.
    ''' </summary>
    Public Property Segment As ImsdObjects.clsSegment
    ''' <summary>
    ''' The argument is stored as Segment and every ion property goes through it, so passing Nothing
    ''' makes each ion getter and setter throw NullReferenceException.
    ''' </summary>
    Public Sub New(ByRef m_segment As ImsdObjects.clsSegment)
        Segment = m_segment
    End Sub

    Private _CO3 As Single
    Private _HCO3 As Single
    Private _SO4 As Single
    Private _Cl As Single
    Private _F As Single
    Private _NO3 As Single
    Private _PO4 As Single
    Private _Br As Single
    Private _I As Single
    Private _S As Single
    Private _OH As Single
    Private _SiO2 As Single
    Private _B As Single
    Private _Pressure As Single
    Private _Totals As Single = 0.0
    ''' <summary>
    ''' The upper bound is 50, so the array holds 51 elements, indices 0 through 50.
    ''' </summary>
    Private _AnionArray(50) As Single
    ''' <summary>
    ''' An index outside 0 to 50 throws IndexOutOfRangeException; this indexer offers read access
    ''' only.
    ''' </summary>
    Default Public ReadOnly Property AnionArray(Index As Integer) As Single
        Get
            Return _AnionArray(Index)
        End Get

    End Property

    ''' <summary>
    ''' A "Totals" notice is always followed by one for "TotalsInPpmCaCO3", so a setter that names
    ''' only Totals still refreshes both sums. The order of notices is the property itself, then
    ''' Totals, then TotalsInPpmCaCO3.
    ''' </summary>
    Private Sub NotifyPropertyChanged(info As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(info))
        If info = "Totals" Then RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs("TotalsInPpmCaCO3"))
    End Sub

    Public Property CO3Ppm() As Single
        Get
            ' Formatting to three decimals and converting the string back to Single rounds the
            ' value. For example, 12.34567 becomes "12.346" and is returned as 12.346. This relies
            ' on implicit string-to-Single conversion under the current culture.
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.co3).ToString("#0.000")
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.co3) = value

            NotifyPropertyChanged("CO3Ppm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property CO3AsCaCo3() As Single
        Get
            ' Rounds to two decimals through the "0.00" string, so 7.456 is returned as 7.46.
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.co3).ToString("0.00")
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.co3) = value
            NotifyPropertyChanged("CO3AsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property HCO3Ppm() As Single
        Get
            ' Unlike CO3Ppm, this getter returns the segment value unrounded, at full Single
            ' precision.
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.hco3)
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.hco3) = value

            NotifyPropertyChanged("HCO3Ppm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property HCO3AsCaCo3() As Single
        Get
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.hco3)
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.hco3) = value

            NotifyPropertyChanged("HCO3AsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property SO4Ppm() As Single
        Get
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.so4)
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.so4) = value

            NotifyPropertyChanged("SO4Ppm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property SO4AsCaCo3() As Single
        Get
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.so4)
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.so4) = value

            NotifyPropertyChanged("SO4AsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property ClPpm() As Single
        Get
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.cl)
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.cl) = value

            NotifyPropertyChanged("ClPpm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property ClAsCaCo3() As Single
        Get
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.cl)
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.cl) = value

            NotifyPropertyChanged("ClAsCaCo3")
            NotifyPropertyChanged("Totals")

        End Set
    End Property
    Public Property FPpm() As Single
        Get
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.f)
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.f) = value

            NotifyPropertyChanged("FPpm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property FAsCaCo3() As Single
        Get
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.f)
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.f) = value

            NotifyPropertyChanged("FAsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property NO3Ppm() As Single
        Get
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.no3)
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.no3) = value
            NotifyPropertyChanged("NO3Ppm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property NO3AsCaCo3() As Single
        Get
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.no3)
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.no3) = value

            NotifyPropertyChanged("NO3AsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property PO4Ppm() As Single
        Get
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.po4)
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.po4) = value

            NotifyPropertyChanged("PO4Ppm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property PO4AsCaCo3() As Single
        Get
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.po4)
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.po4) = value

            NotifyPropertyChanged("PO4AsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property SiO2Ppm() As Single
        Get
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.sio2)
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.sio2) = value

            ' Only its own name is raised, not Totals, so changing silica here does not signal the
            ' totals to refresh.
            NotifyPropertyChanged("SiO2Ppm")
        End Set
    End Property
    Public Property BPpm() As Single
        Get
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.BPpm)
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.BPpm) = value

            ' As with SiO2Ppm, Totals is not raised, so bound totals are not notified by this
            ' setter.
            NotifyPropertyChanged("BPpm")
        End Set
    End Property

    Public Property BrPpm() As Single
        Get
            ' Rounded to three decimals through a string. The "#0" prefix keeps a leading zero, so
            ' 0.0004 returns 0.
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.br).ToString("#0.000")
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.br) = value

            NotifyPropertyChanged("BrPpm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property BrAsCaCo3() As Single
        Get
            ' Two-decimal rounding through "#0.00", so 0.505 comes back as 0.51 and 0.5 as 0.5.
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.br).ToString("#0.00")
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.br) = value

            NotifyPropertyChanged("BrAsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property IPpm() As Single
        Get
            ' Rounded to three decimals like BrPpm; the matching IAsCaCo3 getter rounds to two.
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.i).ToString("#0.000")
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.i) = value

            NotifyPropertyChanged("IPpm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property IAsCaCo3() As Single
        Get
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.i).ToString("#0.00")
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.i) = value

            NotifyPropertyChanged("IAsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property SPpm() As Single
        Get
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.s).ToString("#0.000")
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.s) = value

            NotifyPropertyChanged("SPpm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property SAsCaCo3() As Single
        Get
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.s).ToString("#0.00")
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.s) = value

            NotifyPropertyChanged("SAsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property OHPpm() As Single
        Get
            Return Segment.Ion(ImsdObjects.clsSegment.eIons.oh)
        End Get
        Set(value As Single)
            Segment.Ion(ImsdObjects.clsSegment.eIons.oh) = value

            NotifyPropertyChanged("OHPpm")
            NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property OHAsCaCo3() As Single
        Get
            Return Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.oh)
        End Get
        Set(value As Single)
            Segment.IonCaCO3(ImsdObjects.clsSegment.eIons.oh) = value

            NotifyPropertyChanged("OHAsCaCo3")
            NotifyPropertyChanged("Totals")
        End Set
    End Property

    ''' <summary>
    ''' Sums Segment.IonCaCO3 over the raw integer indices 30 through 47 inclusive, which is 18
    ''' entries, and divides by 50. For example, a sum of 250 returns 5. Temp starts at 0, so a
    ''' range of all zeros returns 0.
    ''' </summary>
    Public ReadOnly Property Totals() As Single
        Get
            Dim Temp As Single
            ' Both loop bounds are inclusive, and the indices are plain integers rather than eIons
            ' members.
            For i As Integer = 30 To 47
                Temp += Segment.IonCaCO3(i)
            Next
            Return Temp / 50
        End Get

    End Property
    ''' <summary>
    ''' Uses the same 18-entry sum as Totals but without dividing by 50. The result is rounded to
    ''' two decimals through a string, so a sum of 250.456 returns 250.46, where Totals would give
    ''' about 5.009.
    ''' </summary>
    Public ReadOnly Property TotalsInPpmCaCO3() As Single
        Get
            Dim Temp As Single
            For i As Integer = 30 To 47
                Temp += Segment.IonCaCO3(i)
            Next
            ' Converting the "#0.00" string back to Single depends on implicit conversion under
            ' the current culture.
            Return Temp.ToString("#0.00")
        End Get

    End Property
End Class
