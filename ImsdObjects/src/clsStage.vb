' Holds one stage's pressures, flows, flux, Beta and its feed, permeate and concentrate points,
' plus an ordered list of the tubes in the stage. The tube list starts empty; tubes are added
' through TubesList, then read or replaced through the default TubeNo indexer, with Count giving
' how many are held. Nothing here computes results; the output properties are storage that other
' code fills.
Imports System.Math
Imports System.Dynamic
Imports System

''' <summary>
''' Stage
''' </summary>
''' <remarks></remarks>
Public Class clsStage
#Region "Inputs"
    Public Property FeedPressure() As New clsPressure 'Feed pressure
    Public Property RejectPressure() As New clsPressure 'Reject pressure
    Public Property PermeatePressure() As New clsPressure 'Permeate pressure
    Public Property PermeatePressureUnit() As String = "psi" 'Permeate pressure unit
    Public Property BoosterTurboPressure() As New clsPressure 'Booster pump pressure
    Public Property BoosterPressurePumpUnit() As String = "psi" 'Booster pump pressure unit
    Public Property DP() As New clsPressure
    Public Property NDP() As New clsPressure 'NDP
    Public Property Feed() As clsImsdPoint 'Feed point
    Public Property Permeate() As clsImsdPoint 'Permeate point
    Public Property Concentrate() As clsImsdPoint 'Concentrate point
    Public Property PermeateRecoveryPercentage() As Single = 0 'Reovery factor [%]
#End Region

#Region "Output"
    ''' <summary>
    ''' Alias for PermeatePressure: get and set both go to that property, so setting either one
    ''' changes what the other returns.
    ''' </summary>
    Public Property ThrotalPressure() As clsPressure
        Get
            Return PermeatePressure
        End Get
        Set(value As clsPressure)
            PermeatePressure = value
        End Set
    End Property
    Public Property FeedFlow() As New clsFlow 'Feed flow
    Public Property PermeateFlow() As New clsFlow 'Permeate flow
    Public Property ConcentrateFlow() As New clsFlow 'Concentrate flow
    Public Property Flux() As New clsFlux 'Flux
    Public Property Beta() As Single 'Fouling factor parameter
    Public IsHybrid As Boolean = False
#End Region

#Region "Tube Array"
    Private m_Tube As New List(Of clsTube)

#End Region

#Region "Ouput Suggest Pump Pressure"
    Public Property SuggestedBoostPressure() As New clsPressure 'Suggested Boost Pressure
#End Region

#Region "List of tubes"
    ''' <summary>
    ''' Returns the internal list itself, so adding or removing through it changes what TubeNo and
    ''' Count see.
    ''' </summary>
    Public ReadOnly Property TubesList() As List(Of clsTube)
        Get
            Return m_Tube
        End Get
    End Property

#End Region

#Region "Constructors"
    Public Sub New(ByRef ImsdDatabase As ImsdDatabase.clsDatabase)
        ' Replaces the list made by the field initializer with a new empty one.
        m_Tube = New List(Of clsTube)
        Feed = New clsImsdPoint(ImsdDatabase)
        Concentrate = New clsImsdPoint(ImsdDatabase)
        Permeate = New clsImsdPoint(ImsdDatabase)
    End Sub
#End Region

#Region "Array access"
    ''' <summary>
    ''' Only replaces an existing entry; an index at or beyond Count throws, so new tubes must be
    ''' added through TubesList.
    ''' </summary>
    Default Public Property TubeNo(ByVal index As Integer) As clsTube
        Get
            Return m_Tube(index)
        End Get
        Set(ByVal value As clsTube)
            m_Tube(index) = value
        End Set
    End Property

    Public Function Count() As Integer
        Return m_Tube.Count
    End Function
#End Region
End Class
