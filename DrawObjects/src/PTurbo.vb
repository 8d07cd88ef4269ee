''' <summary>
''' Draws a circular symbol with a bold "P" (or a black line when hidden) and, on each paint, moves
''' two attached controls so they sit against its right edge and its bottom center. Offsets are
''' stored unscaled and multiplied by PageScale on read, so they follow the control when PageScale
''' resizes it. When a *Center flag is true, its offset is pinned to half the height or width, and
''' the Resize and SizeChanged handlers reapply this after every size change. The connector and
''' ConnectorReject properties supply the controls to move, and cn and cnReject remember them for
''' the next paint.
''' </summary>
Public Class PTurbo
    Implements ControlInterface

    Private LinePen As System.Drawing.Pen
    Private TPen As System.Drawing.Pen
    Dim ft As Single = 5
    Dim m_left As Integer = 10
    Dim m_top As Integer = 10
    ''' <summary>
    ''' Control placed as the right-side partner during OnPaint; the next paint copies it into
    ''' connect, so connect lags one paint behind connector.
    ''' </summary>
    Dim cn As Control
    ''' <summary>
    ''' Control placed under the bottom edge during OnPaint; the next paint copies it into
    ''' connectorRej.
    ''' </summary>
    Dim cnReject As Control

    Dim m_ctrl As Control

    Private _connect As Control
    Private _connectUp As Control

    ''' <summary>
    ''' Scale factor for size and offsets; the original width and height stay 0 until the first
    ''' PageScale assignment captures them.
    ''' </summary>
    Dim m_PageScale As Single = 1
    Dim m_OrgWidth As Single = 0
    Dim m_OrgHeight As Single = 0
    ''' <summary>
    ''' These offsets are stored unscaled (divided by PageScale on set) and multiplied by PageScale
    ''' on get.
    ''' </summary>
    Dim m_PermeateYOffset As Single = 20
    Dim m_RejectXOffset As Single = 5
    Dim m_PermeateCenter As Boolean = True
    Dim _ConnectorReject As ControlInterface
    Dim _connector As ControlInterface
    Dim m_RejectCenter As Boolean = True
    Dim m_FeedLineYOffset As Integer = 10
    Dim m_FeedLineCenter As Boolean = True
    Dim m_Show As Boolean = True

    Shared _InstanceCnt As Integer = 0

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal [container] As System.ComponentModel.IContainer)
        MyClass.New()

        '
        ' Required for Windows.Forms Class Composition Designer support
        '
        If ([container] IsNot Nothing) Then
            [container].Add(Me)
        End If
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        '
        ' Required for Windows.Forms Class Composition Designer support
        '
        InitializeComponent()
    End Sub

    Public Overloads Property connect() As System.Windows.Forms.Control Implements ControlInterface.connect
        Get
            connect = _connect
        End Get
        Set(ByVal Value As System.Windows.Forms.Control)
            _connect = Value
        End Set
    End Property

    Public Overloads Property connectUp() As System.Windows.Forms.Control Implements ControlInterface.connectUp
        Get
            connectUp = _connectUp
        End Get
        Set(ByVal Value As System.Windows.Forms.Control)
            _connectUp = Value
        End Set
    End Property

    Public Overloads Property connectorRej() As System.Windows.Forms.Control Implements ControlInterface.connectorRej
        Get
            connectorRej = Me.m_ctrl
        End Get
        Set(ByVal Value As System.Windows.Forms.Control)
            m_ctrl = Value
        End Set
    End Property

    Public Overloads Property connLeft() As Integer Implements ControlInterface.connLeft
        Get
            connLeft = m_left
        End Get
        Set(ByVal Value As Integer)
            m_left = Value
        End Set
    End Property

    Public Overloads Property connTop() As Integer Implements ControlInterface.connTop
        Get
            connTop = m_top
        End Get
        Set(ByVal Value As Integer)
            m_top = Value
        End Set
    End Property
    

    ' -----------------------------------------------------------------------
    ' Property: fnt
    ' Function: Get text font
    Public Property fnt() As Single
        Get
           fnt = ft
        End Get

        Set(ByVal Value As Single)
            ft = Value
            ' Refresh repaints at once, so the new pixel size of the "P" label shows immediately.
            Refresh()
        End Set
    End Property

    Public Overloads Property PageScale() As Single
        Get
            PageScale = m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_PageScale = Value
            ' Only the first assignment records the base size, and later scales apply to that base
            ' rather than the current size, so they do not compound: a 40x60 control set to 2
            ' becomes 80x120, then set to 0.5 becomes 20x30.
            If m_OrgHeight = 0 Then
                m_OrgHeight = Me.Height
                m_OrgWidth = Me.Width
            End If
            Me.Height = m_OrgHeight * m_PageScale
            Me.Width = m_OrgWidth * m_PageScale
            Me.Invalidate()
        End Set
    End Property

    Public Overloads Property PermeateYOffset() As Single
        Get
            PermeateYOffset = m_PermeateYOffset * m_PageScale
        End Get
        Set(ByVal Value As Single)
            ' At PageScale 2, setting 30 stores 15 and reading returns 30; after PageScale becomes
            ' 3 the same field reads 45.
            m_PermeateYOffset = Value / m_PageScale
        End Set
    End Property

    Public Overloads Property RejectXOffset() As Single
        Get
            RejectXOffset = m_RejectXOffset * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_RejectXOffset = Value / m_PageScale
        End Set
    End Property

    Public Overloads Property PermeateCenter() As Boolean
        Get
            PermeateCenter = m_PermeateCenter
        End Get
        Set(ByVal Value As Boolean)
            m_PermeateCenter = Value
            If Value Then
                ' Centering pins the offset to mid-height through the scaled setter; turning the
                ' flag off keeps the last offset and does not repaint.
                PermeateYOffset = Me.Height / 2
                Invalidate()
            End If
        End Set
    End Property

    Public Overloads Property ConnectorReject() As ControlInterface
        Get
            ConnectorReject = _ConnectorReject

        End Get
        Set(ByVal Value As ControlInterface)
            _ConnectorReject = Value
        End Set
    End Property

    Public Overloads Property connector() As ControlInterface
        Get
            connector = _connector
        End Get
        Set(ByVal Value As ControlInterface)
            _connector = Value
        End Set
    End Property

    Public Overloads Property RejectCenter() As Boolean
        Get
            RejectCenter = m_RejectCenter
        End Get
        Set(ByVal Value As Boolean)
            m_RejectCenter = Value
            If Value Then
                RejectXOffset = Me.Width / 2
                Invalidate()
            End If
        End Set
    End Property

    Public Overloads Property FeedLineYOffset() As Integer
        Get
            FeedLineYOffset = m_FeedLineYOffset * m_PageScale
        End Get
        Set(ByVal Value As Integer)
            ' Value / PageScale is converted back to Integer with rounding to even, so at
            ' PageScale 2 a value of 25 stores 12 and reads back as 24.
            m_FeedLineYOffset = Value / m_PageScale
        End Set
    End Property


    Public Overloads Property FeedLineCenter() As Boolean
        Get
            FeedLineCenter = m_FeedLineCenter
        End Get
        Set(ByVal Value As Boolean)
            m_FeedLineCenter = Value
            If Value Then
                ' Height / 2 is rounded to Integer on the way in: a height of 41 gives 20.5, which
                ' becomes 20.
                FeedLineYOffset = Me.Height / 2
                Invalidate()
            End If
        End Set
    End Property
    ''' <summary>
    ''' Keeps each centered offset at the middle after a resize; offsets whose Center flag is false
    ''' stay as set.
    ''' </summary>
    Private Sub PTurbo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If FeedLineCenter Then
            FeedLineYOffset = Me.Height / 2
        End If
        If PermeateCenter Then
            PermeateYOffset = Me.Height / 2
        End If

        If RejectCenter Then
            RejectXOffset = Me.Width / 2
        End If
    End Sub

    ''' <summary>
    ''' Repeats the Resize recentering for SizeChanged, so offsets track size changes raised by
    ''' either event.
    ''' </summary>
    Private Sub PTurbo_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If FeedLineCenter Then
            FeedLineYOffset = Me.Height / 2
        End If
        If PermeateCenter Then
            PermeateYOffset = Me.Height / 2
        End If

        If RejectCenter Then
            RejectXOffset = Me.Width / 2
        End If

    End Sub

    ' -----------------------------------------------------------------------
    ' Property: showObject
    ' Function: get show-object flag.
    Public Overloads Property showObject() As Boolean Implements ControlInterface.showObject
        Get
            showObject = m_Show
        End Get

        Set(ByVal Value As Boolean)
            m_Show = Value
            ' Unlike most setters here, this forces an immediate repaint so the switch between
            ' symbol and plain line shows at once.
            Refresh()
        End Set
    End Property

    'set parameter of connector
    ' if showObject = false, draw a simply line.
    Protected Overrides Overloads Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        ' Pens are rebuilt on every paint from the current Thickness and disposed at the end of
        ' the method.
        LinePen = New System.Drawing.Pen(System.Drawing.Brushes.Blue, Thickness)
        TPen = New System.Drawing.Pen(System.Drawing.Brushes.Blue, Thickness + 2)

        'need to recalculate the ConnectorReject ....
        If Not cnReject Is Nothing Then
            Me.connectorRej = cnReject
        End If

        If Not cn Is Nothing Then
            Me.connect = cn
        End If

        If showObject = False Then
            LinePen.Dispose()
            LinePen = New System.Drawing.Pen(System.Drawing.Brushes.Black, Thickness)

            ' Hidden mode: a horizontal line one pixel below mid-height, starting at xOffsetLeft
            ' and spanning the full width.
            g.DrawLine(LinePen, xOffsetLeft, CInt(Me.Height / 2) + 1, xOffsetLeft + Me.Width, CInt(Me.Height / 2) + 1)

        Else
            LinePen.Dispose()
            LinePen = New System.Drawing.Pen(System.Drawing.Brushes.Blue, Thickness)
            ' The ellipse fills the area left after the four scaled offsets; the extra 1 keeps the
            ' right and bottom strokes inside the control.
            g.DrawEllipse(LinePen, xOffsetLeft, yOffsetTop, Me.Width - (xOffsetLeft + xOffsetRight) - 1, Me.Height - yOffsetTop - yOffsetBottom - 1)

            ' fnt is a pixel size, so the label does not follow PageScale; the "P" starts at one
            ' quarter of the width and height.
            Dim drawFont As New System.Drawing.Font("Arial", fnt, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
            g.DrawString("P", drawFont, System.Drawing.Brushes.Blue, CInt(Me.Width / 4), CInt(Me.Height / 4))
            drawFont.Dispose()
        End If

        If Not connector Is Nothing Then

            cn = CType(connector, System.Windows.Forms.Control)

            ' A ConnectorControl gets its top on this control's mid-line, while any other control
            ' is centered on it: with Top 100, Height 40 and a partner 10 high, the top is 120 for
            ' a ConnectorControl and 115 otherwise.
            If TypeOf (cn) Is ConnectorControl Then
                cn.Left = Me.Left + Me.Width
                cn.Top = CInt(Me.Top + Me.Height / 2)
            Else
                cn.Left = Me.Left + Me.Width
                cn.Top = CInt(Me.Top + Me.Height / 2 - cn.Height / 2)
            End If
        End If

        ' from pturbo to vessel
        If Not ConnectorReject Is Nothing Then
            ' The reject partner hangs from the bottom edge with its left side at the horizontal
            ' center, so Left 50 and Width 30 give 65.
            cnReject = CType(ConnectorReject, System.Windows.Forms.Control)
            cnReject.Left = CInt(Me.Left + Me.Width / 2)
            cnReject.Top = Me.Top + Me.Height
            
        End If

        LinePen.Dispose()
        TPen.Dispose()
    End Sub

    Private m_OrgXOffsetLeft As Single = 0
    Private m_OrgyOffsetTop As Single = 0
    Private m_OrgyOffsetBottom As Single = 0
    Private m_OrgxOffsetRight As Single = 0

    ''' <summary>
    ''' The four edge offsets use the same unscaled storage; because they shadow base members, code
    ''' holding a base-typed reference reaches the base versions instead.
    ''' </summary>
    Public Shadows Property xOffsetLeft() As Single
        Get
            xOffsetLeft = m_OrgXOffsetLeft * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_OrgXOffsetLeft = Value / m_PageScale
        End Set
    End Property

    Public Shadows Property xOffsetRight() As Single
        Get
            xOffsetRight = m_OrgxOffsetRight * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_OrgxOffsetRight = Value / m_PageScale
        End Set
    End Property

    Public Shadows Property yOffsetTop() As Single
        Get
            yOffsetTop = m_OrgyOffsetTop * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_OrgyOffsetTop = Value / m_PageScale
        End Set
    End Property

    Public Shadows Property yOffsetBottom() As Single
        Get
            yOffsetBottom = m_OrgyOffsetBottom * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_OrgyOffsetBottom = Value / m_PageScale
        End Set
    End Property
End Class
