' Groups an ordered list of membrane elements with the tube's NDP and area; membranes are added
' through MembraneList, which hands out the internal list itself, and read or replaced by position
' through the default MembraneNo indexer.
Imports System.Math
Imports System.Dynamic
Imports System

''' <summary>
''' Tube
''' </summary>
''' <remarks></remarks>
Public Class clsTube
#Region "Attributes"
    Private m_Membranes As New List(Of clsMembrane)
    Public Property NDP As New clsPressure
    Public Property Area As Single
#End Region

#Region "List of membranes"
    Public ReadOnly Property MembraneList() As List(Of clsMembrane)
        Get
            Return m_Membranes
        End Get
    End Property

#End Region

#Region "Constructors"
    Public Sub New()
        m_Membranes = New List(Of clsMembrane)
    End Sub
#End Region

#Region "Array access"
    ''' <summary>
    ''' Setting an index at or beyond the list's count throws rather than appending.
    ''' </summary>
    Default Public Property MembraneNo(ByVal index As Integer) As clsMembrane
        Get
            Return m_Membranes(index)
        End Get
        Set(ByVal value As clsMembrane)
            m_Membranes(index) = value
        End Set
    End Property
#End Region
End Class
