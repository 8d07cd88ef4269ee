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

    ''' <summary>
    ''' Control.DrawToBitmap with the child controls: Mono's paints the control alone, so there the
    ''' children are painted over it in the order Windows paints them, index 0 first. A control on
    ''' a hidden window draws all its children.
    ''' </summary>
    Public Sub DrawToBitmapWithChildren(ByVal ctl As Control, ByVal bmp As Bitmap, ByVal rect As Rectangle)
        ctl.DrawToBitmap(bmp, rect)
        If Type.GetType("Mono.Runtime") Is Nothing Then Exit Sub
        For Each child As Control In ctl.Controls
            If child.Visible Or Not ctl.Visible Then DrawToBitmapWithChildren(child, bmp, New Rectangle(rect.X + child.Left, rect.Y + child.Top, child.Width, child.Height))
        Next
    End Sub

End Module
