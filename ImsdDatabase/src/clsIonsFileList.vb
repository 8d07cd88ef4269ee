Option Strict Off
Option Explicit On
''' <summary>
''' One ion record. The file and FieldValue order is col1 to col14, then col17, col15, col16, which
''' differs from the numeric order of the names.
''' </summary>
<Serializable()> Public Class clsIons
    ''' <summary>
    ''' Unset properties default to 0, except col2, which is Nothing until assigned; WriteRecord
    ''' writes a Nothing col2 as an empty string.
    ''' </summary>
    Public Property col1() As Integer
    Public Property col2() As String
    Public Property col3() As Integer
    Public Property col4() As Single
    Public Property col5() As Single
    Public Property col6() As Single
    Public Property col7() As Single
    Public Property col8() As Single
    Public Property col9() As Single
    Public Property col10() As Single
    Public Property col11() As Single
    Public Property col12() As Single
    Public Property col13() As Single
    Public Property col14() As Single
    Public Property col17() As Single
    Public Property col15() As Single
    Public Property col16() As Integer

    ''' <summary>
    ''' Indexes 15, 16 and 17 return col17, col15 and col16, following file order rather than names.
    ''' Any index outside 1 to 17 returns an empty string, not Nothing.
    ''' </summary>
    Public Function FieldValue(ByVal index As Integer) As Object
        ' Values come back boxed in their own type: index 2 gives the col2 String, index 15 gives
        ' col17 as a Single, and index 17 gives col16 as an Integer.
        Select Case index
            Case 1
                FieldValue = Me.col1
            Case 2
                FieldValue = Me.col2
            Case 3
                FieldValue = Me.col3
            Case 4
                FieldValue = Me.col4
            Case 5
                FieldValue = Me.col5
            Case 6
                FieldValue = Me.col6
            Case 7
                FieldValue = Me.col7
            Case 8
                FieldValue = Me.col8
            Case 9
                FieldValue = Me.col9
            Case 10
                FieldValue = Me.col10
            Case 11
                FieldValue = Me.col11
            Case 12
                FieldValue = Me.col12
            Case 13
                FieldValue = Me.col13
            Case 14
                FieldValue = Me.col14
            Case 15
                FieldValue = Me.col17
            Case 16
                FieldValue = Me.col15
            Case 17
                FieldValue = Me.col16
            Case Else
                FieldValue = ""
        End Select
    End Function

    ''' <summary>
    ''' Copies every field from src in file order, and src must not be Nothing.
    ''' </summary>
    Public Sub CopyData(ByVal src As clsIons)
        ' col2 copies only the string reference, and a string cannot be changed in place, so later
        ' edits to src do not reach this object.
        With src
            col1 = .col1
            col2 = .col2
            col3 = .col3
            col4 = .col4
            col5 = .col5
            col6 = .col6
            col7 = .col7
            col8 = .col8
            col9 = .col9
            col10 = .col10
            col11 = .col11
            col12 = .col12
            col13 = .col13
            col14 = .col14
            col17 = .col17
            col15 = .col15
            col16 = .col16
        End With
    End Sub

End Class
''' <summary>
''' Same layout as the elements file, but the record count is present from version 6 instead of 7.
''' </summary>
Public Class clsIonsFileList
    ''' <summary>
    ''' Load adds to this list without clearing it, and Save writes every entry in list order.
    ''' </summary>
    Private m_Records As New List(Of clsIons)
    Private tmpRecord As clsIons
    Private m_DataVersion As Integer
    Private Const m_CurrentDataVersion = 1
    Public PrimaryKey As String
    Public SeedNo As Integer = 1
    Private FILE_NAME As String
    Private m_MaxRecords As Integer = 0
    ''' <summary>
    ''' When r is not Nothing, Load reuses fs and r as they stand instead of opening DataFileName;
    ''' Load sets r back to Nothing whenever it closes them.
    ''' </summary>
    Public fs As System.IO.FileStream
    Public r As IO.BinaryReader


    ReadOnly Property Records() As List(Of clsIons)
        Get
            Records = m_Records
        End Get
    End Property


    'Load from file and store in internal data structure
    Public Overridable Function Load(ByVal DataFileName As String, Optional ByVal bDontClose As Boolean = False) As Boolean
        Dim filepos As Integer
        Dim FILE_LENGTH As Long
        Dim maxid As Integer
        Dim maxrec As Integer

        ' Worked case: after Load(path, True) stops on a matching count, the stream sits right
        ' after that block, so the next Load reads the following header and block of the same
        ' file; if the first pass read to the file length, the next header read throws and the
        ' streams are closed.
        If r Is Nothing Then
            If DataFileName = "" Then Return False
            FILE_NAME = DataFileName

            If System.IO.File.Exists(FILE_NAME) = False Then Return False
            ' There is no read-only mode here, unlike the elements list: the file is opened for
            ' read and write and shared both ways.
            fs = New System.IO.FileStream(FILE_NAME, System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
            r = New IO.BinaryReader(fs)
        End If

        FILE_LENGTH = fs.Length
        filepos = 0
        maxid = 0
        maxrec = 0

        ' The version is read at the current stream position, so a reused reader must be
        ' positioned at a header.
        Try
            m_DataVersion = r.ReadInt32()
            If (m_DataVersion >= 6) Then
                maxrec = r.ReadInt32()
            End If
        Catch
            r.Close()
            fs.Close()
            r = Nothing
            Throw
        End Try

        maxid = 0
        ' A count of 0 with version 6 or later falls through to the read-to-end branch.
        If m_DataVersion >= 6 And maxrec > 0 Then
            Do While filepos < FILE_LENGTH
                If ReadRecord(r) Then
                    m_Records.Add(tmpRecord)
                End If
                filepos = fs.Position
                ' The test is equality against the whole list: with a count of 4 and 4 records
                ' already held, the second block never matches and is read to the file length.
                If m_Records.Count = maxrec Then
                    Exit Do
                End If

            Loop

        Else
            Do While filepos < FILE_LENGTH
                If ReadRecord(r) Then
                    m_Records.Add(tmpRecord)
                End If
                filepos = fs.Position
            Loop

        End If
        If bDontClose = False Then
            r.Close()
            fs.Close()
            ' Resetting r makes the next Load open a file again; fs keeps its closed stream until
            ' then.
            r = Nothing
        End If
        m_MaxRecords = maxid
        Return True
    End Function

    'read fields of one record
    Public Function ReadRecord(ByRef r As IO.BinaryReader) As Boolean

        ' Each record is Int32, length-prefixed string, Int32, thirteen Singles and Int32, so with
        ' a two-character ASCII col2 it takes 4 + 3 + 4 + 52 + 4 = 67 bytes; on failure the partly
        ' filled tmpRecord is not added by Load.
        Try
            tmpRecord = New clsIons
            With tmpRecord
                .col1 = r.ReadInt32()
                .col2 = r.ReadString()
                .col3 = r.ReadInt32()
                .col4 = r.ReadSingle()
                .col5 = r.ReadSingle()
                .col6 = r.ReadSingle()
                .col7 = r.ReadSingle()
                .col8 = r.ReadSingle()
                .col9 = r.ReadSingle()
                .col10 = r.ReadSingle()
                .col11 = r.ReadSingle()
                .col12 = r.ReadSingle()
                .col13 = r.ReadSingle()
                .col14 = r.ReadSingle()
                .col17 = r.ReadSingle()
                .col15 = r.ReadSingle()
                .col16 = r.ReadInt32()


            End With
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    'Rewrite all records in file
    Public Overridable Function Save(ByVal DataFileName As String) As Boolean
        ' Unlike the elements list, Save here never creates a file: a path with no file returns
        ' False.
        Dim fs As IO.FileStream
        Dim w As IO.BinaryWriter
        Dim count As Integer
        Dim maxid As Long
        If DataFileName = "" Then Return False
        FILE_NAME = DataFileName
        If System.IO.File.Exists(FILE_NAME) = False Then Return False
        ' Truncate clears the file before writing, so the old content is lost even if a later
        ' write fails.
        fs = New System.IO.FileStream(FILE_NAME, System.IO.FileMode.Truncate, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
        w = New IO.BinaryWriter(fs)

        count = 0
        maxid = fs.Length

        Dim maxcount As Integer = 0
        ' This writes version 1, which is below 6, so no count follows and Load reads saved files
        ' to the end.
        w.Write(m_CurrentDataVersion)
        maxcount = SeedNo
        For Each rec As clsIons In m_Records
            ' The result of WriteRecord is not checked, so Save returns True after the loop even
            ' when a record's write stopped partway.
            WriteRecord(w, rec)
        Next
        w.Close()
        fs.Close()
        Return True
    End Function

    'Add another record
    Public Sub AddRecord(ByVal src As clsIons)
        ' The reference is stored as given, with no copy or duplicate check.
        m_Records.Add(src)
    End Sub

    'Write single record to file
    Public Function WriteRecord(ByRef w As IO.BinaryWriter, ByRef tmpRec As clsIons) As Boolean
        ' Field order and types must match ReadRecord exactly, including col17 before col15 and
        ' col16, since any shift misreads every field after it.
        Try
            With tmpRec
                If PrimaryKey <> "" Then
                End If
                w.Write(.col1)
                ' BinaryWriter.Write throws for a Nothing string, so a Nothing col2 is written as
                ' an empty string and reads back as empty rather than Nothing.
                w.Write(If(.col2, ""))
                w.Write(.col3)
                w.Write(.col4)
                w.Write(.col5)
                w.Write(.col6)
                w.Write(.col7)
                w.Write(.col8)
                w.Write(.col9)
                w.Write(.col10)
                w.Write(.col11)
                w.Write(.col12)
                w.Write(.col13)
                w.Write(.col14)
                w.Write(.col17)
                w.Write(.col15)
                w.Write(.col16)


            End With
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function


End Class
