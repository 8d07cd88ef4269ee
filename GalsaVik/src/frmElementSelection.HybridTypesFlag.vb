Partial Public Class frmElementSelection

    ''' <summary>
    ''' True while the hybrid selection holds more than one element type.
    ''' </summary>
    Private btmpFlag As Boolean = False

End Class
