' Draws a pump symbol as a WinForms control derived from doControl: an ellipse inset by the line
' thickness, plus three lines inside it that form a triangle pointing right (Horizontal) or down
' (Vertical). The offset properties keep their values unscaled and multiply by PageScale when
' read, so geometry follows page zoom without losing the base values. CopyData, Write/Read and
' GenerateCode carry the same ten properties, after the base class data. Read must consume them in
' exactly the order Write emits them. The center flags come after the offsets, so a true flag
' replaces the offset that was just loaded.
Imports System.ComponentModel
Imports System.Windows
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.IO

''' <summary>
''' BoosterPumpNew Control to draw an ellipse with lines in the center
''' </summary>
Partial Public Class BoosterPumpNew
    Inherits doControl
    Implements ControlInterface

    ''' <summary>
    ''' Constructor to import container
    ''' </summary>
    ''' <param name="container"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' Chaining to the plain constructor runs InitializeComponent before the control is
        ' registered. A Nothing container simply skips registration.
        Me.New()
        If (Not container Is Nothing) Then
            container.Add(Me)
        End If
    End Sub
    ''' <summary>
    ''' Plain Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Recreated on every visible paint so that changes to ForeColor or Thickness take effect. The
    ''' previous pen is disposed first so handles do not pile up.
    ''' </summary>
    Private LinePen As Pen
    Private m_Show As Boolean = True

#Region "Top Left Posiiton"
    ''' <summary>
    ''' These mirror Left/Top only when set through connLeft/connTop. Moving the control by other
    ''' means leaves them stale.
    ''' </summary>
    Private m_left As Integer = 10
    Private m_top As Integer = 10
    Private cn As Control
    Public Property connector As ControlInterface
    Public Property connect As Control Implements ControlInterface.connect
    Public Property connectUp As Control Implements ControlInterface.connectUp
    Private m_ctrl As Control
    ''' <summary>
    ''' The only connector property here with an explicit backing field. connect and connectUp are
    ''' auto-properties.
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
    ''' Left Position to place in container
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property connLeft() As Integer Implements ControlInterface.connLeft
        Get
            Return m_left
        End Get
        Set(ByVal value As Integer)
            m_left = value
            ' Setting the property also moves the control at once.
            Me.Left = m_left
        End Set
    End Property
    ''' <summary>
    ''' Left Top to place in container
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property connTop() As Integer Implements ControlInterface.connTop
        Get
            Return m_top
        End Get
        Set(ByVal value As Integer)
            m_top = value
            Me.Top = m_top
        End Set
    End Property
#End Region
    ''' <summary>
    ''' should we show this object
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property showObject() As Boolean Implements ControlInterface.showObject
        Get
            Return m_Show
        End Get
        Set(ByVal value As Boolean)
            m_Show = value
        End Set
    End Property

#Region "Page Scaling"
    Private m_PageScale As Single = 1.0
    ''' <summary>
    ''' A zero original size means the baseline has not been captured yet.
    ''' </summary>
    Private m_OrgWidth As Single = 0
    Private m_OrgHeight As Single = 0

    ''' <summary>
    ''' scale object when changing page size
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PageScale() As Single
        Get
            Return m_PageScale
        End Get
        Set(ByVal value As Single)
            m_PageScale = value

            'check the original size if not already established
            If m_OrgHeight = 0 Then
                m_OrgHeight = Me.Height
                m_OrgWidth = Me.Width
            End If
            ' The Single product is converted to Integer on assignment, so fractional pixels are
            ' rounded.
            Me.Height = m_OrgHeight * m_PageScale
            Me.Width = m_OrgWidth * m_PageScale
            Me.Invalidate()
        End Set
    End Property
#End Region

    ''' <summary>
    ''' paint in the ellipse on the control
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics

        e.Graphics.SmoothingMode = SmoothingMode.HighQuality

        ' A hidden object paints nothing and keeps its old pen.
        If (showObject = False) Then
            Exit Sub
        End If

        If (Not LinePen Is Nothing) Then
            LinePen.Dispose()
        End If
        LinePen = New Pen(Me.ForeColor, Me.Thickness)

        ' Insetting by Thickness on every side keeps the stroke inside the client area. With Width
        ' 100 and Thickness 2, the ellipse spans x 2 to 98.
        g.DrawEllipse(LinePen, Thickness, Thickness, Width - Thickness * 2, Height - Thickness * 2)


        ' With Width 100, Height 60 and all offsets 0, the lines run (50,0)-(50,60),
        ' (50,0)-(100,30) and (50,60)-(100,30). CInt of an odd half-width uses banker's rounding:
        ' 101/2 = 50.5 becomes 50.
        If Me.Direction = ObjectDirection.Horizontal Then
            g.DrawLine(LinePen, CInt(Me.Width / 2) - xOffsetLeft, yOffsetTop, CInt(Me.Width / 2) - xOffsetLeft, Me.Height - yOffsetBottom)
            g.DrawLine(LinePen, CInt(Me.Width / 2) - xOffsetLeft, yOffsetTop, Me.Width - xOffsetRight, CInt(Me.Height / 2))
            g.DrawLine(LinePen, CInt(Me.Width / 2) - xOffsetLeft, Me.Height - yOffsetBottom, Me.Width - xOffsetRight, CInt(Me.Height / 2))
        ElseIf Me.Direction = ObjectDirection.Vertical Then

            ' The base line sits at mid-height minus yOffsetTop and is inset by xOffsetLeft on
            ' both ends, so xOffsetRight has no effect in this direction. Both ends then meet at
            ' (Width/2, Height - yOffsetBottom).
            g.DrawLine(LinePen, xOffsetLeft, CInt(Me.Height / 2) - yOffsetTop, Me.Width - xOffsetLeft, CInt(Me.Height / 2) - yOffsetTop)
            g.DrawLine(LinePen, xOffsetLeft, CInt(Me.Height / 2) - yOffsetTop, CInt(Me.Width / 2), Me.Height - yOffsetBottom)
            g.DrawLine(LinePen, Me.Width - xOffsetLeft, CInt(Me.Height / 2) - yOffsetTop, CInt(Me.Width / 2), Me.Height - yOffsetBottom)
        ElseIf Me.Direction = ObjectDirection.None Then
            'dont draw anything
        End If

    End Sub

#Region "Offset"
    Private m_OrgXOffsetLeft As Single = 0.0

    ''' <summary>
    ''' The value is stored divided by the current scale. At scale 2, setting 10 stores 5 and reads
    ''' back 10; if the scale later becomes 1, the same property reads 5.
    ''' </summary>
    Public Property xOffsetLeft() As Single
        Get
            Return m_OrgXOffsetLeft * m_PageScale
        End Get
        Set(ByVal value As Single)
            m_OrgXOffsetLeft = value / m_PageScale
        End Set
    End Property
#End Region

#Region "Permeate & Reject "
    Private m_PermeateYOffset As Single = 20.0

    Public Property PermeateYOffset() As Single
        Get
            Return m_PermeateYOffset * m_PageScale
        End Get
        Set(ByVal value As Single)
            m_PermeateYOffset = value / m_PageScale
        End Set
    End Property

    Private m_RejectXOffset As Single = 5.0

    Public Property RejectXOffset() As Single
        Get
            Return m_RejectXOffset * m_PageScale
        End Get
        Set(ByVal value As Single)
            m_RejectXOffset = value / m_PageScale
        End Set
    End Property


    Private m_PermeateCenter As Boolean = True

    ''' <summary>
    ''' Only true has a side effect: PermeateYOffset resets to half the current height, passing
    ''' through the scaled setter. False keeps whatever offset is there.
    ''' </summary>
    Public Property PermeateCenter() As Boolean
        Get
            Return m_PermeateCenter
        End Get
        Set(ByVal value As Boolean)
            m_PermeateCenter = value
            If value Then
                PermeateYOffset = Me.Height / 2
                Me.Invalidate()
            End If
        End Set
    End Property

    Private _ConnectorReject As ConnectorControl

    Public Property ConnectorReject() As ConnectorControl
        Get
            Return _ConnectorReject
        End Get
        Set(ByVal value As ConnectorControl)
            _ConnectorReject = value
        End Set
    End Property

    Private m_RejectCenter As Boolean = True

    ''' <summary>
    ''' Like PermeateCenter, but true resets RejectXOffset to half the current width.
    ''' </summary>
    Public Property RejectCenter() As Boolean
        Get
            Return m_RejectCenter
        End Get
        Set(ByVal value As Boolean)
            m_RejectCenter = value
            If value Then
                RejectXOffset = Me.Width / 2
                Me.Invalidate()
            End If
        End Set
    End Property
#End Region

#Region "Feed,Reject and Permeate Properties"


    Private m_OrgxOffsetRight As Single = 0.0

    Public Property xOffsetRight() As Single
        Get
            Return m_OrgxOffsetRight * m_PageScale
        End Get
        Set(ByVal value As Single)
            m_OrgxOffsetRight = value / m_PageScale
        End Set
    End Property

#End Region

    Private Shared _InstanceCnt As Integer = 0


    Private m_OrgyOffsetTop As Single = 0.0

    Public Property yOffsetTop() As Single
        Get
            Return m_OrgyOffsetTop * m_PageScale
        End Get
        Set(ByVal value As Single)
            m_OrgyOffsetTop = value / m_PageScale
        End Set
    End Property

    Private m_OrgyOffsetBottom As Single = 0.0

    Public Property yOffsetBottom() As Single
        Get
            Return m_OrgyOffsetBottom * m_PageScale
        End Get
        Set(ByVal value As Single)
            m_OrgyOffsetBottom = value / m_PageScale
        End Set
    End Property

    Private m_FeedLineYOffset As Integer = 10, m_FeedLineCenter As Boolean = True

    ''' <summary>
    ''' Integer rounding happens in both directions, so a value can drift. At scale 1.5, setting 5
    ''' stores CInt(3.33) = 3, and reading gives CInt(4.5) = 4.
    ''' </summary>
    Public Property FeedLineYOffset() As Integer
        Get
            Return CInt(m_FeedLineYOffset * m_PageScale)
        End Get
        Set(ByVal value As Integer)
            m_FeedLineYOffset = CInt(value / m_PageScale)
        End Set
    End Property

    Public Property FeedLineCenter() As Boolean
        Get
            Return m_FeedLineCenter
        End Get
        Set(ByVal value As Boolean)
            m_FeedLineCenter = value
            ' FeedLineYOffset is assigned before Invalidate, so the repaint sees the centered
            ' value.
            If value Then
                FeedLineYOffset = CInt(Me.Height / 2)
                Me.Invalidate()
            End If
        End Set
    End Property

    '
    ' Read() and Write() used to save the state of the control to a binary file
    '
    Public Overrides Sub CopyData(ByRef src As doControl)
        MyBase.CopyData(src)
        xOffsetLeft = CType(src, BoosterPumpNew).xOffsetLeft
        PermeateYOffset = CType(src, BoosterPumpNew).PermeateYOffset
        RejectXOffset = CType(src, BoosterPumpNew).RejectXOffset
        PermeateCenter = CType(src, BoosterPumpNew).PermeateCenter
        RejectCenter = CType(src, BoosterPumpNew).RejectCenter
        xOffsetRight = CType(src, BoosterPumpNew).xOffsetRight
        yOffsetTop = CType(src, BoosterPumpNew).yOffsetTop
        yOffsetBottom = CType(src, BoosterPumpNew).yOffsetBottom
        FeedLineYOffset = CType(src, BoosterPumpNew).FeedLineYOffset
        FeedLineCenter = CType(src, BoosterPumpNew).FeedLineCenter
    End Sub
    ''' <summary>
    ''' Returns False and writes nothing if the writer is Nothing. Offsets are written in their
    ''' scaled form, as the getters return them.
    ''' </summary>
    Public Overrides Function Write(ByRef w As BinaryWriter) As Boolean

        If (w Is Nothing) Then
            Return False
        End If
        MyBase.Write(w)
        w.Write(Me.xOffsetLeft)
        w.Write(Me.PermeateYOffset)
        w.Write(Me.RejectXOffset)
        w.Write(Me.PermeateCenter)
        w.Write(Me.RejectCenter)

        w.Write(Me.xOffsetRight)
        w.Write(Me.yOffsetTop)
        w.Write(Me.yOffsetBottom)
        w.Write(Me.FeedLineYOffset)
        w.Write(Me.FeedLineCenter)
        Return True

    End Function
    ''' <summary>
    ''' Types mirror Write field for field: three Singles, two Booleans, three Singles, an Int32, a
    ''' Boolean. Any change to one method must be made in the other. Scaled values are divided by
    ''' whatever PageScale is current when these setters run.
    ''' </summary>
    Public Overrides Function Read(ByRef r As BinaryReader) As Boolean

        If (r Is Nothing) Then
            Return False
        End If
        MyBase.Read(r)
        xOffsetLeft = r.ReadSingle()
        PermeateYOffset = r.ReadSingle()
        RejectXOffset = r.ReadSingle()
        PermeateCenter = r.ReadBoolean()
        RejectCenter = r.ReadBoolean()

        xOffsetRight = r.ReadSingle()
        yOffsetTop = r.ReadSingle()
        yOffsetBottom = r.ReadSingle()
        FeedLineYOffset = r.ReadInt32()
        FeedLineCenter = r.ReadBoolean()
        Return True

    End Function

#Region "Generate Code"
    ''' <summary>
    ''' Generate the code snippets for the base and added items (only those different from doControl base)
    ''' </summary>
    ''' <param name="bTerminate"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GenerateCode(Optional bTerminate As Boolean = True) As String
        ' The base part is requested with bTerminate False so these lines can be appended before
        ' the closing call.
        Dim strRet = ""
        strRet = MyBase.GenerateCode(False)
        ' Single values are formatted with the invariant culture so the emitted code always uses a
        ' period as the decimal separator, whatever the machine locale. Booleans and the Integer
        ' feed offset are formatted without it.
        strRet = strRet + "   " + String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}.xOffsetLeft = {1}", Name, xOffsetLeft) + vbCrLf
        strRet = strRet + "   " + String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}.PermeateYOffset = {1}", Name, PermeateYOffset) + vbCrLf
        strRet = strRet + "   " + String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}.RejectXOffset = {1}", Name, RejectXOffset) + vbCrLf
        strRet = strRet + "   " + String.Format("{0}.PermeateCenter = {1}", Name, PermeateCenter) + vbCrLf
        strRet = strRet + "   " + String.Format("{0}.RejectCenter = {1}", Name, RejectCenter) + vbCrLf
        strRet = strRet + "   " + String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}.xOffsetRight = {1}", Name, xOffsetRight) + vbCrLf
        strRet = strRet + "   " + String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}.yOffsetTop = {1}", Name, yOffsetTop) + vbCrLf
        strRet = strRet + "   " + String.Format(System.Globalization.CultureInfo.InvariantCulture, "{0}.yOffsetBottom = {1}", Name, yOffsetBottom) + vbCrLf
        strRet = strRet + "   " + String.Format("{0}.FeedLineYOffset = {1}", Name, FeedLineYOffset) + vbCrLf
        strRet = strRet + "   " + String.Format("{0}.FeedLineCenter = {1}", Name, FeedLineCenter) + vbCrLf
        ' The emitted text refers to a variable named pnl, which must exist where the generated
        ' code runs. A blank line separates this control's block from the next one.
        strRet = strRet + "   " + String.Format("AddControlInContainer({0}, pnl, False)", Name) + vbCrLf + vbCrLf

        Return strRet
    End Function
#End Region
End Class
