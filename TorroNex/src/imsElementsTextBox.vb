Imports ImsdDatabase

''' <summary>
''' Read-only box holding the membrane elements of one stage (PassNo, StageNo): one element, or
''' several of at most MaxDiffElements different types for a hybrid stage. A left click opens
''' frmLeft (the element selection), a right click frmRight (the element information); before
''' either is shown the form's public txtMembraneValue field is set to this box.
''' </summary>
Public Class imsElementsTextBox
    Inherits TextBox

#Region "Properties"
    Public Property ElementsList As New List(Of clsElements)
    Public Property ImsdData As clsDatabase
    Public Property IsHybrid As Boolean = False
    Public Property MaxDiffElements As Integer = 3
    Public Property NoElements As Integer = 0
    Public Property PassNo As Integer = 1
    Public Property StageNo As Integer = 1
    ''' <summary>
    ''' Feed TDS, water type and permeate flow the element selection filters on. The host fills
    ''' them, best in its PreClickValidation handler.
    ''' </summary>
    Public Property Tds As Single
    Public Property WaterType As Integer
    Public Property PermeateFlowGPM As Single
    Public Property frmLeft As Form
    Public Property frmRight As Form
    Public Property PreClickValidationPassed As Boolean = False
    ''' <summary>
    ''' Raised on a click before a form opens. A handler that sets PreClickValidationPassed to
    ''' False keeps the form closed.
    ''' </summary>
    Public Event PreClickValidation()

    ''' <summary>
    ''' Name of the element held, "&lt;Hybrid&gt;" for different types, and "" when the list is
    ''' empty or its first lookup found nothing.
    ''' </summary>
    Public ReadOnly Property ElementName As String
        Get
            If ElementsList.Count = 0 OrElse ElementsList(0) Is Nothing Then Return ""
            If DiffElements() > 1 Then Return "<Hybrid>"
            Return ElementsList(0).Ename
        End Get
    End Property
#End Region

#Region "Overridden Methods (.NET Component Model)"
    Public Sub New()
        ' The right button opens frmRight, not the text box menu (Mono gives each TextBox one).
        ShortcutsEnabled = False
        ContextMenu = Nothing
    End Sub
#End Region

#Region "Functions"
    ''' <summary>
    ''' Adds the element with this id; ClearList False appends it, as a hybrid stage is loaded.
    ''' </summary>
    Public Sub AddElement(ByVal ElementId As Integer, Optional ByVal ClearList As Boolean = True)
        AddToList(ImsdData.ElementList.ElementDataByID(ElementId), ClearList)
    End Sub

    Public Sub AddElementByCustomId(ByVal CustomId As String)
        AddToList(ImsdData.ElementList.ElementDataByCustomIdentifier(CustomId), True)
    End Sub

    ''' <summary>
    ''' Shows the element the caller is about to calculate with; the caller runs the calculation.
    ''' </summary>
    Public Sub AutoCalculateUsingElement()
        Text = ElementName
    End Sub

    Private Sub AddToList(ByVal Element As clsElements, ByVal ClearList As Boolean)
        If ClearList Then ElementsList.Clear()
        ' A lookup that found nothing is kept as Nothing, so the caller can report the missing
        ' element. A new type past MaxDiffElements different ones is refused.
        If Element IsNot Nothing AndAlso Not ElementsList.Exists(Function(el) el IsNot Nothing AndAlso el.id = Element.id) _
            AndAlso DiffElements() >= MaxDiffElements Then Exit Sub
        ElementsList.Add(Element)
        Text = ElementName
    End Sub

    Private Function DiffElements() As Integer
        Return ElementsList.Where(Function(el) el IsNot Nothing).Select(Function(el) el.id).Distinct.Count
    End Function
#End Region

#Region "Event Handlers"
    Private Sub imsElementsTextBox_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        PreClickValidationPassed = True
        RaiseEvent PreClickValidation()
        If Not PreClickValidationPassed Then Exit Sub
        Dim frm As Object = If(e.Button = MouseButtons.Right, frmRight, frmLeft)
        ' The information form needs an element to show.
        If frm Is Nothing OrElse (e.Button = MouseButtons.Right AndAlso ElementsList.Count = 0) Then Exit Sub
        frm.txtMembraneValue = Me
        frm.ShowDialog(FindForm())
        ' The elements may have changed: the host takes them as it does a typed value.
        OnValidating(New System.ComponentModel.CancelEventArgs)
    End Sub
#End Region
End Class
