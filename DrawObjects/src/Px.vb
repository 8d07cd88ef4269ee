Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.ComponentModel.Design

Public Class Px
    Inherits doControl
    Implements ControlInterface

    Private LinePen As Pen

    Private m_left As Integer = 10, m_top As Integer = 10

    Private cn, cnRD As Control
    Private cnFeed, cnReject, cnERDReject As ConnectorControl
    Private m_txt1, m_txt2 As String

    Public Property cnPXFeed As ControlInterface
    Public Property cnPXReject As ControlInterface
    Public Property connectorERDReject As ControlInterface
    Public Property connectorRightDown As ControlInterface


    Public Property connect As Control Implements ControlInterface.connect
    Public Property connectUp As Control Implements ControlInterface.connectUp

    ''' <summary>
    ''' Backed by m_ctrl, declared further down; connect and connectUp are plain auto-properties
    ''' instead.
    ''' </summary>
    Public Property connectorRej As Control Implements ControlInterface.connectorRej
        Get
            Return m_ctrl
        End Get
        Set(value As Control)
            m_ctrl = value
        End Set
    End Property
    Public Property Text1() As String
        Get
            Return m_txt1
        End Get
        Set(ByVal value As String)
            m_txt1 = value
        End Set
    End Property
    Public Property Text2() As String
        Get
            Return m_txt2
        End Get
        Set(ByVal value As String)
            m_txt2 = value
        End Set
    End Property

    ''' <summary>
    ''' Only stores the value; unlike TurboNew, setting it does not move the control.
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
    Private m_Show As Boolean = True    'Define internal variable.
    Private m_PageScale As Single = 1.0
    ''' <summary>
    ''' Zero means the unscaled size has not been captured yet; the PageScale setter fills it from
    ''' the current size.
    ''' </summary>
    Private m_OrgWidth As Single = 0.0F
    Private m_OrgHeight As Single = 0.0F
    ''' <summary>
    ''' Margins in unscaled pixels; the offset properties below multiply them by m_PageScale on
    ''' read.
    ''' </summary>
    Private m_OrgXOffsetLeft As Single = 10.0F
    Private m_OrgyOffsetTop As Single = 10.0F
    Private m_OrgyOffsetBottom As Single = 10.0F
    Private m_OrgxOffsetRight As Single = 10.0F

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

            ' The original size is captured only while m_OrgHeight is still zero, so scales do not
            ' compound: captured 60 by 100, scale 1.5 gives 90 by 150, and a later scale 2 gives
            ' 120 by 200 rather than 180 by 300.
            If m_OrgHeight = 0 Then
                m_OrgHeight = Me.Height
                m_OrgWidth = Me.Width
            End If
            Me.Height = m_OrgHeight * m_PageScale
            Me.Width = m_OrgWidth * m_PageScale
            Me.Invalidate()
        End Set
    End Property

    Public Property xOffsetLeft As Single
        Get
            Return m_OrgXOffsetLeft * m_PageScale
        End Get
        Set(value As Single)
            ' Stores the value divided by the current scale: setting 30 at scale 2 stores 15,
            ' which reads back as 30 at scale 2 and as 15 at scale 1.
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

    Protected Overrides Sub OnPaint(e As System.Windows.Forms.PaintEventArgs)
        Dim g As Graphics
        Dim font As System.Drawing.Font
        g = e.Graphics


        font = New System.Drawing.Font("Courier New", 6, FontStyle.Bold)

        LinePen = New Pen(Me.ForeColor, Thickness)

        e.Graphics.SmoothingMode = SmoothingMode.HighQuality

        ' Width and height subtract both opposite margins plus one, because DrawRectangle covers
        ' width plus one pixels: for Width 100 and margins of 10 the outline spans x 10 to 89.
        g.DrawRectangle(LinePen, Me.xOffsetLeft, Me.yOffsetTop, Width - (Me.xOffsetLeft + Me.xOffsetRight) - 1, Height - Me.yOffsetTop - Me.yOffsetBottom - 1)
        ' The two lines sit 5 pixels either side of CInt(Width / 2); CInt rounds halves to even,
        ' so Width 101 gives a centre of 50 and lines at 55 and 45.
        g.DrawLine(LinePen, CInt(Width / 2) + 5, Me.yOffsetTop, CInt(Width / 2) + 5, Me.Height - Me.yOffsetBottom)
        g.DrawLine(LinePen, CInt(Width / 2) - 5, Me.yOffsetTop, CInt(Width / 2) - 5, Me.Height - Me.yOffsetBottom)
        LinePen.EndCap = LineCap.ArrowAnchor
        LinePen.EndCap = LineCap.Flat
        ' Pen and font are created on each paint and disposed here before returning.
        LinePen.Dispose()
        font.Dispose()

    End Sub
    ''' <summary>
    ''' Casts src to Px, so any other doControl type throws InvalidCastException. Values pass
    ''' through the scaled getters and setters: a source at scale 2 holding 10 reads as 20 and is
    ''' stored as 20 in a copy at scale 1.
    ''' </summary>
    Public Overrides Sub CopyData(ByRef src As doControl)
        MyBase.CopyData(src)
        Me.xOffsetLeft = CType(src, Px).xOffsetLeft
        Me.xOffsetRight = CType(src, Px).xOffsetRight
        Me.yOffsetTop = CType(src, Px).yOffsetTop
        Me.yOffsetBottom = CType(src, Px).yOffsetBottom

    End Sub
    ''' <summary>
    ''' Returns False only when w is Nothing; otherwise the base data is written first and then four
    ''' Singles in the order Read expects.
    ''' </summary>
    Public Overrides Function Write(ByRef w As System.IO.BinaryWriter) As Boolean
        If w Is Nothing Then
            Return False
        End If
        MyBase.Write(w)
        w.Write(Me.xOffsetLeft)
        w.Write(Me.xOffsetRight)
        w.Write(Me.yOffsetTop)
        w.Write(Me.yOffsetBottom)
        Return True
    End Function
    Public Overrides Function Read(ByRef r As System.IO.BinaryReader) As Boolean
        If r Is Nothing Then
            Return False
        End If
        MyBase.Read(r)
        ' Read back through the setters, so each value is divided by this control's current
        ' PageScale; a margin of 10 written at scale 2 goes out as 20 and is stored as 20 when
        ' read at scale 1.
        Me.xOffsetLeft = r.ReadSingle
        Me.xOffsetRight = r.ReadSingle
        Me.yOffsetTop = r.ReadSingle
        Me.yOffsetBottom = r.ReadSingle
        Return True
    End Function


    Private Shared _InstanceCnt As Integer = 0

    ''' <summary>
    ''' Appends one assignment per margin to the base text, then a call adding the control to pnl,
    ''' followed by a blank line.
    ''' </summary>
    Public Overrides Function GenerateCode(Optional ByVal bTerminate As Boolean = True) As String
        Dim str As String = ""

        str = MyBase.GenerateCode(False)

        ' InvariantCulture keeps a dot as the decimal separator whatever the machine locale, so
        ' 12.5 is emitted as 12.5, never 12,5.
        str = str & "   " & Me.Name & ".xOffsetLeft = " & Me.xOffsetLeft.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf
        str = str & "   " & Me.Name & ".xOffsetRight = " & Me.xOffsetRight.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf
        str = str & "   " & Me.Name & ".yOffsetTop = " & Me.yOffsetTop.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf
        str = str & "   " & Me.Name & ".yOffsetBottom = " & Me.yOffsetBottom.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf

        str = str & "   " & String.Format("AddControlInContainer({0}, pnl, False)", Me.Name) & vbCrLf & vbCrLf
        Return str

    End Function
End Class
