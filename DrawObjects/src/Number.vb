''' <summary>
''' A control with a hand cursor and a transparent background that paints its Text centred in a box
''' of the fore colour. It holds references to neighbouring diagram controls in several directions,
''' plus stream, pass and stage numbers and flags for which kind of line it labels. CopyData,
''' Write/Read and GenerateCode all carry the same set of fields. Read stops early based on the base
''' Version, so older files still load, and Write and Read must keep one field order.
''' </summary>
Public Class Number
    Implements DrawObjects.ControlInterface

    Private LinePen As Drawing.Pen
    Private cn As Windows.Forms.Control
    Private cnRup As Windows.Forms.Control
    Private cnDown As Windows.Forms.Control
    Private cnRD As Windows.Forms.Control
    Private cnMiddle As Windows.Forms.Control
    Private cnReject As Windows.Forms.Control
    Private cnMiddleLeft As Windows.Forms.Control
    Private cnMiddleUp As Windows.Forms.Control
    Private cnBottomRight As Windows.Forms.Control

    ''' <summary>
    ''' Designer constructor: runs the normal setup, then adds the control to the container so it is
    ''' disposed along with it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        ' MyClass.New calls this class's own parameterless constructor, so all setup runs before
        ' the container registration.
        MyClass.New()

        'Required for Windows.Forms Class Composition Designer support
        If Not (container Is Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Cursor = Cursors.Hand
        ' The transparent-background style has to be on before a transparent BackColor is set,
        ' otherwise WinForms throws ArgumentException.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        MyBase.BackColor = Color.Transparent
    End Sub

#Region "Declarations of Properties to be implemented according to interface definition"
    ''' <summary>
    ''' These connector properties only store references; nothing in this class reads them back to
    ''' position or draw anything.
    ''' </summary>
    Property connectorRightup() As ControlInterface
        Get
            Return _connectorRightup
        End Get
        Set(ByVal Value As ControlInterface)
            _connectorRightup = Value
        End Set
    End Property
    Private _connectorRightup As ControlInterface

    Property connector() As ControlInterface
        Get
            Return _connector
        End Get
        Set(ByVal Value As ControlInterface)
            _connector = Value
        End Set
    End Property
    Private _connector As ControlInterface

    Property connectorDown() As ControlInterface
        Get
            Return _connectorDown
        End Get
        Set(ByVal Value As ControlInterface)
            _connectorDown = Value

        End Set
    End Property
    Private _connectorDown As ControlInterface

    Property connectorRightdown() As ControlInterface
        Get
            Return _connectorRightdown
        End Get
        Set(ByVal Value As ControlInterface)
            _connectorRightdown = Value
        End Set
    End Property
    Private _connectorRightdown As ControlInterface

    ' connectorMiddle line on right
    Property connectorMiddle() As ControlInterface
        Get
            Return _connectorMiddle
        End Get
        Set(ByVal Value As ControlInterface)
            _connectorMiddle = Value
        End Set
    End Property
    Private _connectorMiddle As ControlInterface

    ' ControlInterface that the line connects to on left
    Property connectorMiddleLeft() As ControlInterface
        Get
            Return _connectorMiddleLeft
        End Get
        Set(ByVal Value As ControlInterface)
            _connectorMiddleLeft = Value
        End Set
    End Property
    Private _connectorMiddleLeft As ControlInterface

    ' ControlInterface that the line connects to on up
    Property connectorMiddleUp() As ControlInterface
        Get
            Return _connectorMiddleUp
        End Get
        Set(ByVal Value As ControlInterface)
            _connectorMiddleUp = Value
        End Set
    End Property
    Private _connectorMiddleUp As ControlInterface

    ' ControlInterface that the line connects to on right
    Property connectorBottomRight() As ControlInterface
        Get
            Return _connectorBottomRight
        End Get
        Set(ByVal Value As ControlInterface)
            _connectorBottomRight = Value
        End Set
    End Property
    Private _connectorBottomRight As ControlInterface


    ''' <summary>
    ''' connect, connectUp and connectorRej implement the interface members and only store the
    ''' Control they are given.
    ''' </summary>
    Property connect() As System.Windows.Forms.Control Implements ControlInterface.connect
        Get
            Return _connect
        End Get
        Set(ByVal Value As Windows.Forms.Control)
            _connect = Value
        End Set
    End Property
    Private _connect As Windows.Forms.Control

    Property connectUp() As System.Windows.Forms.Control Implements ControlInterface.connectUp
        Get
            Return _connectUp
        End Get
        Set(ByVal Value As Windows.Forms.Control)
            _connectUp = Value
        End Set
    End Property
    Private _connectUp As Windows.Forms.Control


    Property connectorRej() As System.Windows.Forms.Control Implements ControlInterface.connectorRej
        Get
            Return m_ctrl
        End Get
        Set(ByVal Value As System.Windows.Forms.Control)
            m_ctrl = Value
        End Set
    End Property
    ''' <summary>
    ''' Backing field for connectorRej.
    ''' </summary>
    Private m_ctrl As System.Windows.Forms.Control

    ''' <summary>
    ''' Stream Number for this text
    ''' </summary>
    ''' <remarks></remarks>
    Property StreamNumber() As Integer
        Get
            Return _StreamNumber
        End Get
        Set(ByVal Value As Integer)
            _StreamNumber = Value
        End Set
    End Property
    ''' <summary>
    ''' An unset value stays 0, which GenerateCode treats as nothing to emit.
    ''' </summary>
    Private _StreamNumber As Integer

    ''' <summary>
    ''' Stage pass number for this flow line
    ''' </summary>
    ''' <remarks></remarks>
    Property PassNo() As Integer
        Get
            Return _PassNo
        End Get
        Set(ByVal Value As Integer)
            _PassNo = Value
        End Set
    End Property
    Private _PassNo As Integer
    ''' <summary>
    ''' Stage Number for this flow line
    ''' </summary>
    ''' <remarks></remarks>
    Property StageNo() As Integer
        Get
            Return _StageNo
        End Get
        Set(ByVal Value As Integer)
            _StageNo = Value
        End Set
    End Property
    Private _StageNo As Integer
    ''' <summary>
    ''' Feed line so include number
    ''' </summary>
    ''' <remarks></remarks>
    Property Feed() As Boolean
        Get
            Return _Feed
        End Get
        Set(ByVal Value As Boolean)
            _Feed = Value
        End Set
    End Property
    Private _Feed As Boolean

    ''' <summary>
    ''' Permeate line so include number
    ''' </summary>
    ''' <remarks></remarks>
    Property Permeate() As Boolean
        Get
            Return _Permeate
        End Get
        Set(ByVal Value As Boolean)
            _Permeate = Value
        End Set
    End Property
    Private _Permeate As Boolean

    ''' <summary>
    ''' Reject line so incude number
    ''' </summary>
    ''' <remarks></remarks>
    Property Reject() As Boolean
        Get
            Return _Reject
        End Get
        Set(ByVal Value As Boolean)
            _Reject = Value
        End Set
    End Property
    Private _Reject As Boolean

    Property InterstagePump() As Boolean
        Get
            Return _InterstagePump
        End Get
        Set(ByVal Value As Boolean)
            _InterstagePump = Value
        End Set
    End Property
    Private _InterstagePump As Boolean

    Property InterstageTurbo() As Boolean
        Get
            Return _InterstageTurbo
        End Get
        Set(ByVal Value As Boolean)
            _InterstageTurbo = Value
        End Set
    End Property
    Private _InterstageTurbo As Boolean

    Property TurbineExaustPressure() As Boolean
        Get
            Return _TurbineExaustPressure
        End Get
        Set(ByVal Value As Boolean)
            _TurbineExaustPressure = Value
        End Set
    End Property
    Private _TurbineExaustPressure As Boolean

    Property StageToBypassFlow() As Boolean
        Get
            Return _StageToBypassFlow
        End Get
        Set(ByVal Value As Boolean)
            _StageToBypassFlow = Value
        End Set
    End Property
    Private _StageToBypassFlow As Boolean

    ''' <summary>
    ''' Control Id part of the Control Id
    ''' </summary>
    ''' <remarks></remarks>
    Property ControlId() As String
        Get
            Return _ControlId
        End Get
        Set(ByVal Value As String)
            _ControlId = Value
        End Set
    End Property
    ''' <summary>
    ''' Starts as an empty string because BinaryWriter.Write(String) throws on Nothing, so Write
    ''' works unless ControlId is set to Nothing.
    ''' </summary>
    Private _ControlId As String = ""
    Property connLeft() As Integer Implements ControlInterface.connLeft
        Get
            Return m_left
        End Get
        Set(ByVal Value As Integer)
            m_left = Value
            ' Keeps the cached value and the control's real Left in step.
            Me.Left = m_left
        End Set
    End Property
    Private m_left As Integer = 10
    Property connTop() As Integer Implements ControlInterface.connTop
        Get
            Return m_top
        End Get
        Set(ByVal Value As Integer)
            m_top = Value
            ' Same for Top.
            Me.Top = m_top
        End Set
    End Property
    Private m_top As Integer = 10
    Property showObject() As Boolean Implements ControlInterface.showObject
        Get
            Return m_Show
        End Get
        Set(ByVal Value As Boolean)
            m_Show = Value
        End Set
    End Property
    Private m_Show As Boolean = True
#End Region

    ''' <summary>
    ''' Make a copy of the source object to this object
    ''' </summary>
    ''' <param name="src"></param>
    ''' <remarks></remarks>
    Overrides Sub CopyData(ByRef src As doControl)
        MyBase.CopyData(src)
        ' Casting src to Number throws InvalidCastException if src is another doControl type.
        ' TabIndex is copied along with the data fields.
        Me.ControlId = CType(src, Number).ControlId
        Me.StreamNumber = CType(src, Number).StreamNumber
        Me.PassNo = CType(src, Number).PassNo
        Me.StageNo = CType(src, Number).StageNo
        Me.Feed = CType(src, Number).Feed
        Me.Permeate = CType(src, Number).Permeate
        Me.Reject = CType(src, Number).Reject
        Me.InterstagePump = CType(src, Number).InterstagePump
        Me.InterstageTurbo = CType(src, Number).InterstageTurbo
        Me.TurbineExaustPressure = CType(src, Number).TurbineExaustPressure
        Me.TabIndex = CType(src, Number).TabIndex
        Me.StageToBypassFlow = CType(src, Number).StageToBypassFlow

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

        ' Base fields first, then ControlId, three Int32 values, six Booleans, TabIndex and
        ' StageToBypassFlow; Read's version checks depend on exactly this order.
        MyBase.Write(w)
        w.Write(ControlId)
        w.Write(StreamNumber)
        w.Write(PassNo)
        w.Write(StageNo)
        w.Write(Feed)
        w.Write(Permeate)
        w.Write(Reject)
        w.Write(InterstagePump)
        w.Write(InterstageTurbo)
        w.Write(TurbineExaustPressure)
        w.Write(TabIndex)
        w.Write(StageToBypassFlow)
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
        MyBase.Read(r)
        ' ControlId exists at every version, so it is read before any version check.
        ControlId = r.ReadString
        ' Version 1 files store only ControlId after the base data.
        If MyBase.Version <= 1 Then
            Return True
        End If
        StreamNumber = r.ReadInt32
        PassNo = r.ReadInt32
        StageNo = r.ReadInt32
        Feed = r.ReadBoolean
        Permeate = r.ReadBoolean
        Reject = r.ReadBoolean
        InterstagePump = r.ReadBoolean
        InterstageTurbo = r.ReadBoolean
        TurbineExaustPressure = r.ReadBoolean
        ' Version 2 files end after the six Boolean flags, version 3 files end after TabIndex, and
        ' only version 4 or later include StageToBypassFlow. Fields that are not read keep their
        ' current values.
        If MyBase.Version <= 2 Then
            Return True
        End If
        ' Sets the real TabIndex of the control, the same value Write stored.
        Me.TabIndex = r.ReadInt32
        If MyBase.Version <= 3 Then
            Return True
        End If
        StageToBypassFlow = r.ReadBoolean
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
        sVB = MyBase.GenerateCode(False)

        ' The emitted ControlId is the stored ControlId followed by Val(Text) formatted with
        ' "#0,00", so it can differ from ControlId itself. For ControlId "S" and Text "7" it emits
        ' "S007"; text with no leading number gives 0, formatted as "000".
        sVB &= "   " & Me.Name & ".ControlId = """ + Me.ControlId + "" + Val(Me.Text).ToString("#0,00") & """" & ControlChars.NewLine
        ' Zero numbers and False flags are skipped because they match the defaults of a newly
        ' built Number, so the generated code only sets fields that differ.
        If StreamNumber <> 0 Then
            sVB &= "   " & Me.Name & ".StreamNumber = " & Me.StreamNumber & ControlChars.NewLine
        End If
        If PassNo <> 0 Then
            sVB &= "   " & Me.Name & ".PassNo = " & Me.PassNo & ControlChars.NewLine
        End If
        If StageNo <> 0 Then
            sVB &= "   " & Me.Name & ".StageNo = " & Me.StageNo & ControlChars.NewLine
        End If
        If Feed <> False Then
            ' Joining a Boolean to a string gives "True", which is valid VB in the generated line.
            sVB &= "   " & Me.Name & ".Feed = " & Me.Feed & ControlChars.NewLine
        End If
        If Permeate <> False Then
            sVB &= "   " & Me.Name & ".Permeate = " & Me.Permeate & ControlChars.NewLine
        End If
        If Reject <> False Then
            sVB &= "   " & Me.Name & ".Reject = " & Me.Reject & ControlChars.NewLine
        End If
        If InterstagePump <> False Then
            sVB &= "   " & Me.Name & ".InterstagePump = " & Me.InterstagePump & ControlChars.NewLine
        End If
        If InterstageTurbo <> False Then
            sVB &= "   " & Me.Name & ".InterstageTurbo = " & Me.InterstageTurbo & ControlChars.NewLine
        End If
        If TurbineExaustPressure <> False Then
            sVB &= "   " & Me.Name & ".TurbineExaustPressure = " & Me.TurbineExaustPressure & ControlChars.NewLine
        End If
        If StageToBypassFlow <> False Then
            sVB &= "   " & Me.Name & ".StageToBypassFlow = " & Me.StageToBypassFlow & ControlChars.NewLine
        End If
        ' Closes this control's block by adding it to pnl, followed by a blank line.
        sVB &= "   " & String.Format("AddControlInContainer({0}, pnl, False)", Me.Name) & ControlChars.NewLine & ControlChars.NewLine

        Return sVB
    End Function
    ''' <summary>
    ''' The stream number, centred in a box of the fore colour.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Base painting runs first, so the border and text are drawn on top of it.
        MyBase.OnPaint(e)
        ' The box is reduced by Thickness so its right and bottom edges stay inside the control.
        e.Graphics.DrawRectangle(New Pen(ForeColor, Thickness), 0, 0, Width - Thickness, Height - Thickness)
        ' The text is centred both ways in the whole client rectangle, in the control's Font and
        ' ForeColor.
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub
End Class
