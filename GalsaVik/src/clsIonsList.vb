' Wraps a database-backed clsImsdPoint and exposes its ion values through a default indexer, so
' callers can write list(i) instead of calling Ion.
Imports ImsdObjects
Imports ImsdDatabase
Imports System.ComponentModel

Public Class clsIonsList
    Inherits ImsdObjects.clsImsdPoint
    Implements INotifyPropertyChanged

    Public Sub New(ByRef ImsdDb As ImsdDatabase.clsDatabase)

        MyBase.New(ImsdDb)

    End Sub

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Private Sub NotifyPropertyChanged(info As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(info))
    End Sub


    ''' <summary>
    ''' The getter and setter both forward straight to the base Ion. The setter raises no
    ''' PropertyChanged, so bindings are not told about values written here.
    ''' </summary>
    Default Public Shadows Property Ions(index As Integer) As Single
        Get
            Return MyBase.Ion(index)
        End Get
        Set
            MyBase.Ion(index) = Value
        End Set
    End Property

End Class
