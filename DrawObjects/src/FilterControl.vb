''' <summary>
''' A user control that paints a bordered box with a diagonal line from its top-left to its
''' bottom-right corner, and holds connector references, pens and offsets for feed, permeate, reject
''' and split-partial lines. Offsets are kept in unscaled form and multiplied by PageScale when
''' read, while PageScale resizes the control from the size it first saw. Resize and SizeChanged put
''' enabled offsets back at the centre. Pass and stage numbers go through CopyData, binary
''' Write/Read after the base fields, and GenerateCode, which emits VB lines that rebuild the
''' control. Read must take fields in the same order Write puts them.
''' </summary>
Public Class FilterControl
    Implements DrawObjects.ControlInterface

    ''' <summary>
    ''' Created green, dotted and 3 wide in the constructor; SplitPartialColor and
    ''' SplitPartialLineThickness change this pen in place, so they need the constructor to have run
    ''' first.
    ''' </summary>
    Private m_SplitPartialPen As Drawing.Pen
    Private m_RejectPen As Drawing.Pen
    Private m_PermeatePen As Drawing.Pen
    Private cn As Windows.Forms.Control
    Private cnV As Windows.Forms.Control
    Private cnRup As Windows.Forms.Control
    Private cnReject As Windows.Forms.Control

#Region "Declarations of Properties to be implemented according to interface definition"
    Private _connector As ControlInterface
    Property connector() As ControlInterface
        Get
            Return _connector
        End Get
        Set(ByVal Value As ControlInterface)
            _connector = Value
        End Set
    End Property
    ''' <summary>
    ''' The "Org" offsets are stored unscaled: the public properties multiply by m_PageScale when
    ''' read and divide when set, so setting xOffsetLeft to 30 at scale 1.5 stores 20, and reading
    ''' it back gives 30.
    ''' </summary>
    Private m_OrgXOffsetLeft As Single = 10
    Private m_OrgxOffsetRight As Single = 10
    Private m_OrgyOffsetTop As Single = 10
    Private m_OrgyOffsetBottom As Single = 10
    ''' <summary>
    ''' Cached copies of the position; only the connLeft and connTop setters keep them equal to the
    ''' control's Left and Top.
    ''' </summary>
    Private m_left As Integer = 10
    Private m_top As Integer = 10

    Private _connectorUp As ControlInterface
    Property connectorUp() As ControlInterface
        Get
            Return _connectorUp
        End Get
        Set(ByVal Value As ControlInterface)
            _connectorUp = Value
        End Set
    End Property
    Private m_Show As Boolean = True

    Private m_ctrl As System.Windows.Forms.Control

    Private _connect As Windows.Forms.Control
    Property connect() As Windows.Forms.Control Implements ControlInterface.connect
        Get
            Return _connect
        End Get
        Set(ByVal Value As Windows.Forms.Control)
            _connect = Value

        End Set
    End Property

    Private _connectUp As Windows.Forms.Control
    Property connectUp() As Windows.Forms.Control Implements ControlInterface.connectUp
        Get
            Return _connectUp
        End Get
        Set(ByVal Value As Windows.Forms.Control)
            _connectUp = Value

        End Set
    End Property
    Private _PassNo As Integer
    Property PassNo() As Integer
        Get
            Return _PassNo
        End Get
        Set(ByVal Value As Integer)
            _PassNo = Value
        End Set
    End Property
    Private _StageNo As Integer
    Property StageNo() As Integer
        Get
            Return _StageNo
        End Get
        Set(ByVal Value As Integer)
            _StageNo = Value
        End Set
    End Property

    Property connLeft() As Integer Implements ControlInterface.connLeft
        Get
            Return m_left
        End Get
        Set(ByVal Value As Integer)
            m_left = Value
            ' Writes the base Left too, so setting connLeft moves the control at once.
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
    ''' <summary>
    ''' Every offset setter divides by this value with Single arithmetic, so a scale of 0 stores
    ''' Infinity or NaN rather than throwing.
    ''' </summary>
    Private m_PageScale As Single = 1
    ''' <summary>
    ''' Zero means the unscaled size has not been captured yet; PageScale fills these on its first
    ''' set.
    ''' </summary>
    Private m_OrgWidth As Single = 0.0!
    Private m_OrgHeight As Single = 0.0!

    Property showObject() As Boolean Implements ControlInterface.showObject
        Get
            Return m_Show
        End Get
        Set(ByVal Value As Boolean)
            m_Show = Value
        End Set
    End Property
    Property xOffsetLeft() As Single
        Get
            Return m_OrgXOffsetLeft * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_OrgXOffsetLeft = Value / m_PageScale
        End Set
    End Property
    Property connectorRej() As System.Windows.Forms.Control Implements ControlInterface.connectorRej
        Get
            Return m_ctrl
        End Get
        Set(ByVal Value As System.Windows.Forms.Control)
            m_ctrl = Value
        End Set
    End Property

    Property xOffsetRight() As Single
        Get
            Return m_OrgxOffsetRight * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_OrgxOffsetRight = Value / m_PageScale
        End Set
    End Property
    Property yOffsetTop() As Single
        Get
            Return m_OrgyOffsetTop * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_OrgyOffsetTop = Value / m_PageScale
        End Set
    End Property
    Property yOffsetBottom() As Single
        Get
            Return m_OrgyOffsetBottom * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_OrgyOffsetBottom = Value / m_PageScale
        End Set
    End Property

    Property PageScale() As Single
        Get
            Return m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_PageScale = Value
            ' The first scale change records the current size as the baseline, and later changes
            ' scale from that baseline rather than from the current size. A 100x60 control set to
            ' 1.5 becomes 150x90; set to 0.5 afterwards it becomes 50x30, not 75x45.
            If m_OrgHeight = 0.0! Then
                m_OrgHeight = MyBase.Height
                m_OrgWidth = MyBase.Width
            End If
            MyBase.Height = CInt(m_OrgHeight * m_PageScale)
            MyBase.Width = CInt(m_OrgWidth * m_PageScale)
            ' Requests a repaint so the border and diagonal are redrawn at the new size.
            MyBase.Invalidate()
        End Set
    End Property
#End Region

    Private m_FeedLineCenter As Boolean = True
    Property FeedLineCenter() As Boolean
        Get
            Return m_FeedLineCenter
        End Get
        Set(ByVal Value As Boolean)
            m_FeedLineCenter = Value
            ' Only True recentres the line; setting False keeps whatever offset was last stored.
            If Value Then
                ' CInt rounds half to even, so a height of 41 gives 20.5, which becomes 20.
                FeedLineYOffset = CInt(MyBase.Height / 2.0)
                MyBase.Invalidate()
            End If
        End Set
    End Property

    Private m_PermeateCenter As Boolean = True
    Property PermeateCenter() As Boolean
        Get
            Return m_PermeateCenter
        End Get
        Set(ByVal Value As Boolean)
            m_PermeateCenter = Value
            If Value Then
                ' Kept as Single, so an odd height keeps its half, for example 41 gives 20.5.
                PermeateYOffset = MyBase.Height / 2.0
                MyBase.Invalidate()
            End If
        End Set
    End Property
    Private _ConnectorPermeate As ControlInterface
    Property ConnectorPermeate() As ControlInterface
        Get
            Return _ConnectorPermeate
        End Get
        Set(ByVal Value As ControlInterface)
            _ConnectorPermeate = Value
        End Set
    End Property

    Private m_RejectCenter As Boolean = True
    Property RejectCenter() As Boolean
        Get
            Return m_RejectCenter
        End Get
        Set(ByVal Value As Boolean)
            m_RejectCenter = Value
            If Value Then
                ' Reject centres horizontally, on the width, while feed and permeate centre
                ' vertically, on the height.
                RejectXOffset = MyBase.Width / 2.0
                MyBase.Invalidate()
            End If
        End Set
    End Property

    Private _ConnectorReject As ControlInterface
    Property ConnectorReject() As ControlInterface
        Get
            Return _ConnectorReject
        End Get
        Set(ByVal Value As ControlInterface)
            _ConnectorReject = Value
        End Set
    End Property
    Private _HelpTitle As String
    Property HelpTitle() As String
        Get
            Return _HelpTitle
        End Get
        Set(ByVal Value As String)
            _HelpTitle = Value
        End Set
    End Property

    'HelpText
    Private _HelpText As String
    Property HelpText() As String
        Get
            Return _HelpText
        End Get
        Set(ByVal Value As String)
            _HelpText = Value
        End Set
    End Property

    ''' <summary>
    ''' Both pens are built in the constructor; the Color and Thickness properties below read and
    ''' change them directly.
    ''' </summary>
    Private FeedPen As Drawing.Pen, PermeatePen As Drawing.Pen
    Private m_FeedLineYOffset As Integer = 10
    Property FeedLineYOffset() As Integer
        Get
            ' CInt here rounds the scaled value back to a whole pixel count.
            Return CInt(m_FeedLineYOffset * m_PageScale)
        End Get
        Set(ByVal Value As Integer)
            ' The Single quotient is rounded when stored in the Integer field, so the fraction is
            ' lost: 45 at scale 2 gives 22.5, stored as 22, and reads back as 44.
            m_FeedLineYOffset = Value / m_PageScale

        End Set
    End Property

    Property FeedColor() As System.Drawing.Color
        Get
            Return Me.FeedPen.Color
        End Get
        Set(ByVal Value As System.Drawing.Color)

            Me.FeedPen.Color = Value
        End Set
    End Property

    Property FeedThickness() As Integer
        Get
            ' Pen width is a Single, so a width such as 2.5 comes back rounded by CInt.
            Return CInt(Me.FeedPen.Width)
        End Get
        Set(ByVal Value As Integer)
            Me.FeedPen.Width = CSng(Value)
        End Set
    End Property

    Property PermeateColor() As System.Drawing.Color
        Get
            Return Me.PermeatePen.Color
        End Get
        Set(ByVal Value As System.Drawing.Color)

            Me.PermeatePen.Color = Value
        End Set
    End Property

    Property PermeateThickness() As Integer
        Get
            Return CInt(Me.PermeatePen.Width)
        End Get
        Set(ByVal Value As Integer)
            Me.PermeatePen.Width = CSng(Value)
        End Set
    End Property
    Private _SplitPartialApplicable As Boolean
    Property SplitPartialApplicable() As Boolean
        Get
            Return _SplitPartialApplicable
        End Get
        Set(ByVal Value As Boolean)
            _SplitPartialApplicable = Value
        End Set
    End Property

    ''' <summary>
    ''' Default of 20 is in unscaled units, so at scale 1.5 the property reads 30.
    ''' </summary>
    Private m_SplitPartialXOffset As Single = 20.0!
    Property SplitPartialXOffset() As Single
        Get
            Return m_SplitPartialXOffset * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_SplitPartialXOffset = Value / m_PageScale
        End Set
    End Property

    Property SplitPartialColor() As System.Drawing.Color
        Get
            Return m_SplitPartialPen.Color
        End Get
        Set(ByVal Value As System.Drawing.Color)

            m_SplitPartialPen.Color = Value
        End Set
    End Property

    Property SplitPartialLineThickness() As Integer
        Get
            Return CInt(m_SplitPartialPen.Width)
        End Get
        Set(ByVal Value As Integer)
            m_SplitPartialPen.Width = CSng(Value)
        End Set
    End Property
    ''' <summary>
    ''' Like the other offsets, stored divided by PageScale and multiplied on read.
    ''' </summary>
    Private m_PermeateYOffset As Single = 20.0!
    Property PermeateYOffset() As Single
        Get
            Return m_PermeateYOffset * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_PermeateYOffset = Value / m_PageScale
        End Set
    End Property
    Private m_RejectXOffset As Single = 5.0!
    Property RejectXOffset() As Single
        Get
            Return m_RejectXOffset * m_PageScale
        End Get
        Set(ByVal Value As Single)
            m_RejectXOffset = Value / m_PageScale
        End Set
    End Property
    ''' <summary>
    ''' Solid black pen made in the constructor and used for the corner-to-corner diagonal.
    ''' </summary>
    Private DiagonalLinePen As Pen
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim gr As Graphics
        Dim P1Y As Integer

        gr = e.Graphics
        P1Y = CInt(MyBase.Height / 2.0)

        ' The border pen takes the current ForeColor and Thickness each time and is disposed when
        ' the Using block ends.
        Using borderPen As New Pen(ForeColor, Me.Thickness)
            ' Width and height are reduced by Thickness so the right and bottom edges stay inside
            ' the client area; at 100x60 with Thickness 2 the rectangle is 98x58 from the origin.
            gr.DrawRectangle(borderPen, 0.0!, 0.0!, Me.Width - Thickness, Me.Height - Thickness)
        End Using
        ' Uses the same Thickness inset so the diagonal ends at the border's bottom-right corner.
        gr.DrawLine(Me.DiagonalLinePen, 0.0!, 0.0!, Me.Width - Thickness, Me.Height - Thickness)
        AutoSize = True

    End Sub

    ''' <summary>
    ''' Make a copy of the source object to this object
    ''' </summary>
    ''' <param name="src"></param>
    ''' <remarks></remarks>
    Overrides Sub CopyData(ByRef src As doControl)
        ' The base copies its own fields first. Casting src to FilterControl throws
        ' InvalidCastException if src is another doControl type.
        MyBase.CopyData(src)
        Me.PassNo = CType(src, FilterControl).PassNo
        Me.StageNo = CType(src, FilterControl).StageNo

    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.Cursor = Cursors.Hand
        ' Every pen is created here, before any Color or Thickness property can reach it.
        DiagonalLinePen = New Pen(Drawing.Brushes.Black)
        DiagonalLinePen.DashStyle = Drawing2D.DashStyle.Solid
        FeedPen = New Drawing.Pen(Drawing.Brushes.Black)
        FeedPen.Width = 1
        PermeatePen = New Drawing.Pen(Drawing.Brushes.Aqua)
        PermeatePen.Width = 1

        m_SplitPartialPen = New Drawing.Pen(Drawing.Brushes.Green)
        m_SplitPartialPen.DashStyle = Drawing2D.DashStyle.Dot
        m_SplitPartialPen.Width = 3

        m_RejectPen = New Drawing.Pen(Drawing.Brushes.Maroon)
        m_RejectPen.DashStyle = Drawing2D.DashStyle.Solid
        m_RejectPen.Width = 1

        m_PermeatePen = New Drawing.Pen(Drawing.Brushes.Green)
        m_PermeatePen.Width = 1

    End Sub

    ''' <summary>
    ''' When control (Window) is resized then recenter the feed, permeate and reject offsets
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FilterControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Recentres each line whose Center flag is set, storing the new value unscaled through the
        ' offset setters.
        If Me.FeedLineCenter Then
            Me.FeedLineYOffset = CInt(MyBase.Height / 2.0)
        End If
        If Me.PermeateCenter Then
            Me.PermeateYOffset = MyBase.Height / 2.0
        End If
        If Me.RejectCenter Then
            Me.RejectXOffset = MyBase.Width / 2.0
        End If
    End Sub

    ''' <summary>
    ''' When control (Window) is Changed Size then recenter the feed, permeate and reject offsets
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub FilterControl_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Same recentring as the Resize handler, run when the size changes.
        If Me.FeedLineCenter Then
            Me.FeedLineYOffset = CInt(MyBase.Height / 2.0)
        End If
        If Me.PermeateCenter Then
            Me.PermeateYOffset = MyBase.Height / 2.0
        End If
        If Me.RejectCenter Then
            Me.RejectXOffset = MyBase.Width / 2.0
        End If
    End Sub

#Region "Persist"

    ''' <summary>
    ''' write data to file
    ''' </summary>
    ''' <param name="w"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overrides Function Write(ByRef w As System.IO.BinaryWriter) As Boolean

        ' A missing writer writes nothing and reports False.
        If w Is Nothing Then
            Return False
        End If

        ' Base fields come first, then PassNo and StageNo as Int32 values; Read takes them back in
        ' this order.
        MyBase.Write(w)
        w.Write(Me.PassNo)
        w.Write(Me.StageNo)

        Return True
    End Function

    ''' <summary>
    ''' read data from file
    ''' </summary>
    ''' <param name="r"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Overrides Function Read(ByRef r As System.IO.BinaryReader) As Boolean

        If r Is Nothing Then
            Return False
        End If
        ' The base read sets Version, which decides below whether pass and stage fields follow.
        MyBase.Read(r)

        ' Files at version 2 or below have no pass or stage fields, so PassNo and StageNo keep the
        ' values they already had.
        If MyBase.Version <= 2 Then
            Return True
        End If
        Me.PassNo = r.ReadInt32
        Me.StageNo = r.ReadInt32

        Return True
    End Function

#End Region

    ''' <summary>
    ''' write vb code to recreate this control
    ''' </summary>
    ''' <param name="bTerminate">true = add terminating characters if necessary
    ''' false = user will add them</param>
    ''' <returns>vb code</returns>
    ''' <remarks></remarks>
    Overrides Function GenerateCode(Optional ByVal bTerminate As Boolean = True) As String
        Dim sVB As String = ""
        ' The base code is asked not to terminate, so the lines added here follow it inside one
        ' block.
        sVB = MyBase.GenerateCode(False)
        ' For a control named Filter1 with PassNo 2 this adds "   Filter1.PassNo = 2".
        sVB &= "   " & Me.Name & ".PassNo = " & Me.PassNo & ControlChars.NewLine
        sVB &= "   " & Me.Name & ".StageNo = " & Me.StageNo & ControlChars.NewLine
        ' Ends the block with a call that puts the control into the container pnl, then a blank
        ' line to separate it from the next control's code.
        sVB &= "   " & String.Format("AddControlInContainer({0}, pnl, False)", Me.Name) & ControlChars.NewLine & ControlChars.NewLine
        Return sVB
    End Function
End Class
