Option Explicit On

Imports System.Drawing.Drawing2D

''' <summary>
''' this class is the base class of all the objects used in drawing the charts.
''' it consists of a line having eight anchors around it (four round corners and four 
''' arrows). 
''' </summary>

Public Class doControl
    Inherits Control

    Private _thickness As Integer
    Private _length As Integer
    Private _dir As ObjectDirection = ObjectDirection.Horizontal
    Public Sub New()
        TabStop = True

    End Sub

#Region "drawing properties of the object"
    ''' <summary>
    ''' the thickness property is set for all line and figures end objects.
    ''' It sets the drawing pen with. 
    ''' </summary>
    ''' <remarks>it has to be a float and not between 1 and 10 and it automatically 
    ''' refreshes the drawing surface used only in Control objects drawing (lines of arrows).</remarks>
    Public Property Thickness() As Single
        Get
            Return CType(_thickness, Single)
        End Get
        Set(ByVal Value As Single)
            ' Values outside 1 to 10 are ignored without error, leaving the old thickness in
            ' place.
            If Value < 1 Or Value > 10 Then Exit Property
            ' Stored as an integer, so fractions round to the nearest whole with halves to even:
            ' 2.5 gives 2, 3.5 gives 4.
            _thickness = CType(Value, Integer)
            Refresh()
        End Set
    End Property

    ''' <summary>
    ''' length property applies only to line or arrows objects.
    ''' It determines the span of the line or the arrow.
    ''' </summary>
    ''' <remarks>Be warned not to run refresh method when this property changes</remarks>
    Public Property Length() As Integer
        Get
            Return _length
        End Get
        Set(ByVal Value As Integer)
            _length = Value
            Refresh()
        End Set
    End Property
    ''' <summary>
    ''' Direction property sets the drawing direction of the line or the object
    ''' </summary>
    Public Property Direction() As ObjectDirection
        Get
            Return _dir
        End Get
        Set(ByVal Value As ObjectDirection)
            ' Unlike Thickness and Length, changing the direction does not refresh.
            _dir = Value
        End Set
    End Property

    ''' <summary>
    ''' the property is similar to the left property and it is referred as X1 in most of 
    ''' engineering samples. 
    ''' </summary>
    Public Property X1() As Integer
        Get
            Return Left
        End Get
        Set(ByVal Value As Integer)
            Left = Value
        End Set
    End Property

    ''' <summary>
    ''' the property is similar to Width property. It is referred as X2 in most of 
    ''' engineering samples. 
    ''' </summary>
    Public Property X2() As Integer
        Get
            Return Width
        End Get
        Set(ByVal Value As Integer)
            ' X2 is the width, not a right-edge coordinate. Y2 is likewise the height.
            Width = Value
        End Set
    End Property

    ''' <summary>
    ''' the property is similar to the top property and it is referred as Y1 in most of 
    ''' engineering samples. 
    ''' </summary>
    Public Property Y1() As Integer
        Get
            Return Top
        End Get
        Set(ByVal Value As Integer)
            Top = Value
        End Set
    End Property

    ''' <summary>
    ''' the property is similar to the height property. It is referred as Y2 in most of 
    ''' engineering samples. 
    ''' </summary>
    Public Property Y2() As Integer
        Get
            Return Height
        End Get
        Set(ByVal Value As Integer)
            Height = Value
        End Set
    End Property

#End Region


#Region "Methods"

    Public Sub ClickMe()

        ' Simulates a left click at 0,0. bDontProcess suppresses ObjectSelected for it, while
        ' MouseClicked is still raised.
        Dim ev As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
        bDontProcess = True
        OnMouseClick(ev)
        bDontProcess = False
    End Sub

#End Region


    Public Shadows Event ObjectSelected(ByVal sender As doControl)
    Public Shadows Event MouseClicked(ByVal sender As doControl, ByVal e As MouseEventArgs)

#Region "Private Functions"
    Private bDontProcess As Boolean
    Public bControlPressed As Boolean

    Private Sub doControl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Set only for Ctrl alone, without Alt or Shift. Any key release clears it.
        If e.Control = True And e.Alt = False And e.Shift = False Then bControlPressed = True Else bControlPressed = False

    End Sub

#End Region


    Private Sub doControl_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseClick
        ' Only a left click selects; every button raises MouseClicked.
        If e.Button = Windows.Forms.MouseButtons.Left AndAlso Not bDontProcess Then
            RaiseEvent ObjectSelected(Me)
        End If
        RaiseEvent MouseClicked(Me, e)
    End Sub

    Public Overridable Sub CopyData(ByRef src As doControl)
        Location = src.Location
        ' Size is copied before Length so the source Length replaces any value a subclass derives
        ' while resizing.
        Size = src.Size
        Thickness = src.Thickness
        Length = src.Length
        ForeColor = src.ForeColor
        BackColor = src.BackColor
        Direction = src.Direction
        Text = src.Text
    End Sub

    Private _Version As Integer
    Public Property Version() As Integer
        Get
            Return _Version
        End Get
        Set(ByVal Value As Integer)
            _Version = Value
        End Set
    End Property

    Public Overridable Function Write(ByRef w As System.IO.BinaryWriter) As Boolean
        If w Is Nothing Then Return False
        ' Layout: type name and Name as strings, four Int32 bounds, Single thickness, Int32
        ' length, two ARGB Int32 colours, Int32 direction, then the Text string.
        w.Write(Me.GetType().Name)
        w.Write(Name)
        w.Write(Left)
        w.Write(Top)
        w.Write(Width)
        w.Write(Height)
        w.Write(Thickness)
        w.Write(Length)
        w.Write(ForeColor.ToArgb())
        w.Write(BackColor.ToArgb())
        w.Write(CType(Direction, Integer))
        w.Write(Text)
        Return True
    End Function

    Public Overridable Function Read(ByRef r As System.IO.BinaryReader) As Boolean
        If r Is Nothing Then Return False
        ' Reading starts at Left, so the type name and Name that Write puts first are not consumed
        ' here.
        Left = r.ReadInt32()
        Top = r.ReadInt32()
        Width = r.ReadInt32()
        Height = r.ReadInt32()
        Thickness = r.ReadSingle()
        ' Length is read after the size so the saved value survives any size-change handling.
        Length = r.ReadInt32()
        ForeColor = Color.FromArgb(r.ReadInt32())
        BackColor = Color.FromArgb(r.ReadInt32())
        Direction = CType(r.ReadInt32(), ObjectDirection)
        Text = r.ReadString()
        Return True
    End Function

    Public Overridable Function GenerateCode(Optional ByVal bTerminate As Boolean = True) As String
        Dim s1 As String = ""
        s1 &= "   " & String.Format("Dim {0} as new {1}", Name, Me.GetType().Name) & vbCrLf
        s1 &= "   " & Name & ".SetProperties("
        s1 &= Left & ", "
        s1 &= Top & ", "
        s1 &= Width & ", "
        s1 &= Height & ", "
        s1 &= Thickness.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", "
        s1 &= Length & ", "
        ' Known, named and system colours go through ToKnownColor. Other values map a few ARGB
        ' codes to Color names and fall back to Color.FromArgb with the ARGB integer.
        If ForeColor.IsKnownColor Or ForeColor.IsNamedColor Or ForeColor.IsSystemColor Then
            s1 &= "Color.FromKnownColor(KnownColor." & ForeColor.ToKnownColor().ToString() & "), "
        Else
            Select Case ForeColor.ToArgb()
                Case -16751616
                    s1 &= "Color.DarkGreen, "
                Case -16777216
                    s1 &= "Color.Black, "
                Case -16776961
                    s1 &= "Color.Blue, "
                Case -16711681
                    s1 &= "Color.Aqua, "
                Case -7667712
                    s1 &= "Color.DarkRed, "
                Case -16711936
                    s1 &= "Color.Lime, "
                Case Else
                    s1 &= "Color.FromArgb(" & ForeColor.ToArgb().ToString() & "), "
            End Select

        End If
        ' Generated code always passes Color.White as the back colour, whatever BackColor holds.
        s1 &= "Color.White, "
        s1 &= "ObjectDirection." & Direction.ToString() & ", "
        s1 &= """" & Text.Replace("""", """""").Replace(vbCr, """ & vbCr & """).Replace(vbLf, """ & vbLf & """) & """"
        s1 &= ")" & vbCrLf
        ' Subclasses pass False and append the container call themselves after their own lines.
        If bTerminate Then s1 &= "   " & String.Format("AddControlInContainer({0}, pnl, False)", Name) & vbCrLf & vbCrLf
        Return s1
    End Function


    Public Sub SetProperties(ByVal lft As Integer, ByVal tp As Integer, ByVal wdth As Integer, ByVal heght As Integer, ByVal thckness As Integer, ByVal lngth As Integer, _
                            ByVal forcolor As Color, ByVal bckcolor As Color, ByVal drctn As ObjectDirection, ByVal txt As String)

        Left = lft
        Top = tp
        Width = wdth
        Height = heght

        ' Thickness keeps its 1 to 10 range. Length is set after Width and Height so a
        ' size-derived value does not replace it.
        Thickness = thckness
        Length = lngth

        ForeColor = forcolor
        BackColor = bckcolor
        Direction = drctn
        Text = txt
    End Sub
    
    Private Sub doControl_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        bControlPressed = False
    End Sub
End Class
