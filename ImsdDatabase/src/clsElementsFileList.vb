Option Strict Off
Option Explicit On
''' <summary>
''' Holds element records in memory. The file layout is an Int32 version, then an Int32 record count
''' only when the version is 7 or more, then records in the field order of ReadRecord.
''' </summary>
Public Class clsElementsFileList
    ''' <summary>
    ''' Load appends to this list without clearing it and Save writes every entry in list order, so
    ''' two Load calls on one instance leave both files' records here and a later Save writes them
    ''' all to one file.
    ''' </summary>
    Private m_Records As New List(Of clsElements)
    ''' <summary>
    ''' ReadRecord builds each record here and Load adds it to the list right after a True result,
    ''' so a record is kept only when every one of its field reads succeeded.
    ''' </summary>
    Private tmpRecord As clsElements
    ''' <summary>
    ''' Load sets this from the first Int32 of the file, and it stays 0 until then; it decides
    ''' whether a record count follows the version.
    ''' </summary>
    Private m_DataVersion As Integer
    ''' <summary>
    ''' Save always writes this value, which is below 7, so a file saved here carries no count and
    ''' reloads through the read-to-end branch.
    ''' </summary>
    Private Const m_CurrentDataVersion = 1
    Public PrimaryKey As String
    Public SeedNo As Integer = 1
    Private FILE_NAME As String
    Private m_MaxRecords As Integer = 0
    ''' <summary>
    ''' Load assigns fs and r on every call; when bDontClose is True they stay open after Load
    ''' returns, and closing them is then up to the caller.
    ''' </summary>
    Public fs As System.IO.FileStream
    Public r As IO.BinaryReader

    ''' <summary>
    ''' Reports the version read by the last Load, not the one Save writes, so after loading a
    ''' version 7 file and saving, this still gives 7.
    ''' </summary>
    ReadOnly Property Version() As Integer
        Get
            Version = m_DataVersion
        End Get
    End Property

    ''' <summary>
    ''' Hands out the list itself rather than a copy, so callers that add or remove entries change
    ''' what the next Save writes.
    ''' </summary>
    ReadOnly Property Records() As List(Of clsElements)
        Get
            Records = m_Records
        End Get
    End Property

    'Load from file and store in internal data structure
    Public Overridable Function Load(ByVal DataFileName As String, Optional ByVal bReadWrite As Boolean = True, Optional ByVal bDontClose As Boolean = False) As Boolean
        Dim filepos As Integer
        Dim FILE_LENGTH As Long
        Dim maxid As Integer
        Dim maxrec As Integer
        ' An empty name or a path with no file returns False before any stream exists, but a file
        ' that exists yet cannot be opened throws from the FileStream constructor.
        If DataFileName = "" Then Return False
        FILE_NAME = DataFileName
        If System.IO.File.Exists(FILE_NAME) = False Then Return False
        ' Read-write mode lets other handles both read and write the file, while the read-only
        ' mode uses the constructor's default sharing, which lets others read but not write.
        If bReadWrite = True Then
            fs = New System.IO.FileStream(FILE_NAME, System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
        Else
            fs = New System.IO.FileStream(FILE_NAME, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        End If
        r = New IO.BinaryReader(fs)

        filepos = 0
        ' The length is captured once, so bytes appended by another handle during the read are not
        ' reached by either loop.
        FILE_LENGTH = fs.Length
        maxid = 0
        maxrec = 0
        ' A file shorter than the header makes the read throw; the streams are closed and the
        ' exception reaches the caller, so a bad header never yields a False result.
        Try
            m_DataVersion = r.ReadInt32()
            ' Only version 7 and later files store a record count after the version.
            If (m_DataVersion >= 7) Then
                maxrec = r.ReadInt32()
            End If
        Catch
            r.Close()
            fs.Close()
            Throw
        End Try
        maxid = 0
        ' The count is compared with the whole list, including any records already held before
        ' this call.
        If m_DataVersion >= 7 And maxrec > 0 Then
            Do While filepos < FILE_LENGTH
                ' A record that fails partway, for example one cut off by the end of the file,
                ' makes ReadRecord return False and is not added.
                If ReadRecord(r) Then
                    m_Records.Add(tmpRecord)
                End If
                ' Loop progress depends on the stream position, so the loop can end only if
                ' ReadRecord advances the stream.
                filepos = fs.Position
                ' The test is equality, not a bound: with a count of 5 and 3 records already held
                ' from an earlier Load, this stops after 2 more; with 5 already held it never
                ' matches, and the loop runs to the file length.
                If m_Records.Count = maxrec Then
                    Exit Do
                End If

            Loop

        Else
            ' Without a count, reading stops once the position reaches the file length taken at
            ' open time.
            Do While filepos < FILE_LENGTH
                If ReadRecord(r) Then
                    m_Records.Add(tmpRecord)
                End If
                filepos = fs.Position
            Loop

        End If
        ' With bDontClose True the reader stays just past the last record read, so the caller can
        ' go on reading from there.
        If bDontClose = False Then
            r.Close()
            fs.Close()
        End If
        m_MaxRecords = maxid
        ' True only means the header was read; it is returned even when no record, or only some
        ' records, could be read.
        Return True
    End Function

    'read fields of one record
    Public Function ReadRecord(ByRef r As IO.BinaryReader) As Boolean
        Try
            ' A new instance on each call keeps the records in the list from sharing one object.
            tmpRecord = New clsElements
            With tmpRecord
                .id = r.ReadInt32()
                .code = r.ReadString()
                .Family = r.ReadInt32()
                .Original = r.ReadInt32()
                .Current = r.ReadInt32()
                .salt_trans = r.ReadInt32()
                .Ename = r.ReadString()
                .nprod = r.ReadInt32()
                ' nprod is Int32 but nrej is Single. Each reader call must keep the width and type
                ' the writer used.
                .nrej = r.ReadSingle()
                .diam = r.ReadSingle()
                .length = r.ReadSingle()
                .area = r.ReadInt32()
                .mil = r.ReadInt32()
                .fpres = r.ReadInt32()
                .pnetn = r.ReadSingle()
                .fsal = r.ReadSingle()
                .prec = r.ReadSingle()
                .factor_1 = r.ReadSingle()
                .B_exponent = r.ReadInt32()
                .leak = r.ReadSingle()
                .U_Upto25 = r.ReadSingle()
                .U_Above25 = r.ReadSingle()
                .tcff_u_25 = r.ReadSingle()
                .tcff_a_25 = r.ReadSingle()
                .bexp = r.ReadSingle()
                .water_type_app = r.ReadString()
                .min_tds = r.ReadSingle()
                .max_tds = r.ReadSingle()
                .permeate_min = r.ReadSingle()
                .permeate_max = r.ReadSingle()
                .Language = r.ReadString()
                .borfacttemp = r.ReadSingle()
                .nf_tds = r.ReadInt32()
                .level_access = r.ReadInt32()
                .spb_min = r.ReadSingle()
                .spb_max = r.ReadSingle()
                .fp_max = r.ReadSingle()
                .temp_max = r.ReadSingle()
                .ph_min = r.ReadSingle()
                .ph_max = r.ReadSingle()
                .atc = r.ReadSingle()
                .ndp_limit = r.ReadSingle()
                .blank_7 = r.ReadSingle()
                .element_access = r.ReadString()
                .pexp = r.ReadSingle()
                .dp_max = r.ReadSingle()
                .dpfactor1 = r.ReadSingle()
                .pcoef = r.ReadSingle()
                .dpfactor3 = r.ReadSingle()
                .correction = r.ReadSingle()
                .factor = r.ReadSingle()
                .ndp_corr = r.ReadSingle()
                .coeff1 = r.ReadSingle()
                .coeff2 = r.ReadSingle()
                .coeff3 = r.ReadSingle()
                .coeff4 = r.ReadSingle()
                .bw_coeff1 = r.ReadSingle()
                .bw_coeff2 = r.ReadSingle()
                .bw_coeff3 = r.ReadSingle()
                .Const1 = r.ReadSingle()
                .Const2 = r.ReadSingle()
                .Const3 = r.ReadSingle()
                .Const4 = r.ReadSingle()
                .Const5 = r.ReadSingle()
                .Const6 = r.ReadSingle()
                .SP_factor = r.ReadSingle()
                .Boron_factor = r.ReadSingle()
                .Silica_factor = r.ReadSingle()
                .NO3_factor = r.ReadSingle()
                .Ca_factor = r.ReadSingle()
                .Mg_factor = r.ReadSingle()
                .SO4_factor = r.ReadSingle()
                .Na_factor = r.ReadSingle()
                .temp_max_level_1_2 = r.ReadSingle()
                .divc_spfactor = r.ReadSingle()
                ' These nine strings hold layout positions like any other field, so dropping one
                ' from either method shifts every field after it.
                .blank_20 = r.ReadString()
                .blank_21 = r.ReadString()
                .blank_22 = r.ReadString()
                .blank_23 = r.ReadString()
                .blank_24 = r.ReadString()
                .blank_25 = r.ReadString()
                .blank_26 = r.ReadString()
                .blank_27 = r.ReadString()
                .blank_28 = r.ReadString()
                .description = r.ReadString()
                .lang_in = r.ReadString()
                .program_level = r.ReadString()
                .common_elem_pass1 = r.ReadInt32()
                .common_elem_pass2 = r.ReadInt32()
                .cus_identifier = r.ReadString()
                .oe_id = r.ReadInt32()
                .c_db_ver = r.ReadString()
            End With
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    'Rewrite all records in file
    Public Overridable Function Save(ByVal DataFileName As String) As Boolean
        Dim fs As IO.FileStream
        Dim w As IO.BinaryWriter
        Dim count As Integer
        Dim maxid As Long
        If DataFileName = "" Then Return False
        FILE_NAME = DataFileName

        ' Only a path containing CustomElement may be created here, and the match is
        ' case-sensitive; any other path must already exist or Save returns False without touching
        ' it.
        If Not DataFileName.Contains("CustomElement") Then
            If System.IO.File.Exists(FILE_NAME) = False Then Return False
        End If
        If System.IO.File.Exists(FILE_NAME) = False Then
            fs = New System.IO.FileStream(FILE_NAME, IO.FileMode.Create, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
        Else
            ' Truncate empties the existing file before any record is written, so a failure
            ' partway leaves only the header and the records written up to that point.
            fs = New System.IO.FileStream(FILE_NAME, System.IO.FileMode.Truncate, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
        End If
        w = New IO.BinaryWriter(fs)
        count = 0
        ' maxid and maxcount are assigned but not used by the write below.
        maxid = fs.Length
        Dim maxcount As Integer = 0
        ' The header is the Int32 constant 1 with no count, and the records follow directly.
        w.Write(m_CurrentDataVersion)
        maxcount = SeedNo
        For Each rec As clsElements In m_Records
            ' At the first failing record the writer and stream are closed and False is returned.
            If Not WriteRecord(w, rec) Then
                w.Close()
                fs.Close()
                Return False
            End If
        Next
        w.Close()
        fs.Close()
        Return True
    End Function

    'Add another record
    Public Sub AddRecord(ByVal src As clsElements)
        m_Records.Add(src)
    End Sub

    'Write single record to file
    Public Function WriteRecord(ByRef w As IO.BinaryWriter, ByRef tmpRec As clsElements) As Boolean
        Try
            With tmpRec
                If PrimaryKey <> "" Then
                End If
                w.Write(.id)
                w.Write(.code)
                w.Write(.Family)
                w.Write(.Original)
                w.Write(.Current)
                w.Write(.salt_trans)
                w.Write(.Ename)
                w.Write(.nprod)
                w.Write(.nrej)
                w.Write(.diam)
                w.Write(.length)
                w.Write(.area)
                w.Write(.mil)
                w.Write(.fpres)
                w.Write(.pnetn)
                w.Write(.fsal)
                w.Write(.prec)
                w.Write(.factor_1)
                w.Write(.B_exponent)
                w.Write(.leak)
                w.Write(.U_Upto25)
                w.Write(.U_Above25)
                w.Write(.tcff_u_25)
                w.Write(.tcff_a_25)
                w.Write(.bexp)
                w.Write(.water_type_app)
                w.Write(.min_tds)
                w.Write(.max_tds)
                w.Write(.permeate_min)
                w.Write(.permeate_max)
                w.Write(.Language)
                w.Write(.borfacttemp)
                w.Write(.nf_tds)
                w.Write(.level_access)
                w.Write(.spb_min)
                w.Write(.spb_max)
                w.Write(.fp_max)
                w.Write(.temp_max)
                w.Write(.ph_min)
                w.Write(.ph_max)
                w.Write(.atc)
                w.Write(.ndp_limit)
                w.Write(.blank_7)
                w.Write(.element_access)
                w.Write(.pexp)
                w.Write(.dp_max)
                w.Write(.dpfactor1)
                w.Write(.pcoef)
                w.Write(.dpfactor3)
                w.Write(.correction)
                w.Write(.factor)
                w.Write(.ndp_corr)
                w.Write(.coeff1)
                w.Write(.coeff2)
                w.Write(.coeff3)
                w.Write(.coeff4)
                w.Write(.bw_coeff1)
                w.Write(.bw_coeff2)
                w.Write(.bw_coeff3)
                w.Write(.Const1)
                w.Write(.Const2)
                w.Write(.Const3)
                w.Write(.Const4)
                w.Write(.Const5)
                w.Write(.Const6)
                w.Write(.SP_factor)
                w.Write(.Boron_factor)
                w.Write(.Silica_factor)
                w.Write(.NO3_factor)
                w.Write(.Ca_factor)
                w.Write(.Mg_factor)
                w.Write(.SO4_factor)
                w.Write(.Na_factor)
                w.Write(.temp_max_level_1_2)
                w.Write(.divc_spfactor)
                w.Write(.blank_20)
                w.Write(.blank_21)
                w.Write(.blank_22)
                w.Write(.blank_23)
                w.Write(.blank_24)
                w.Write(.blank_25)
                w.Write(.blank_26)
                w.Write(.blank_27)
                w.Write(.blank_28)
                w.Write(.description)
                w.Write(.lang_in)
                w.Write(.program_level)
                w.Write(.common_elem_pass1)
                w.Write(.common_elem_pass2)
                w.Write(.cus_identifier)
                w.Write(.oe_id)
                w.Write(.c_db_ver)


            End With
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function


End Class
