''' <summary>
''' Orientation choices with fixed integer values 0 to 3, in declared order.
''' </summary>
Public Enum ObjectDirection As Integer
    Horizontal = 0
    Vertical = 1
    None = 2
    VerticalUpper = 3
End Enum
