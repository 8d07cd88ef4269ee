''' <summary>
''' Drives a hidden Excel instance through late-bound automation, opening or creating one workbook
''' and reading or changing cells, columns and rows on its active sheet. OpenFile must succeed
''' before any other member is used, since the others go through the shared xls and wrk fields.
''' ActivateSheet then sets sht and makes that sheet the one Cell, ColumnWidth and DeleteRow act on.
''' Most members catch failures and record them in ErrorNo and ErrorMessage, with a separate number
''' per member, while DeleteColumn, Show, ActiveSheet and the SaveAs path let exceptions reach the
''' caller.
''' </summary>
Public Class clsXLSReader
    Protected Friend xls As Object
    Protected Friend wrk As Object
    Protected Friend sht As Object
    Private m_ErrorMessage As String
    Private m_ErrorNo As Integer
    Private m_Filename As String
    Private bNewFile As Boolean

    ''' <summary>
    ''' Clears the error state, then starts a new spreadsheet instance. Error 1 means the instance
    ''' could not start, and error 2 means the file failed to open with bCreate off, or failed to
    ''' open although it is there.
    ''' </summary>
    Function OpenFile(ByVal FileName As String, Optional ByVal Password As String = "", Optional ByVal WriteResPassword As String = "", Optional ByVal bCreate As Boolean = True) As Boolean
        ' Reopening first closes the previous workbook and quits its Excel instance, so one object
        ' holds at most one running application.
        If xls IsNot Nothing Then CloseFile()
        m_ErrorMessage = ""
        m_ErrorNo = 0
        Try
            xls = CreateObject("Excel.Application")
        Catch ex As Exception
            m_ErrorMessage = ex.Message
            m_ErrorNo = 1
            Return (False)
        End Try

        Try
            ' Workbooks.Open takes Password and WriteResPassword as its fifth and sixth arguments,
            ' which is why the middle positions are left empty.
            If Password = "" And WriteResPassword = "" Then
                wrk = xls.workbooks.open(FileName)
            Else
                wrk = xls.workbooks.open(FileName, , , , Password, WriteResPassword)
            End If
            bNewFile = False
        Catch ex As Exception
            ' When the file is not there and bCreate is set, a blank workbook takes its place.
            ' FileName is still kept so SaveFile can write the new workbook under that name.
            If bCreate And Not System.IO.File.Exists(FileName) Then
                wrk = xls.Workbooks.add
                bNewFile = True
            Else
                m_ErrorMessage = ex.Message
                m_ErrorNo = 2
                ' A failing Quit is ignored so that the open error stays in ErrorMessage.
                Try
                    xls.Quit()
                Catch e As Exception
                End Try
                xls = Nothing
                Return (False)
            End If
        End Try

        m_Filename = FileName
        Return (True)
    End Function

    ''' <summary>
    ''' Even when closing the workbook fails, Excel is still quit and both references are cleared.
    ''' The message is recorded, but ErrorNo is left unchanged.
    ''' </summary>
    Function CloseFile() As Boolean
        Dim bOk As Boolean = True
        Try
            wrk.close()
        Catch ex As Exception
            m_ErrorMessage = ex.Message
            bOk = False
        End Try

        Try
            xls.Quit()
        Catch ex As Exception
        End Try

        wrk = Nothing
        xls = Nothing
        Return bOk
    End Function

    Function SaveFile(Optional ByVal FileName As String = "") As Boolean
        ' A created workbook has no file behind it, so an empty name falls back to the OpenFile
        ' name and SaveAs is used. For example, a new "out.xls" with SaveFile() becomes
        ' saveas("out.xls"). An opened file with no name given is saved in place.
        If bNewFile Then
            If FileName = "" Then
                FileName = m_Filename
            End If
        End If
        If FileName = "" Then
            Try
                wrk.save()
                Return (True)
            Catch ex As Exception
                Return (False)
            End Try
        Else
            wrk.saveas(FileName)
            Return (True)
        End If
    End Function

    Function ActivateSheet(ByVal SheetNo As Integer) As Boolean
        Try
            ' Excel's Sheets collection is 1-based, so 1 is the first sheet.
            sht = wrk.Sheets(SheetNo)
            sht.activate()
        Catch ex As Exception
            m_ErrorMessage = ex.Message
            m_ErrorNo = 3
            Return (False)
        End Try

        Return (True)
    End Function

    Function ActivateSheet(ByVal SheetName As String) As Boolean
        Try
            sht = wrk.Sheets(SheetName)
            sht.activate()
        Catch ex As Exception
            m_ErrorMessage = ex.Message
            m_ErrorNo = 4
            Return (False)
        End Try

        Return (True)
    End Function

    ReadOnly Property ActiveSheet() As Integer
        Get
            ' Gives the 1-based index of the sheet that Excel currently shows as active.
            Return xls.ActiveSheet.Index
        End Get
    End Property

    Default Property Cell(ByVal CellNo As String) As String
        Get
            Dim CellValue As String
            CellValue = ""
            Try
                m_ErrorMessage = ""
                m_ErrorNo = 0
                ' The value is read through ActiveCell, so the range is selected first. For a
                ' range such as "A1:B2", only A1 is read.
                xls.Range(CellNo).Select()
                ' An empty cell yields Nothing, which is returned as "". Numbers and dates are
                ' turned into strings by late binding.
                If xls.ActiveCell.Value Is Nothing Then
                Else
                    CellValue = xls.ActiveCell.Value
                End If
            Catch ex As Exception
                m_ErrorMessage = ex.Message
                m_ErrorNo = 5
            End Try
            Return CellValue
        End Get
        Set(ByVal value As String)
            Try
                xls.Range(CellNo).Select()
                xls.ActiveCell.Value = value
            Catch ex As Exception
                m_ErrorMessage = ex.Message
                m_ErrorNo = 51
            End Try
        End Set
    End Property

    Function DeleteColumn(ByVal cellno1 As String, ByVal cellno2 As String)
        ' Deletes the whole block between the two references, for example "B1" and "C10" removes
        ' B1:C10.
        xls.Cells.Range(cellno1 + ":" + cellno2).Delete()
        Return (True)
    End Function

    Property ColumnWidth(ByVal ColumnNo As String) As Integer
        Get
            Try
                m_ErrorMessage = ""
                m_ErrorNo = 0
                ' ColumnNo is a column reference such as "C", which becomes the range "C:C".
                Return xls.Columns(ColumnNo + ":" + ColumnNo).ColumnWidth
            Catch ex As Exception
                m_ErrorMessage = ex.Message
                m_ErrorNo = 6
                Return 0
            End Try
        End Get
        Set(ByVal value As Integer)
            Try
                xls.Columns(ColumnNo + ":" + ColumnNo).ColumnWidth = value
            Catch ex As Exception
                m_ErrorMessage = ex.Message
                m_ErrorNo = 61
            End Try
        End Set
    End Property

    ReadOnly Property ErrorNo() As Integer
        Get
            Return (m_ErrorNo)
        End Get
    End Property

    ReadOnly Property ErrorMessage() As String
        Get
            Return (m_ErrorMessage)
        End Get
    End Property

    Function DeleteRow(ByVal rowNo As Integer) As Boolean
        ' Without an open instance, there is nothing to delete, and the call counts as success.
        If (xls Is Nothing) Then Return True
        Try
            ' Row 5 becomes "5:5", and the whole row is deleted, so the rows below move up.
            xls.range(rowNo.ToString + ":" + rowNo.ToString).select()
            xls.Selection.Delete()
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    Function Show() As Boolean
        ' An instance started by CreateObject is invisible until this is set.
        xls.visible = True
        Return True
    End Function

End Class
