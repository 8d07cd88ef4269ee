''' <summary>
''' Four enums number the unit choices for flux, pressure, flow and temperature from 1, so a default
''' zero value matches no member.
''' </summary>
Public Enum FluxUnits1
    LitersPerSquareMeterPerHour = 1
    GallonsPerSquareFootPerDay = 2

End Enum
Public Enum PressureUnits1
    PSI = 1
    Bar = 2
    MPa = 3
End Enum
Public Enum FlowUnits1
    GallonsPerMinute = 1
    GallonsPerDay = 2
    MGD = 3
    BPerDay = 4
    MeterCubicPerHour = 5
    MeterCubicPerDay = 6
    MLD = 7
    MIGD = 8
End Enum
Public Enum TemperatureTypes

    Celsius = 1
    Farenheit = 2

End Enum
