' Keeps named string settings in a keyed Collection and stores them in a binary file made only of
' name/value string pairs, with no header or count. Load replaces the collection with the pairs in
' the file. AddRecord, Item and GetValue read or change entries by name, and Save writes every
' entry back in collection order. The SysDataRecord field is the working record shared by all four
' steps: ReadRecord fills it before Load stores it, and Save's loop assigns each entry to it
' before WriteRecord writes it.
Imports System.IO

Public Class clsSysDataFile

    Private SysDataRecord As New clsSysDataRecord("", "")
    Private colRecords As New Collection
    Private FILE_NAME As String

    Public Overridable Function Load(ByVal DataFileName As String) As Boolean

        If DataFileName = "" Then Return False
        FILE_NAME = DataFileName

        If Not System.IO.File.Exists(FILE_NAME) Then Return False

        ' A fresh collection means that a Load which gets this far drops earlier entries rather
        ' than merging with them.
        colRecords = New Collection

        Dim fs As New FileStream(FILE_NAME, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim r As New BinaryReader(fs)

        Try
            Dim spot As Integer = 0
            Dim FileLength As Long = fs.Length
            Dim cnt As Integer = 0 ' is the record count just so we can keep count

            cnt = 0
            While spot < FileLength
                If ReadRecord(r) Then
                    ' Names are the collection keys, so a name that appears twice in the file
                    ' makes Add throw. The Finally closes the file and the exception leaves Load.
                    colRecords.Add(SysDataRecord, SysDataRecord.fldName)
                End If
                spot = fs.Position
            End While
        Finally
            r.Close()
            fs.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Always returns True; a file that ends partway through a pair makes ReadString throw to the
    ''' caller instead.
    ''' </summary>
    Public Overridable Function ReadRecord(ByRef r As BinaryReader) As Boolean

        SysDataRecord = New clsSysDataRecord("", "")
        With SysDataRecord

            .fldName = r.ReadString
            .fldValue = r.ReadString

        End With
        Return True

    End Function

    Public Overridable Function WriteRecord(ByRef w As BinaryWriter) As Boolean

        With SysDataRecord

            w.Write(.fldName)
            w.Write(.fldValue)

        End With

        Return True
    End Function

    Public Overridable Function Count() As Integer

        Return colRecords.Count

    End Function

    Public Function Item(ByVal Index As Integer) As clsSysDataRecord

        ' Collection positions start at 1, so usable indexes run 1 to Count; anything above Count
        ' gives Nothing.
        If Index > colRecords.Count Then Return Nothing

        Return CType(colRecords.Item(Index), clsSysDataRecord)

    End Function

    Public Function Item(ByVal Key As String) As clsSysDataRecord

        ' A missing key makes Collection.Item throw, which is returned as Nothing.
        Try
            Return CType(colRecords.Item(Key), clsSysDataRecord)
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    Public Function AddRecord(ByVal NewRecord As clsSysDataRecord) As Boolean

        Try
            ' An existing name keeps its stored record object and takes only the new value;
            ' NewRecord itself is stored only when the name is new.
            If colRecords.Contains(NewRecord.fldName) Then
                colRecords.Item(NewRecord.fldName).fldValue = NewRecord.fldValue

            Else

                colRecords.Add(NewRecord, NewRecord.fldName)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    Public Function AddRecord(ByVal FieldName As String, ByVal FieldValue As String, Optional ByVal bOverWrite As Boolean = True) As Boolean

        Try
            If colRecords.Contains(FieldName) Then
                ' With bOverWrite False an existing value is kept and the call still returns True.
                If bOverWrite Then
                    colRecords.Item(FieldName).fldValue = FieldValue
                End If
            Else

                colRecords.Add(New clsSysDataRecord(FieldName, FieldValue), FieldName)
            End If
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    Public Overridable Function Save(Optional ByVal datafile As String = "") As Boolean
        Try
            ' Without a file name, Save reuses the path from the last Load or Save; with one, it
            ' writes under the Data folder beside the executable. FileMode.Create replaces any
            ' existing file.
            If datafile <> "" Then
                FILE_NAME = Application.StartupPath & "\Data\" & datafile
            End If
            Dim fs As New FileStream(FILE_NAME, FileMode.Create, FileAccess.ReadWrite, FileShare.ReadWrite)
            Dim w As New BinaryWriter(fs)

            Try
                For Each SysDataRecord In colRecords
                    WriteRecord(w)
                Next
            Finally
                w.Close()
                fs.Close()
            End Try

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

    ''' <summary>
    ''' A missing field and an empty value both count as empty, and then a non-empty DefaultValue is
    ''' returned instead. Example: a stored "" with DefaultValue "5" returns "5", while a stored "2"
    ''' returns "2".
    ''' </summary>
    Public Function GetValue(ByVal FieldName As String, Optional ByVal DefaultValue As String = "") As String

        Dim val As String = ""
        Try
            val = Me.colRecords.Item(FieldName).fldValue
        Catch ex As Exception
            val = ""
        End Try

        If val = "" Then
            If DefaultValue <> "" Then Return DefaultValue
        End If
        Return val

    End Function

End Class


''' <summary>
''' A name/value pair whose name also serves as its key in the collection of clsSysDataFile.
''' </summary>
Public Class clsSysDataRecord

    Public fldName As String
    Public fldValue As String

    Public Sub New(Optional ByVal FieldName As String = "", Optional ByVal FieldValue As String = "")
        fldName = FieldName
        fldValue = FieldValue

    End Sub

End Class
