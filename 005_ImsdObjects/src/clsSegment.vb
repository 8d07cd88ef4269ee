Option Strict Off
Option Explicit On

Imports ImsdDatabase

''' <summary>
''' Adds nothing to clsImsdPoint. CopyIons(clsSegment) reads its ion array directly.
''' </summary>
Public Class clsSegment
    Inherits clsImsdPoint

	Public Sub New(ByRef ImsdData As clsDatabase)
		MyBase.New(ImsdData)
	End Sub
End Class
