Imports System.ComponentModel

''' <summary>
''' Picker of one custom ion. The host form keeps an ion picked here out of the sibling pickers
''' (RemoveTextFromCombo) and hands it back when the pick changes (AddTextToCombo), using
''' PreviousText to know which ion was picked before.
''' </summary>
Public Class imsCmbCustomIons
    Inherits ComboBox

#Region "Properties"
    Public Property PreviousText As String
#End Region

#Region "Overridden Methods (.NET Component Model)"
    Public Sub New(ByVal container As IContainer)
        MyClass.New()
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If
    End Sub

    Public Sub New()
        MyBase.New()
    End Sub
#End Region

#Region "Functions"
    Public Sub AddTextToCombo(ByVal IonText As String)
        ' The blank entry and an ion already listed are not added again.
        If IonText <> "" AndAlso Not Items.Contains(IonText) Then Items.Add(IonText)
    End Sub

    Public Sub RemoveTextFromCombo(ByVal IonText As String)
        Items.Remove(IonText)
    End Sub
#End Region
End Class
