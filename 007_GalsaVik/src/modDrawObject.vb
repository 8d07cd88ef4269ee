''' <summary>
''' The panel the flow diagram is drawn on, and the placing of the diagram's controls in a panel.
''' </summary>
Module modDrawObject

    ''' <summary>
    ''' The flow diagram's drawing panel; the main window points it at frmFlowDiagram.Panel1 before
    ''' the diagram is loaded.
    ''' </summary>
    Public pnl As Panel

    ''' <summary>
    ''' Adds ctl to container once; a control the diagram reuses keeps its place in the container.
    ''' With bBringToFront the control is drawn above the others.
    ''' </summary>
    Public Sub AddControlInContainer(ByVal ctl As Control, ByVal container As Control, ByVal bBringToFront As Boolean)
        If Not container.Controls.Contains(ctl) Then container.Controls.Add(ctl)
        If bBringToFront Then ctl.BringToFront()
    End Sub

    ''' <summary>
    ''' The same for the text labels of the floating diagram.
    ''' </summary>
    Public Sub AddControlInContainerForLabel(ByVal lbl As Label, ByVal container As Control, ByVal bBringToFront As Boolean)
        AddControlInContainer(lbl, container, bBringToFront)
    End Sub

End Module
