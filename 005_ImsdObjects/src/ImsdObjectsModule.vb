Module modDBConstants

    Public Const MaxIonNos As Integer = 50

End Module

''' <summary>
''' Members take the numbers 0 to 10 in this order, and clsWaterTypes relies on that for its number
''' and name mappings. Add new members only at the end.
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
End Enum
''' <summary>
''' These unit enums start at 1, so a zero value matches no member, and the unit classes return 0 on
''' get and ignore a set for it.
''' </summary>
Public Enum PowerUnits
    kw = 1
    BHP = 2
End Enum
Public Enum ErdCalculationTypes
    None = 0
    Turbo = 1
    PressureWorkExchanger = 2
End Enum
Public Enum FlowUnits
    GallonsPerMinute = 1
    GallonsPerDay = 2
    MGD = 3
    MIGD = 4
    MeterCubicPerHour = 5
    MeterCubicPerDay = 6
    MLD = 7
End Enum

Public Enum PressureUnits
    PSI = 1
    Bar = 2
    MPa = 3
    KPa = 4
End Enum

Public Enum DosingUnits
    ppm = 1
    lbPerHour = 2
    KgPerHour = 3
End Enum

Public Enum CostUnits
    DollerPerLb = 1
    DollerPerKg = 2
End Enum

Public Enum EnergyUnits
    kwhrPerkgal = 1
    kwhrPerm3 = 2
End Enum

Public Enum TemperatureTypes
    Celsius = 1
    Farenheit = 2
End Enum
Public Enum FluxUnits
    lmh = 1
    gfd = 2
End Enum
