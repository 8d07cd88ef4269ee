Imports Xunit
Imports DrawObjects

Namespace ControlsTests

    Public Class DrawObjectsTests

        ' A vertical connector with only the middle arrow draws its head across the width just
        ' above the middle: Length 60 puts the tip at 30 and the base at 22.
        <Fact>
        Public Sub VerticalConnectorDrawsItsMiddleArrow()
            Using cc As New ConnectorControl, bmp As New Bitmap(7, 60)
                cc.SetProperties(0, 0, 7, 60, 2, 60, Color.Black, Color.White, ObjectDirection.Vertical, "")
                cc.MiddleArrow = True
                cc.DrawToBitmap(bmp, New Rectangle(0, 0, 7, 60))
                Assert.Equal(Color.Black.ToArgb(), bmp.GetPixel(4, 24).ToArgb())
            End Using
        End Sub

        ' A control linked as the reject through the shared interface is the one kept (the pumps and
        ' turbines dropped it, and kept their ConnectorReject or nothing).
        <Fact>
        Public Sub ARejectLinkedThroughTheInterfaceIsKept()
            Using reject As New ConnectorControl
                For Each symbol As ControlInterface In {New BoosterPumpNew, New Pump, New Turbo, New TurboNew, New PTurbo}
                    symbol.connectorRej = reject
                    Assert.Same(reject, symbol.connectorRej)
                Next
            End Using
        End Sub

    End Class

End Namespace
