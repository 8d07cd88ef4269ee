''' <summary>
''' Binding wrapper over one segment's positive ions. Ion values live in the segment; only pressure
''' is held in this object, always in bar.
''' </summary>
Public Class clsBaseCations
    Implements System.ComponentModel.INotifyPropertyChanged
    Private m_FinEle As ImsdObjects.clsFiniteElement
#Region "new cations"
    Private _Ca As Single
    Private _Mg As Single
    Private _Na As Single
    Private _K As Single
    Private _NH4 As Single
    Private _Ba As Single
    Private _Sr As Single
    Private _Ra As Single
    Private _U As Single
    Private _Hg As Single
    Private _Cd As Single
    Private _AS5 As Single
    Private _Cu As Single
    Private _Cr As Single
    Private _Mn As Single
    Private _Fe As Single
    Private _Co As Single
    Private _Ni As Single
    Private _Mo As Single
    Private _Ag As Single
    Private _Al As Single
    Private _Pb As Single
    Private _Zn As Single
    Private _H As Single
    ''' <summary>
    ''' Among the fields above, this is the only one that any property reads or writes.
    ''' PressureInBar, PressureInPSI and PressureInUnits all share it, so a value set through one
    ''' unit is seen at once through the others.
    ''' </summary>
    Private _Pressure As Single
#End Region
    Private _Totals As Single = 0
    ''' <summary>
    ''' NotifyPropertyChanged raises this once per name. With no handler attached, RaiseEvent does
    ''' nothing, so the setters behave the same whether or not anything is bound.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    ''' <summary>
    ''' Declared with upper bound 50, so it holds 51 values, indexes 0 to 50.
    ''' </summary>
    Private _CationArray(50) As Single
#Region "sgment based readonly sugar and meq cations"
    ''' <summary>
    ''' The single source of ion data. Replacing it changes what every ion and total property
    ''' returns, with no copy kept in this object.
    ''' </summary>
    Private WithEvents _Segment As ImsdObjects.clsSegment
    Public Property Segment() As ImsdObjects.clsSegment
        Get
            Return Me._Segment
        End Get
        Set(ByVal value As ImsdObjects.clsSegment)
            ' Assigning a new segment raises no PropertyChanged, so bound controls keep showing
            ' the old segment's values until an ion setter raises its notices.
            Me._Segment = value
        End Set
    End Property
    ''' <summary>
    ''' Every ion and total property reads and writes through this segment. If it is Nothing, each
    ''' of them throws NullReferenceException.
    ''' </summary>
    Public Sub New(ByRef m_segment As ImsdObjects.clsSegment)

        ' The argument is ByRef, but it is only read here and never reassigned, so the caller's
        ' variable stays as passed.
        Me.Segment = m_segment
    End Sub
    ''' <summary>
    ''' The bound properties let callers loop over the array without hard coding 0 and 50.
    ''' </summary>
    Public ReadOnly Property CationArrayLowerBound() As Integer
        Get
            ' The bound is read from the array itself, so changing the declared size updates both
            ' bound properties with no further edits. As declared, they return 0 and 50.
            Return Me._CationArray.GetLowerBound(0)
        End Get
    End Property
    Public ReadOnly Property CationArrayUpperBound() As Integer
        Get
            Return Me._CationArray.GetUpperBound(0)
        End Get
    End Property
    ''' <summary>
    ''' Default property, so an instance can be indexed directly. An index outside 0 to 50 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Default Public ReadOnly Property CationArray(ByVal Index As Integer) As Single
        Get
            Return Me._CationArray(Index)
        End Get
    End Property
    ''' <summary>
    ''' The name passed must match the bound property name exactly, or bound controls ignore the
    ''' notice.
    ''' </summary>
    Private Sub NotifyPropertyChanged(ByVal info As String)
        ' The named notice goes out first. For "Totals" the two derived totals follow, so a
        ' handler sees four events per ion set, or five for CaPpm, always in that order.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(info))
        ' Only the exact name "Totals" triggers the extra notices. Raising TotalsInMeqLitre or
        ' TotalsInPpmCaCO3 directly does not cascade back to Totals.
        If info = "Totals" Then
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("TotalsInMeqLitre"))
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs("TotalsInPpmCaCO3"))
        End If
    End Sub


    ''' <summary>
    ''' Each ion uses one fixed index in both Segment.Ion (ppm) and Segment.IonCaCO3. A ppm and
    ''' CaCO3 pair must keep the same index, and Totals reads only the CaCO3 slots.
    ''' </summary>
    Public Property CaPpm() As Single
        Get
            ' Read through the named Ca index without the string round trip, so the value comes
            ' back exactly as the segment holds it.
            Return Me.Segment.Ion(ION_CONST_Ca)
        End Get
        Set(ByVal value As Single)
            ' Only the ppm slot is written, and no CaCO3 value is computed here. The Totals
            ' notices that follow report whatever IonCaCO3 holds after this call.
            Me.Segment.Ion(ION_CONST_Ca) = value
            ' The notice is raised even when the new value equals the old one, because nothing
            ' compares the two first.
            Me.NotifyPropertyChanged("CaPpm")
            ' Ion setters raise "Totals", and NotifyPropertyChanged raises TotalsInMeqLitre and
            ' TotalsInPpmCaCO3 along with it.
            Me.NotifyPropertyChanged("Totals")
            ' Only the calcium ppm setter also raises "CaSO4", which is not a property of this
            ' class.
            Me.NotifyPropertyChanged("CaSO4")
        End Set
    End Property

    Public Property CaAsCaCo3() As Single
        Get
            ' This is the slot that Totals, TotalsInMeqLitre and TotalsInPpmCaCO3 sum, so it feeds
            ' all three totals.
            Return Me.Segment.IonCaCO3(ION_CONST_Ca)
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Ca) = value
            Me.NotifyPropertyChanged("CaAsCaCo3")
            ' Only its own name and Totals are raised, not CaPpm, so a bound ppm field for the
            ' same ion is not told to refresh.
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property
    Public Property MgPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Mg)
        End Get
        Set(ByVal value As Single)
            ' The same pattern as calcium without the CaSO4 notice: the ppm slot is written, then
            ' its own name and Totals are raised.
            Me.Segment.Ion(ION_CONST_Mg) = value
            Me.NotifyPropertyChanged("MgPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property MgAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Mg)
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Mg) = value
            Me.NotifyPropertyChanged("MgAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property NaPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Na)
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Na) = value
            Me.NotifyPropertyChanged("NaPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property NaAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Na)
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Na) = value
            Me.NotifyPropertyChanged("NaAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property KPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_K)
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_K) = value
            Me.NotifyPropertyChanged("KPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property KAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_K)
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_K) = value
            Me.NotifyPropertyChanged("KAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property NH4Ppm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_NH4)
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_NH4) = value
            Me.NotifyPropertyChanged("NH4Ppm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property NH4AsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_NH4)
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_NH4) = value
            Me.NotifyPropertyChanged("NH4AsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property BaPpm() As Single
        Get
            ' The value goes through a string and back to Single, which rounds it to three
            ' decimals, so 0.04567 is returned as 0.046. Ca to NH4, Sr and H are returned
            ' unrounded, and Ba, Ra and U round only their ppm value.
            Return Me.Segment.Ion(ION_CONST_Ba).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            ' The full value is stored and rounding happens only on read. The segment keeps
            ' 0.04567 even though BaPpm returns 0.046.
            Me.Segment.Ion(ION_CONST_Ba) = value
            Me.NotifyPropertyChanged("BaPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property BaAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Ba)
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Ba) = value
            Me.NotifyPropertyChanged("BaAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property SrPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Sr)
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Sr) = value
            Me.NotifyPropertyChanged("SrPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property SrAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Sr)
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Sr) = value
            Me.NotifyPropertyChanged("SrAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property RaPpm() As Single
        Get
            ' Ra is indexed by the literal 7, not a named constant. Any change to the ion
            ' numbering has to be made here and in RaAsCaCo3 by hand.
            Return Me.Segment.Ion(7).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(7) = value
            Me.NotifyPropertyChanged("RaPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property RaAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(7)
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(7) = value
            Me.NotifyPropertyChanged("RaAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property UPpm() As Single
        Get
            ' The literal 8 is shared with UAsCaCo3 below, and the two must change together.
            Return Me.Segment.Ion(8).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(8) = value
            Me.NotifyPropertyChanged("UPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property UAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(8)
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(8) = value
            Me.NotifyPropertyChanged("UAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property HgPpm() As Single
        Get
            ' Hg, Cd and As use the literals 10, 11 and 12. From Cu onward the named ION_CONST
            ' indexes are used again.
            Return Me.Segment.Ion(10).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(10) = value
            Me.NotifyPropertyChanged("HgPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property HgAsCaCo3() As Single
        Get
            ' Same string round trip, but to two decimals for the CaCO3 value, so 1.236 becomes
            ' 1.24. Hg through Zn round both their ppm and CaCO3 values.
            Return Me.Segment.IonCaCO3(10).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(10) = value
            Me.NotifyPropertyChanged("HgAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property CdPpm() As Single
        Get
            Return Me.Segment.Ion(11).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(11) = value
            Me.NotifyPropertyChanged("CdPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property CdAsCaCo3() As Single
        Get
            ' Because of the two-decimal round trip, a stored 0.004 reads back as 0, while Totals
            ' still adds the full 0.004.
            Return Me.Segment.IonCaCO3(11).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(11) = value
            Me.NotifyPropertyChanged("CdAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    
    Public Property AsPpm() As Single
        Get
            Return Me.Segment.Ion(12).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(12) = value
            Me.NotifyPropertyChanged("AsPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property AsAsCaCo3() As Single
        Get
            ' Rounded the same way, so a stored 2.718 reads back as 2.72. The notice uses the
            ' property name AsAsCaCo3, which bound controls need in order to react.
            Return Me.Segment.IonCaCO3(12).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(12) = value
            Me.NotifyPropertyChanged("AsAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property CuPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Cu).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Cu) = value
            Me.NotifyPropertyChanged("CuPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property CuAsCaCo3() As Single
        Get
            ' Back to a named index. The ppm getter above and this CaCO3 getter round to three and
            ' two decimals respectively.
            Return Me.Segment.IonCaCO3(ION_CONST_Cu).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Cu) = value
            Me.NotifyPropertyChanged("CuAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property CrPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Cr).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Cr) = value
            Me.NotifyPropertyChanged("CrPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property CrAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Cr).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Cr) = value
            Me.NotifyPropertyChanged("CrAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property MnPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Mn).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Mn) = value
            Me.NotifyPropertyChanged("MnPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property MnAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Mn).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Mn) = value
            Me.NotifyPropertyChanged("MnAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property FePpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Fe).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Fe) = value
            Me.NotifyPropertyChanged("FePpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property FeAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Fe).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Fe) = value
            Me.NotifyPropertyChanged("FeAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property CoPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Co).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Co) = value
            Me.NotifyPropertyChanged("CoPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property CoAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Co).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Co) = value
            Me.NotifyPropertyChanged("CoAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property NiPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Ni).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Ni) = value
            Me.NotifyPropertyChanged("NiPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property NiAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Ni).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Ni) = value
            Me.NotifyPropertyChanged("NiAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property MoPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Mo).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Mo) = value
            Me.NotifyPropertyChanged("MoPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property MoAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Mo).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Mo) = value
            Me.NotifyPropertyChanged("MoAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property AgPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Ag).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Ag) = value
            Me.NotifyPropertyChanged("AgPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property AgAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Ag).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Ag) = value
            Me.NotifyPropertyChanged("AgAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property AlPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Al).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Al) = value
            Me.NotifyPropertyChanged("AlPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property AlAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Al).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Al) = value
            Me.NotifyPropertyChanged("AlAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property PbPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Pb).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Pb) = value
            Me.NotifyPropertyChanged("PbPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property PbAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Pb).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Pb) = value
            Me.NotifyPropertyChanged("PbAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property ZnPpm() As Single
        Get
            Return Me.Segment.Ion(ION_CONST_Zn).ToString("#0.000")
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_Zn) = value
            Me.NotifyPropertyChanged("ZnPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property ZnAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_Zn).ToString("#0.00")
        End Get
        Set(ByVal value As Single)
            Me.Segment.IonCaCO3(ION_CONST_Zn) = value
            Me.NotifyPropertyChanged("ZnAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

    Public Property HPpm() As Single
        Get
            ' Read without rounding, so a small value such as 0.0001 comes back as stored. The
            ' three-decimal getters above would return it as 0.
            Return Me.Segment.Ion(ION_CONST_H)
        End Get
        Set(ByVal value As Single)
            Me.Segment.Ion(ION_CONST_H) = value
            Me.NotifyPropertyChanged("HPpm")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property


    Public Property HAsCaCo3() As Single
        Get
            Return Me.Segment.IonCaCO3(ION_CONST_H)
        End Get
        Set(ByVal value As Single)
            ' This is the last ion setter. Like every one before it, it raises Totals, so bound
            ' totals refresh after each single ion edit.
            Me.Segment.IonCaCO3(ION_CONST_H) = value
            Me.NotifyPropertyChanged("HAsCaCo3")
            Me.NotifyPropertyChanged("Totals")
        End Set
    End Property

#End Region
#Region "pressure"
    Public Property PressureInBar() As Single
        Get
            ' Returned as stored, with no conversion, because the field is kept in bar.
            Return Me._Pressure
        End Get
        Set(ByVal value As Single)
            ' Pressure setters raise no PropertyChanged, so bound controls do not refresh when
            ' pressure changes.
            Me._Pressure = value
        End Set
    End Property

    Public Property PressureInPSI() As Single
        Get
            ' Psi is derived at 14.5 psi per bar, so 10 bar reads as 145 psi.
            Return Me._Pressure * 14.5
        End Get
        Set(ByVal value As Single)
            ' Stored back in bar, so setting 290 psi stores 20 bar.
            Me._Pressure = value / 14.5
        End Set
    End Property

    ''' <summary>
    ''' A parameterized property, so binding by name cannot reach it and code must pass a unit
    ''' string. For example, PressureInUnits("psi") = 145 stores 10 bar.
    ''' </summary>
    Public Property PressureInUnits(ByVal pressureUnits As String) As Single
        Get
            ' Any unit text other than "bar", in any letter case, is treated as psi. A Nothing
            ' unit string throws NullReferenceException at ToUpper, in both the getter and the
            ' setter.
            If pressureUnits.ToUpper = "BAR" Then
                Return Me._Pressure
            Else
                Return Me._Pressure * 14.5
            End If
        End Get
        Set(ByVal Value As Single)
            If pressureUnits.ToUpper = "BAR" Then
                Me._Pressure = Value
            Else
                ' The getter multiplies by the same 14.5, so a value set and read back in psi
                ' returns unchanged, up to Single rounding.
                Me._Pressure = Value / 14.5
            End If
        End Set
    End Property

#End Region
#Region "totals"
    ''' <summary>
    ''' Read-only and computed on each read. It changes only when a CaCO3 slot changes, which is why
    ''' every ion setter raises the Totals notice.
    ''' </summary>
    Public ReadOnly Property Totals() As Single
        Get
            ' The Single accumulator takes thirty additions, so small rounding errors can build up
            ' before the division by 50.
            Dim cc As Single = 0
            ' Sums slots 0 to 29. That includes slot 9 and slots 25 to 29, which no property here
            ' sets, so whatever the segment holds there counts as well.
            For J = 0 To 29
                cc += Me.Segment.IonCaCO3(J)
            Next
            ' Dividing the CaCO3-equivalent sum by 50, the equivalent weight of CaCO3 in mg per
            ' meq, gives meq/L. For example, 250 mg/L as CaCO3 gives 5 meq/L.
            Return cc / 50
        End Get
    End Property
    ''' <summary>
    ''' This repeats the loop of Totals instead of calling it. Any change to the slot range 0 to 29
    ''' has to be made in all three total properties.
    ''' </summary>
    Public ReadOnly Property TotalsInMeqLitre() As Single
        Get
            Dim cc As Single = 0
            For J = 0 To 29
                cc += Me.Segment.IonCaCO3(J)
            Next
            ' Same value as Totals, rounded to two decimals through a string, so 5.126 becomes
            ' 5.13.
            Return (cc / 50).ToString("#0.00")
        End Get
    End Property
    ''' <summary>
    ''' Returns Totals times 50, before rounding. Slots summing to 250.004 read as 250.00 here,
    ''' while Totals gives about 5.0001.
    ''' </summary>
    Public ReadOnly Property TotalsInPpmCaCO3() As Single
        Get
            Dim cc As Single = 0
            ' The same fixed range of 0 to 29 as the other two totals, so all three always sum the
            ' same slots.
            For J = 0 To 29
                cc += Me.Segment.IonCaCO3(J)
            Next
            ' Undivided sum in mg/L as CaCO3, rounded to two decimals through a string.
            Return (cc).ToString("#0.00")
        End Get
    End Property
#End Region
End Class
