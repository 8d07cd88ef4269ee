' Holds the whole state of one membrane plant design: its passes with their stages, tubes and
' membrane elements, flow and unit settings, pump, motor and drive efficiencies, economic and
' chemical dosing inputs, and the energy recovery device settings. The array functions copy one
' pass into caller-owned arrays indexed from 1 by stage, and derive a flux decline factor,
' per-element coefficients and an element count. Every ERD routine reads the last stage of the
' first pass. The turbo routines pair up: CalculateERDBoostProvidedByTurbo derives the boost from
' an efficiency curve, CalculateTurboEfficiency solves the same relation back for efficiency, and
' CalculateERDBoostProvidedByPump needs the turbo boost set first.
Imports ImsdDatabase

Public Class clsDesign


    ''''' ERD Modifications
    'ERD PX
    Public Property DesignOptions As clsDesignOptions = New clsDesignOptions
    ''' <summary>
    ''' Both ERD objects exist from construction, so the ERD routines below can read and write their
    ''' pressures unless a caller replaces them.
    ''' </summary>
    Public Property ERDPressureWorkExchanger As clsERDPressureWorkExchanger = New clsERDPressureWorkExchanger
    Public Property ERDTurbo As clsERDTurbo = New clsERDTurbo

    'Current Design
    Public Property PassCount As Integer

    'Passes
    Public Property Passes As New List(Of clsPass)

    'Stages Index is across all passes
    Public Property Stages As New List(Of clsStage)

    Public Property TotalPlantProductFlow As clsFlow = New clsFlow     'Flow value read from test case
    Public Property TotalPlantProductFlowUnit As String = "gpd"     'Unit data read from test case

    'Multiple Train Design
    Public Property NoTrainsPass1 As Integer = 1
    Public Property NoTrainsPass2 As Integer = 1
    Public Property SplitPartialPass1Flow As New clsFlow  'Flow Data
    Public Property PartialPass2Flow As New clsFlow   'Flow Data
    Public Property Pass2ByPassFlow As New clsFlow    'Flow data
    Public Property Pass1PermeateToServiceFlow As New clsFlow    'Flow Data
    Public Property TotalRawWaterFlow As New clsFlow      'Flow Data
    Public Property SplitPartialAndPartialPass2Percentage As Single = 0       'Percentage from Database

    Public Property TotalRawWaterFlowUnit As String = "gpd"     'Unit Data 

    Public Property PermeateQuality As Integer = 0          'Permeate Quality TDS 

    'Pass - 2
    Public Property Stage2BypassFlow As New clsFlow  ' Bypass Stage Flow for Pass2, Stage2
    Public Property PressureDropDifference As Single = 3       'Pressure Drop between Stages (Stage 1 to 2, 2 to 3 etc), in terms of feed pressure.
    Public Property PressureDropDifferenceUnit As String = "psi"   'Unit data from TestCase 

    'ERD Turbo
    Public Property TurbineExaustMessage As String = ""   'Appears as a message if turbine exhaust pressure higher than final reject pressure
    Public Property lstPrintOptions As String = ""
    Public Property lstFlowOptions As String = ""
    Public CurrencyCode As String
    Public CurrencyWithConuntryName As String
    Public Is_nano As Boolean = False
    Public Is_RO As Boolean = False
    Public Property CenterPort As Boolean
    Public Property Stage2BypassAllow As Boolean

    Public Property InterPassPump As Boolean
    Public Property InputRawWaterFlow As Boolean
    Public Property PermeateToService As Boolean
    Public Property FeedPressureInput As Boolean

    Public Property FloatDiagram As Boolean
    Public Property FeedPressureAdjust As Boolean

    Public Property PrimaryField_DesignFlow As Integer = 1

    ''' <summary>
    ''' Efficiencies are kept per pump position: main, pass 2, ERD boost and booster stages 2 to 6,
    ''' with no stage 1 booster entry.
    ''' </summary>
    Public Property PumpEfficiencyMain As Single = 87
    Public Property PumpEfficiencyPass2 As Single = 87
    Public Property PumpEfficiencyERDBoost As Single = 87
    Public Property PumpEfficiencyBoosterStage2 As Single = 87
    Public Property PumpEfficiencyBoosterStage3 As Single = 87
    Public Property PumpEfficiencyBoosterStage4 As Single = 87
    Public Property PumpEfficiencyBoosterStage5 As Single = 87
    Public Property PumpEfficiencyBoosterStage6 As Single = 87

    Public Property MotorEfficiencyMain As Single = 95
    Public Property MotorEfficiencyPass2 As Single = 95
    Public Property MotorEfficiencyERDBoost As Single = 95
    Public Property MotorEfficiencyBoosterStage2 As Single = 95
    Public Property MotorEfficiencyBoosterStage3 As Single = 95
    Public Property MotorEfficiencyBoosterStage4 As Single = 95
    Public Property MotorEfficiencyBoosterStage5 As Single = 95
    Public Property MotorEfficiencyBoosterStage6 As Single = 95

    Public Property VFDEfficiencyMain As Single = 97
    Public Property VFDEfficiencyPass2 As Single = 97
    Public Property VFDEfficiencyERDBoost As Single = 97
    Public Property VFDEfficiencyBoosterStage2 As Single = 97
    Public Property VFDEfficiencyBoosterStage3 As Single = 97
    Public Property VFDEfficiencyBoosterStage4 As Single = 97
    Public Property VFDEfficiencyBoosterStage5 As Single = 97
    Public Property VFDEfficiencyBoosterStage6 As Single = 97

    'Economic Inputs
    Public Property PlantCapacityUnit As String
    Public Property SpecificInvestment As Single
    Public Property InterestRate As Single = 4.5
    Public Property PlantFactor As Single = 90
    Public Property PowerCost As Single = 0.2
    Public Property PowerConsumptionUnit As String
    Public Property PowerConsumption As Single
    Public Property Maintainance As Single = 3
    Public Property PlantLife As Single = 15
    Public Property MembraneLife As Single = 5
    Public Property MembraneCost As Single = 800
    Public Property InhibitorCostUnit As String = "mg/l"
    Public Property InhibitorCost As Single = 2.2
    Public Property InhibitorDosingUnit As String = "mg/l"
    Public Property InhibitorDosing As Single = 3
    Public Property AcidCostUnit As String
    Public Property AcidCost As Single = 1.5
    Public Property AcidDosingUnit As String
    Public Property AcidDosing As Single

    'Chemical Costs
    Public Property NaOHDosingRate As Single
    Public Property NaHCO3DosingRate As Single
    Public Property Na2CO3DosingRate As Single
    Public Property CaOH2DosingRate As Single
    Public Property H2SO4DosingRate As Single
    Public Property HClDosingRate As Single
    Public Property CO2DosingRate As Single
    Public Property NaOClDosingRate As Single

    Public tmpLevel As Integer
    ''' <summary>
    ''' Set by FillMembraneFactors on failure; nothing in this class clears it again.
    ''' </summary>
    Public ErrorMessage As String = ""
    Public SRInorganic1 As Single
    Public SRInorganic2 As Single
    Public SROrganic1 As Single

    ''' <summary>
    ''' Copies the tube count and permeate pressure of each stage of pass PassNo (1-based) into
    ''' TubeQty and PermeatePressure, and each stage's booster pressure into StageBoostPressure, all
    ''' in psi, then computes bFact. The arrays must hold at least stage count plus one slots. An
    ''' index out of range, for the pass or the arrays, is caught and gives False.
    ''' </summary>
    Public Function ArrayPbpSbp(ByVal PassNo As Integer, ByRef TubeQty() As Integer, ByRef PermeatePressure() As Single, ByRef StageBoostPressure() As Single, ByRef SP_pHcorr As Single, ByRef bFact As Single) As Boolean
        'This function fills Tube Quantity, Permeate Pressure and Boost Pressure arrays from design data
        Dim nBoostPressure As Single
        Try
            ' Stops with a message box when the pass's first entry has no tubes, leaving the
            ' arrays and bFact as they were.
            If Me.Passes(PassNo - 1)(0).TubesList.Count = 0 Then
                MsgBox("Enter at least stage 1 tube quantity", MsgBoxStyle.Information, "MelriTix")
                ArrayPbpSbp = False
                Exit Function
            End If
            ' Clearing first means that slots beyond the stage count read as zero afterwards, as
            ' does slot 0 of TubeQty and PermeatePressure.
            Array.Clear(TubeQty, 0, TubeQty.Length)
            Array.Clear(PermeatePressure, 0, PermeatePressure.Length)
            Array.Clear(StageBoostPressure, 0, StageBoostPressure.Length)
            Dim iStageCount As Integer = Me.Passes(PassNo - 1).StagesList.Count
            For i As Integer = 1 To iStageCount
                TubeQty(i) = Me.Passes(PassNo - 1).StagesList(i - 1).TubesList.Count
                PermeatePressure(i) = Me.Passes(PassNo - 1).StagesList(i - 1).PermeatePressure(PressureUnits.PSI)
                ' Booster pressures are shifted down one slot: stage 1 lands at index 0 here but
                ' at index 1 in the other two arrays.
                StageBoostPressure(i - 1) = Me.Passes(PassNo - 1).StagesList(i - 1).BoosterTurboPressure(PressureUnits.PSI)
            Next

            nBoostPressure = 0

            'Calculate BFactor
            'Apply B - factor
            If Me.Passes(PassNo - 1).FluxDeclinePercentage = 0 Or Me.Passes(PassNo - 1).MembraneAge = 0 Then
                bFact = 1
            Else
                ' The unit selector is read from the first pass whatever PassNo is. Selector 0
                ' uses an age curve: for 7 percent at age 1, the inner term is 0.852330634 -
                ' 0.0103 + 0.15006 × 0.3679 ≈ 0.8972, so bFact = 1 - 0.7 × 0.1028 ≈ 0.928.
                If Me.Passes.Item(0).FluxDeclineUnit = 0 Then
                    bFact = 1 - (Me.Passes(PassNo - 1).FluxDeclinePercentage / 10) * (1 - (0.852330634 - 0.0103 * Me.Passes(PassNo - 1).MembraneAge + 0.15006 * (2.718281828 ^ (-Me.Passes(PassNo - 1).MembraneAge))))
                Else
                    ' Any other selector applies a linear loss: 7 percent with age 3 gives 1 -
                    ' 0.07 × 3 = 0.79.
                    bFact = 1 - (Me.Passes(PassNo - 1).FluxDeclinePercentage / 100) * Me.Passes(PassNo - 1).MembraneAge
                End If
            End If
            ArrayPbpSbp = True
        Catch ex As Exception
            ArrayPbpSbp = False
        End Try
    End Function

    ''' <summary>
    ''' Fills PermeatePressure from index 1 with each stage's permeate pressure in psi and returns
    ''' the array maximum. Slot 0 is cleared to zero, so the result is never below 0. The function
    ''' has no declared return type, so it returns Object. If reading a stage throws, the catch
    ''' returns the maximum of the slots filled so far.
    ''' </summary>
    Public Function FindMaxPermeatePressure(ByVal PassNo As Integer, ByRef PermeatePressure() As Single)
        Try
            Array.Clear(PermeatePressure, 0, PermeatePressure.Length)
            Dim iStageCount As Integer = Me.Passes(PassNo - 1).StagesList.Count
            For i As Integer = 1 To iStageCount
                PermeatePressure(i) = Me.Passes(PassNo - 1).StagesList(i - 1).PermeatePressure(PressureUnits.PSI)
            Next
            FindMaxPermeatePressure = PermeatePressure.Max
        Catch
            FindMaxPermeatePressure = PermeatePressure.Max
        End Try
    End Function

    ''' <summary>
    ''' Looks up the catalogue record of every membrane element in the pass by ElementId and writes
    ''' its coefficients at [stage, position in tube], both counted from 1. Position restarts at 1
    ''' for each tube, so tubes in one stage write to the same slots and the last tube's values
    ''' remain. The caller must size the arrays for the highest stage and position; any exception
    ''' sets ErrorMessage and returns False.
    ''' </summary>
    Public Function FillMembraneFactors(ByVal PassNo As Integer, ByRef DPfactor1(,) As Single, ByRef DPfactor2(,) As Single, ByRef DPfactor3(,) As Single, ByRef Flux(,) As Single, ByRef NDPo(,) As Single, ByRef SP(,,) As Single, ByRef c_ImsdData As clsDatabase) As Boolean
        'Fills membrane factors f1, f2 and f3 
        Try
            Dim StageNo As Integer = 1
            For Each s1 As clsStage In Passes(PassNo - 1).StagesList
                For Each t1 As clsTube In s1.TubesList
                    'Assign the custom element data
                    Dim MemNo As Integer = 1
                    For Each e1 As clsMembrane In t1.MembraneList
                        Dim oElement1 As clsElements = c_ImsdData.ElementList.ElementDataByID(e1.ElementId)
                        DPfactor1(StageNo, MemNo) = oElement1.dpfactor1
                        DPfactor2(StageNo, MemNo) = oElement1.pcoef
                        DPfactor3(StageNo, MemNo) = oElement1.dpfactor3
                        Flux(StageNo, MemNo) = oElement1.nprod
                        NDPo(StageNo, MemNo) = oElement1.pnetn
                        For i As Integer = 0 To 50
                            ' For ions 0 to 50, SP is the IonsData value in column salt_trans + 7
                            ' scaled by 100 minus calc_nrej, so a calc_nrej of 100 gives zero for
                            ' every ion.
                            SP(StageNo, MemNo, i) = c_ImsdData.IonsData(i, oElement1.salt_trans + 7) * (100 - oElement1.calc_nrej)
                        Next
                        MemNo = MemNo + 1
                    Next
                Next
                ' StageNo moves on only once per stage, after all of that stage's tubes.
                StageNo = StageNo + 1
            Next
            FillMembraneFactors = True
        Catch ex As Exception
            ErrorMessage = "Error: Invalid data saved for Selected custom element."
            FillMembraneFactors = False
        End Try
    End Function

    ''' <summary>
    ''' Counts membrane elements over every pass, stage and tube; a design with no passes gives 0.
    ''' </summary>
    Public Function GetTotalElements() As Integer
        Dim TotalElements As Integer = 0
        For Each p In Me.Passes
            For Each s As clsStage In p.StagesList
                For Each t As clsTube In s.TubesList
                    TotalElements += t.MembraneList.Count
                Next
            Next
        Next
        Return TotalElements
    End Function

    ''' <summary>
    ''' Takes the feed and reject pressures of the last stage of the first pass in the unit chosen
    ''' for the HP differential. Required boost = feed - (reject - differential): feed 1000, reject
    ''' 970 and differential 15 give 1000 - 955 = 45.
    ''' </summary>
    Public Sub CalculateERDPxBoosterPressure()
        Dim FeedPressureLast As Single = Me.Passes(0).StagesList.Last.FeedPressure.ValueInUnits(ERDPressureWorkExchanger.HPDifferentialUnit)
        Dim RejectPressureLast As Single = Me.Passes(0).StagesList.Last.RejectPressure.ValueInUnits(ERDPressureWorkExchanger.HPDifferentialUnit)
        Dim BoostPressureRequired As Single
        ' Each pass of these loops assigns the same value, so the result does not depend on how
        ' many stages there are.
        For Each Pass In Me.Passes
            For Each Stage In Pass.StagesList
                'Repurpose code from erd screen
                BoostPressureRequired = FeedPressureLast - (RejectPressureLast - ERDPressureWorkExchanger.HPDifferential.ValueInUnits(ERDPressureWorkExchanger.HPDifferentialUnit))
            Next
        Next
        ERDPressureWorkExchanger.BoostPressure(PressureUnits.PSI) = BoostPressureRequired
    End Sub
    ''' <summary>
    ''' Estimates the pressure the turbocharger adds to the feed, using the final concentrate of the
    ''' first pass. Total flows are the per-tube flow times the last stage's tube count, in gpm.
    ''' </summary>
    Public Sub CalculateERDBoostProvidedByTurbo()
        Dim ExhaustPressurePsi = ERDTurbo.TurbineExaustPressure(PressureUnits.PSI) 'p2
        Dim RejectPressurePsi = Me.Passes(0).StagesList.Last.RejectPressure(PressureUnits.PSI)
        ' FeedFlowGpm must be positive, because it goes into Math.Log and is a divisor further
        ' down.
        Dim FeedFlowGpm = Me.Passes(0).StagesList.Last.FeedFlow.ValueInUnits("gpm") * Me.Passes(0).StagesList.Last.TubesList.Count 'flow
        Dim turboeff1 As Single = 0.075 * Math.Log(FeedFlowGpm) + 0.155
        Dim turboeff2 As Single = (0.071 * Math.Log(FeedFlowGpm) + 0.18555) * 1.042 - FeedFlowGpm / 640 / 255 - 0.02
        Dim turboeff3 As Single = (0.075 * Math.Log(FeedFlowGpm) + 0.18555) * 1.042 - FeedFlowGpm / 350 / 60
        Dim turboeff4 As Single = (0.071 * Math.Log(FeedFlowGpm) + 0.18555) * 1.042 - FeedFlowGpm / 640 / 255
        Dim eta As Single
        ' Up to 600 psi of reject pressure the first curve applies; above that, total feed flow
        ' picks the curve at 130 and 1050 gpm. For 800 psi and 500 gpm, ln 500 ≈ 6.2146, so (0.075
        ' × 6.2146 + 0.18555) × 1.042 - 500/21000 ≈ 0.655.
        If RejectPressurePsi <= 600 Then
            eta = turboeff1
        ElseIf FeedFlowGpm <= 130 Then
            eta = turboeff2
        ElseIf FeedFlowGpm <= 1050 Then
            eta = turboeff3
        Else
            eta = turboeff4
        End If
        Dim ConcentrateFlowGpm = Me.Passes(0).StagesList.Last.ConcentrateFlow.ValueInUnits("gpm") * Me.Passes(0).StagesList.Last.TubesList.Count 'flow

        'DP algorithm
        Dim lngDp As Single
        'Determine turbine characteristics
        ERDTurbo.TurboEfficiency = eta * 100
        Dim tmplngDp As Single
        ' The usable drop is reject minus exhaust pressure. When it is zero or negative the boost
        ' is forced to 0 and the message is set, but the curve efficiency is still stored.
        tmplngDp = RejectPressurePsi - ExhaustPressurePsi
        If tmplngDp <= 0 Then
            TurbineExaustMessage = "Turbine exhaust pressure higher than final reject pressure." & vbCrLf & "Please modify design."
            ERDTurbo.BoostProvidedByTurbo(PressureUnits.PSI) = 0
        Else
            TurbineExaustMessage = ""
            ' Boost = eta × concentrate flow × drop / feed flow. With eta 0.655, 300 gpm of
            ' concentrate, a 770 psi drop and 500 gpm of feed, that is 0.655 × 300 × 770 / 500 ≈
            ' 302.7 psi.
            lngDp = eta * ConcentrateFlowGpm * tmplngDp / FeedFlowGpm
            ERDTurbo.BoostProvidedByTurbo(PressureUnits.PSI) = lngDp
        End If

    End Sub
    ''' <summary>
    ''' Solves the turbo relation the other way: it takes the boost already held in ERDTurbo and
    ''' works out the efficiency from the same flows and pressures.
    ''' </summary>
    Public Sub CalculateTurboEfficiency()
        Dim ExhaustPressurePsi = ERDTurbo.TurbineExaustPressure(PressureUnits.PSI) 'p2
        Dim RejectPressurePsi = Me.Passes(0).StagesList.Last.RejectPressure(PressureUnits.PSI)
        Dim FeedFlowGpm = Me.Passes(0).StagesList.Last.FeedFlow.ValueInUnits("gpm") * Me.Passes(0).StagesList.Last.TubesList.Count 'flow
        Dim turboeff1 As Single = 0.075 * Math.Log(FeedFlowGpm) + 0.155
        Dim turboeff2 As Single = (0.071 * Math.Log(FeedFlowGpm) + 0.18555) * 1.042 - FeedFlowGpm / 640 / 255 - 0.02
        Dim turboeff3 As Single = (0.075 * Math.Log(FeedFlowGpm) + 0.18555) * 1.042 - FeedFlowGpm / 350 / 60
        Dim turboeff4 As Single = (0.071 * Math.Log(FeedFlowGpm) + 0.18555) * 1.042 - FeedFlowGpm / 640 / 255
        Dim eta As Single
        If RejectPressurePsi <= 600 Then
            eta = turboeff1
        ElseIf FeedFlowGpm <= 130 Then
            eta = turboeff2
        ElseIf FeedFlowGpm <= 1050 Then
            eta = turboeff3
        Else
            eta = turboeff4
        End If
        Dim ConcentrateFlowGpm = Me.Passes(0).StagesList.Last.ConcentrateFlow.ValueInUnits("gpm") * Me.Passes(0).StagesList.Last.TubesList.Count 'flow
        Dim lngDp22 As Single = ERDTurbo.BoostProvidedByTurbo(PressureUnits.PSI)
        Dim tmplngDp As Single
        tmplngDp = RejectPressurePsi - ExhaustPressurePsi
        ' With no positive drop, the routine returns and leaves TurboEfficiency and the message
        ' unchanged.
        If tmplngDp <= 0 Then 'error turbine
            Exit Sub
        Else
            TurbineExaustMessage = ""

            ' eta = boost × feed / concentrate / drop. For example, 302.7 × 500 / 300 / 770 ≈
            ' 0.655, which is stored as 65.5.
            eta = lngDp22 * FeedFlowGpm / ConcentrateFlowGpm / tmplngDp
            ERDTurbo.TurboEfficiency = eta * 100
        End If
    End Sub
    ''' <summary>
    ''' Splits the booster requirement of the first pass's last stage between turbo and pump: pump =
    ''' stage booster pressure - turbo boost. For 350 psi required and 302.7 from the turbo, the
    ''' pump adds 47.3. Run this only after the turbo boost is set.
    ''' </summary>
    Public Sub CalculateERDBoostProvidedByPump()
        Dim n7 As Single
        ' When the turbo gives no positive boost, n7 stays 0 and the pump share also ends at 0.
        If ERDTurbo.BoostProvidedByTurbo(PressureUnits.PSI) > 0 Then
            n7 = Me.Passes(0).StagesList.Last.BoosterTurboPressure(PressureUnits.PSI)
        End If
        Dim lngtotal As Single = n7 - ERDTurbo.BoostProvidedByTurbo(PressureUnits.PSI)
        ERDTurbo.BoostProvidedByPump(PressureUnits.PSI) = lngtotal
        ' A turbo boost above the stage requirement would give a negative pump share, so the share
        ' is clamped to 0.
        If ERDTurbo.BoostProvidedByPump(PressureUnits.PSI) <= 0 Then
            ERDTurbo.BoostProvidedByPump(PressureUnits.PSI) = 0
        End If
    End Sub
End Class
