''' <summary>
''' Constants the main window reads by name: ColHCO3 is the HCO3 slot of the ion arrays
''' (modConstantsIon.ION_CONST_HCO3).
''' </summary>
Public Class clsImsdConst
    Public Const ColHCO3 As Integer = ION_CONST_HCO3
End Class

''' <summary>
''' Ion slots of a design's streams, as in modConstantsIon.
''' </summary>
Public Enum eDesignIon
    IonHCO3 = ION_CONST_HCO3
End Enum

''' <summary>
''' Limit levels of clsListLimits.GetValue. The custom (second) maximum of a box is the level-4
''' limit, the same one the pass 2 defaults (PassesEnableDisable) read with a literal 4.
''' </summary>
Public Enum enmValidation
    eCustom = 4
End Enum

''' <summary>
''' Level 4 holds the lowest limits; the average flux boxes take it as their second maximum.
''' </summary>
Public Enum LevelLowLimit
    Low = 4
End Enum

''' <summary>
''' clsPass.FForFluxLoss: 0 when the design box holds a flux loss in %, 1 for a fouling factor
''' (GetDesignObject sets it from the label).
''' </summary>
Public Enum FoulingFactorType
    FluxLoss = 0
    FFFactor = 1
End Enum
