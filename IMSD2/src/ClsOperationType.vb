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
    ' The names ClsCalc.Calculate switches on, one per branch.
    NF1 = Analysis
    PermCalc = ChemicalDosing
    PermpH = Pass1PermpH
    Conc = Pass1ConcpH
    SWRO2perm = Pass2PermpH
    SWRO2conc = Pass2ConcpH
    SWRO2 = AddStreams
    PT = PostTreament
    Perm = AnalysipHChange
    RAW_TC = RawCarbon
    ' The names the callers pass, each joined to the branch that computes what it reads.
    HCO3Alk = NF1
    FeedPH = NF1
    Acid_base = NF1
    pHFromAlk = SWRO2
    pHFrompHAlk = SWRO2
    CalculatePH = PermpH
    ComputeState = PermpH
    ConcentratePH = PermCalc
    Solids_loss = PermCalc
    PermeatePH = Conc
    SPSolver = Conc
    CalcTC = RAW_TC
End Enum
Public Enum WaterType
    BrackishWater = 1
    SeaWater = 2
    ' Callers start from the first name and switch to the second for high-TDS sea water.
    Type1 = BrackishWater
    Type2 = SeaWater
    Hypersaline = BrackishWater
    Sea_Bay_Estuary_MF_UF = BrackishWater
    Sea_Surface_Conventional = SeaWater
    Brackish = SeaWater
End Enum
