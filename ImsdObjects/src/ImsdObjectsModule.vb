''' <summary>
''' Declares the fixed sizes and enumerations used by the unit classes and the water-type mapping:
''' the unit enums pick the conversion case in clsPressure, clsPowerUnits and clsEnergyUnits, and
''' WaterTypes is translated to and from display text by clsWaterTypes.
''' </summary>
Module modDBConstants

    Public Const MaxIonNos As Integer = 50
    ''' <summary>
    ''' One more than the highest ion index, so indices 0 through 50, including ionIndices.B, fit in
    ''' this count.
    ''' </summary>
    Public Const NUMBEROFCHEMICALS As Integer = MaxIonNos + 1

End Module

''' <summary>
''' Members take the values 0 through 17 in order; clsWaterTypes gives text only to 0 through 10.
''' </summary>
Public Enum WaterTypes
    None
    Brackish_Well_NonFouling
    Brackish_Well_HighFouling
    Brackish_Surface_Conventional
    Brackish_Surface_MF_UF
    Sea_Well_Conventional
    Sea_Surface_Conventional
    Sea_Surface_MF_UF
    Waste_Conventional
    Waste_MF_UF
    RO_Permeate
    Brackish
    BrackishRO_NF
    DrinkingWater
    CombinedPermeate
    INTERSTAGE_RO_PERMEATE
    INTERMEDIATE_RO_PERMEATE
    FINAL_RO_PERMEATE
End Enum
''' <summary>
''' Ion indices into clsImsdPoint.Ion, the same as the program's ION_CONST_ values.
''' </summary>
Public Enum ionIndices
    Na = 2
    NH4 = 4
    H = 24
    CO3 = 30
    HCO3 = 31
    SO4 = 32
    Cl = 33
    OH = 45
    B = 50
End Enum
Public Enum PowerUnits
    kw = 1
    BHP = 2
End Enum
Public Enum ErdCalculationTypes
    None = 0
    Turbo = 1
    PressureWorkExchanger = 2
    ''' <summary>
    ''' Aliases share their target's number, so Actual, Pressure_Vessel and ErdCondenser compare
    ''' equal to PressureWorkExchanger, and Design to Turbo.
    ''' </summary>
    Actual = PressureWorkExchanger
    Design = Turbo
    Pressure_Vessel = PressureWorkExchanger
    ErdCondenser = PressureWorkExchanger
End Enum
Public Enum FlowUnits
    GallonsPerMinute = 1
    GallonsPerDay = 2
    MGD = 3
    MIGD = 4
    MeterCubicPerHour = 5
    MeterCubicPerDay = 6
    MLD = 7
    ' The calculation engine's flow unit: it works in gallons per day (element flows are this / 1440,
    ' flux is this per ft2).
    GPM = GallonsPerDay
    USGal_D = GallonsPerDay
    m3perhr = MeterCubicPerHour
    flowm3_h = MeterCubicPerHour
    m3d = MeterCubicPerDay
End Enum

Public Enum PressureUnits
    ''' <summary>
    ''' A value of 0 matches no case in clsPressure.Value, which then returns 0.
    ''' </summary>
    PSI = 1
    Bar = 2
    MPa = 3
    KPa = 4
    BARS = Bar
End Enum

Public Enum CostUnits
    DollerPerLb = 1
    DollerPerKg = 2
    lbs = DollerPerLb
End Enum

Public Enum EnergyUnits
    kwhrPerkgal = 1
    kwhrPerm3 = 2
    kWh_per_m3_of_feed = kwhrPerm3
End Enum

Public Enum TemperatureTypes
    Celsius = 1
    Farenheit = 2
End Enum
Public Enum FluxUnits
    lmh = 1
    gfd = 2
    gpd = gfd
End Enum
