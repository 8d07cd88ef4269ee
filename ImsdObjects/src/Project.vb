' Holds the pass-level data of a membrane plant design and its plant-data analyses. clsPass keeps
' one pass's operating values and units plus an ordered list of stages, each with tubes holding
' membranes; CalculateFlux walks that hierarchy against the element database to derive average
' flux. clsPassType limits the pass count to one or two and converts it to and from display text.
' clsPlantData holds six analyses, feed, permeate and reject for each of two passes, and sets
' options on all of them at once. clsPlantDataFile writes or reads those six analyses on one
' shared stream in a fixed order, so reading must follow the same order as writing.
Option Explicit On
Imports System.Runtime.InteropServices
Imports System.IO

Public Class clsPass
    ''' <summary>
    ''' Backing list for StagesList and the default indexer; both hand out this same list instance,
    ''' so stages added through StagesList belong to the pass directly.
    ''' </summary>
    Private m_Stage As List(Of clsStage)
    Private m_ImsdData As ImsdDatabase.clsDatabase

    Property PH As Single
    Property PermeateRecoveryPercentage As Single
    Property PermeateFlow As clsFlow
    Property PermeateFlowUnit As String
    Property AverageFlux As clsFlux
    Property AverageFluxUnit As String
    Property FeedFlow As clsFlow
    Property RejectFlow As clsFlow
    Property RecirculationFlow As clsFlow
    Property RecirculationFlowpass2 As clsFlow
    Property PermeatePressure As clsPressure
    Property PermeatePressureUnit As String
    Property PermeatePressureOptions As String
    Property FeedPressure As clsPressure
    Property InputFeedPressure As clsPressure
    Property InputFeedPressureUnit As String
    Property ChemicalType As String
    Property ChemicalPercentage As Single
    Property ChemicalPercentageUnit As String
    Property ChemicalConcentrationPercentage As clsDosingUnits
    Property MembraneAge As Single
    Property MembraneAgeUnit As String
    Property FluxDeclinePercentage As Single
    Property FoulingFactor As Single
    Property FForFluxLoss As Integer
    Property FluxDeclineUnit As Integer
    Property SPIncrease As Single
    Property BlendingFlow As clsFlow
    Property BlendingFlowUnit As String
    Property NDP As clsPressure
    Property SplitPartialFrontFlow As clsFlow
    Property SplitPartialFrontFlowUnit As String
    Property SplitPartialBackFlow As clsFlow
    Property SplitPartialBackFlowUnit As String
    Property FeedChemicals As clsChemicals
    Property PostTreatmentChemicals As clsChemicals
    ReadOnly Property StagesList As List(Of clsStage)
        Get
            Return m_Stage
        End Get
    End Property

    ''' <summary>
    ''' Every object-valued property gets a fresh instance, so callers can set values on them
    ''' without null checks. Numbers start at zero and text at empty, except ChemicalPercentage at
    ''' 20 and FForFluxLoss at 1.
    ''' </summary>
    Sub New()
        m_Stage = New List(Of clsStage)
        PH = 0
        PermeateRecoveryPercentage = 0
        PermeateFlow = New clsFlow
        PermeateFlowUnit = ""
        AverageFlux = New clsFlux
        AverageFluxUnit = ""
        FeedFlow = New clsFlow
        RejectFlow = New clsFlow
        RecirculationFlow = New clsFlow
        RecirculationFlowpass2 = New clsFlow
        PermeatePressure = New clsPressure
        PermeatePressureUnit = ""
        PermeatePressureOptions = ""
        FeedPressure = New clsPressure
        InputFeedPressure = New clsPressure
        InputFeedPressureUnit = ""
        ChemicalType = ""
        ChemicalPercentage = 20
        ChemicalPercentageUnit = ""
        ChemicalConcentrationPercentage = New clsDosingUnits
        MembraneAge = 0
        MembraneAgeUnit = ""
        FluxDeclinePercentage = 0
        FoulingFactor = 0
        FForFluxLoss = 1
        FluxDeclineUnit = 0
        SPIncrease = 0
        BlendingFlow = New clsFlow
        BlendingFlowUnit = ""
        NDP = New clsPressure
        SplitPartialFrontFlow = New clsFlow
        SplitPartialFrontFlowUnit = ""
        SplitPartialBackFlow = New clsFlow
        SplitPartialBackFlowUnit = ""
        m_Stage = New List(Of clsStage)
        FeedChemicals = New clsChemicals
        PostTreatmentChemicals = New clsChemicals
    End Sub

    ''' <summary>
    ''' Zero-based access into the stage list, so pass(0) is the first stage. An index outside 0 to
    ''' Count-1 throws from List, and the setter only replaces an existing stage; it cannot append
    ''' one.
    ''' </summary>
    Default Property StageNo(ByVal index As Integer) As clsStage
        Get
            Return m_Stage(index)
        End Get
        Set(ByVal Value As clsStage)
            m_Stage(index) = Value
        End Set
    End Property

    Function Count() As Integer
        Return m_Stage.Count
    End Function

    ''' <summary>
    ''' Sums the area of every membrane in every tube of every stage, looking up each membrane's
    ''' ElementId in the database element list, then divides permeate flow in gallons per day by
    ''' that total. For example, 12 membranes of 400 each give 4800, and 480000 gallons per day then
    ''' gives 100 gfd.
    ''' </summary>
    Public Sub CalculateFlux(ByRef ImsdData As ImsdDatabase.clsDatabase)
        Try
            Dim dArea As Single = 0
            For Each stage As clsStage In StagesList
                For Each tube As clsTube In stage.TubesList
                    For Each membrane As clsMembrane In tube.MembraneList
                        dArea = dArea + ImsdData.ElementList.ElementDataByID(membrane.ElementId).area
                    Next
                Next
            Next

            ' A pass with no stages, tubes or membranes has zero area. Single division would give
            ' Infinity or NaN here rather than throwing, so the zero case must be handled
            ' explicitly.
            If dArea = 0 Then
                AverageFlux.Value(FluxUnits.gfd) = 0
            Else
                'Average Flux.

                AverageFlux.Value(FluxUnits.gfd) = PermeateFlow.Value(FlowUnits.GallonsPerDay) / dArea
            End If
        Catch ex As Exception
            ' Any exception while summing or dividing is swallowed and the flux is left at zero,
            ' so callers cannot tell a failed lookup from an empty pass.
            AverageFlux.Value(FluxUnits.gfd) = 0 'to avoid Division by zero
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Adds up the tube counts of all stages in an Integer and narrows the total to Int16 on
    ''' return, so a total above 32767 raises an overflow at the Return.
    ''' </summary>
    Function NoOfTubes() As Int16
        Dim iCounter As Integer = 0
        For Each Stage As clsStage In StagesList
            iCounter = iCounter + Stage.TubesList.Count
        Next
        Return iCounter
    End Function

End Class

Public Class clsPassType
    ''' <summary>
    ''' A new pass type counts as one pass until it is changed.
    ''' </summary>
    Private m_PassCount As Integer = 1

    Public Property PassCount() As Integer
        Get
            Return m_PassCount
        End Get
        Set(ByVal Value As Integer)
            ' Values outside 1 to 2 are ignored without error; setting 3 or 0 keeps the previous
            ' count.
            If Value < 1 Then
            ElseIf Value > 2 Then
            Else
                m_PassCount = Value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Any count other than 2 is shown as "One Pass", so the text matches what SetPass accepts.
    ''' </summary>
    Public Overrides Function ToString() As String
        If (m_PassCount = 2) Then
            Return "Two Pass"
        Else
            Return "One Pass"
        End If
    End Function

    ''' <summary>
    ''' Matching ignores case through ToUpper. Text other than the two recognised phrases leaves the
    ''' count unchanged, and a null argument throws on ToUpper.
    ''' </summary>
    Public Sub SetPass(ByVal PassText As String)
        If PassText.ToUpper.Equals("ONE PASS") Then
            m_PassCount = 1
        End If
        If PassText.ToUpper.Equals("TWO PASS") Then
            m_PassCount = 2
        End If
    End Sub


End Class


Public Class clsPlantData
    Property FeedPass1 As clsAnalysis
    Property PermeatePass1 As clsAnalysis
    Property RejectPass1 As clsAnalysis
    Property FeedPass2 As clsAnalysis
    Property PermeatePass2 As clsAnalysis
    Property RejectPass2 As clsAnalysis

    ''' <summary>
    ''' All six analyses are built from the same database, one feed, permeate and reject analysis
    ''' for each pass.
    ''' </summary>
    Sub New(ByRef ImsdData As ImsdDatabase.clsDatabase)
        FeedPass1 = New clsAnalysis(ImsdData)
        PermeatePass1 = New clsAnalysis(ImsdData)
        RejectPass1 = New clsAnalysis(ImsdData)
        FeedPass2 = New clsAnalysis(ImsdData)
        PermeatePass2 = New clsAnalysis(ImsdData)
        RejectPass2 = New clsAnalysis(ImsdData)
    End Sub

    Public Sub DisableAllCustomIons()
        DisableCustomIons(FeedPass1)
        DisableCustomIons(PermeatePass1)
        DisableCustomIons(RejectPass1)
        DisableCustomIons(FeedPass2)
        DisableCustomIons(PermeatePass2)
        DisableCustomIons(RejectPass2)
    End Sub

    ''' <summary>
    ''' Turns off the custom-ion option, blanks the five custom names, and zeroes input ion values
    ''' at indexes 13 through 23 and 42 through 44 inclusive, which is 14 slots.
    ''' </summary>
    Public Sub DisableCustomIons(ByRef refAnalysis As clsAnalysis)
        With refAnalysis
            .AnalysisOptions.CustomIons = False
            .CustomAnion1 = ""
            .CustomAnion2 = ""
            .CustomCation1 = ""
            .CustomCation2 = ""
            .CustomCation3 = ""

            For i As Integer = 13 To 23
                .Inputs.Ion(i) = 0
            Next

            For i As Integer = 42 To 44
                .Inputs.Ion(i) = 0
            Next
        End With
    End Sub

    ''' <summary>
    ''' Changes only the PlantData option flag on all six analyses and leaves their values alone.
    ''' </summary>
    Public Sub EnableDisableAllPlantData(ByVal bFlag As Boolean)
        With FeedPass1.AnalysisOptions
            .PlantData = bFlag
        End With
        With FeedPass2.AnalysisOptions
            .PlantData = bFlag
        End With
        With PermeatePass1.AnalysisOptions
            .PlantData = bFlag
        End With
        With PermeatePass2.AnalysisOptions
            .PlantData = bFlag
        End With
        With RejectPass1.AnalysisOptions
            .PlantData = bFlag
        End With
        With RejectPass2.AnalysisOptions
            .PlantData = bFlag
        End With
    End Sub

    ''' <summary>
    ''' Unlike DisableAllCustomIons, this only flips the flag. Passing False keeps the custom names
    ''' and ion values, so turning the flag back on restores them.
    ''' </summary>
    Public Sub EnableDisableAllCustomIons(ByVal bFlag As Boolean)
        With FeedPass1.AnalysisOptions
            .CustomIons = bFlag
        End With
        With FeedPass2.AnalysisOptions
            .CustomIons = bFlag
        End With
        With PermeatePass1.AnalysisOptions
            .CustomIons = bFlag
        End With
        With PermeatePass2.AnalysisOptions
            .CustomIons = bFlag
        End With
        With RejectPass1.AnalysisOptions
            .CustomIons = bFlag
        End With
        With RejectPass2.AnalysisOptions
            .CustomIons = bFlag
        End With
    End Sub

End Class

Public Class clsPlantDataFile
    Public FeedPass1File As clsAnalysisFile
    Public PermeatePass1File As clsAnalysisFile
    Public RejectPass1File As clsAnalysisFile
    Public FeedPass2File As clsAnalysisFile
    Public PermeatePass2File As clsAnalysisFile
    Public RejectPass2File As clsAnalysisFile

    Property PlantData As clsPlantData
    Sub New(ByRef ImsdData As ImsdDatabase.clsDatabase)
        FeedPass1File = New clsAnalysisFile(ImsdData)
        PermeatePass1File = New clsAnalysisFile(ImsdData)
        RejectPass1File = New clsAnalysisFile(ImsdData)
        FeedPass2File = New clsAnalysisFile(ImsdData)
        PermeatePass2File = New clsAnalysisFile(ImsdData)
        RejectPass2File = New clsAnalysisFile(ImsdData)

        ' PlantData gets its own six analyses, separate from the file wrappers' analyses until
        ' WritePlantData or ReadPlantData links them.
        PlantData = New clsPlantData(ImsdData)
    End Sub

    ''' <summary>
    ''' First points each wrapper at the matching PlantData analysis, then writes all six to the
    ''' same stream in sequence: pass 1 feed, permeate, reject, then pass 2 in the same order.
    ''' </summary>
    Public Sub WritePlantData(ByRef curFs As FileStream)
        FeedPass1File.Analysis = PlantData.FeedPass1
        PermeatePass1File.Analysis = PlantData.PermeatePass1
        RejectPass1File.Analysis = PlantData.RejectPass1
        FeedPass2File.Analysis = PlantData.FeedPass2
        PermeatePass2File.Analysis = PlantData.PermeatePass2
        RejectPass2File.Analysis = PlantData.RejectPass2

        FeedPass1File.WriteAnalysis(curFs)
        PermeatePass1File.WriteAnalysis(curFs)
        RejectPass1File.WriteAnalysis(curFs)
        FeedPass2File.WriteAnalysis(curFs)
        PermeatePass2File.WriteAnalysis(curFs)
        RejectPass2File.WriteAnalysis(curFs)
    End Sub

    ''' <summary>
    ''' Reads in exactly the order WritePlantData writes; any other order would load each record
    ''' into the wrong analysis. Afterwards PlantData's six properties are replaced by the wrappers'
    ''' analyses.
    ''' </summary>
    Public Sub ReadPlantData(ByRef curFs As FileStream)
        FeedPass1File.ReadAnalysis(curFs)
        PermeatePass1File.ReadAnalysis(curFs)
        RejectPass1File.ReadAnalysis(curFs)
        FeedPass2File.ReadAnalysis(curFs)
        PermeatePass2File.ReadAnalysis(curFs)
        RejectPass2File.ReadAnalysis(curFs)

        PlantData.FeedPass1 = FeedPass1File.Analysis
        PlantData.PermeatePass1 = PermeatePass1File.Analysis
        PlantData.RejectPass1 = RejectPass1File.Analysis
        PlantData.FeedPass2 = FeedPass2File.Analysis
        PlantData.PermeatePass2 = PermeatePass2File.Analysis
        PlantData.RejectPass2 = RejectPass2File.Analysis
    End Sub


End Class
