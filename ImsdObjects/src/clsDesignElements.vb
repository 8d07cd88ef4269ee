Public Class clsCostUnits
    ''' <summary>
    ''' Stored always as cost per pound; every other unit is converted on the way in and out.
    ''' </summary>
    Private m_CostUnit As Single = 0
    Public Property c_design As clsDesign
    ''' <summary>
    '''      returns cost unit in users preferred unit
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Value(Optional ByVal CostUnit As CostUnits = CostUnits.DollerPerLb) As Single
        Get
            Select Case CostUnit
                Case CostUnits.DollerPerLb
                    Return m_CostUnit
                Case CostUnits.DollerPerKg

                    ' One kilogram is 2.20462262 lb, so a per-kg price is the per-lb price times
                    ' that factor, e.g. 1.00 per lb gives about 2.20 per kg.
                    Return m_CostUnit * 2.20462262
            End Select
            ' Any unit not matched above reads as 0 rather than raising an error.
            Return 0
        End Get
        Set(ByVal value As Single)
            ' An unmatched unit leaves the stored value unchanged.
            Select Case CostUnit
                Case CostUnits.DollerPerLb
                    m_CostUnit = value
                Case CostUnits.DollerPerKg
                    ' Dividing by the same factor keeps a set then get in the same unit
                    ' round-tripping, e.g. 2.20 per kg stores about 1.00 per lb.
                    m_CostUnit = value / 2.20462262
            End Select

        End Set

    End Property
    ''' <summary>
    ''' Lets callers write x(unit) for Value(unit).
    ''' </summary>
    Default Public Property Item(ByVal CostUnit As CostUnits) As Single
        Get
            Return Value(CostUnit)
        End Get
        Set(ByVal value As Single)
            Me.Value(CostUnit) = value
        End Set
    End Property
    ''' <summary>
    '''  returns cost unit in user defined cost unit
    ''' </summary>
    ''' <param name="CostUnitString"></param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ValueInUnits(Optional ByVal CostUnitString As String = "$/lb") As Single
        Get
            ' c_design must be assigned first, since each case reads its CurrencyCode; the default
            ' "$/lb" matches only when that code is "$".
            Select Case CostUnitString
                Case c_design.CurrencyCode & "/lb"
                    Return m_CostUnit
                Case c_design.CurrencyCode & "/kg"
                    Return m_CostUnit * 2.20462262

            End Select
            ' A unit string not built from the design's currency code reads as 0.
            Return 0
        End Get
        Set(ByVal value As Single)
            Select Case CostUnitString
                Case c_design.CurrencyCode & "/lb"
                    m_CostUnit = value
                Case c_design.CurrencyCode & "/kg"
                    m_CostUnit = value / 2.20462262
            End Select
        End Set
    End Property

    Public Overrides Function ToString() As String
        ' Always prints the per-pound value to two decimals, whatever unit the caller views.
        Return m_CostUnit.ToString("#0.00")
    End Function
End Class
#Region "ERD"
''' <summary>
'''     class holds infromation for ERD type= pressure work exchanger
''' </summary>
''' <remarks></remarks>
Public Class clsERDPressureWorkExchanger
    ''' <summary>
    '''     Estetmated Leakage in PX
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property Leakage As Single = 0
    ''' <summary>
    '''   Esimated the volumetric mixing in PX 
    ''' </summary>
    ''' <value>gpd/1000gpm</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property VolumetricMixing As Single = 0
    ''' <summary>
    '''     Pressure differential of feed High Pressure Pump
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property HPDifferential As clsPressure = New clsPressure
    Public Property HPDifferentialUnit As String = "psi"
    ''' <summary>
    '''     Estimate the amount of  Boost pressure
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>psi</remarks>
    Public Property BoostPressure As clsPressure = New clsPressure
    Public Property BoostPressureUnit As String = "psi"
End Class
''' <summary>
'''     class holds infromation for ERD type= Pelton Turbine
''' </summary>
''' <remarks></remarks>
Public Class clsERDTurbo
    ''' <summary>
    '''     Turbine Exhaust Pressure
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property TurbineExaustPressure As clsPressure = New clsPressure
    Public Property TurbineExaustPressureUnit As String = "psi"
    Public Property BoostProvidedByTurbo As clsPressure = New clsPressure
    Public Property BoostProvidedByTurboUnit As String = "psi"
    Public Property BoostProvidedByPump As clsPressure = New clsPressure
    Public Property BoostProvidedByPumpUnit As String = "psi"
    ''' <summary>
    '''     Booster Discharge pressure 
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BoosterDischarge As clsPressure = New clsPressure
    ''' <summary>
    '''     Designed Turbo efficiency
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks>unitless</remarks>
    Public Property TurboEfficiency As Single = 0
End Class
#End Region

Public Class clsDesignOptions
    Public Property ConcentrateRecirculation As Boolean
    Public Property PermeateBlending As Boolean
    Public Property PermeateThrottling As Boolean
    Public Property ERD As ErdCalculationTypes = ErdCalculationTypes.None
    Public Property PumpAuto As Boolean
    Public Property PumpManual As Boolean
    Public Property SplitPartial As Boolean
    Public Property PartialPass2 As Boolean
    Public Property InterPassPump As Boolean
    Public Property Degasser As Boolean
End Class
