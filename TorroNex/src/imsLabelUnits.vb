' A label that steps through a list of unit strings on each click, shows the current one as its
' text and raises ChangeUnits with the old and new text. Units must be added with AddUnits before
' clicks have any effect.
Imports System.ComponentModel

Imports System.Windows.Forms


Public Class imsLabelUnits
    Inherits Label
#Region "Properties"
    Public Property BuddyControlList As List(Of imsTextBox)
    Private m_UnitList As List(Of String)
    ''' <summary>
    ''' -1 means no unit chosen yet, so the first click selects index 0.
    ''' </summary>
    Private m_Index As Integer = -1
    Public Event ChangeUnits(OldUnit As String, NewUnit As String)
#End Region

#Region "Overridden Methods (.NET Component Model)"
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If (m_UnitList Is Nothing) Then m_UnitList = New List(Of String)
        Font = New Font("Verdana", 6.7, FontStyle.Underline)
    End Sub
#End Region

#Region "New Properties"
    Public Property ListIndex() As Integer
        Get
            Return m_Index
        End Get
        Set(ByVal value As Integer)
            ' Wraps past the end: with 3 units at index 2, a click sets 3, which becomes 0.
            ' Negative values are ignored, and an empty list leaves everything unchanged.
            If value >= m_UnitList.Count Then value = 0
            If ((value >= 0) And (value < m_UnitList.Count)) Then
                m_Index = value
                Dim unit_old As String = Text
                Me.Text = m_UnitList.ElementAt(m_Index).ToString
                RaiseEvent ChangeUnits(unit_old, Text)
            End If
        End Set
    End Property
    Public Property BuddyControl As Control
    Public Property BuddyControl2 As Control
    Public Property BuddyControl3 As Control
    Public Property BuddyControl4 As Control
#End Region

#Region "Functions"
    Public Sub AddUnits(ByVal UnitText As String)
        m_UnitList.Add(UnitText)
    End Sub

#End Region

#Region "Event Handlers"

    Private Sub imsLabelUnits_Click(sender As Object, e As EventArgs) Handles Me.Click
        If m_UnitList IsNot Nothing Then
            ' Goes through the ListIndex setter, so wrapping and the ChangeUnits event apply here.
            ListIndex += 1
        End If
    End Sub

    Private Sub imsLabelUnits_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        Cursor = Cursors.Default
    End Sub

    Private Sub imsLabelUnits_MouseHover(sender As Object, e As EventArgs) Handles Me.MouseHover
        Cursor = Cursors.Hand
    End Sub

#End Region
End Class
