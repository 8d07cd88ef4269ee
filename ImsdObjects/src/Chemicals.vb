' Models the chemical dosing of a plant. Ten clsChemicalProperties objects, one per chemical, each
' turn a dose, a solution strength, a specific gravity and a price into hourly consumption and
' cost. The shared flow is set once on clsChemicals, and its setter writes the gallons-per-day
' figure into each chemical's own Flow, so all ten are computed against the same rate. CostPerHour
' then adds the ten hourly costs. The rate properties scale a value given per cubic metre to other
' volume bases.
Option Explicit On
Imports System.math
Public Class clsChemicals
#Region "Declerations"
    ''' <summary>
    ''' Only the Flow setter keeps this in step with the chemicals; writing to the object returned
    ''' by the getter changes this one alone, not the ten chemical flows.
    ''' </summary>
    Private m_Flow As New clsFlow
    Public H2SO4 As New clsChemicalProperties
    Public NaOH As New clsChemicalProperties
    Public HCL As New clsChemicalProperties
    Public SMBS As New clsChemicalProperties
    Public AntiScalant As New clsChemicalProperties
    Public NaOCL As New clsChemicalProperties
    Public Na2CO3 As New clsChemicalProperties
    Public NaHCO3 As New clsChemicalProperties
    Public CaOH2 As New clsChemicalProperties
    Public CO2 As New clsChemicalProperties
#End Region
#Region "Properties"
    Public Property Flow() As clsFlow
        Get
            Return m_Flow
        End Get
        Set(ByVal value As clsFlow)
            ' Only the gallons-per-day figure is carried over; the passed object itself is not
            ' kept.
            m_Flow.Value(FlowUnits.GallonsPerDay) = value.Value(FlowUnits.GallonsPerDay)
            H2SO4.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
            NaOH.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
            HCL.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
            SMBS.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
            AntiScalant.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
            NaOCL.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
            Na2CO3.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
            NaHCO3.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
            CaOH2.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
            CO2.Flow.Value(FlowUnits.GallonsPerDay) = m_Flow.Value(FlowUnits.GallonsPerDay)
        End Set
    End Property
#End Region
#Region "Methods"

    Public ReadOnly Property CostPerHour() As Single
        Get
            ' A chemical whose dose, strength or specific gravity is still zero adds nothing,
            ' since its own CostPerHour is then zero.
            Return H2SO4.CostPerHour + NaOH.CostPerHour + HCL.CostPerHour + _
                SMBS.CostPerHour + AntiScalant.CostPerHour + NaOCL.CostPerHour + Na2CO3.CostPerHour + _
                 NaHCO3.CostPerHour + CaOH2.CostPerHour + CO2.CostPerHour
        End Get

    End Property
#End Region
#Region "Molarity Reference"
    'Alkalinization agents
    'Soda Ash (Na2CO3) - M = 106
    'Sodium Bicarbonate (NaHCO3) - M = 84
    'Lime (Ca(OH)2)  - M = 74

    'Acidization agents
    'Sulfuric acid (H2SO4) - M = 98
    'Hydrochloric acid (HCl) - M = 37
    'CO2 - M = 44
#End Region
#Region "Rates"
    ''' <summary>
    ''' Default property, so indexing an instance with a number returns this. Example: 2 per m3
    ''' gives 2 / 264.172052358 * 1000, about 7.571.
    ''' </summary>
    Default Public ReadOnly Property RatePerKiloGallon(ByVal M3Value As Single) As Single
        Get
            Return CSng(M3Value / 264.172052358 * 1000)
        End Get
    End Property
    ''' <summary>
    ''' Scales the per-m3 value by 1000, so 0.5 gives 500.
    ''' </summary>
    Public ReadOnly Property RatePerMillionLitres(ByVal M3Value As Single) As Single
        Get
            Return M3Value * 1000
        End Get
    End Property
    Public ReadOnly Property RatePerMillionUSGallon(ByVal M3Value As Single) As Single
        Get
            ' Builds on RatePerKiloGallon, so 2 per m3 gives about 7,571.
            Return RatePerKiloGallon(M3Value) * 1000
        End Get
    End Property
    ''' <summary>
    ''' A factor of one million overall, so 0.5 gives 500,000.
    ''' </summary>
    Public ReadOnly Property RatePerMillionMeterCube(ByVal M3Value As Single) As Single
        Get
            Return RatePerMillionLitres(M3Value) * 1000
        End Get
    End Property
    Public ReadOnly Property RatePerAcreFeet(ByVal M3Value As Single) As Single
        Get
            ' Example: 1 gives about 1,233.5.
            Return CSng(M3Value / 0.00081071)
        End Get
    End Property
#End Region

End Class

''' <summary>
''' Holds one chemical's inputs and derives its hourly use and cost; where a derived value has a
''' divisor, a zero divisor makes it return 0 instead of dividing.
''' </summary>
Public Class clsChemicalProperties

#Region "Declerations"
    Public Property SpecificGravity() As Single
    Public Property SolutionConcentration() As Single
    Public Property Dose() As Single
    Public Property SolutionCost() As Single
    ''' <summary>
    ''' Filled with the shared rate by the clsChemicals Flow setter; the constructor gives each
    ''' instance its own clsFlow.
    ''' </summary>
    Public Property Flow As clsFlow


#End Region
#Region "Properties"

    Public ReadOnly Property ConsumptionInKgHour() As Single
        Get
            If Dose = 0 Or SolutionConcentration = 0 Then Return 0
            ' Dose in mg/l over 1000 is kg per m3, times the m3/h flow gives kg/h of pure
            ' chemical, and dividing by the percent strength gives kg/h of solution. Example: 100
            ' m3/h, dose 10 and strength 50 give 1 kg/h pure, so 2 kg/h of solution.
            Return (Flow.ValueInUnits("m3/h") * (Dose / 1000)) / SolutionConcentration * 100
        End Get
    End Property

    Default Public ReadOnly Property Consumption(ByVal ConUnit As String) As Single
        Get
            ' Only "kg/h" and "l/h" are recognised; any other string yields 0, as a zero dose or
            ' strength does.
            If Dose = 0 Or SolutionConcentration = 0 Then Return 0
            Select Case ConUnit
                Case "kg/h"
                    Return ConsumptionInKgHour
                Case "l/h"
                    Return ConsumptionInLitreHour()
            End Select
            Return 0
        End Get
    End Property
    Public ReadOnly Property ConsumptionInLitreHour() As Single
        Get
            If SpecificGravity = 0 Then Return 0
            ' Example: 2 kg/h at specific gravity 1.5 gives about 1.333 l/h.
            Return ConsumptionInKgHour / SpecificGravity
        End Get
    End Property

    Public ReadOnly Property CostPerHour() As Single
        Get
            ' SolutionCost is applied per litre of solution: 1.333 l/h at 0.5 gives about 0.667
            ' per hour.
            Return ConsumptionInLitreHour * SolutionCost
        End Get
    End Property
#End Region

#Region "Instantiation"

    ''' <summary>
    ''' All inputs start at zero, so every consumption and cost reads 0 until a dose, strength and
    ''' specific gravity are set.
    ''' </summary>
    Public Sub New()
        SpecificGravity = 0.0
        SolutionConcentration = 0.0
        Dose = 0.0
        SolutionCost = 0.0
        Flow = New clsFlow
    End Sub
#End Region
End Class
