' Draws a fixed 53 by 62 pixel symbol: a small upper circle labelled P joined by a thick black
' stroke to a lower circle, with a horizontal line and a stem in the lower part. When Direction is
' not 1 it adds a line from the upper circle to the right edge and a line down the left edge.
' Unlike Px and Turbo it has no PageScale; connLeft and connTop move the control itself as well as
' storing the value.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.ComponentModel.Design


Public Class TurboNew
    Inherits doControl
    Implements ControlInterface

    Private m_left As Integer = 10, m_top As Integer = 10
    Private m_Show As Boolean = True    'Define internal variable.
    Private cn, cnReject, cnTurboR, cnTurboL, cnTurboOR As Control
    ''' <summary>
    ''' 1 selects the basic drawing in OnPaint; any other value adds the two extra lines.
    ''' </summary>
    Private _dir As Integer = 1


    Public Property connector As ControlInterface
    Public Property connectorReject As ControlInterface
    Public Property connectorTurboR As ControlInterface
    Public Property connectorTurboL As ControlInterface
    Public Property connectorTurboReject As ControlInterface

    Public Property connect As Control Implements ControlInterface.connect
    Public Property connectUp As Control Implements ControlInterface.connectUp

    Private LinePen As Pen
    ''' <summary>
    ''' Text1 and fnt only read these fixed values; OnPaint draws the letter directly and uses the
    ''' control's Font.
    ''' </summary>
    Private txt1 As String = "P"
    Private f As Integer = 8
    Private _ControlStyle As Integer = 1
    Private m_ctrl As Control

    Public Property connectorRej As Control Implements ControlInterface.connectorRej
        Get
            Return m_ctrl
        End Get
        Set(value As Control)
            m_ctrl = value
        End Set
    End Property


    Public Property ControlStyle() As Integer
        Get
            Return _ControlStyle
        End Get
        Set(ByVal Value As Integer)
            _ControlStyle = Value
        End Set
    End Property

    Public Property Direction() As Integer
        Get
            Return _dir
        End Get
        Set(ByVal Value As Integer)
            _dir = Value
        End Set
    End Property
    Public ReadOnly Property fnt() As Integer
        Get
            Return f
        End Get

    End Property
    Public ReadOnly Property Text1() As String
        Get
            Return txt1
        End Get

    End Property


    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics
        Dim font As Font


        g = e.Graphics

        e.Graphics.SmoothingMode = SmoothingMode.HighQuality
        font = Me.Font
        LinePen = New Pen(Me.ForeColor, Thickness)
        ' Width and Height are forced to 53 by 62 on every paint, so any other size is overwritten
        ' the next time the control paints, and all coordinates below come from these values.
        Width = 53
        Height = 62

        ' With 53 by 62: Width/4 is 13, Width/3 is 18, Height/3 is 21, so the upper circle sits at
        ' (13,0) sized 18 by 21.
        g.DrawEllipse(LinePen, CInt(Width / 4), 0, CInt(Width / 3), CInt(Height / 3))
        LinePen.Dispose()
        LinePen = New Pen(Brushes.Black, 3)
        ' The thick stroke runs at x 22 (13 plus CInt(8.83)) from y 21 to 36; CInt(15.5) rounds to
        ' the even 16, and 16 plus 5 gives 21.
        g.DrawLine(LinePen, CInt(Width / 4) + CInt(Width / 6), CInt(Height / 4) + CInt(Height / 12), CInt(Width / 4) + CInt(Width / 6), CInt(Height / 2) + CInt(Height / 12))


        LinePen.Dispose()
        LinePen = New Pen(Brushes.Black, Thickness)

        If _dir = 1 Then
            ' Lower circle at (13,36); the horizontal line at y 47 spans x 0 to 52, the stem at x
            ' 22 runs from y 47 to 57, and P is drawn at (17,5).
            g.DrawEllipse(LinePen, CInt(Width / 4), CInt(Height / 2) + CInt(Height / 12), CInt(Width / 3), CInt(Height / 3))
            g.DrawLine(LinePen, 0, CInt(Height / 2) + CInt(Height / 4), Width - 1, CInt(Height / 2) + CInt(Height / 4))
            g.DrawLine(LinePen, CInt(Width / 4) + CInt(Width / 6), CInt(Height / 2) + CInt(Height / 4), CInt(Width / 4) + CInt(Width / 6), CInt(Height / 2) + CInt(Height / 4) + CInt(Height / 6))
            g.DrawString("P", font, Brushes.Black, CInt(Width / 4) + CInt(Width / 12), CInt(Height / 12))
        Else
            g.DrawEllipse(LinePen, CInt(Width / 4), CInt(Height / 2) + CInt(Height / 12), CInt(Width / 3), CInt(Height / 3))
            ' Extra upper line from x 30 (CInt(26.5) rounds to the even 26, plus 4) at y 16 to the
            ' right edge; the left-edge line further down runs from y 47 to 61.
            g.DrawLine(LinePen, CInt(Width / 2) + CInt(Width / 12), CInt(Height / 4), Width - 1, CInt(Height / 4))
            g.DrawLine(LinePen, 0, CInt(Height / 2) + CInt(Height / 4), Width - 1, CInt(Height / 2) + CInt(Height / 4))
            g.DrawLine(LinePen, CInt(Width / 4) + CInt(Width / 6), CInt(Height / 2) + CInt(Height / 4), CInt(Width / 4) + CInt(Width / 6), CInt(Height / 2) + CInt(Height / 4) + CInt(Height / 6))
            g.DrawLine(LinePen, 0, CInt(Height / 2) + CInt(Height / 4), 0, Height - 1)
            g.DrawString("P", font, Brushes.Black, CInt(Width / 4) + CInt(Width / 12), CInt(Height / 12))
        End If
        LinePen.Dispose()

    End Sub


    Public Property connLeft() As Integer Implements ControlInterface.connLeft
        Get
            Return m_left
        End Get
        Set(ByVal value As Integer)

            m_left = value
            ' Moves the control too, so the stored value and Left stay in step.
            Me.Left = m_left
        End Set
    End Property
    Public Property connTop() As Integer Implements ControlInterface.connTop

        Get
            Return m_top
        End Get
        Set(ByVal value As Integer)
            m_top = value
            Me.Top = m_top
        End Set
    End Property
    ' Implement interface's property.
    Public Property showObject() As Boolean Implements ControlInterface.showObject
        Get
            Return m_Show
        End Get
        Set(ByVal Value As Boolean)
            m_Show = Value
        End Set
    End Property

    Private Shared _InstanceCnt As Integer = 0


End Class
