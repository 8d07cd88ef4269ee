' Stand-in for the spreadsheet program (Excel) that lsBaseForms' list export and clsXLSReader
' (GalsaVik, ZenneTia) drive through CreateObject("Excel.Application"). There is no COM
' here: Mono's CreateObject makes the class whose ProgId fits, found among the assemblies in the
' caller's folder. Only what the callers reach late-bound is here: workbooks, sheets, ranges, the
' selection and active cell, bold font, column widths, delete, save and close, and a plain window
' when made visible. NPOI reads and writes the files (.xlsx by that extension, else .xls).
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports NPOI.SS.UserModel

<ProgId("Excel.Application")>
Public Class Application
    Public ReadOnly Property Workbooks As New Workbooks(Me)
    Public Property ActiveWorkbook As Workbook
    Private m_Window As SheetWindow

    Public ReadOnly Property ActiveSheet As Worksheet
        Get
            Return ActiveWorkbook?.ActiveSheet
        End Get
    End Property

    Public Function Range(ByVal Address As String) As Range
        Return ActiveSheet.Range(Address)
    End Function

    Public Function Columns(ByVal Address As String) As Range
        Return ActiveSheet.Range(Address)
    End Function

    Public ReadOnly Property Cells As Range
        Get
            Return ActiveSheet.Range("A:XFD")
        End Get
    End Property

    Public ReadOnly Property Selection As Range
        Get
            Return ActiveSheet.Selection
        End Get
    End Property

    Public ReadOnly Property ActiveCell As Range
        Get
            Return New Range(Selection.Sheet, Selection.Row1, Selection.Col1, Selection.Row1, Selection.Col1)
        End Get
    End Property

    ''' <summary>
    ''' Showing opens a window on the active sheet, from which the user can save the workbook.
    ''' </summary>
    Public Property Visible As Boolean
        Get
            Return m_Window IsNot Nothing AndAlso m_Window.Visible
        End Get
        Set(ByVal value As Boolean)
            If value Then
                If m_Window Is Nothing OrElse m_Window.IsDisposed Then m_Window = New SheetWindow(Me)
                m_Window.Fill()
                m_Window.Show()
            ElseIf m_Window IsNot Nothing Then
                m_Window.Hide()
            End If
        End Set
    End Property
End Class

Public Class Workbooks
    Private ReadOnly m_App As Application
    Private ReadOnly m_List As New List(Of Workbook)

    Friend Sub New(ByVal App As Application)
        m_App = App
    End Sub

    Public Function Add() As Workbook
        Dim wb As New Workbook(m_App, "Book" & (m_List.Count + 1))
        wb.AddSheet("Sheet1")
        Return Opened(wb)
    End Function

    ''' <summary>
    ''' A missing or unreadable file throws, as the program does, so callers can make a new one.
    ''' </summary>
    Public Function Open(ByVal Filename As String, Optional ByVal UpdateLinks As Object = Nothing, Optional ByVal [ReadOnly] As Object = Nothing, Optional ByVal Format As Object = Nothing, Optional ByVal Password As Object = Nothing, Optional ByVal WriteResPassword As Object = Nothing) As Workbook
        ' Only Filename and Password are used in this stub; the ReadOnly, UpdateLinks, Format and
        ' WriteResPassword arguments are ignored, unlike Excel, which opens the workbook read-only
        ' when ReadOnly is True.
        Dim pw As String = TryCast(Password, String)
        If pw = "" Then pw = Nothing
        Dim wb As New Workbook(m_App, Path.GetFileName(Filename))
        Using fs As New FileStream(Filename, FileMode.Open, FileAccess.Read)
            wb.Load(WorkbookFactory.Create(fs, pw, True))
        End Using
        wb.FullName = Filename
        Return Opened(wb)
    End Function

    Private Function Opened(ByVal wb As Workbook) As Workbook
        m_List.Add(wb)
        m_App.ActiveWorkbook = wb
        Return wb
    End Function

    Friend Sub Remove(ByVal wb As Workbook)
        m_List.Remove(wb)
        If m_App.ActiveWorkbook Is wb Then m_App.ActiveWorkbook = m_List.LastOrDefault()
    End Sub
End Class

Public Class Workbook
    Friend ReadOnly App As Application
    Private ReadOnly m_Sheets As New List(Of Worksheet)
    Public Property Name As String
    Public Property FullName As String = ""
    Public Property ActiveSheet As Worksheet

    Friend Sub New(ByVal App As Application, ByVal Name As String)
        Me.App = App
        Me.Name = Name
    End Sub

    Friend Function AddSheet(ByVal SheetName As String) As Worksheet
        Dim ws As New Worksheet(Me, SheetName)
        m_Sheets.Add(ws)
        If ActiveSheet Is Nothing Then ActiveSheet = ws
        Return ws
    End Function

    ''' <summary>
    ''' A number counts from 1; a name is matched ignoring case. An unknown sheet throws.
    ''' </summary>
    Public Function Sheets(ByVal Index As Object) As Worksheet
        If TypeOf Index Is String Then Return m_Sheets.First(Function(s) String.Equals(s.Name, Index, StringComparison.OrdinalIgnoreCase))
        Return m_Sheets(CInt(Index) - 1)
    End Function

    Friend Sub Load(ByVal wb As IWorkbook)
        For i As Integer = 0 To wb.NumberOfSheets - 1
            Dim ws As Worksheet = AddSheet(wb.GetSheetName(i))
            For Each r As IRow In wb.GetSheetAt(i)
                For Each c As ICell In r.Cells
                    Dim v As Object
                    Select Case c.CellType
                        Case CellType.Blank : Continue For
                        Case CellType.Numeric : v = c.NumericCellValue
                        Case CellType.Boolean : v = c.BooleanCellValue
                        Case Else : v = c.ToString()
                    End Select
                    ' A formula cell keeps its formula text here, because the ToString fallback
                    ' gives the formula. A date cell keeps its serial number. Excel gives the
                    ' computed value of a formula and a Date for a date-formatted cell.
                    ws.Cells(New Point(c.ColumnIndex + 1, c.RowIndex + 1)) = New Cell With {.Value = v, .Bold = c.CellStyle.GetFont(wb).IsBold}
                Next
            Next
        Next
    End Sub

    Public Sub Save()
        ' A workbook made by Add and never saved has an empty FullName in this stub, so Save
        ' cannot write it. Excel saves such a workbook under its default name.
        SaveAs(FullName)
    End Sub

    Public Sub SaveAs(ByVal Filename As String)
        Dim wb As IWorkbook
        If Path.GetExtension(Filename).ToLower() = ".xlsx" Then wb = New NPOI.XSSF.UserModel.XSSFWorkbook() Else wb = New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim bold As ICellStyle = wb.CreateCellStyle()
        bold.SetFont(wb.CreateFont())
        bold.GetFont(wb).IsBold = True
        For Each ws As Worksheet In m_Sheets
            Dim sh As ISheet = wb.CreateSheet(ws.Name)
            For Each kv As KeyValuePair(Of Point, Cell) In ws.Cells
                Dim r As IRow = If(sh.GetRow(kv.Key.Y - 1), sh.CreateRow(kv.Key.Y - 1))
                Dim c As ICell = r.CreateCell(kv.Key.X - 1)
                If TypeOf kv.Value.Value Is Double Then
                    c.SetCellValue(CDbl(kv.Value.Value))
                ElseIf TypeOf kv.Value.Value Is Boolean Then
                    c.SetCellValue(CBool(kv.Value.Value))
                ElseIf kv.Value.Value IsNot Nothing Then
                    c.SetCellValue(CStr(kv.Value.Value))
                End If
                ' Only values, bold and column widths reach the file in this stub; Excel writes
                ' every format the workbook holds.
                If kv.Value.Bold Then c.CellStyle = bold
            Next
            For Each kv As KeyValuePair(Of Integer, Double) In ws.Widths
                sh.SetColumnWidth(kv.Key - 1, CInt(kv.Value * 256))
                sh.SetColumnHidden(kv.Key - 1, kv.Value = 0)
            Next
        Next
        Using fs As New FileStream(Filename, FileMode.Create)
            wb.Write(fs)
        End Using
        FullName = Filename
        Name = Path.GetFileName(Filename)
    End Sub

    Public Sub Close()
        ' The workbook is dropped with no prompt, even after changes. Excel asks whether to save a
        ' changed workbook when alerts are on.
        App.Workbooks.Remove(Me)
    End Sub
End Class

Friend Class Cell
    Public Value As Object
    Public Bold As Boolean
End Class

Public Class Worksheet
    Friend ReadOnly Book As Workbook
    ' Cells by (column, row), both counted from 1.
    Friend ReadOnly Cells As New Dictionary(Of Point, Cell)
    Friend ReadOnly Widths As New Dictionary(Of Integer, Double)
    Friend Selection As Range
    Public ReadOnly Property Name As String

    Friend Sub New(ByVal Book As Workbook, ByVal Name As String)
        Me.Book = Book
        Me.Name = Name
        Selection = Range("A1")
    End Sub

    Public Sub Activate()
        Book.ActiveSheet = Me
        Book.App.ActiveWorkbook = Book
    End Sub

    ''' <summary>
    ''' Takes "A1", "A1:C3", whole columns "C:C" and whole rows "4:4" ("$" allowed); any other
    ''' address throws, as the program does.
    ''' </summary>
    Public Function Range(ByVal Address As String) As Range
        Dim m As Match = Regex.Match(Address.ToUpper(), "^\$?([A-Z]{0,3})\$?(\d{0,7})(?::\$?([A-Z]{0,3})\$?(\d{0,7}))?$")
        If Not m.Success Then Throw New ArgumentException("Bad cell address: " & Address)
        Dim c1 As Integer = ColumnNumber(m.Groups(1).Value, 1), r1 As Integer = RowNumber(m.Groups(2).Value, 1)
        Dim c2 As Integer = c1, r2 As Integer = r1
        If m.Groups(3).Success Then
            c2 = ColumnNumber(m.Groups(3).Value, 16384)
            r2 = RowNumber(m.Groups(4).Value, 1048576)
        End If
        If c1 = 0 Or r1 = 0 Or c2 < c1 Or r2 < r1 Or c2 > 16384 Or r2 > 1048576 Or (m.Groups(1).Value = "" And m.Groups(2).Value = "") Then Throw New ArgumentException("Bad cell address: " & Address)
        Return New Range(Me, r1, c1, r2, c2)
    End Function

    Private Shared Function ColumnNumber(ByVal Letters As String, ByVal IfNone As Integer) As Integer
        If Letters = "" Then Return IfNone
        Dim n As Integer = 0
        For Each ch As Char In Letters
            n = n * 26 + (AscW(ch) - 64)
        Next
        Return n
    End Function

    Private Shared Function RowNumber(ByVal Digits As String, ByVal IfNone As Integer) As Integer
        If Digits = "" Then Return IfNone
        Return CInt(Digits)
    End Function
End Class

Public Class Range
    Friend ReadOnly Sheet As Worksheet
    Friend ReadOnly Row1, Col1, Row2, Col2 As Integer

    Friend Sub New(ByVal Sheet As Worksheet, ByVal Row1 As Integer, ByVal Col1 As Integer, ByVal Row2 As Integer, ByVal Col2 As Integer)
        Me.Sheet = Sheet
        Me.Row1 = Row1 : Me.Col1 = Col1 : Me.Row2 = Row2 : Me.Col2 = Col2
    End Sub

    Public Function Range(ByVal Address As String) As Range
        Return Sheet.Range(Address)
    End Function

    Public Sub [Select]()
        Sheet.Activate()
        Sheet.Selection = Me
    End Sub

    ''' <summary>
    ''' The first cell's value, Nothing when empty. Setting fills every cell of the range; text that
    ''' reads as a number is kept as a number, as typed input is.
    ''' </summary>
    Public Property Value As Object
        Get
            Dim c As Cell = Nothing
            ' In this stub the getter gives only the first cell's value for a range of any size.
            ' Excel gives a two-dimensional array for a range of more than one cell.
            If Sheet.Cells.TryGetValue(New Point(Col1, Row1), c) Then Return c.Value
            Return Nothing
        End Get
        Set(ByVal value As Object)
            Dim d As Double
            If TypeOf value Is String AndAlso Double.TryParse(CStr(value), d) Then value = d
            If TypeOf value Is String AndAlso CStr(value) = "" Then value = Nothing
            For Each c As Cell In EachCell()
                c.Value = value
            Next
        End Set
    End Property

    Public ReadOnly Property Font As Font
        Get
            Return New Font(Me)
        End Get
    End Property

    Public Property ColumnWidth As Double
        Get
            Dim w As Double
            ' Only the first column's width is read here. Excel gives Null when the columns of the
            ' range differ in width.
            If Sheet.Widths.TryGetValue(Col1, w) Then Return w
            Return 8.43
        End Get
        Set(ByVal value As Double)
            For c As Integer = Col1 To Col2
                Sheet.Widths(c) = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Removes the range's cells; the cells below move up, or, for a range taller than wide (such
    ''' as whole columns), the cells to the right move left.
    ''' </summary>
    Public Sub Delete()
        ' Deleting columns here shifts the cells but not the Widths entries. In Excel, the widths
        ' of the later columns move left with their cells.
        Dim up As Boolean = Row2 - Row1 <= Col2 - Col1
        Dim kept As New Dictionary(Of Point, Cell)
        For Each kv As KeyValuePair(Of Point, Cell) In Sheet.Cells
            Dim p As Point = kv.Key
            Dim inCols As Boolean = p.X >= Col1 And p.X <= Col2, inRows As Boolean = p.Y >= Row1 And p.Y <= Row2
            If inCols And inRows Then Continue For
            If up And inCols And p.Y > Row2 Then p.Y -= Row2 - Row1 + 1
            If Not up And inRows And p.X > Col2 Then p.X -= Col2 - Col1 + 1
            kept(p) = kv.Value
        Next
        Sheet.Cells.Clear()
        For Each kv As KeyValuePair(Of Point, Cell) In kept
            Sheet.Cells(kv.Key) = kv.Value
        Next
    End Sub

    Friend Iterator Function EachCell() As IEnumerable(Of Cell)
        For r As Integer = Row1 To Row2
            For c As Integer = Col1 To Col2
                Dim p As New Point(c, r)
                If Not Sheet.Cells.ContainsKey(p) Then Sheet.Cells(p) = New Cell()
                Yield Sheet.Cells(p)
            Next
        Next
    End Function
End Class

Public Class Font
    Private ReadOnly m_Range As Range

    Friend Sub New(ByVal Range As Range)
        m_Range = Range
    End Sub

    Public Property Bold As Boolean
        Get
            ' The first cell decides in this stub. Excel gives Null when the range mixes bold and
            ' plain cells.
            Return m_Range.EachCell().First().Bold
        End Get
        Set(ByVal value As Boolean)
            For Each c As Cell In m_Range.EachCell()
                c.Bold = value
            Next
        End Set
    End Property
End Class

''' <summary>
''' The window the program shows when made visible: the active sheet's cells in a read-only grid
''' (bold cells bold, columns of width 0 hidden) and a button to save the workbook.
''' </summary>
Friend Class SheetWindow
    Inherits Form
    Private ReadOnly m_App As Application
    Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
    Private WithEvents btnSaveAs As New Button With {.Text = "Save As...", .Dock = DockStyle.Top}

    Friend Sub New(ByVal App As Application)
        m_App = App
        Controls.Add(grid)
        Controls.Add(btnSaveAs)
        Size = New Size(800, 500)
    End Sub

    Friend Sub Fill()
        grid.Rows.Clear()
        grid.Columns.Clear()
        Dim ws As Worksheet = m_App.ActiveSheet
        If ws Is Nothing Then Return
        Text = ws.Book.Name
        If ws.Cells.Count = 0 Then Return
        For c As Integer = 1 To ws.Cells.Keys.Max(Function(p) p.X)
            Dim name As String = If(c > 26, ChrW(64 + (c - 1) \ 26), "") & ChrW(65 + (c - 1) Mod 26)
            Dim w As Double = ws.Range(name & "1").ColumnWidth
            grid.Columns.Add(name, name)
            grid.Columns(c - 1).Visible = w <> 0
            If w <> 0 Then grid.Columns(c - 1).Width = CInt(w * 7) + 5
        Next
        For r As Integer = 1 To ws.Cells.Keys.Max(Function(p) p.Y)
            grid.Rows(grid.Rows.Add()).HeaderCell.Value = CStr(r)
        Next
        For Each kv As KeyValuePair(Of Point, Cell) In ws.Cells
            Dim gc As DataGridViewCell = grid(kv.Key.X - 1, kv.Key.Y - 1)
            gc.Value = kv.Value.Value
            If kv.Value.Bold Then gc.Style.Font = New System.Drawing.Font(grid.Font, FontStyle.Bold)
        Next
    End Sub

    Private Sub btnSaveAs_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSaveAs.Click
        Using dlg As New SaveFileDialog With {.Filter = "Excel Workbook (*.xls)|*.xls|Excel Workbook (*.xlsx)|*.xlsx"}
            If dlg.ShowDialog(Me) = DialogResult.OK Then m_App.ActiveWorkbook.SaveAs(dlg.FileName)
        End Using
    End Sub
End Class
