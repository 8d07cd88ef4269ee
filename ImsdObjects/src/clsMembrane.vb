' Models one membrane element as a chain of finite-element slices and sums them into
' membrane-level results. Callers set MembraneIterations first, which sizes the slice array, then
' fill slices through the default FiniteElement indexer, and only then call MembraneCalculation.
' That method takes feed pressure from the first slice, adds up every slice's pressure drop, and
' takes concentrate osmotic pressure and Beta from the last slice. The database reference is
' shared by every channel and supplies the bexp coefficient looked up by ElementId.
Imports System.Math
Imports System.Dynamic
Imports System

''' <summary>
''' Membrane
''' </summary>
''' <remarks></remarks>
Public Class clsMembrane
#Region "Attributes"
    ''' <summary>
    ''' ReDim uses m_Iterations as the upper bound, so the array has m_Iterations + 1 slots, while
    ''' the calculation reads only indexes 0 to m_Iterations - 1.
    ''' </summary>
    Private m_FinElements() As clsFiniteElement 'Array of finite elements
    Public Property ElementName() As String = ""
    Public Property ElementId() As Integer = 0
    Public Property Custom_Identifier() As String = ""
    Private m_ImsdDatabase As ImsdDatabase.clsDatabase
    Private m_Iterations As Integer = 0
#End Region

#Region "Output"
    Public Property PressureDrop() As New clsPressure 'Membrane pressure drop
    Public Property PermeateFlux() As New clsFlux 'Membrane permeate flux
    Public Property Beta() As Single 'Fouling factor parameter
    Public Property ConcOsmoPressure() As New clsPressure 'Concentrate osmotic pressure
    Public Property NDP() As New clsPressure 'NDP

#End Region

#Region "Feed Channel"
    Public Property Feed() As clsChannel
#End Region

#Region "Permeate Channel"
    Public Property Permeate() As clsChannel
#End Region

#Region "Reject Channel"
    Public Property NF_Rejection() As clsChannel
    Public Property NF_SPincreaseperyear() As clsChannel
    Public Property NF_TCF1() As clsChannel
    Public Property NF_TCF2() As clsChannel
    Public Property NF_FCF() As clsChannel
#End Region

#Region "Individual Permeate Channel"
    Public Property PermeatePass() As clsChannel
    Public Property PermeateStage() As clsChannel
    Public Property PermeateElement() As clsChannel
#End Region

#Region "Reject Channel"
    Public Property Reject() As clsChannel
#End Region

#Region "Constructors"
    Public Sub New(ByRef ImsdDatabase As ImsdDatabase.clsDatabase, ByVal Iterations As Integer)
        ' Goes through the MembraneIterations setter, so the slice array exists before any slice
        ' is assigned.
        MembraneIterations = Iterations
        m_ImsdDatabase = ImsdDatabase
        Feed = New clsChannel(m_ImsdDatabase)
        Permeate = New clsChannel(m_ImsdDatabase)

        NF_Rejection = New clsChannel(m_ImsdDatabase)
        NF_SPincreaseperyear = New clsChannel(m_ImsdDatabase)
        NF_TCF1 = New clsChannel(m_ImsdDatabase)
        NF_TCF2 = New clsChannel(m_ImsdDatabase)
        NF_FCF = New clsChannel(m_ImsdDatabase)

        PermeatePass = New clsChannel(m_ImsdDatabase)
        PermeateStage = New clsChannel(m_ImsdDatabase)
        PermeateElement = New clsChannel(m_ImsdDatabase)

        Reject = New clsChannel(m_ImsdDatabase)
    End Sub
#End Region

#Region "Functions"
    ''' <summary>
    ''' Needs m_Iterations of at least 1 and every slice from 0 to m_Iterations - 1 assigned, or the
    ''' indexing or member access fails. Beta is exp(bexp × permeate flow / reject flow) of the last
    ''' slice in gallons per day; e.g. bexp 0.7 with 100 and 400 gpd gives exp(0.175) ≈ 1.19.
    ''' </summary>
    Public Sub MembraneCalculation()
        Dim i As Integer

        'Pressure drop
        Feed.Pressure = m_FinElements(0).Feed.Pressure
        ' Reset before summing so a repeated call does not add onto the previous total; e.g.
        ' slices with 2, 3 and 5 psi drops give 10 psi.
        PressureDrop(PressureUnits.PSI) = 0

        For i = 0 To m_Iterations - 1
            PressureDrop(PressureUnits.PSI) = PressureDrop(PressureUnits.PSI) + m_FinElements(i).DP(PressureUnits.PSI)
        Next

        'Concentrated osmotic pressure
        ConcOsmoPressure = m_FinElements(m_Iterations - 1).Reject.OsmoticPressure(True)

        'Beta
        Beta =
            CSng(
                Exp(
                    m_ImsdDatabase.ElementList.ElementDataByID(ElementId).bexp *
                    m_FinElements(m_Iterations - 1).Permeate.Flow.Value(FlowUnits.GallonsPerDay) /
                    m_FinElements(m_Iterations - 1).Reject.Flow.Value(FlowUnits.GallonsPerDay)))
    End Sub

#End Region

#Region "Finite Element Array Functions"
    Public Property MembraneIterations() As Integer
        Get
            Return m_Iterations
        End Get
        Set(ByVal value As Integer)
            m_Iterations = value
            ' ReDim without Preserve drops every slice already assigned, so changing the count
            ' means refilling all slices.
            ReDim m_FinElements(m_Iterations)
        End Set
    End Property

    ''' <summary>
    ''' Indexes the slice array directly; an index above m_Iterations throws.
    ''' </summary>
    Default Public Property FiniteElement(ByVal Index As Integer) As clsFiniteElement
        Get
            Return m_FinElements(Index)
        End Get
        Set(ByVal value As clsFiniteElement)
            m_FinElements(Index) = value
        End Set
    End Property
#End Region
End Class
