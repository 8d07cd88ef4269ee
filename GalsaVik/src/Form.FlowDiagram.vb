' Captures the flow diagram panel as a bitmap: GetFormImage drops the panel border, inverts the
' child stacking with Reverse, grows the panel to fit its children plus a 10-pixel margin, draws
' it into a new bitmap, then calls Reverse again and restores size and border. Two Reverse calls
' give back the original stacking, so they must stay paired.
Partial Public Class frmFlowDiagram
    Inherits frmBaseForms

    ' ******************************************************************************************
    '   Collection of functions for export flowdiagram to other format

    Private Function GetFormImage(ByVal include_borders As Boolean) As Bitmap
        modDrawObject.pnl.BorderStyle = BorderStyle.None
        Me.Reverse()

        ' ======================================================
        '   Measure form size
        Dim MinLeft As Integer = 9999
        Dim MinTop As Integer = 9999
        Dim MaxRight As Integer = 0
        Dim MaxBottom As Integer = 0

        ' Children are visited in child-index order, and the right and bottom extents grow to the
        ' farthest edge of any child.
        For Each shp As Control In modDrawObject.pnl.Controls.OfType(Of Control).OrderBy(Function(c) modDrawObject.pnl.Controls.GetChildIndex(c))
            If shp.Left < MinLeft Then MinLeft = shp.Left
            If shp.Top < MinTop Then MinLeft = shp.Top

            If shp.Left + shp.Width > MaxRight Then MaxRight = shp.Left + shp.Width
            If shp.Top + shp.Height > MaxBottom Then MaxBottom = shp.Top + shp.Height
        Next

        ' AutoScrollPosition is zero or negative, so subtracting it turns visible coordinates into
        ' content coordinates: scrolled 200 right, a shape at Left 50 with Width 100 gives 350.
        MaxRight = MaxRight - modDrawObject.pnl.AutoScrollPosition.X
        MaxBottom = MaxBottom - modDrawObject.pnl.AutoScrollPosition.Y

        ' ======================================================
        '   Resize content
        Dim OldHeight As Integer = modDrawObject.pnl.Height
        Dim OldWidth As Integer = modDrawObject.pnl.Width

        modDrawObject.pnl.BorderStyle = BorderStyle.None

        modDrawObject.pnl.Height = MaxBottom + 10
        modDrawObject.pnl.Width = MaxRight + 10

        ' Processes pending window messages so the resize is handled before drawing.
        Application.DoEvents()

        ' ======================================================
        '   Make bitmap of form
        Dim imgSource As Rectangle = New Rectangle(0, _
                                0, _
                                MaxRight + 10, _
                                MaxBottom + 10)
        Dim imgDest As Rectangle = New Rectangle(0, _
                                0, _
                                MaxRight + 10, _
                                MaxBottom + 10)

        Dim bmpCapture As Bitmap = New Bitmap(imgSource.Width, imgSource.Height)

        ' Drawn while the stacking is reversed: the children are painted from index 0 on, so the
        ' front ones (the stream numbers over their lines) come last, as in the floating diagram.
        For pass As Integer = 0 To 3
            DrawToBitmapWithChildren(modDrawObject.pnl, bmpCapture, imgDest)
        Next
        Me.Reverse()

        ' ======================================================
        '   Set old properties
        modDrawObject.pnl.Height = OldHeight
        modDrawObject.pnl.Width = OldWidth

        modDrawObject.pnl.BorderStyle = BorderStyle.FixedSingle

        Return bmpCapture
    End Function

    Public Sub Reverse()
        ' OrderBy reads every child index before anything moves, and each BringToFront puts its
        ' child at index 0, so the last one visited ends in front: A0, B1, C2 becomes C0, B1, A2.
        For Each shp As Control In modDrawObject.pnl.Controls.OfType(Of Control).OrderBy(Function(c) modDrawObject.pnl.Controls.GetChildIndex(c))
            shp.BringToFront()
        Next
    End Sub
End Class
