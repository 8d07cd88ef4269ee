' Draws a blue symbol: a ring centred in the control, a stub from the top edge into it, a bar
' across it with a stub below, side arms out to both edges and a line down the left edge.
' Alongside the four scaled margins it keeps permeate, reject and feed-line offsets, each stored
' unscaled and read or written through PageScale. Each of these three offsets has a centre flag;
' while a flag is true, setting it and every Resize or SizeChanged event reset the offset to half
' the current height or width.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.ComponentModel.Design

Public Class Turbo
    Inherits doControl
    Implements ControlInterface

    Private LinePen, TPen As Pen


    Private m_left As Integer = 10, m_top As Integer = 10
    Private cn, cnLeft, cnRight As Control
    Public Property connectorLeft As ControlInterface

    Public Property connectorRight As ControlInterface



    Public Property connect As Control Implements ControlInterface.connect
    Public Property connectUp As Control Implements ControlInterface.connectUp

    ''' <summary>
    ''' Backed by m_ctrl, declared further down.
    ''' </summary>
    Public Property connectorRej As Control Implements ControlInterface.connectorRej
        Get
            Return m_ctrl
        End Get
        Set(value As Control)
            m_ctrl = value
        End Set
    End Property


    ''' <summary>
    ''' Only stores the value; the control's position is not changed.
    ''' </summary>
    Public Property connLeft() As Integer Implements ControlInterface.connLeft
        Get
            Return m_left
        End Get
        Set(ByVal value As Integer)

            m_left = value
        End Set
    End Property
    Public Property connTop() As Integer Implements ControlInterface.connTop

        Get
            Return m_top
        End Get
        Set(ByVal value As Integer)
            m_top = value
        End Set
    End Property

    Private m_ctrl As Control
    Public Property ConnectorReject() As ControlInterface
    Private m_Show As Boolean = True    'Define internal variable.
    Private m_PageScale As Single = 1.0
    ''' <summary>
    ''' Zero until the first PageScale assignment captures the current size.
    ''' </summary>
    Private m_OrgWidth As Single = 0.0F
    Private m_OrgHeight As Single = 0.0F
    ''' <summary>
    ''' Unlike Px, these margins start at zero.
    ''' </summary>
    Private m_OrgXOffsetLeft As Single = 0.0F
    Private m_OrgyOffsetTop As Single = 0.0F
    Private m_OrgyOffsetBottom As Single = 0.0F
    Private m_OrgxOffsetRight As Single = 0.0F
    ''' <summary>
    ''' Unscaled defaults; the centre flags start True, so whenever a resize occurs these are
    ''' replaced by half the height or width.
    ''' </summary>
    Private m_PermeateYOffset As Single = 20.0F
    Private m_RejectXOffset As Single = 5.0F
    Private m_PermeateCenter As Boolean = True
    Public Property ConnectorPermeateR() As ConnectorControl
    Public Property ConnectorPermeateL() As ConnectorControl




    Private m_RejectCenter As Boolean = True

    ' Implement interface's property.
    Public Property showObject() As Boolean Implements ControlInterface.showObject
        Get
            Return m_Show
        End Get
        Set(ByVal Value As Boolean)
            m_Show = Value
        End Set
    End Property

    Public Property PageScale() As Single
        Get
            Return m_PageScale
        End Get
        Set(value As Single)
            m_PageScale = value

            ' Same capture rule as Px: size is taken only on the first call, so each later scale
            ' applies to the original size, not the previous scaled one.
            If m_OrgHeight = 0 Then
                m_OrgHeight = Me.Height
                m_OrgWidth = Me.Width
            End If
            Me.Height = m_OrgHeight * m_PageScale
            Me.Width = m_OrgWidth * m_PageScale
            Me.Invalidate()
        End Set
    End Property


    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics
        g = e.Graphics

        ' Both pens are fixed to blue and do not follow ForeColor.
        LinePen = New Pen(Brushes.Blue, Thickness)
        TPen = New Pen(Brushes.Blue, Thickness + 2)

        ' For an 80 by 100 control: stub (40,0)-(40,25), ring at (20,25) sized 40 by 50, bar
        ' (20,50)-(60,50), stub down to (40,75), left arm x 0 to 20 at y 50, left edge
        ' (0,50)-(0,100) and right arm x 60 to 80.
        g.DrawLine(LinePen, CInt(Width / 2), 0, CInt(Width / 2), CInt(Height / 4))
        g.DrawEllipse(LinePen, CInt(Width / 4), CInt(Height / 4), CInt(Width / 2), CInt(Height / 2))
        g.DrawLine(LinePen, CInt(Width / 4), CInt(Height / 2), CInt(Width / 2) + CInt(Width / 4), CInt(Height / 2))
        g.DrawLine(LinePen, CInt(Width / 2), CInt(Height / 2), CInt(Width / 2), CInt(Height / 2) + CInt(Height / 4))
        g.DrawLine(LinePen, 0, CInt(Height / 2), CInt(Width / 4), CInt(Height / 2))
        g.DrawLine(LinePen, 0, CInt(Height / 2), 0, Me.Height)
        g.DrawLine(LinePen, CInt(Width / 4) + CInt(Width / 2), CInt(Height / 2), Me.Width, CInt(Height / 2))
        LinePen.Dispose()
        TPen.Dispose()


    End Sub
    Public Property xOffsetLeft As Single
        Get
            Return m_OrgXOffsetLeft * m_PageScale
        End Get
        Set(value As Single)
            m_OrgXOffsetLeft = value / m_PageScale
        End Set
    End Property
    Public Property xOffsetRight As Single
        Get
            Return m_OrgxOffsetRight * m_PageScale
        End Get
        Set(value As Single)
            m_OrgxOffsetRight = value / m_PageScale
        End Set
    End Property
    Public Property yOffsetTop As Single
        Get
            Return m_OrgyOffsetTop * m_PageScale
        End Get
        Set(value As Single)
            m_OrgyOffsetTop = value / m_PageScale
        End Set
    End Property
    Public Property yOffsetBottom As Single
        Get
            Return m_OrgyOffsetBottom * m_PageScale
        End Get
        Set(value As Single)
            m_OrgyOffsetBottom = value / m_PageScale
        End Set
    End Property
    ''' <summary>
    ''' Scaled through Me.PageScale like the margins: a stored 20 reads as 40 at scale 2.
    ''' </summary>
    Public Property PermeateYOffset As Single
        Get
            Return m_PermeateYOffset * Me.PageScale
        End Get
        Set(value As Single)
            m_PermeateYOffset = value / Me.PageScale

        End Set
    End Property
    Public Property RejectXOffset As Single
        Get
            Return m_RejectXOffset * Me.PageScale
        End Get
        Set(value As Single)
            m_RejectXOffset = value / Me.PageScale
        End Set
    End Property
    Public Property PermeateCenter() As Boolean
        Get
            Return m_PermeateCenter
        End Get
        Set(ByVal Value As Boolean)
            m_PermeateCenter = Value
            ' Only a True assignment moves the offset: with Height 100 at scale 2 it stores 25,
            ' which reads back as 50, the current half height. Assigning False keeps the last
            ' offset.
            If Value Then
                Me.PermeateYOffset = Me.Height / 2

                Invalidate()
            End If
        End Set
    End Property
    Public Property RejectCenter() As Boolean
        Get
            Return m_RejectCenter
        End Get
        Set(ByVal Value As Boolean)
            m_RejectCenter = Value
            If Value Then
                Me.RejectXOffset = Me.Width / 2
                Invalidate()
            End If
        End Set
    End Property

    Private m_FeedLineYOffset As Integer = 10
    ''' <summary>
    ''' Integer property: the setter's division is rounded to Integer when stored, so values can
    ''' drift by a pixel; at scale 3 setting 38 stores 13, which reads back as 39.
    ''' </summary>
    Public Property FeedLineYOffset() As Integer
        Get
            Return m_FeedLineYOffset * Me.PageScale
        End Get
        Set(value As Integer)
            m_FeedLineYOffset = value / Me.PageScale
        End Set
    End Property

    Private m_FeedLineCenter As Boolean = True
    Public Property FeedLineCenter() As Boolean
        Get
            Return m_FeedLineCenter
        End Get
        Set(ByVal Value As Boolean)
            m_FeedLineCenter = Value
            If Value Then
                ' Height / 2 is rounded to Integer when passed, halves going to even: Height 75
                ' gives 37.5, passed as 38.
                Me.FeedLineYOffset = Me.Height / 2

                Invalidate()
            End If
        End Set
    End Property


    ''' <summary>
    ''' Reapplies each centred offset from the new size so centred offsets track the control's
    ''' dimensions.
    ''' </summary>
    Private Sub Turbo_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If FeedLineCenter Then
            Me.FeedLineYOffset = Me.Height / 2

        End If
        If PermeateCenter Then
            Me.PermeateYOffset = Me.Height / 2

        End If
        If RejectCenter Then
            Me.RejectXOffset = Me.Width / 2
        End If
    End Sub


    Private Shared _InstanceCnt As Integer = 0


    ''' <summary>
    ''' Repeats the Resize logic; each step just recomputes from the current size, so running both
    ''' handlers on one change yields the same values.
    ''' </summary>
    Private Sub Turbo_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        If FeedLineCenter Then
            Me.FeedLineYOffset = Me.Height / 2

        End If
        If PermeateCenter Then
            Me.PermeateYOffset = Me.Height / 2

        End If
        If RejectCenter Then
            Me.RejectXOffset = Me.Width / 2
        End If
    End Sub
End Class
