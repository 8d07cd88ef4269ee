''' <summary>
''' Members start at 1, so a default value of 0 names no operation.
''' </summary>
Public Enum OperationType
    Analysis = 1
    ChemicalDosing = 2
    Pass1PermpH = 3
    Pass1ConcpH = 4
    Pass2PermpH = 5
    Pass2ConcpH = 6
    AddStreams = 7
    PostTreament = 8
    FeedHCO3 = 9
    RawCarbon = 10
    AnalysipHChange = 11
End Enum
Public Enum WaterType
    BrackishWater = 1
    SeaWater = 2
End Enum
