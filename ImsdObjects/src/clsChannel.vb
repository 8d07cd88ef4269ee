' A water point with exactly the inherited clsImsdPoint behaviour and constructor.
Option Strict On
Option Explicit On


Imports ImsdDatabase

Public Class clsChannel
	Inherits clsImsdPoint

	Public Sub New(ByRef ImsdData As clsDatabase)
		MyBase.New(ImsdData)
	End Sub
End Class
