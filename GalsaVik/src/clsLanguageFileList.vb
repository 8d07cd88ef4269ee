' Reads and writes a binary table of translated strings. The file starts with two Int32 values,
' the data version and then the highest ID, followed by records of one Int32 ID and seven strings
' each. Load and ReadRecord put full clsLanguage records into Records. LoadLanguageList and
' ReadRecordInArray instead keep one chosen string per record in arr_LangSingle, indexed by ID.
' Both readers pass each parsed record back through the shared tmpRecord field, so a read call
' must finish before its caller adds tmpRecord to the list. Save writes the header and every
' record in Records back in the same layout through WriteRecord.
Imports System.IO

Public Class clsLanguageFileList

    Public PrimaryKey As String ' a key to sort and combine records with serve
    Public SeedNo As Integer = 1

    Private FILE_NAME As String
    Private Const m_CurrentDataVersion As Integer = 1
    Private m_DataVersion As Integer
    ''' <summary>
    ''' Loaded records are appended here and no shown method clears it, so loading twice into one
    ''' instance doubles the entries.
    ''' </summary>
    Private m_Records As New List(Of clsLanguage)

    Private m_MaxRecords As Integer = 0
    ''' <summary>
    ''' Holds one string per record ID, so usable IDs run 0 to 1550; a slot whose record failed to
    ''' read keeps its old value.
    ''' </summary>
    Public arr_LangSingle(1550) As String
    ''' <summary>
    ''' Set by each ReadRecord or ReadRecordInArray call and read by the caller straight after; it
    ''' holds only the most recently parsed record.
    ''' </summary>
    Private tmpRecord As clsLanguage


    Public ReadOnly Property Records() As List(Of clsLanguage)
        Get
            Return m_Records
        End Get
    End Property


    Public Function LoadLanguageList(ByVal DataFileName As String, ByVal LangNumber As Integer, Optional ByVal bReadWrite As Boolean = True, Optional ByVal bDontClose As Boolean = False) As Boolean

        If DataFileName = "" Then Return False
        FILE_NAME = DataFileName

        If Not System.IO.File.Exists(FILE_NAME) Then Return False

        Dim fs As FileStream
        ' The read-only branch uses the constructor's default sharing, which admits other readers
        ' but not writers.
        If bReadWrite Then
            fs = New FileStream(FILE_NAME, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Else
            fs = New FileStream(FILE_NAME, FileMode.Open, FileAccess.Read)
        End If
        Dim r As New BinaryReader(fs)

        Dim spot As Integer = 0
        Dim FileLength As Long = fs.Length
        Dim cnt As Integer = 0 ' is the record count just so we can keep count
        Try
            'read the version number first
            m_DataVersion = r.ReadInt32
            Dim highID As Integer = 0 ' reset this to always start again at 0
            ' The highest-ID value in the header is read only to move the reader past it.
            highID = r.ReadInt32 ' the highest primary key
            cnt = 0
            ' The header has no record count, so reading continues until the stream position
            ' reaches the file length; a record whose read fails is not added.
            While spot < FileLength
                If Me.ReadRecordInArray(r, LangNumber) Then
                    Me.m_Records.Add(tmpRecord)
                End If
                spot = fs.Position
            End While
        Finally
            r.Close()
            fs.Close()
        End Try
        m_MaxRecords = cnt


        Return True
    End Function

    ''' <summary>
    ''' Skips the strings before and after the selected one so the reader ends at the next record's
    ''' ID. With selectedlanguagenumber 3, strings 1 and 2 are discarded, string 3 goes to
    ''' arr_LangSingle(ID) and strings 4 to 7 are discarded.
    ''' </summary>
    Public Function ReadRecordInArray(ByRef r As BinaryReader, ByVal selectedlanguagenumber As Integer) As Boolean
        Try
            tmpRecord = New GalsaVik.clsLanguage
            With tmpRecord
                Dim c As Integer
                Dim d As String
                .LanguageID = r.ReadInt32
                ' A number outside 1 to 7 still consumes all seven strings but stores none. With
                ' 0, this loop and the Select do nothing and the last loop reads 1 to 7. With 8,
                ' this loop reads all seven.
                For c = 1 To selectedlanguagenumber - 1

                    d = r.ReadString

                Next

                ' Every case does the same read. Only the ID is set on tmpRecord, while the chosen
                ' string goes to the array. An ID outside 0 to 1550 throws here, and the Catch
                ' turns that into a False result.
                Select Case selectedlanguagenumber
                    Case 1
                        arr_LangSingle(.LanguageID) = r.ReadString
                    Case 2
                        arr_LangSingle(.LanguageID) = r.ReadString
                    Case 3
                        arr_LangSingle(.LanguageID) = r.ReadString
                    Case 4
                        arr_LangSingle(.LanguageID) = r.ReadString
                    Case 5
                        arr_LangSingle(.LanguageID) = r.ReadString
                    Case 6
                        arr_LangSingle(.LanguageID) = r.ReadString
                    Case 7
                        arr_LangSingle(.LanguageID) = r.ReadString

                End Select
                For v As Integer = selectedlanguagenumber + 1 To 7
                    Dim l As String = ""
                    l = r.ReadString
                Next


            End With
        Catch ex As Exception
            Return False
        End Try
        Return True


    End Function
    ''' <summary>
    ''' Returns False only for an empty name or a missing file; once the file has been read it
    ''' returns True even if some records failed.
    ''' </summary>
    Public Overridable Function Load(ByVal DataFileName As String, Optional ByVal bReadWrite As Boolean = True, Optional ByVal bDontClose As Boolean = False) As Boolean

        If DataFileName = "" Then Return False
        FILE_NAME = DataFileName

        If Not System.IO.File.Exists(FILE_NAME) Then Return False

        Dim fs As FileStream
        If bReadWrite Then
            fs = New FileStream(FILE_NAME, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite)
        Else
            fs = New FileStream(FILE_NAME, FileMode.Open, FileAccess.Read)
        End If
        Dim r As New BinaryReader(fs)

        Dim spot As Integer = 0
        Dim FileLength As Long = fs.Length
        Dim cnt As Integer = 0 ' is the record count just so we can keep count
        Try
            'read the version number first
            m_DataVersion = r.ReadInt32
            Dim highID As Integer = 0 ' reset this to always start again at 0
            highID = r.ReadInt32 ' the highest primary key
            cnt = 0
            While spot < FileLength
                If Me.ReadRecord(r) Then
                    Me.m_Records.Add(tmpRecord)
                End If
                spot = fs.Position
            End While
        Finally
            r.Close()
            fs.Close()
        End Try
        m_MaxRecords = cnt


        Return True
    End Function

    ''' <summary>
    ''' Reads the strings in the fixed file order English, Spanish, Portuguese, Arabic, French,
    ''' Japanese, Chinese, which WriteRecord must match. Any read error, such as reaching the end of
    ''' the stream, gives False.
    ''' </summary>
    Public Function ReadRecord(ByRef r As BinaryReader) As Boolean
        Try
            tmpRecord = New GalsaVik.clsLanguage
            With tmpRecord
                .LanguageID = r.ReadInt32
                .EnglishLanguage = r.ReadString
                .SpanishLanguage = r.ReadString
                .PotugeseLanguage = r.ReadString
                .ArabicLanguage = r.ReadString
                .FrenchLanguage = r.ReadString
                .JapneseLanguage = r.ReadString
                .ChineseLanguage = r.ReadString


            End With
        Catch ex As Exception
            Return False
        End Try
        Return True


    End Function

    ''' <summary>
    ''' The file must already exist, since FileMode.Truncate empties an existing file and fails on a
    ''' missing one. The content is then rewritten from scratch.
    ''' </summary>
    Public Overridable Function Save(ByVal DataFileName As String) As Boolean

        If DataFileName = "" Then Return False
        FILE_NAME = DataFileName

        If Not System.IO.File.Exists(FILE_NAME) Then Return False

        Dim fs As New FileStream(FILE_NAME, FileMode.Truncate, FileAccess.ReadWrite, FileShare.ReadWrite)
        Dim w As New BinaryWriter(fs)

        Dim spot As Integer = 0
        Dim FileLength As Long = fs.Length
        Dim cnt As Integer = 0 ' is the record count just so we can keep count

        ' The header always carries the version constant, not the version that Load read.
        w.Write(m_CurrentDataVersion)
        ' Example: IDs 3, 17 and 9 give 17; an empty list writes 0 because the maximum starts at
        ' 0.
        Dim highID As Integer = 0
        For Each rec As clsLanguage In m_Records
            If rec.LanguageID > highID Then highID = rec.LanguageID
        Next
        w.Write(highID) ' the highest primary key
        cnt = SeedNo

        For Each rec As clsLanguage In m_Records
            WriteRecord(w, rec)
        Next


        w.Close()
        fs.Close()

        Return True

    End Function

    Public Sub AddRecord(ByVal src As clsLanguage)
        Me.m_Records.Add(src)
    End Sub

    ''' <summary>
    ''' Nothing strings are written as empty strings because BinaryWriter.Write(String) rejects a
    ''' null value. A failure partway through returns False with the record partly written.
    ''' </summary>
    Public Function WriteRecord(ByRef w As BinaryWriter, ByRef tmpRec As clsLanguage) As Boolean

        Try
            With tmpRec

                w.Write(.LanguageID)
                w.Write(If(.EnglishLanguage, ""))
                w.Write(If(.SpanishLanguage, ""))
                w.Write(If(.PotugeseLanguage, ""))
                w.Write(If(.ArabicLanguage, ""))
                w.Write(If(.FrenchLanguage, ""))
                w.Write(If(.JapneseLanguage, ""))
                w.Write(If(.ChineseLanguage, ""))


            End With
        Catch ex As Exception
            Return False
        End Try
        Return True


    End Function
End Class
