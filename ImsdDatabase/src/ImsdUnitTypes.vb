''' <summary>
''' All is first, so it is 0 and the value of an unset variable.
''' </summary>
Public Enum ImsdUnitTypes
    All
    Metric
    American
    ''' <summary>
    ''' No filter: a units list filtered on NONE gives every unit.
    ''' </summary>
    NONE
End Enum
