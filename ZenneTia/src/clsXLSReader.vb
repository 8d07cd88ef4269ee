''' <summary>
''' Drives a late-bound Excel automation session. OpenFile starts an Excel application and opens or
''' creates a workbook, storing both in fields that every other member uses, so it must succeed
''' before any sheet, cell, save or row call. ActivateSheet chooses the worksheet. Cell reads and
''' writes go through Excel's current selection and active cell, so they act on whichever sheet is
''' active. Failures are caught and kept as an error number and message, which callers read through
''' ErrorNo and ErrorMessage. CloseFile closes the workbook and quits Excel.
''' </summary>
Public Class clsXLSReader

    ''' <summary>
    ''' These are typed As Object, so every member call is resolved at run time and a bad member
    ''' shows up as a caught exception.
    ''' </summary>
    Protected Friend xls As Object
    Protected Friend wrk As Object
    Protected Friend sht As Object
    ''' <summary>
    ''' The code sets these error numbers: 1 Excel did not start, 2 open failed, 3 or 4 sheet by
    ''' number or name, 5 or 51 cell read or write, 6 or 61 column width read or write, 7 save. Zero
    ''' means no error since the last reset.
    ''' </summary>
    Dim m_ErrorMessage As String
    Dim m_ErrorNo As Integer

    Dim m_Filename As String
    Dim bNewFile As Boolean


    Public Function OpenFile(ByVal FileName As String, Optional ByVal Password As String = "", Optional ByVal WriteResPassword As String = "", Optional ByVal bCreate As Boolean = True) As Boolean
        m_ErrorMessage = ""
        m_ErrorNo = 0
        ' Reopening first closes the earlier workbook and quits its Excel instance, so it is not
        ' left running.
        If xls IsNot Nothing Then CloseFile()
        Try
            xls = CreateObject("Excel.Application", "")
        Catch e As Exception
            m_ErrorMessage = e.Message
            m_ErrorNo = 1
            Return False
        End Try
        Try
            ' The empty argument slots skip Workbooks.Open's UpdateLinks, ReadOnly and Format
            ' parameters, so the two passwords go in as its fifth and sixth arguments.
            If Password = "" And WriteResPassword = "" Then
                wrk = xls.workbooks.open(FileName)
            Else
                wrk = xls.workbooks.open(FileName,,,, Password, WriteResPassword)
            End If
            bNewFile = False
        Catch e As Exception
            ' If the file is not there and bCreate is set, a blank workbook is used instead, and
            ' bNewFile tells SaveFile to save it under the stored name.
            If bCreate = True And Not System.IO.File.Exists(FileName) Then
                wrk = xls.Workbooks.add()
                bNewFile = True
            Else
                m_ErrorMessage = e.Message
                m_ErrorNo = 2
                ' On a real failure the new Excel instance is quit and released before returning
                ' False.
                Try
                    xls.Quit()
                Catch ex As Exception

                End Try
                xls = Nothing
                Return False
            End If
        End Try
        ' The name is stored only on success, and SaveFile reuses it for a newly created workbook.
        m_Filename = FileName
        Return True
    End Function
    ''' <summary>
    ''' The result reflects only whether the workbook closed; errors while quitting are ignored.
    ''' Both fields are cleared in every case, so a later OpenFile starts fresh.
    ''' </summary>
    Public Function CloseFile() As Boolean
        Dim bOk As Boolean = True
        Try
            wrk.close()
        Catch e As Exception
            bOk = False
        End Try
        wrk = Nothing
        Try
            xls.Quit()
        Catch e As Exception

        End Try
        xls = Nothing
        Return bOk
    End Function
    ''' <summary>
    ''' With no name, a workbook opened from disk is saved in place and any given name uses SaveAs.
    ''' For a new workbook an empty name becomes the stored one, so OpenFile("out.xls") on a missing
    ''' file followed by SaveFile() calls SaveAs("out.xls").
    ''' </summary>
    Public Function SaveFile(Optional ByVal FileName As String = "") As Boolean
        If bNewFile Then
            If FileName = "" Then FileName = m_Filename
        End If
        If FileName = "" Then
            Try
                wrk.save()
            Catch e As Exception
                MsgBox("Error: " & e.Message, MsgBoxStyle.Critical, "Save Data")
                m_ErrorMessage = e.Message
                m_ErrorNo = 7
                Return False
            End Try
        Else
            Try
                wrk.saveas(FileName)
            Catch e As Exception
                MsgBox("Error: " & e.Message, MsgBoxStyle.Critical, "Save Data")
                m_ErrorMessage = e.Message
                m_ErrorNo = 7
                Return False
            End Try
        End If
        Return True
    End Function
    ''' <summary>
    ''' SheetNo is Excel's 1-based sheet index. The sheet is also activated because Cell works on
    ''' the active sheet.
    ''' </summary>
    Public Function ActivateSheet(ByVal SheetNo As Integer) As Boolean
        Try
            sht = wrk.Sheets(SheetNo)
            sht.activate()
        Catch e As Exception
            m_ErrorMessage = e.Message
            m_ErrorNo = 3
            Return False
        End Try
        Return True
    End Function
    Public Function ActivateSheet(ByVal SheetName As String) As Boolean
        Try
            sht = wrk.Sheets(SheetName)
            sht.activate()
        Catch e As Exception
            m_ErrorMessage = e.Message
            m_ErrorNo = 4
            Return False
        End Try
        Return True
    End Function
    Public ReadOnly Property ActiveSheet() As Integer
        Get
            ' This comes from Excel's active sheet, not from sht.
            Return xls.ActiveSheet.Index
        End Get
    End Property

    ''' <summary>
    ''' Reading selects the range first, so it moves Excel's selection. An empty cell or a failure
    ''' (error 5) gives "".
    ''' </summary>
    Default Public Property Cell(ByVal CellNo As String) As String
        Get
            Dim v As String = ""
            Try
                m_ErrorMessage = ""
                m_ErrorNo = 0
                xls.Range(CellNo).Select()
                If xls.ActiveCell.Value IsNot Nothing Then v = xls.ActiveCell.Value
            Catch e As Exception
                m_ErrorMessage = e.Message
                m_ErrorNo = 5
            End Try

            Return v
        End Get
        Set(ByVal value As String)

            ' Writes do not clear the error fields first, so an earlier error can still show after
            ' a successful write.
            Try
                xls.Range(CellNo).Select()
                xls.ActiveCell.Value = value
            Catch e As Exception
                m_ErrorMessage = e.Message
                m_ErrorNo = 51
            End Try

        End Set
    End Property
    Default Public Property Cell(ByVal ColNo As Integer, ByVal RowNo As String) As String
        Get
            Dim v As String = ""
            Try
                m_ErrorMessage = ""
                m_ErrorNo = 0
                ' Columns 1 to 26 are the letters A to Z and later ones take two or more letters,
                ' so column 3 with row "7" gives "C7" and column 28 with row "5" gives "AB5".
                Dim cn As String = ColumnLetters(ColNo) & RowNo
                xls.Range(cn).Select()
                If xls.ActiveCell.Value IsNot Nothing Then v = xls.ActiveCell.Value
            Catch e As Exception
                m_ErrorMessage = e.Message
                m_ErrorNo = 5
            End Try

            Return v
        End Get
        Set(ByVal value As String)

            Try
                Dim cn As String = ColumnLetters(ColNo) & RowNo
                xls.Range(cn).Select()
                xls.ActiveCell.Value = value
            Catch e As Exception
                m_ErrorMessage = e.Message
                m_ErrorNo = 51
            End Try

        End Set
    End Property
    ''' <summary>
    ''' ColumnNo is column letters, for example "C", which becomes the range "C:C". Get returns 0 on
    ''' failure.
    ''' </summary>
    Public Property ColumnWidth(ByVal ColumnNo As String) As Integer
        Get
            Try
                m_ErrorMessage = ""
                m_ErrorNo = 0
                Return xls.Columns(ColumnNo & ":" & ColumnNo).ColumnWidth
            Catch e As Exception
                m_ErrorMessage = e.Message
                m_ErrorNo = 6
            End Try
            Return 0
        End Get
        Set(ByVal value As Integer)
            Try
                xls.Columns(ColumnNo & ":" & ColumnNo).ColumnWidth = value
            Catch e As Exception
                m_ErrorMessage = e.Message
                m_ErrorNo = 61
            End Try
        End Set
    End Property

    Public ReadOnly Property ErrorNo() As Integer
        Get
            Return m_ErrorNo
        End Get
    End Property

    Public ReadOnly Property ErrorMessage() As String
        Get
            Return m_ErrorMessage
        End Get
    End Property

    Public Function DeleteRow(ByVal rowNo As Integer) As Boolean
        ' With no session open nothing is deleted and True is still returned. A failure returns
        ' False without setting the error fields.
        If Not xls Is Nothing Then
            ' Delete row using Excel
            Try
                ' A row number such as 5 gives the whole-row range "5:5", and deleting it moves
                ' the rows below up.
                xls.range(rowNo.ToString & ":" & rowNo.ToString).select()
                xls.Selection.Delete()
            Catch e As Exception
                Return False
            End Try
        End If
        Return True
    End Function

    Public Function Show() As Boolean
        ' Excel started through automation stays hidden until this is set.
        xls.visible = True
        Return True
    End Function

    Private Function ColumnLetters(ByVal ColNo As Integer) As String
        Dim s As String = ""
        Do While ColNo > 0
            ' Subtracting 1 before Mod and integer division makes 26 map to "Z". For 28, (27 Mod
            ' 26)=1 gives "B" and ColNo becomes 1, then 0 gives "A", so the result is "AB". Zero
            ' or a negative number gives "".
            s = Chr((ColNo - 1) Mod 26 + 65) & s
            ColNo = (ColNo - 1) \ 26
        Loop
        Return s
    End Function

End Class
