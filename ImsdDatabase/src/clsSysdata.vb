' Keeps name/value string settings in a DataTable called Sysdata that is stored as an XML file
' with its schema. Load fills the table from a file, or writes a fresh two-column file when the
' file is missing or unreadable, then remembers the path and keys the table on fldName. SetData
' adds or overwrites a row and rewrites the whole file through Save, and GetData looks a name up
' with a fallback. Load must run before SetData or GetData, because their Find calls need the key
' it sets.
Option Strict Off
Option Explicit On
Imports System.IO

Public Class clsSysdata
    Private dt As DataTable
    Dim m_Filename As String
    Public fs As System.IO.FileStream
    Public r As IO.BinaryReader

    Public Sub New(Optional ByVal filename As String = "", Optional ByVal bEncrytFlag As Boolean = False)

        dt = New DataTable("Sysdata")
        If filename <> "" Then Load(filename)
    End Sub

    ''' <summary>
    ''' Returns False for an empty name or a missing file; otherwise it opens the file read-write
    ''' shared, or read-only, and keeps fs and r open only when bDontClose is True.
    ''' </summary>
    Public Overridable Function Loadsysdata(ByVal DataFileName As String, Optional ByVal bReadWrite As Boolean = True, Optional ByVal bDontClose As Boolean = False) As Boolean
        Dim filepos As Integer
        Dim FILE_LENGTH As Long
        Dim maxid As Integer
        Dim maxrec As Integer
        If DataFileName = "" Then Return False
        If System.IO.File.Exists(DataFileName) = False Then Return False
        If bReadWrite = True Then
            fs = New System.IO.FileStream(DataFileName, System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
        Else
            fs = New System.IO.FileStream(DataFileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
        End If
        r = New IO.BinaryReader(fs)

        filepos = 0
        FILE_LENGTH = fs.Length
        maxid = 0
        maxrec = 0
        maxid = 0

        If bDontClose = False Then
            r.Close()
            fs.Close()
        End If

        Return True
    End Function

    Public Sub SaveSysData(ByVal filename As String)
        Dim fs As System.IO.FileStream
        Dim w As IO.BinaryWriter
        ' FileMode.Create truncates an existing file, so this call leaves the file empty.
        fs = New System.IO.FileStream(filename, IO.FileMode.Create, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite)
        w = New IO.BinaryWriter(fs)
        w.Close()
        fs.Close()
    End Sub

    Public Sub Load(ByVal filename As String)
        If Not File.Exists(filename) Then
            dt = New DataTable("Sysdata")
            dt.Columns.Add("fldName", Type.GetType("System.String"))
            dt.Columns.Add("fldValue", Type.GetType("System.String"))
            dt.WriteXml(filename, System.Data.XmlWriteMode.WriteSchema)
        Else
            Try
                dt.ReadXml(filename)
            Catch ex As Exception
                ' Any read failure discards what was read and overwrites the file with an empty
                ' table of the same two columns.
                dt = New DataTable("Sysdata")
                dt.Columns.Add("fldName", Type.GetType("System.String"))
                dt.Columns.Add("fldValue", Type.GetType("System.String"))
                dt.WriteXml(filename, System.Data.XmlWriteMode.WriteSchema)
            End Try


        End If
        m_Filename = filename
        dt.PrimaryKey = New DataColumn() {dt.Columns("fldName")}
    End Sub

    ''' <summary>
    ''' Without a declared return type this returns Object holding True or False, and errors go to a
    ''' message box instead of the caller.
    ''' </summary>
    Public Function Save(Optional ByVal filename As String = "")
        If filename <> "" Then m_Filename = filename
        Try
            dt.WriteXml(m_Filename, System.Data.XmlWriteMode.WriteSchema)
            Return True
        Catch e As Exception
            MsgBox("Error: " & e.Message)
        End Try
        Return False
    End Function

    Public Sub SetData(ByVal fldName As String, ByVal fldValue As String)
        Dim recRow As DataRow
        Dim isNewRecord As Boolean = False

        recRow = dt.Rows.Find(fldName)
        If recRow Is Nothing Then
            recRow = dt.NewRow()
            isNewRecord = True
            recRow("fldName") = fldName
        End If
        recRow("fldValue") = fldValue
        If isNewRecord = True Then
            dt.Rows.Add(recRow)
        End If
        ' Each call rewrites the entire file; SetData("Units","Metric") adds a row for a new name
        ' or replaces fldValue for an existing one.
        dt.AcceptChanges()
        Save("")
    End Sub

    Public Function GetData(ByVal fldName As String, Optional ByVal DefaultValue As String = "") As String
        Dim recRow As DataRow
        recRow = dt.Rows.Find(fldName)
        If recRow Is Nothing Then Return DefaultValue Else Return recRow("fldValue").ToString

    End Function

End Class
