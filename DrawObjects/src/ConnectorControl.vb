' Draws a horizontal or vertical connector line with optional arrowheads at its start, end and
' middle, and carries extra fields (PassNo, StageNo, PostTreatment) through copying, binary
' persistence and code generation. Each paint first forces the control's size from Length and
' Thickness, while SizeChanged copies the size back into Length, so the two track each other.
' CopyData, Write, Read and GenerateCode each run the base doControl version first and then handle
' this class's fields, so the subclass data always follows the base data. Read relies on Version
' being set beforehand to decide how many of the later fields exist in the stream.
Option Explicit On

Imports System.Drawing.Drawing2D
Imports System.ComponentModel

Public Class ConnectorControl
    Implements ControlInterface

    Private m_RejectPen As Pen
    ''' <summary>
    ''' These mirror Left and Top only through connLeft and connTop; moving the control any other
    ''' way leaves them at their last value, initially 10.
    ''' </summary>
    Private m_left As Integer = 10
    Private m_top As Integer = 10
    Private m_width As Integer = 10
    Private m_height As Integer = 10

#Region "Connecteurs"

    ''' <summary>
    ''' connectUp, connect and connectorRej are the Control links exposed through ControlInterface;
    ''' the other connector slots are plain auto-properties with no behaviour of their own here.
    ''' </summary>
    Property connectUp() As Control Implements ControlInterface.connectUp
    Property connect() As Control Implements ControlInterface.connect
    Property connector() As ControlInterface
    Property connectorReject() As ControlInterface
    Property connectorDown() As ControlInterface
    Property connectorRightdown() As ControlInterface
    Property connectorLeftdown() As ControlInterface
    Property connectorLeftUp() As ControlInterface
    Property connectorLeftUpwards() As ControlInterface
    Property connectorRightUp() As ControlInterface
    Property connectorRightUpV() As ControlInterface
    Property connectotMR() As ControlInterface
    Property connectorTurbo() As ControlInterface
    Public Property StartArrow() As Boolean = False
    Public Property EndArrow() As Boolean = False
    Public Property MiddleArrow() As Boolean = False
    ''' <summary>
    ''' PassNo and StageNo are persisted only when Version is above 2, and GenerateCode emits them
    ''' only when they are non-zero.
    ''' </summary>
    Public Property PassNo() As Integer = 0
    Public Property StageNo() As Integer = 0
    ''' <summary>
    ''' PostTreatment is persisted only when Version is above 3.
    ''' </summary>
    Public Property PostTreatment() As Boolean = False
#End Region


#Region "Properties"
    Property connectorRight() As ControlInterface

#End Region

    Private cntrl As ControlInterface
    Private m_ctrl As Control
    Private LinePen As Pen

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        '=======dimensioning===================
        If Direction = ObjectDirection.Horizontal Then
            ' Size is recomputed on every paint. With Thickness 3 and any arrow flag set, a
            ' horizontal connector becomes Length wide and 3*2+4 = 10 high, tall enough for the
            ' heads; without arrows it is exactly 3 high.
            Me.Width = Length
            If Me.EndArrow Or Me.StartArrow Or Me.MiddleArrow Then
                Me.Height = Thickness * 2 + 4
            Else
                Me.Height = Thickness
            End If
        Else
            Me.Height = Length
            If Me.EndArrow Or Me.StartArrow Or Me.MiddleArrow Then
                ' Vertical connectors add 3 instead of 4, so Thickness 3 with arrows gives a width
                ' of 9.
                Me.Width = Thickness * 2 + 3
            Else
                Me.Width = Thickness
            End If
        End If

        Dim g As Graphics = e.Graphics
        ' A fresh pen and brush are built from ForeColor on each paint and disposed at the end, so
        ' colour and Thickness changes appear on the next repaint.
        LinePen = New Pen(ForeColor, Thickness)
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality
        ' Draw Arrows Heads if needed        
        If StartArrow Then LinePen.StartCap = Drawing2D.LineCap.ArrowAnchor
        If EndArrow Then LinePen.EndCap = Drawing2D.LineCap.ArrowAnchor
        Dim brush As Brush = New SolidBrush(ForeColor)

        ' When showObject is False nothing is drawn, but the sizing above has already run.
        If showObject Then

            ' Draw Horizontal single link
            If Direction = ObjectDirection.Horizontal Then
                ' The line runs along the vertical centre so the full pen width stays inside the
                ' control and the heads, which span 0 to Height, sit around it.
                g.DrawLine(LinePen, 0, CSng(Height / 2), Length, CSng(Height / 2))

                ' If the start arrow is indicated
                If StartArrow Then
                    Dim c As Drawing2D.GraphicsPath
                    ' The five points form a notched head 8 pixels long with its tip at x 0: out
                    ' to corners at x 8, in to the notch at x 5. With Height 10 the tip sits at y
                    ' 5; CInt rounds halves to even, so Height 7 puts the tip at y 4.
                    Dim PT(4) As Drawing.PointF
                    PT(0) = New PointF(8, 0)
                    PT(1) = New PointF(5, Height / 2)
                    PT(2) = New PointF(8, Height)
                    PT(3) = New PointF(0, CInt(Height / 2))
                    PT(4) = New PointF(8, 0)
                    c = New Drawing2D.GraphicsPath(FillMode.Alternate)
                    c.AddLines(PT)
                    c.CloseFigure()
                    e.Graphics.FillPath(brush, c)
                    c.Dispose()
                End If

                ' if the end Arrow is indicated
                If EndArrow Then
                    Dim c As Drawing2D.GraphicsPath
                    Dim PT(4) As Drawing.PointF
                    ' This head mirrors the start head, with its tip at x Length pointing right.
                    PT(0) = New PointF(Length - 8, 0)
                    PT(1) = New PointF(Length - 5, Height / 2)
                    PT(2) = New PointF(Length - 8, Height)
                    PT(3) = New PointF(Length, CInt(Height / 2))
                    PT(4) = New PointF(Length - 8, 0)
                    c = New Drawing2D.GraphicsPath(FillMode.Alternate)
                    c.AddLines(PT)
                    c.CloseFigure()
                    e.Graphics.FillPath(brush, c)
                    c.Dispose()
                End If

                If MiddleArrow Then
                    ' CInt rounds halves to even, so Length 101 gives mid 50, and the head spans x
                    ' 42 to 50 with its tip on the midpoint, pointing the same way as the end
                    ' head.
                    Dim mid As Integer = CInt(Length * 0.5)
                    Dim c As Drawing2D.GraphicsPath
                    Dim PT(4) As Drawing.PointF
                    PT(0) = New PointF(mid - 8, 0)
                    PT(1) = New PointF(mid - 5, Height / 2)
                    PT(2) = New PointF(mid - 8, Height)
                    PT(3) = New PointF(mid, CInt(Height / 2))
                    PT(4) = New PointF(mid - 8, 0)
                    c = New Drawing2D.GraphicsPath(FillMode.Alternate)
                    c.AddLines(PT)
                    c.CloseFigure()
                    e.Graphics.FillPath(brush, c)
                    c.Dispose()
                End If
            Else
                ' Draw Vertical single link
                g.DrawLine(LinePen, CSng(Width / 2), 0, CSng(Width / 2), Length)


                ' If the start arrow is indicated
                If StartArrow Then
                    Dim c As Drawing2D.GraphicsPath
                    ' Vertical heads are plain triangles spanning the full Width and 8 pixels
                    ' tall; the start head points up with its tip at y 0.
                    Dim PT(3) As Drawing.PointF
                    PT(0) = New PointF(0, 8)
                    PT(1) = New PointF(Width, 8)
                    PT(2) = New PointF(CInt(Width / 2), 0)
                    PT(3) = New PointF(0, 8)
                    c = New Drawing2D.GraphicsPath(FillMode.Alternate)
                    c.AddLines(PT)
                    c.CloseFigure()
                    e.Graphics.FillPath(brush, c)
                    c.Dispose()
                End If

                ' if the end Arrow is indicated
                If EndArrow Then
                    Dim c As Drawing2D.GraphicsPath
                    Dim PT(3) As Drawing.PointF
                    ' The end head points down with its tip at y Length.
                    PT(0) = New PointF(0, Length - 8)
                    PT(1) = New PointF(Width, Length - 8)
                    PT(2) = New PointF(CInt(Width / 2), Length)
                    PT(3) = New PointF(0, Length - 8)
                    c = New Drawing2D.GraphicsPath(FillMode.Alternate)
                    c.AddLines(PT)
                    c.CloseFigure()
                    e.Graphics.FillPath(brush, c)
                    c.Dispose()
                End If

                If MiddleArrow Then
                    ' The middle head also points down, tip at mid, with its base 8 pixels above.
                    Dim mid As Integer = CInt(Length * 0.5)
                    Dim c As Drawing2D.GraphicsPath
                    Dim PT(3) As Drawing.PointF
                    PT(0) = New PointF(0, mid - 8)
                    PT(1) = New PointF(Width, mid - 8)
                    PT(2) = New PointF(CInt(Width / 2), mid)
                    PT(3) = New PointF(0, mid - 8)
                    c = New Drawing2D.GraphicsPath(FillMode.Alternate)
                    c.AddLines(PT)
                    c.CloseFigure()
                    e.Graphics.FillPath(brush, c)
                    c.Dispose()
                End If
            End If
        End If
        LinePen.Dispose()
        brush.Dispose()
        AutoSize = True
    End Sub

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        m_RejectPen = New Pen(Brushes.Maroon)
        m_RejectPen.DashStyle = Drawing2D.DashStyle.Solid
        m_RejectPen.Width = 1

        ' SupportsTransparentBackColor must be enabled before BackColor is set to Transparent,
        ' because WinForms rejects a transparent back colour otherwise.
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
    End Sub


    ''' <summary>
    ''' The getter returns whatever was last assigned to m_ctrl, and Nothing until then.
    ''' </summary>
    Public Property connectorRej() As Control Implements ControlInterface.connectorRej
        Get
            Return m_ctrl
        End Get
        Set(ByVal Value As Control)
            m_ctrl = Value
        End Set
    End Property

    Private Sub ConnectorControl_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.MouseHover
        ' The hand cursor is set only for DarkRed connectors.
        If Me.ForeColor = Color.DarkRed Then Me.Cursor = Cursors.Hand
    End Sub

    Private Sub ConnectorControl_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.SizeChanged
        ' This keeps Length equal to the dimension along the line. Length's setter already
        ' refreshes, and this Refresh repaints once more.
        If Me.Direction = ObjectDirection.Horizontal Then Length = Width Else Length = Height
        Me.Refresh()
    End Sub

#Region "Properties"
    Public Property showObject() As Boolean Implements ControlInterface.showObject
        Get
            Return m_Show
        End Get
        Set(ByVal Value As Boolean)
            m_Show = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting connLeft records the value and moves the control; reading it returns the recorded
    ''' value, not the live Left.
    ''' </summary>
    Property connLeft() As Integer Implements ControlInterface.connLeft
        Get
            Return m_left
        End Get
        Set(ByVal Value As Integer)
            m_left = Value
            Left = m_left
        End Set
    End Property

    Property connTop() As Integer Implements ControlInterface.connTop
        Get
            Return m_top
        End Get
        Set(ByVal Value As Integer)
            m_top = Value
            Top = m_top
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The default of True means new connectors are drawn.
    ''' </summary>
    Private m_Show As Boolean = True

    Public Overrides Sub CopyData(ByRef src As doControl)
        MyBase.CopyData(src)
        ' Each line casts src to ConnectorControl, so a src of another doControl type raises
        ' InvalidCastException after the base data has already been copied.
        StartArrow = CType(src, ConnectorControl).StartArrow
        EndArrow = CType(src, ConnectorControl).EndArrow
        MiddleArrow = CType(src, ConnectorControl).MiddleArrow
        PassNo = CType(src, ConnectorControl).PassNo
        StageNo = CType(src, ConnectorControl).StageNo
        PostTreatment = CType(src, ConnectorControl).PostTreatment
    End Sub

    ''' <summary>
    ''' A Nothing writer returns False with nothing written. The field order after the base data
    ''' must match Read: three arrow flags, then PassNo, StageNo and PostTreatment.
    ''' </summary>
    Public Overrides Function Write(ByRef w As System.IO.BinaryWriter) As Boolean
        If w Is Nothing Then Return False
        MyBase.Write(w)
        w.Write(StartArrow)
        w.Write(EndArrow)
        w.Write(MiddleArrow)
        w.Write(PassNo)
        w.Write(StageNo)
        w.Write(PostTreatment)
        Return True
    End Function

    Public Overrides Function Read(ByRef r As System.IO.BinaryReader) As Boolean
        If r Is Nothing Then Return False
        ' The base Read starts at Left, so the caller must already have consumed the type name and
        ' Name that the base Write puts first.
        MyBase.Read(r)
        StartArrow = r.ReadBoolean
        EndArrow = r.ReadBoolean
        MiddleArrow = r.ReadBoolean
        ' Version gates the optional tail: up to 2 only the flags exist, 3 adds PassNo and
        ' StageNo, and 4 and above add PostTreatment. Skipped fields keep their current values.
        If Version <= 2 Then Return True
        PassNo = r.ReadInt32
        StageNo = r.ReadInt32
        If Version <= 3 Then Return True
        PostTreatment = r.ReadBoolean
        Return True
    End Function

    Private Shared _InstanceCnt As Integer = 0
    Public Overrides Function GenerateCode(Optional ByVal bTerminate As Boolean = True) As String
        Dim s1 As String = ""
        ' The base output is requested without its AddControlInContainer line, so the extra
        ' assignments land before it.
        s1 = MyBase.GenerateCode(False)

        If StartArrow Then s1 &= "   " & Name & ".StartArrow = " & IIf(StartArrow, "True", "False") & vbCrLf
        If EndArrow Then s1 &= "   " & Name & ".EndArrow = " & IIf(EndArrow, "True", "False") & vbCrLf
        If MiddleArrow Then s1 &= "   " & Name & ".MiddleArrow = " & IIf(MiddleArrow, "True", "False") & vbCrLf

        ' Only values that differ from the defaults are emitted; for example, PassNo 2 on a
        ' control named c1 yields the line c1.PassNo = 2, indented by three spaces.
        If PassNo <> 0 Then s1 &= "   " & Name & ".PassNo = " & PassNo & vbCrLf
        If StageNo <> 0 Then s1 &= "   " & Name & ".StageNo = " & StageNo & vbCrLf
        If PostTreatment Then s1 &= "   " & Name & ".PostTreatment = " & PostTreatment & vbCrLf

        s1 &= "   " & String.Format("AddControlInContainer({0}, pnl, False)", Name) & vbCrLf & vbCrLf
        Return s1
    End Function

End Class
