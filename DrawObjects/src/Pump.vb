''' <summary>
''' Draws a pump symbol, a circle holding a triangle whose orientation follows Direction, and adds
''' its own offset and centering settings to the base control's copying, persistence and code
''' generation. Offsets are stored unscaled and returned multiplied by PageScale, so PageScale
''' resizes both the control and its geometry. CopyData, Write, Read and GenerateCode each call the
''' base version first and then handle the same ten Pump properties in the same order. Read must
''' consume exactly what Write produced. Unlike the size settings, connLeft and connTop move the
''' control as they are set.
''' </summary>
Public Class Pump
    Implements ControlInterface

    Private LinePen As System.Drawing.Pen

    Dim m_Show As Boolean = True
    Dim m_left As Integer = 10
    Dim m_top As Integer = 10
    Dim cn As Control
    Private _connector As ControlInterface
    Private _connect As Control
    Private _connectUp As Control
    Dim m_ctrl As Control

    Dim m_PageScale As Single = 1
    Dim m_OrgWidth As Single = 0
    Dim m_OrgHeight As Single = 0

    Dim m_OrgXOffsetLeft As Single = 0
    Dim m_OrgyOffsetTop As Single = 0
    Dim m_OrgyOffsetBottom As Single = 0
    Dim m_OrgxOffsetRight As Single = 0
    Dim m_PermeateYOffset As Single = 20
    Dim m_RejectXOffset As Single = 5
    Dim m_PermeateCenter As Boolean = True
    Dim _ConnectorReject As ConnectorControl
    Dim m_RejectCenter As Boolean = True
    Dim m_FeedLineYOffset As Integer = 10
    Dim m_FeedLineCenter As Boolean = True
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

    Public Overloads Property connector() As ControlInterface
        Get
            connector = _connector
        End Get
        Set(ByVal Value As ControlInterface)
            _connector = Value
        End Set
    End Property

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
            ' Besides recording the value, this moves the control at once; connTop does the same
            ' for Top.
            Me.Left = m_left
        End Set
    End Property

    Public Overloads Property connTop() As Integer Implements ControlInterface.connTop
        Get
            connTop = m_top
        End Get
        Set(ByVal Value As Integer)
            m_top = Value
            Top = m_top
        End Set
    End Property

    ' -----------------------------------------------------------------------
    ' Property: showObject
    ' Function: get show-object flag.
    Public Overloads Property showObject() As Boolean Implements ControlInterface.showObject
        Get
            showObject = m_Show
        End Get

        Set(ByVal Value As Boolean)
            ' No repaint is requested here, so the change shows on the next paint.
            m_Show = Value
        End Set
    End Property

    Public Overloads Property PageScale() As Single
        Get
            PageScale = m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_PageScale = Value
            ' The base size is captured only on the first assignment, so a 50x50 pump set to 2 and
            ' then to 1 returns to 50x50.
            If m_OrgHeight = 0 Then
                m_OrgHeight = Me.Height
                m_OrgWidth = Me.Width
            End If
            Me.Height = m_OrgHeight * m_PageScale
            Me.Width = m_OrgWidth * m_PageScale
            Me.Invalidate()
        End Set
    End Property

    ' overwrite control's onpaint method.
    ' if showObject = false, draw nothing.
    ' otherwise, draw the pump symbol.
    Protected Overrides Overloads Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.HighQuality

        ' A hidden pump paints nothing, not even the circle.
        If showObject = False Then
            Exit Sub
        End If

        ' The previous paint's pen is released before a new one is built from ForeColor and
        ' Thickness; the latest pen stays in the field after painting.
        If LinePen IsNot Nothing Then LinePen.Dispose()
        LinePen = New Pen(ForeColor, Thickness)
        ' The circle is inset by Thickness on every side, so the stroke is not clipped at the
        ' edges.
        g.DrawEllipse(LinePen, Thickness, Thickness, Width - Thickness * 2, Height - Thickness * 2)

        ' A Direction other than Horizontal, Vertical or VerticalUpper leaves just the circle.
        If Direction = ObjectDirection.Horizontal Then

            ' Horizontal draws a vertical base at Width/2 - xOffsetLeft from yOffsetTop to Height
            ' - yOffsetBottom, joined to an apex at (Width - xOffsetRight, Height/2). With a 40x40
            ' pump and zero offsets, the base runs from (20,0) to (20,40) and the apex is at
            ' (40,20).
            g.DrawLine(LinePen, CInt(Width / 2) - xOffsetLeft, yOffsetTop, CInt(Width / 2) - xOffsetLeft, Height - yOffsetBottom)
            g.DrawLine(LinePen, CInt(Width / 2) - xOffsetLeft, yOffsetTop, Width - xOffsetRight, CInt(Height / 2))
            g.DrawLine(LinePen, CInt(Width / 2) - xOffsetLeft, Height - yOffsetBottom, Width - xOffsetRight, CInt(Height / 2))
        ElseIf Direction = ObjectDirection.Vertical Then

            ' Vertical draws a horizontal base at Height/2 - yOffsetTop, inset by xOffsetLeft on
            ' both sides, with its apex at (Width/2, Height - yOffsetBottom); xOffsetRight plays
            ' no part here.
            g.DrawLine(LinePen, xOffsetLeft, CInt(Height / 2) - yOffsetTop, Width - xOffsetLeft, CInt(Height / 2) - yOffsetTop)
            g.DrawLine(LinePen, xOffsetLeft, CInt(Height / 2) - yOffsetTop, CInt(Width / 2), Height - yOffsetBottom)
            g.DrawLine(LinePen, Width - xOffsetLeft, CInt(Height / 2) - yOffsetTop, CInt(Width / 2), Height - yOffsetBottom)
        ElseIf Direction = ObjectDirection.VerticalUpper Then
            ' VerticalUpper mostly uses fixed pixel constants that do not follow PageScale; only
            ' the second line takes yOffsetTop and xOffsetRight.
            g.DrawLine(LinePen, 5, CInt(Height / 2) + 5, Width - 5, CInt(Height / 2) + 5)
            g.DrawLine(LinePen, CInt(Width / 2), yOffsetTop - 3, Width - xOffsetRight, CInt(Height / 2) + 4)
            g.DrawLine(LinePen, 5, CInt(Height / 2) + 5, Width - 6, Width - 55)
            
        ElseIf Direction = ObjectDirection.None Then
        End If
    End Sub


    ''' <summary>
    ''' Stored unscaled like the other offsets: at PageScale 2 a value of 8 is kept as 4, and it
    ''' reads back as 12 once PageScale becomes 3.
    ''' </summary>
    Public Shadows Property xOffsetLeft() As Single
        Get
            xOffsetLeft = m_OrgXOffsetLeft * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_OrgXOffsetLeft = Value / m_PageScale
        End Set
    End Property

    Public Overloads Property PermeateYOffset() As Single
        Get
            PermeateYOffset = m_PermeateYOffset * m_PageScale
        End Get
        Set(ByVal Value As Single)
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
                ' Recenters through the scaled setter; clearing the flag leaves the offset as it
                ' was and does not repaint.
                PermeateYOffset = Me.Height / 2
                Invalidate()
            End If
        End Set
    End Property

    Public Overloads Property ConnectorReject() As ConnectorControl
        Get
            ConnectorReject = _ConnectorReject

        End Get
        Set(ByVal Value As ConnectorControl)
            _ConnectorReject = Value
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

    Public Overloads Property FeedLineYOffset() As Integer
        Get
            FeedLineYOffset = m_FeedLineYOffset * m_PageScale
        End Get
        Set(ByVal Value As Integer)
            ' The result is rounded to an Integer with rounding to even, so at PageScale 2 a value
            ' of 25 stores 12 and reads back as 24.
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
                FeedLineYOffset = Me.Height / 2
                Invalidate()
            End If
        End Set
    End Property
    Public Overrides Overloads Sub CopyData(ByRef src As doControl)
        ' Base fields are copied first; src must really be a Pump, or each CType raises
        ' InvalidCastException.
        MyBase.CopyData(src)
        'need to add new property in this object
        ' because the user could change any properties dynamically...

        xOffsetLeft = CType(src, Pump).xOffsetLeft
        ' The scaled values of src are copied and divided by this pump's PageScale, so this pump
        ' shows the same pixel offsets as src even when the two scales differ.
        PermeateYOffset = CType(src, Pump).PermeateYOffset
        RejectXOffset = CType(src, Pump).RejectXOffset
        ' Order matters: a true PermeateCenter, applied after PermeateYOffset, replaces that
        ' offset with half of this pump's height. RejectCenter and FeedLineCenter likewise
        ' override the offsets copied before them.
        PermeateCenter = CType(src, Pump).PermeateCenter
        RejectCenter = CType(src, Pump).RejectCenter
        xOffsetRight = CType(src, Pump).xOffsetRight
        yOffsetTop = CType(src, Pump).yOffsetTop
        yOffsetBottom = CType(src, Pump).yOffsetBottom
        FeedLineYOffset = CType(src, Pump).FeedLineYOffset
        FeedLineCenter = CType(src, Pump).FeedLineCenter


    End Sub
    
    Public Overloads Overrides Function Write(ByRef w As System.IO.BinaryWriter) As Boolean
        ' Returns False only for a missing writer; the base result is not checked, and True
        ' follows once every field is written.
        If w Is Nothing Then Return False
        MyBase.Write(w)

        ' The order and types here define the stream layout that Read consumes: three Singles, two
        ' Booleans, three Singles, one Int32 and one Boolean, all as scaled values.
        w.Write(xOffsetLeft)
        w.Write(PermeateYOffset)
        w.Write(RejectXOffset)
        w.Write(PermeateCenter)
        w.Write(RejectCenter)
        w.Write(xOffsetRight)
        w.Write(yOffsetTop)
        w.Write(yOffsetBottom)
        w.Write(FeedLineYOffset)
        w.Write(FeedLineCenter)

        Return True
    End Function
  
    Public Overloads Overrides Function Read(ByRef r As System.IO.BinaryReader) As Boolean
        If r Is Nothing Then Return False

        MyBase.Read(r)

        ' Read must mirror Write exactly, since any change of order or type misaligns every later
        ' field and the next object's data. Each scaled value is divided by whatever PageScale
        ' holds at this point.
        xOffsetLeft = r.ReadSingle
        PermeateYOffset = r.ReadSingle
        RejectXOffset = r.ReadSingle
        ' A true PermeateCenter replaces the offset read just before with half the current height;
        ' RejectCenter and FeedLineCenter do the same for their offsets.
        PermeateCenter = r.ReadBoolean
        RejectCenter = r.ReadBoolean
        xOffsetRight = r.ReadSingle
        yOffsetTop = r.ReadSingle
        yOffsetBottom = r.ReadSingle
        FeedLineYOffset = r.ReadInt32
        FeedLineCenter = r.ReadBoolean

        Return True

    End Function

    Public Overloads Overrides Function GenerateCode(Optional ByVal bTerminate As Boolean = True) As String
        Dim str As String = ""
        ' The base part is generated without termination so the Pump lines can follow it.
        str = MyBase.GenerateCode(False)
        ' Singles are formatted with the invariant culture so the emitted code always uses '.' as
        ' the decimal separator; Booleans and the Integer are concatenated and render as
        ' True/False and plain digits.
        str &= "   " & Name & ".xOffsetLeft = " & xOffsetLeft.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf
        str &= "   " & Name & ".PermeateYOffset = " & PermeateYOffset.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf
        str &= "   " & Name & ".RejectXOffset = " & RejectXOffset.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf
        str &= "   " & Name & ".PermeateCenter = " & PermeateCenter & vbCrLf
        str &= "   " & Name & ".RejectCenter = " & RejectCenter & vbCrLf
        str &= "   " & Name & ".xOffsetRight = " & xOffsetRight.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf
        str &= "   " & Name & ".yOffsetTop = " & yOffsetTop.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf
        str &= "   " & Name & ".yOffsetBottom = " & yOffsetBottom.ToString(System.Globalization.CultureInfo.InvariantCulture) & vbCrLf
        str &= "   " & Name & ".FeedLineYOffset = " & FeedLineYOffset & vbCrLf
        str &= "   " & Name & ".FeedLineCenter = " & FeedLineCenter & vbCrLf
        ' Each pump's block ends with a call adding it to pnl, followed by a blank line.
        str &= "   " & String.Format("AddControlInContainer({0}, pnl, False)", Name) & vbCrLf & vbCrLf

        Return str
    End Function
End Class
