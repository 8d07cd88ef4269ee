' Reads and writes a list of clsLimits records in a binary file. The file starts with two Int32
' values, a data version and a seed number, followed by records laid out as id, name, water type,
' level, unit and value, so ReadRecord and WriteRecord must keep that field order in step. Load
' appends what it reads to Records, and Save writes Records back over an existing file.
Imports System.IO
Public Class clsLimitsFileList
    Private m_Records As New List(Of clsLimits)
    ''' <summary>
    ''' ReadRecord leaves each newly read record here and Load adds it right after, so the two steps
    ''' must stay paired.
    ''' </summary>
    Private tmpRecord As clsLimits
    Private m_DataVersion As Integer
    Private Const m_CurrentDataVersion As Integer = 1

    Public PrimaryKey As String
    Public SeedNo As Integer = 1
    Private FILE_NAME As String

    Private m_MaxRecords As Integer = 0

    Public ReadOnly Property Records As List(Of clsLimits)
        Get
            Return m_Records
        End Get
    End Property

    ''' <summary>
    ''' Returns False for an empty name or a missing file; records are appended without clearing
    ''' Records, so loading twice gives duplicates. A read-only open still lets other processes read
    ''' the file.
    ''' </summary>
    Public Overridable Function Load(ByVal DataFileName As String, Optional ByVal bReadWrite As Boolean = True, Optional ByVal bDontClose As Boolean = False) As Boolean

        Dim fs As FileStream
        Dim br As BinaryReader

        Dim CurrentSize As Integer
        Dim FileSize As Long
        Dim nRecords As Integer
        Dim v As Integer

        If DataFileName = "" Then Return False
        FILE_NAME = DataFileName

        If Not File.Exists(FILE_NAME) Then
            Return False
        End If

        If bReadWrite Then
            fs = New FileStream(FILE_NAME, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Else
            fs = New FileStream(FILE_NAME, FileMode.Open, FileAccess.Read)
        End If


        br = New BinaryReader(fs)

        CurrentSize = 0
        FileSize = fs.Length
        nRecords = 0

        ' The Finally closes both streams even when the header read fails on a file shorter than
        ' eight bytes; that exception still reaches the caller.
        Try
        m_DataVersion = br.ReadInt32

        v = 0
        v = br.ReadInt32

        nRecords = 0

        ' Loops by stream position rather than by a stored count, so the record count is whatever
        ' fits in the file.
        While CurrentSize < FileSize
            If ReadRecord(br) Then m_Records.Add(tmpRecord)
            CurrentSize = fs.Position
        End While

        Finally
        br.Close()
        fs.Close()
        End Try

        m_MaxRecords = nRecords
        Return True
    End Function

    ''' <summary>
    ''' Strings are length-prefixed as BinaryReader writes them. Any read error is swallowed and
    ''' False is returned, so a record cut off at end of file is not added.
    ''' </summary>
    Public Function ReadRecord(ByRef r As BinaryReader) As Boolean
        Try
            tmpRecord = New clsLimits
            With tmpRecord
                .id = r.ReadInt32
                .fldName = r.ReadString
                .WaterType = r.ReadInt32
                .Level = r.ReadInt32
                .fldUnit = r.ReadString
                .fldValue = r.ReadSingle
            End With

        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function

    ''' <summary>
    ''' Returns False unless the file already exists; Truncate empties it, so the header and all
    ''' records fully replace the old contents, with SeedNo stored as the second header value.
    ''' </summary>
    Public Overridable Function Save(ByVal DataFileName As String) As Boolean

        Dim fs As FileStream
        Dim bw As BinaryWriter

        Dim CurrentSize As Integer
        Dim FileSize As Long
        Dim nRecords As Integer

        If DataFileName = "" Then Return False
        FILE_NAME = DataFileName

        If Not File.Exists(FILE_NAME) Then
            Return False
        End If

        fs = New FileStream(FILE_NAME, FileMode.Truncate, FileAccess.ReadWrite, FileShare.ReadWrite)
        bw = New BinaryWriter(fs)

        CurrentSize = 0
        FileSize = fs.Length
        nRecords = 0

        bw.Write(m_CurrentDataVersion)

        nRecords = SeedNo
        bw.Write(nRecords)

        For Each item As clsLimits In m_Records
            WriteRecord(bw, item)
        Next

        bw.Close()
        fs.Close()

        Return True
    End Function
    Public Sub AddRecord(ByVal src As clsLimits)
        m_Records.Add(src)
    End Sub

    Public Function WriteRecord(ByRef w As BinaryWriter, ByRef tmpRec As clsLimits) As Boolean
        Try

            With tmpRec

                w.Write(.id)
                ' A Nothing string is written as empty because BinaryWriter cannot write a null
                ' string, so it reads back as an empty string.
                w.Write(If(.fldName, ""))
                w.Write(.WaterType)
                w.Write(.Level)
                w.Write(If(.fldUnit, ""))
                w.Write(.fldValue)

            End With
        Catch ex As Exception

        End Try
        Return True

    End Function


End Class
