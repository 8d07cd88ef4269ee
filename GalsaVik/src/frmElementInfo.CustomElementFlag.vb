Partial Public Class frmElementInfo

    ''' <summary>
    ''' True once the element shown was saved as a custom element into the caller's box; Cancel
    ''' clears it.
    ''' </summary>
    Public bCustomEle As Boolean = False

End Class
