Option Strict Off
Option Explicit On

Imports ImsdDatabase

''' <summary>
''' Adds nothing to clsImsdPoint. CopyIons(clsSegment) reads its ion array directly.
''' </summary>
Public Class clsSegment
    Inherits clsImsdPoint

    ''' <summary>
    ''' Anion indices into Ion, the same as the program's ION_CONST_ values.
    ''' </summary>
    Public Enum eIons
        co3 = 30
        hco3 = 31
        so4 = 32
        cl = 33
        f = 34
        no3 = 35
        po4 = 36
        br = 42
        i = 43
        s = 44
        oh = 45
        sio2 = 49
        BPpm = 50
    End Enum

	Public Sub New(ByRef ImsdData As clsDatabase)
		MyBase.New(ImsdData)
	End Sub
End Class
