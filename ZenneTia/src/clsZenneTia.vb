' Simulates one pass of a staged membrane array element by element. In one mode it searches for
' the feed pressure that meets a target permeate flow; when an input feed pressure is given, it
' instead computes the permeate that this fixed pressure yields. CalculateInnerCore drives the
' work: it reads the design, pass and ion-database objects that the caller assigns to the public
' fields, builds per-element flow and salt-passage coefficients, then sweeps the stages in order,
' handing each element's reject to the next element as feed and passing stages of families 10, 11
' and 20 whole to NFengine. The helpers supply ion-sum TDS and osmotic pressure (CalTDSosmpr),
' charge balancing of stage results (Con_Bal), reject ammonium from a nitrogen balance, and
' carbonate and pH chemistry through ClsCalc (CalPermPh). StopInnerCore, raised by the cancel
' timer or by a solver failure, ends the work at the next check, while tds_balance_factor and
' tempCalrec carry state from one call to the next.
Imports System.Math
Imports System.Timers
''' <summary>
''' One instance serves one pass at a time: CalculateInnerCore works on whatever c_Pass and streams
''' are currently assigned, and the field arrays keep the last call's per-element results until they
''' are overwritten.
''' </summary>
Public Class clsZenneTia
    ''' <summary>
    ''' Takes whole stages whose first element is of family 10, 11 or 20; a False result from its
    ''' Calculate call is treated as a failure to converge and stops the run.
    ''' </summary>
    Public NFengine As New NFOutputDLL.NFCalcEngine
    Public c_Input As ImsdObjects.clsAnalysis
    Public c_Design As ImsdObjects.clsDesign
    Public c_ImsdData As ImsdDatabase.clsDatabase
    ''' <summary>
    ''' 1-based pass number: it indexes c_Design.Passes(PassNo - 1), limits the turbo boost and the
    ''' pass-2 pressure additions to pass 1, and makes the pH step use the hypersaline water type
    ''' for pass 2.
    ''' </summary>
    Public Property PassNo As Integer
    ''' <summary>
    ''' Iteration number supplied by the caller. Value 1 initialises FP, FPnano and REC from the
    ''' pass and fills tempCalrec(1); later values read their recovery from tempCalrec(1). When it
    ''' equals IterationLimit and no input feed pressure is set, negative element results are zeroed
    ''' at the end.
    ''' </summary>
    Public InternationNo As Integer
    Public IterationLimit As Integer
    Public c_Pass As ImsdObjects.clsPass
    Public ROStreams As ImsdObjects.clsStream
    ''' <summary>
    ''' Written by CalTDSosmpr only when bAutoBalance is True: the side with the larger charge sum
    ''' gets the ratio smaller/larger, and the other side gets 1.
    ''' </summary>
    Public tds_balance_na As Single
    Public tds_balance_cl As Single
    Public RejectStream As ImsdObjects.clsStream
    Public PermeateStream As ImsdObjects.clsStream
    Public teststream As ImsdObjects.clsStream
    ''' <summary>
    ''' When True, CalculateInnerCore opens a clsXLSReader sheet named after the current time,
    ''' writes the final feed pressure into it and shows it.
    ''' </summary>
    Public DebugOn As Boolean = False
    Public ErrorMessage As String = ""
    Public ROStream100 As ImsdObjects.clsStream
    ''' <summary>
    ''' Cooperative cancel flag, checked between stages, elements and ions. It is set by
    ''' tmrCancel_Elapsed and by an NFengine failure. Nothing in this class clears it, so later
    ''' calls also stop at their first check unless the caller resets it.
    ''' </summary>
    Public Property StopInnerCore As Boolean = False
    Public WithPHCalc As Boolean = True
    Public FrontFlowStream As ImsdObjects.clsStream
    Public BackFlowStream As ImsdObjects.clsStream
    Public FeedStream As ImsdObjects.clsStream
    Public ipstep2(3) As Single
    ''' <summary>
    ''' Only slot 1 is used. Iteration 1 stores there the recovery percentage corrected for
    ''' recirculation, and later iterations take it as REC.
    ''' </summary>
    Public tempCalrec(3) As Double
    Public SuggestBoostPressure As Boolean
    ''' <summary>
    ''' Added to every stage's reported throttle pressure when the design has no inter-pass pump.
    ''' </summary>
    Public Pass2FeedPressureForPass1 As Single = 0
    ''' <summary>
    ''' Raised after each converged element with the sweep counter, stage and element; handlers run
    ''' synchronously, and an exception from one ends the calculation with ErrorMessage set.
    ''' </summary>
    Public Event CounterChangedEvent(ByVal Counter As Integer, ByVal StageNo As Integer, ByVal ElementNo As Integer)
    Public Property OCIterationNo As Integer
    ''' <summary>
    ''' Added to the feed pressure handed into the last stage, in pass 1 only.
    ''' </summary>
    Public Property BoostProvidedByTurbo As Single
    Public Property AutoCalBoost As Boolean = False
    ''' <summary>
    ''' Subtracted from the pressure handed from each stage to the next one.
    ''' </summary>
    Public Property PressureDropDifference As Single

    ''' <summary>
    ''' Per-ion multiplier on salt passage, indexed like the ion arrays. CalculateTdsBalanceFactor
    ''' only multiplies the existing entries in place at the end of every CalculateInnerCore call,
    ''' so its corrections compound across calls; the starting values come from the caller.
    ''' </summary>
    Public tds_balance_factor(50) As Single
    Public counter As Integer

#Region "Timer Block"
    ''' <summary>
    ''' A System.Timers.Timer, whose Elapsed event runs on a thread-pool thread. It is enabled only
    ''' around the iteration loop of CalculateInnerCore and acts as a watchdog through
    ''' StopInnerCore.
    ''' </summary>
    Private WithEvents tmrCancel As System.Timers.Timer
    ''' <summary>
    ''' Watchdog interval in milliseconds, read and written straight on the timer; the constructor
    ''' sets it to 70000.
    ''' </summary>
    Public Property CancelTimerInterval As Integer
        Get
            Return tmrCancel.Interval
        End Get
        Set(ByVal value As Integer)
            tmrCancel.Interval = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Creates only ROStreams, from the given database, and the timer. The caller must assign
    ''' c_ImsdData, c_Input, c_Design, c_Pass, FeedStream, PermeateStream, RejectStream and
    ''' ROStream100 (and the front/back streams for a split pass 1) before calling
    ''' CalculateInnerCore.
    ''' </summary>
    Public Sub New(ByRef m_ImsdData As ImsdDatabase.clsDatabase)
        ROStreams = New ImsdObjects.clsStream(m_ImsdData)
        ipstep2(1) = 10
        ipstep2(2) = 10
        tmrCancel = New System.Timers.Timer
        tmrCancel.Interval = 70000

    End Sub

#Region "Common Functions"
    ''' <summary>
    ''' Sum of the stage permeate totals, rebuilt while the results are written out; in
    ''' fixed-pressure mode it becomes the pass permeate flow.
    ''' </summary>
    Private PermeateFlowwhenInputFeedPressure As Single = 0
    Private MaxIonNos As Integer = 50
    ''' <summary>
    ''' Filled by c_Design.ArrayPbpSbp. It multiplies one tube's permeate into stage totals, and its
    ''' size limits the per-stage arrays to stages 1–7.
    ''' </summary>
    Private TQTY(7) As Integer
    Private EQTY As Integer = 0
    ''' <summary>
    ''' Filled by ArrayPbpSbp. SBP(n) is added to the reject pressure handed from stage n to stage
    ''' n+1. PBP(n) is subtracted in stage n's driving-pressure term and is reported as that stage's
    ''' throttle pressure.
    ''' </summary>
    Private SBP(6) As Single
    Private PBP(6) As Single
    Private PF As Single
    Private REC As Single
    Private FP As Single = 20
    Private FPnano As Single
    Private FF As Single
    Private n As Integer
    ''' <summary>
    ''' Stage permeate total: PFtube times TQTY for that stage.
    ''' </summary>
    Private PFStotal(7) As Single
    ''' <summary>
    ''' Permeate of one tube in each stage, summed from elementPermFlow, which is already scaled
    ''' back by 1440.
    ''' </summary>
    Private PFtube(7) As Single
    Private PCPFStotal(7, 8, MaxIonNos) As Single
    Private PFPtotal As Single
    Private PCPFPtotal As Single
    Private PCPFStube(8, 50) As Single
    ''' <summary>
    ''' The per-element arrays are indexed (stage, element) from 1. Column 0 is never written, so it
    ''' reads as zero wherever element jq looks back at jq - 1; this limits a tube to 8 elements.
    ''' </summary>
    Private FPA(7, 8) As Single
    Private FCA(7, 8, 50) As Single
    Private PCA(7, 8, 50) As Single
    Private FFA(7, 8) As Single
    Private PFA(7, 8) As Single
    Private DPA(7, 8) As Single
    Private RCA(7, 8, 50) As Single
    Private RFA(7, 8) As Single
    Private RPA(7, 8) As Single
    Private Beta(7, 8) As Single
    Private TDS As Single = 0
    Private OsmoPressure As Double = 0
    Private Stage As Integer
    ''' <summary>
    ''' Stage permeate concentration per ion, copied into each stage's Permeate stream.
    ''' </summary>
    Private PCONS(7, 50) As Single
    Private NDPA(7, 8) As Single
    Private Feed_ph As Single
    Private SP_pHcorr As Single
    Private memage As Integer
    Private fdecline As Single
    Private memareaF As Single
    Private PFtotal As Single
    Private pc_elementx(50) As Single
    Private pc_elementIStrength As Double = 0
    Private pc_element_tds As Single = 0
    Private rc_elementx(50) As Single
    Private rc_elementIStrength As Double = 0
    Private rc_element_tds As Single = 0
    Private fc_element_tds As Single = 0
    Private fc_elementIStrength As Double = 0
    Private Boron_manipulation_factor(6) As Single
    Private rejectasfeedflow As Single
    Private rejectasfeedpressure As Single
    ''' <summary>
    ''' Current feed osmotic pressure handed to NFengine; it is refreshed from Osmoin at the start
    ''' of every sweep and after every element.
    ''' </summary>
    Private NF_OSPRx As Double

    ''' <summary>
    ''' Returns in lTds the sum of conc over indices 0–50 except 24 and 45. It returns in
    ''' lOsmoPressure 0.0011266·(T + 273)·Σ conc·IonsData(i,6)/IonsData(i,4), divided by mult, with
    ''' T read from c_Input. conc must hold at least 51 entries. Callers pass Double variables into
    ''' the Single ByRef parameters, which VB copies in and writes back after the call.
    ''' </summary>
    Private Sub CalTDSosmpr(ByVal conc() As Single, ByRef lTds As Single, ByRef lOsmoPressure As Single, Optional bAutoBalance As Boolean = True)
        '------------------------------------------------------------------------------------
        ' TDS Balance factor Calculations
        Dim OSM As Single = 0
        Dim mult As Double = 1.000000339

        Dim SumNa As Single = 0
        Dim SumCl As Single = 0

        lTds = 0

        'Na & Cl balance Check 
        For ii = 0 To 28

            If ii <> 24 Then
                ' Charge-equivalent sum over indices 0–28, the group that
                ' CalculateTdsBalanceFactor prints as the cation total. Index 24, the slot that
                ' CalPermPh fills from H_2, is left out.
                SumNa = SumNa + (conc(ii) / c_ImsdData.IonsData(ii, 5) * 50.0)
            End If
        Next

        ' Indices 29–47 form the other group, skipping 45, which CalPermPh fills from OH_2;
        ' indices 48–50 belong to neither sum.
        For ii = 29 To (MaxIonNos - 3)
            If ii <> 45 Then
                SumCl = SumCl + (conc(ii) / c_ImsdData.IonsData(ii, 5) * 50.0)
            End If
        Next

        ' Example: SumNa 110 and SumCl 100 give tds_balance_na = 1 − 10/110 = 0.909, that is
        ' 100/110, and tds_balance_cl = 1. A tie takes the else branch and sets both factors to 1.
        If bAutoBalance Then
            If SumNa - SumCl > 0 Then
                tds_balance_na = 1 - ((SumNa - SumCl) / SumNa)
                tds_balance_cl = 1
            Else
                tds_balance_cl = 1 - ((SumCl - SumNa) / SumCl)
                tds_balance_na = 1
            End If
        End If

        lTds = 0

        For ii = 0 To MaxIonNos

            If ii <> 24 And ii <> 45 Then
                lTds = lTds + conc(ii)
                OSM = OSM + conc(ii) / c_ImsdData.IonsData(ii, 4) * c_ImsdData.IonsData(ii, 6)
            End If
        Next ii
        ' Temperature is read from the inputs on every call, so every stream is evaluated at the
        ' feed temperature.
        lOsmoPressure = 0.0011266 * (Val(c_Input.Inputs.Temperature.Celsius) + 273) * OSM / mult
    End Sub
    ''' <summary>
    ''' Compares the charge-equivalent sums of PC over indices 0–28 and 29–47. It then nudges
    ''' tds_balance_factor so that the group in excess passes less on the next call and the other
    ''' group passes more. I_TDS_balance_factor is fixed at 2, so only the half-step branch runs,
    ''' and each group moves by half of its own relative imbalance.
    ''' </summary>
    Public Sub CalculateTdsBalanceFactor(ByRef PC() As Single)
        Dim I_TDS_balance_factor As Integer = 2

        Dim sumna As Single = 0
        Dim sumcl As Single = 0
        Dim tdsbalance, balancena As Single
        Dim balancecl As Single
        Dim ind As Integer

        For ii = 0 To 28
            sumna = sumna + PC(ii) / c_ImsdData.IonsData(ii, 5) * 50
        Next ii
        For ii = 29 To 47
            sumcl = sumcl + PC(ii) / c_ImsdData.IonsData(ii, 5) * 50
        Next
        tdsbalance = sumna - sumcl
        ' A tie counts as −1; a zero difference makes both ratios 0, so the factors are multiplied
        ' by 1 and stay as they are.
        If tdsbalance > 0 Then
            ind = 1
        Else
            ind = -1
        End If
        ' An empty group gives a ratio of 0 instead of dividing by zero.
        If sumna = 0 Then
            Debug.Print("Cation total : 0")
            balancena = 0
        Else
            balancena = Abs(tdsbalance) / sumna
        End If
        If sumcl = 0 Then
            Debug.Print("Anion total : 0")
            balancecl = 0
        Else
            balancecl = Math.Abs(tdsbalance) / sumcl
        End If

        Select Case I_TDS_balance_factor
            Case 0
                Select Case ind
                    Case -1
                        For ii = 0 To 28
                            tds_balance_factor(ii) = tds_balance_factor(ii) * (1 + balancena)
                        Next
                    Case 1
                        For ii = 29 To 47
                            tds_balance_factor(ii) = tds_balance_factor(ii) * (1 + balancecl)
                        Next
                End Select

            Case 1
                Select Case ind
                    Case -1
                        For ii = 29 To 47
                            tds_balance_factor(ii) = tds_balance_factor(ii) * (1 - balancecl)
                        Next
                    Case 1
                        For ii = 0 To 28
                            tds_balance_factor(ii) = tds_balance_factor(ii) * (1 - balancena)
                        Next
                End Select


            Case 2

                ' Example: sums 100 and 120 give a difference of −20, balancena 0.2 and balancecl
                ' 0.1667, so factors 0–23 are multiplied by 1.1 and factors 29–44 by 0.9167.
                ' Indices 24–28 and 45–50 are never touched.
                Select Case ind
                    Case -1
                        For ii = 0 To 23
                            tds_balance_factor(ii) = tds_balance_factor(ii) * (1 + (balancena / 2))
                        Next
                        For ii = 29 To 44
                            tds_balance_factor(ii) = tds_balance_factor(ii) * (1 - (balancecl / 2))
                        Next
                    Case 1
                        For ii = 0 To 23
                            tds_balance_factor(ii) = tds_balance_factor(ii) * (1 - (balancena / 2))

                        Next
                        For ii = 29 To 44
                            tds_balance_factor(ii) = tds_balance_factor(ii) * (1 + (balancecl / 2))
                        Next
                End Select


        End Select
    End Sub
    ''' <summary>
    ''' Runs the ClsCalc ComputeState solve for srcStream and writes back its pH, CO2, alkalinity,
    ''' acidity and ion slots 30, 45 and 24. The solver result is kept on the stream through
    ''' SetpHCalcDataObj. Recovery and flow always come from the first pass of c_Design, whichever
    ''' stream is passed. The caller supplies P1FeedObj and ClsCalcObj, so that one solver instance
    ''' and one feed object serve all the streams it evaluates.
    ''' </summary>
    Public Sub CalPermPh(ByRef srcStream As ImsdObjects.clsStream, ByVal wt As IMSD2.WaterType, ByRef P1FeedObj As IMSD2.ClsModuleData, ByRef ClsCalcObj As IMSD2.ClsCalc)
        Dim InModData As IMSD2.ClsModuleData = New IMSD2.ClsModuleData

        ' pH is seeded at 2; the solved value from OutModData replaces it.
        InModData.pH = 2
        InModData.Temp = srcStream.Temperature.Celsius
        InModData.TDS = srcStream.Tds
        InModData.Boron = srcStream.Ion(50)
        InModData.HCO3 = srcStream.Ion(31)
        InModData.Recovery = c_Design.Passes(0).PermeateRecoveryPercentage
        InModData.flow = c_Design.Passes(0).PermeateFlow.Value(ImsdObjects.FlowUnits.gpm)
        InModData.IonicStrength = CDbl(srcStream.IonicStrength)
        Dim OutModData As IMSD2.ClsModuleData = New IMSD2.ClsModuleData
        OutModData = ClsCalcObj.Calculate(IMSD2.OperationType.ComputeState, wt, InModData, P1FeedObj, Nothing, 0, 0)
        srcStream.PH = CSng(OutModData.pH)
        srcStream.Ion(30) = CSng(OutModData.CO3_2)
        srcStream.Ion(45) = CSng(OutModData.OH_2)
        srcStream.Co2 = CSng(OutModData.CO2_2)
        srcStream.Ion(24) = CSng(OutModData.H_2)
        srcStream.Alkalinity = CSng(OutModData.Alkalinity)
        srcStream.Acidity = CSng(OutModData.Acidity)
        srcStream.SetpHCalcDataObj(OutModData)
    End Sub

    ''' <summary>
    ''' Arrays are reference types, so although they are passed ByVal, the changes made to SCP and
    ''' ion_PPMc reach the caller; CalculateInnerCore copies them back into rejConc and permIonLoad.
    ''' Nothing changes when the relative charge imbalance is 2% or less.
    ''' </summary>
    Public Sub Con_Bal(ByVal t_ion_PPM() As Single, ByVal ion_PPMc() As Double, ByVal SCP() As Double, ByVal P_Prod As Double, ByVal Flow_F As Double, ByVal Feed As Double)
        '-------+---------+---------+---------+---------+---------+---------+---------+---------+
        ' This subroutine calculates the concentration of each ion in the permeate (ion_PPMp())
        ' and the concentration of each ion in the rejected stream (ion_PPMc()) of a given element
        ' based on feed stream and permeate rates and ion concentrations. Positive excess charges
        ' for both streams, calculated from negative charges, are brought to a balanced
        ' concentration by a constant factor multiplying positive exccess charges in the direction
        ' where the concentration of positive (negative) excess charge decreases
        ' (increases)during the iterative calculations.
        ' Condition: if ion is linearly conservative, the permeate concentration of the ion is
        ' fixed when this subroutine is called and is never exceeded.
        '-------+---------+---------+---------+---------+---------+---------+---------+---------+
        Dim I As Integer
        Dim smf As Integer
        Dim excess_c, EXCP, EXCF As Double
        Dim ExcessIons(51) As Double
        I = 0
        smf = 0
        EXCP = 0
        EXCF = 0
        For I = 0 To 50
            Select Case I
                Case 48 To 50
                    'Calculation of excess+ions in SCP and Feed
                Case Else
                    ExcessIons(I) = Math.Abs(SCP(I) * c_ImsdData.IonsData(I, 3) / c_ImsdData.IonsData(I, 4))
                    If c_ImsdData.IonsData(I, 3) > 0 Then
                        EXCP = EXCP + ExcessIons(I)
                    Else
                        EXCF = EXCF + ExcessIons(I)
                    End If
                    '------------------------------------------------------------------this part limits permeate concentration to that in Tabelle at desalting ratio, assuming infinitely many elements in parallel
                    If SCP(I) > t_ion_PPM(I) * Feed Then
                        ' smf becomes 1 once any ion's SCP exceeds t_ion_PPM·Feed. The test uses
                        ' running totals, so the same or a later ion can push it to 2 when the
                        ' positive total at that point exceeds the negative total.
                        smf = 1

                    End If
                    ' smf 2 lowers only indices 0–28, by the full excess. smf 1 adjusts only
                    ' indices 29–47. smf 0 splits the correction evenly between the two groups.
                    If smf = 1 And EXCP > EXCF Then
                        smf = 2
                    End If
                    '------------------------------------------------------------------------------------
            End Select
        Next
        excess_c = EXCP - EXCF
        ' Example: EXCP 102 and EXCF 98 give excess_c 4 and 2·4/200 = 0.04, above 0.02, so
        ' balancing runs. With smf 0 the positive equivalents fall by 2 and the negative ones rise
        ' by 2, so both meet at 100. Dividing by a negative IonsData(I,3) turns the subtraction
        ' into a rise on that side.
        If Abs(2 * excess_c) / (EXCP + EXCF) > 0.02 Then
            '------------------------------------------------------------
            If smf = 0 Then
                For I = 0 To 28
                    ' Each ion takes a share of the correction in proportion to its own
                    ' equivalents; a result below zero is clipped to 0.
                    SCP(I) = SCP(I) - 0.5 * excess_c * ExcessIons(I) / EXCP * c_ImsdData.IonsData(I, 4) / c_ImsdData.IonsData(I, 3)
                    If SCP(I) < 0 Then
                        SCP(I) = 0
                    End If
                    ' The reject concentration follows from the mass balance: the feed t_ion_PPM
                    ' over P_Prod + Flow_F, less the permeate load SCP, divided by Flow_F and
                    ' clipped at zero.
                    ion_PPMc(I) = (t_ion_PPM(I) * (P_Prod + Flow_F) - SCP(I)) / Flow_F
                    If ion_PPMc(I) < 0 Then
                        ion_PPMc(I) = 0
                    End If
                Next
                For I = 29 To 47
                    Select Case I
                        Case 48 To 50
                            'no iteration
                        Case Else
                            SCP(I) = SCP(I) - 0.5 * excess_c * ExcessIons(I) / EXCF * c_ImsdData.IonsData(I, 4) / c_ImsdData.IonsData(I, 3)
                            If SCP(I) < 0 Then
                                SCP(I) = 0
                            End If
                            ion_PPMc(I) = (t_ion_PPM(I) * (P_Prod + Flow_F) - SCP(I)) / Flow_F
                            If ion_PPMc(I) < 0 Then
                                ion_PPMc(I) = 0
                            End If
                    End Select
                Next
                '------------------------------------------------------------
            Else
                '------------------------------------------------------------
                If smf = 1 Then
                    For I = 29 To 47
                        Select Case I
                            Case 48 To 50
                                'no iteration
                            Case Else
                                SCP(I) = SCP(I) - excess_c * ExcessIons(I) / EXCF * c_ImsdData.IonsData(I, 4) / c_ImsdData.IonsData(I, 3)
                                If SCP(I) < 0 Then
                                    SCP(I) = 0
                                End If
                                ion_PPMc(I) = (t_ion_PPM(I) * (P_Prod + Flow_F) - SCP(I)) / Flow_F
                                If ion_PPMc(I) < 0 Then
                                    ion_PPMc(I) = 0
                                End If
                        End Select
                    Next
                Else
                    '------------------------------------------------------------
                    For I = 0 To 28
                        SCP(I) = SCP(I) - excess_c * ExcessIons(I) / EXCP * c_ImsdData.IonsData(I, 4) / c_ImsdData.IonsData(I, 3)
                        If SCP(I) < 0 Then
                            SCP(I) = 0
                        End If
                        ion_PPMc(I) = (t_ion_PPM(I) * (P_Prod + Flow_F) - SCP(I)) / Flow_F
                        If ion_PPMc(I) < 0 Then
                            ion_PPMc(I) = 0
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Derives a stage's reject ammonium from a nitrogen balance. It starts from the feed total
    ''' ammonia as N and subtracts permeate ammonium as N at the stage permeate percentage. It then
    ''' subtracts NH3 as N at the reject percentage, divides by the reject percentage and returns
    ''' the result as NH4. Any exception is caught, and the function then returns 0, the default of
    ''' Double.
    ''' </summary>
    Public Function Calc_RCx_NH4asNH4(ByVal F_TotalAmmoniaAsN As Double, ByVal PCx_NH4 As Single, ByVal NH3asNH3 As Double, ByVal stageno As Integer, ByVal passno As Integer, ByVal membraneno As Integer) As Double
        Try

            ' The factors 14/17 and 14/18 put NH3 and NH4 on the nitrogen basis of
            ' F_TotalAmmoniaAsN; the factor 18/14 at the end converts the result back.
            Dim NH3_1 As Single = NH3asNH3 * 14 / 17
            Dim PCNH3_1 As Single
            Dim PCNH4_1 As Single = PCx_NH4 * 14 / 18
            Dim PCNH_1 As Single
            Dim RCNH_1 As Single
            Dim RCNH4_1 As Single
            Dim RCNH3_1 As Single
            Dim PF_STG_Tot As Single = c_Design.Passes(passno - 1).StagesList(stageno - 1).PermeateFlow.Value(ImsdObjects.FlowUnits.gpm)
            Dim FeedstgFlow_1 As Single
            ' Stages after the first take their feed flow as the previous stage's per-tube
            ' concentrate flow times that stage's tube count.
            If stageno > 1 Then
                FeedstgFlow_1 = c_Design.Passes(passno - 1).StagesList(stageno - 2).Concentrate.Flow.Value(ImsdObjects.FlowUnits.gpm) * c_Design.Passes(passno - 1).StagesList(stageno - 2).TubesList.Count
            Else
                FeedstgFlow_1 = c_Design.Passes(passno - 1).StagesList(stageno - 1).FeedFlow.Value(ImsdObjects.FlowUnits.gpm)
            End If


            Dim PF_STG_Per As Double = (PF_STG_Tot / FeedstgFlow_1) * 100

            ' With no stage permeate the percentage is forced to 0, which also covers a zero feed
            ' flow that would otherwise give NaN.
            If PF_STG_Tot = 0 Then
                PF_STG_Per = 0
            End If
            Dim RF_STG_Per As Double = 100 - PF_STG_Per

            ' PCNH3_1 keeps its default 0, so PCNH_1 equals the permeate ammonium as N. Example:
            ' feed 10, permeate NH4 1.8 (1.4 as N), NH3 1.7 (1.4 as N) and 40% permeate give RCNH
            ' 1000 − 56 = 944. Subtracting 1.4·60 leaves 860, and 860/60·18/14 = 18.43.
            PCNH_1 = PCNH3_1 + PCNH4_1
            RCNH_1 = (F_TotalAmmoniaAsN * 100) - (PCNH_1 * PF_STG_Per)
            RCNH3_1 = RCNH_1 - (NH3_1 * RF_STG_Per)
            RCNH4_1 = RCNH3_1 / RF_STG_Per * 18 / 14
            Return RCNH4_1

        Catch ex As Exception
            Dim ss As String = ex.Message
        End Try

    End Function

    ''' <summary>
    ''' Returns correction unchanged except for a feed TDS from 65000 to 150000 inclusive, where a
    ''' fitted curve in TDS/1000 replaces it. Example: 100000 gives −0.4375 + 1.2062 + 0.8396 =
    ''' 1.6083.
    ''' </summary>
    Private Function Calc_SCC(ByVal feedtds As Single, ByVal correction As Single) As Single
        Dim SCC As Single = correction
        If feedtds >= 65000 And feedtds <= 150000 Then
            SCC = -0.43752245 + 0.012061837 * (feedtds / 1000) + 8.396333906 / (feedtds / 1000) ^ 0.5
        End If
        Calc_SCC = SCC
    End Function
    ''' <summary>
    ''' Returns the element's divc_spfactor for ions whose IonsData(IonNO,3) is above 1. In families
    ''' 5 and 15 this holds for every such ion; in other families only for indices 0 and 1. All
    ''' other cases give 1. The function has no As clause, so its result is an Object converted on
    ''' assignment, and the caller replaces a 0 with 1.
    ''' </summary>
    Public Function calc_divalentcations(ByVal tmpelement As ImsdDatabase.clsElements, ByRef clsdata As ImsdDatabase.clsDatabase, ByVal IonNO As Integer)
        If clsdata.IonsData(IonNO, 3) > 1 Then
            If tmpelement.Family = 5 Or tmpelement.Family = 15 Then
                calc_divalentcations = tmpelement.divc_spfactor
            Else
                If IonNO = 0 Or IonNO = 1 Then
                    calc_divalentcations = tmpelement.divc_spfactor
                Else
                    calc_divalentcations = 1
                End If

            End If
        Else
            calc_divalentcations = 1
        End If

    End Function
#End Region

    ''' <summary>
    ''' Solves the pass in three phases. It first sets up per-element coefficients. It then repeats
    ''' full stage-by-stage sweeps inside a bounded loop, adjusting the start pressure, FP, FPnano
    ''' or countpp until the permeate is within 0.1% of PF, or until one fixed-pressure sweep is
    ''' accepted. Finally it writes flows, pressures, concentrations and chemistry into c_Pass and
    ''' the output streams. For InternationNo above 1, an earlier call with InternationNo 1 must
    ''' have filled tempCalrec(1). Failures leave ErrorMessage set and return early.
    ''' </summary>
    Public Sub CalculateInnerCore()
        Dim Ph_Corr_Upto_47_TEMP As Double
        Dim QP0 As Double
        Dim pin_1 As Double
        Dim membraneTdsFactor As Double
        Dim myarray As clsXLSReader
        Dim pressureDrop As Double
        Dim pnetnSum As Double
        Dim LP As Double
        Dim family As Integer
        Dim ff_stg_all As Integer
        Dim lastFlowSum As Single
        Dim lastLoadSum As Single
        Dim nfStageTds As Single

        ipstep2(1) = 10
        ipstep2(2) = 10

        Dim nfPermeateFlow As Double
        Dim permOsmoPressure As Double
        Dim cumPermFlow(7, 8) As Double
        Dim cumPermFlowTotal(7, 8) As Double
        Dim lTDS As Double
        Dim stageIonLoad(7, 51) As Double
        Dim elementIonLoad(7, 8, 51) As Double
        Dim elementPermConc(7, 8, 51) As Double
        Dim elementRejConc(7, 8, 51) As Double
        Dim stagePermConc(7, 8, 51) As Double
        Dim stagePermIon(7, 51) As Double
        Dim passIonLoad(50) As Double
        Dim SPCC(7, 8) As Single
        Dim SPC(7, 8) As Single
        Dim DPFC(7, 8) As Single
        Dim SARC(7, 8) As Single
        Dim PSP(7, 8, 51) As Single
        Dim rvpa(7, 8) As Single
        Dim concOsmo(7, 8) As Double
        Dim elementPermFlow(7, 8) As Double
        Dim stageArea(7) As Double
        Dim ndpValue As New mySingle
        Dim Osmoin, osmoStart, PF0, permFlowOut As Double
        Dim rejConc(50) As Single
        Dim piout_ion(50) As Single
        Dim feedPressureOut As Double
        Dim dropOut As Double
        Dim RCONST(50) As Single
        Dim RCONsec(50) As Double
        Dim piout1_2(50) As Single
        Dim CorrFactors As New Dictionary(Of String, Single)
        ' Only the local work arrays start clean; the field arrays FCA, PCA, RCA, FPA and the
        ' others keep earlier values until this call overwrites them.
        Array.Clear(rejConc, 0, 50)
        Array.Clear(piout_ion, 0, 50)
        Array.Clear(piout1_2, 0, 50)
        Array.Clear(FFA, 0, 56)
        ' Every correction factor starts at 1. The modCorrectionFactors and ArrayPbpSbp calls
        ' receive dictionary entries ByRef, which VB copies in and writes back after the call, so
        ' the dictionary holds the refreshed values.
        CorrFactors.Add("factor_1", 1)
        CorrFactors.Add("bfact", 1)
        CorrFactors.Add("SP_TempFactor_U", 1)
        CorrFactors.Add("SP_TempFactor_Tcff", 1)
        CorrFactors.Add("Ph_Corr_Upto_47", 1)
        CorrFactors.Add("sp_esp", 1)
        CorrFactors.Add("Ph_Corr_Silica", 1)
        CorrFactors.Add("Silica_factor", 1)
        CorrFactors.Add("WasteWaterFact", 1)
        CorrFactors.Add("Ph_Corr_Boron", 1)
        CorrFactors.Add("SP_TempFactor_Boron", 1)
        CorrFactors.Add("SP_TempFactor_Boron_Ratio", 1)
        CorrFactors.Add("borfacttemp", 1)
        CorrFactors.Add("Boron_factor", 1)
        CorrFactors.Add("SP_factor_fluroide", 1)
        Dim betaCorr As Double = 1
        Dim factorsFilled As Boolean = False
        Dim fixedPressureMode As Boolean = False

        ' These come from the stream's stored values; CalTDSosmpr soon replaces them with values
        ' recomputed from the ions.
        OsmoPressure = ROStreams.OsmoticPressure.Value(ImsdObjects.PressureUnits.psi)
        lTDS = ROStreams.Tds
        osmoStart = OsmoPressure
        Dim QRT As Double = ROStreams.Flow.Value(ImsdObjects.FlowUnits.gpm)
        ' PF is the target pass permeate flow, read in gpm; every later flow comparison is made
        ' against it.
        PF = c_Pass.PermeateFlow.Value(ImsdObjects.FlowUnits.gpm)
        If InternationNo = 1 Then
            REC = c_Pass.PermeateRecoveryPercentage
        Else
            REC = tempCalrec(1)
        End If
        ' Converts the recovery from percent to a fraction, e.g. 75 to 0.75.
        REC = REC / 100
        ' Fills TQTY, PBP, SBP, SP_pHcorr and bfact for the pass; bfact is replaced further down
        ' from the membrane age.
        c_Design.ArrayPbpSbp(PassNo, TQTY, PBP, SBP, SP_pHcorr, CorrFactors("bfact"))
        ' Fills the local per-element factor arrays. On False, the design's ErrorMessage is copied
        ' and the method returns before the watchdog starts.
        factorsFilled = c_Design.FillMembraneFactors(PassNo, SPCC, SPC, DPFC, SARC, rvpa, PSP, c_ImsdData)
        If factorsFilled = False Then ErrorMessage = c_Design.ErrorMessage : Exit Sub

        Dim loopCondition As Integer = 0
        Dim debugRow As Integer = 1
        Dim elementFactorSwc As Double = 1
        Dim elementFactorSan As Double = 1
        Dim elementFactorLeak As Double = 0
        Dim fcw(7) As Object
        Dim permMix(50) As Single
        Dim permMixTds As Single = 0
        Dim permMixOsmo As Single = 0
        Dim divalentFactor As Single = 1

        If DebugOn Then
            myarray = New clsXLSReader
            myarray.OpenFile("result-" & Now.ToString("yyyy-MM-dd-HH-mm-ss"), "", "", True)
        End If
        Osmoin = osmoStart
        permOsmoPressure = 0
        ' Any positive input feed pressure switches the whole run to fixed-pressure mode
        ' (fixedPressureMode).
        If c_Pass.InputFeedPressure.Value(ImsdObjects.PressureUnits.psi) > 0 Then
            fixedPressureMode = True
        End If

        ' Start pressures are set only on iteration 1; later iterations keep FP and FPnano as the
        ' previous call left them, so the pressure search continues from there.
        If InternationNo = 1 Then
            If fixedPressureMode Then
                FP = c_Pass.InputFeedPressure.Value(ImsdObjects.PressureUnits.psi)
                FPnano = FP
            Else
                FP = c_Pass.FeedPressure.Value(ImsdObjects.PressureUnits.psi)
                ' In target-flow mode FPnano starts at 100 psi and is stepped by the NF correction
                ' below.
                FPnano = 100
            End If
            For counting = 1 To c_Pass.StagesList.Count
                Boron_manipulation_factor(counting) = 1
            Next
        End If

        Dim ChangeFFPS As Boolean = False
        ' Scans the first tube of every stage for any family-15 element; finding one makes bfact
        ' count one extra year of membrane age.
        For i As Integer = 1 To c_Pass.StagesList.Count
            For j As Integer = 1 To c_Pass.StagesList(i - 1).TubesList.First.MembraneList.Count
                Dim memb As ImsdObjects.clsMembrane = c_Pass.StagesList(i - 1).TubesList.First.MembraneList(j - 1)
                Dim memberId As Integer = memb.ElementId
                Dim memberElementData As ImsdDatabase.clsElements = c_ImsdData.ElementList.ElementDataByID(memberId)
                If memberElementData.Family = 15 Then
                    ChangeFFPS = True
                    Exit For
                End If
            Next
            If ChangeFFPS = True Then Exit For
        Next

10:     loopCondition += 1

        If StopInnerCore = True Then
            Exit Sub
        End If

        permOsmoPressure = 0
50:     PF0 = QRT / c_Pass.StagesList(0).TubesList.Count
        Dim STRO1 As Double = PF0 / 1440

        If StopInnerCore = True Then
            Exit Sub
        End If

        For i = 0 To 50
            piout1_2(i) = ROStreams.Ion(i)
        Next
        'TDS balancing
        CalTDSosmpr(piout1_2, lTDS, OsmoPressure, False)
        Osmoin = OsmoPressure
        If InternationNo = 1 Then NF_OSPRx = Osmoin
        feedPressureOut = FP

        RPA(1, 1) = feedPressureOut
        PFtotal = 0
        Dim elementPnetn(9) As Double
        Dim stageBeta(7) As Object
        Dim SES(7, 8) As Double
        Dim SCC2(6) As Double
        Dim saltPassage As Double = 0
        Dim permIonLoad(51) As Double
        Dim stagePermIonLoad(51) As Double
        Dim permeateConc(51) As Double
        Dim elemPermIonLoad(51) As Double
        Dim stagePermSum(7) As Double

        ' Total elements in the pass: tube count times the first tube's element count, summed over
        ' the stages. PF/1440/EQTY then serves as the mean per-element permeate that seeds STROF1.
        EQTY = 0
        For Each stg As ImsdObjects.clsStage In c_Pass.StagesList
            EQTY = EQTY + (stg.TubesList.Count * stg.TubesList(0).MembraneList.Count)
        Next
        Dim tubeCount As Integer = 0
        Dim elementAtc(9) As Double
        Dim SCCX(7, 8) As Double
        Dim saltColumn As Integer
        Dim QTF(7, 8) As Double
        Dim frontIonLoad(51) As Double
        Dim backIonLoad(51) As Double
        Dim frontConc(51) As Double
        Dim backConc(51) As Double
        Dim elementNo As Integer

        Dim Stg_membrane_age As Double = c_Design.Passes(PassNo - 1).MembraneAge

        Dim stagewisespif(9) As Double
        Dim stagewiserejes(9) As Double

        ' A zero membrane age is treated as 1/365. Example: SPIncrease 7 and age 3 give bfact 1 +
        ' 0.07·3 = 1.21, or 1.28 when a family-15 element was found.
        If Stg_membrane_age = 0 Then
            Stg_membrane_age = 1.0 / 365
        End If

        If ChangeFFPS = True Then
            CorrFactors("bfact") = 1 + c_Design.Passes(PassNo - 1).SPIncrease / 100 * (Stg_membrane_age + 1)
        Else
            CorrFactors("bfact") = 1 + c_Design.Passes(PassNo - 1).SPIncrease / 100 * (Stg_membrane_age)
        End If

        Dim fouling_memb_factor As Double = c_Design.Passes(PassNo - 1).FoulingFactor

        ' Builds each element's water coefficient SES and salt coefficient SCCX from database
        ' values, temperature factors, fouling and leak. Only the first tube of each stage is
        ' read, so every tube in a stage is treated as identical.
        For cstg As Integer = 1 To c_Pass.StagesList.Count
            For cm As Integer = 1 To c_Pass.StagesList(cstg - 1).TubesList.First.MembraneList.Count
                Dim tmpmembrane As ImsdObjects.clsMembrane = c_Pass.StagesList(cstg - 1).TubesList.First.MembraneList(cm - 1)
                elementNo = tmpmembrane.ElementId
                Dim tmpelement As ImsdDatabase.clsElements = c_ImsdData.ElementList.ElementDataByID(elementNo)
                CorrFactors("factor_1") = tmpelement.factor_1
                ' TEMPARATURE CORRECTION
                modCorrectionFactors.Temperature_CorrectionFactors(elementNo, c_ImsdData, c_Input.Inputs.Temperature.Celsius, CorrFactors("SP_TempFactor_U"), CorrFactors("SP_TempFactor_Tcff"), CorrFactors("SP_TempFactor_Boron"), elementFactorSwc, elementFactorSan, elementFactorLeak)
                elementAtc(cm) = tmpelement.atc
                ' For element names containing the tested code, atc is multiplied by a fitted
                ' function of the temperature and its natural logarithm.
                If tmpelement.Ename.Contains("XP1") Then
                    Dim ln_ As Single = Log(c_Input.Inputs.Temperature.Celsius)
                    Dim rs_ As Single = 2023.956819 + 523.9097227 * c_Input.Inputs.Temperature.Celsius - 54.4116285 * c_Input.Inputs.Temperature.Celsius * ln_ + 0.008158153 * c_Input.Inputs.Temperature.Celsius ^ 2.5 - 1386.44763 * c_Input.Inputs.Temperature.Celsius / ln_
                    elementAtc(cm) *= rs_
                End If
                elementPnetn(cm) = tmpelement.pnetn

                ' For families 5 and 15 at or below 25 °C, the two tested codes first recompute
                ' SP_TempFactor_Tcff from an exponential in temperature. Every branch then uses
                ' the same expression including factor_1, while other families leave factor_1 out.
                If tmpelement.Family = 5 Or tmpelement.Family = 15 Then
                    If c_Input.Inputs.Temperature.Celsius > 25 Then
                        SES(cstg, cm) = elementAtc(cm) / CorrFactors("SP_TempFactor_Tcff") * CorrFactors("factor_1") * fouling_memb_factor
                    Else
                        If tmpelement.code.Contains("SWC4") Or tmpelement.code.Contains("SWC5") Then
                            CorrFactors("SP_TempFactor_Tcff") = Exp(((-52 * c_Input.Inputs.Temperature.Celsius) + 3810) * ((1 / (273.0 + c_Input.Inputs.Temperature.Celsius)) - 1 / 298))
                            SES(cstg, cm) = elementAtc(cm) / CorrFactors("SP_TempFactor_Tcff") * CorrFactors("factor_1") * fouling_memb_factor
                        Else
                            SES(cstg, cm) = elementAtc(cm) / CorrFactors("SP_TempFactor_Tcff") * CorrFactors("factor_1") * fouling_memb_factor
                        End If
                    End If
                    ' SCCX starts as the fraction not rejected; for example, a calc_nrej of 99.7
                    ' gives 0.003.
                    SCCX(cstg, cm) = 1 - (tmpelement.calc_nrej / 100)
                Else
                    SES(cstg, cm) = elementAtc(cm) / CorrFactors("SP_TempFactor_Tcff") * fouling_memb_factor
                    SCCX(cstg, cm) = 1 - (tmpelement.calc_nrej / 100)
                    If tmpelement.code.ToUpper.Contains("SANRO") And Not (tmpelement.code.Contains("HS2")) Then
                        SCCX(cstg, cm) = SCCX(cstg, cm) * tmpelement.SP_factor
                    End If
                End If

                ' The leak raises the water coefficient for every family. Unless the code contains
                ' the tested string, SCCX is then scaled by atc·pnetn·area·0.00001.
                SES(cstg, cm) *= 1 + tmpelement.leak
                If tmpelement.code.Contains("HYDRA") = False Then
                    SCCX(cstg, cm) = SCCX(cstg, cm) * elementAtc(cm) * elementPnetn(cm) * tmpelement.area * 0.00001
                End If
                ' The last element's values stand for the whole stage; stages that are not hybrid
                ' use them for every element.
                If cm = c_Pass.StagesList(cstg - 1).TubesList.First.MembraneList.Count Then
                    stagewisespif(cstg) = SES(cstg, cm)
                    stagewiserejes(cstg) = SCCX(cstg, cm)
                End If
            Next
        Next

        Dim totaloadings As Double = 0
        Dim totaloadings1 As Double = 0
        Dim stagewiseFF(6) As Double
        ' Each stage's loading is the sum over its elements of
        ' 0.0144·coefficient·area·tubeCount·pnetn. The loadings split PF among the stages in
        ' proportion. totaloadings1/totaloadings, computed below, is the loading-weighted mean
        ' pnetn.
        For ssim = 0 To c_Pass.StagesList.Count - 1
            ' tubeCount takes the stage's own Count property, not TubesList.Count.
            tubeCount = c_Pass.StagesList(ssim).Count

            stagewiseFF(ssim) = 0
            pnetnSum = 0
            For smem = 1 To c_Pass.StagesList(ssim).TubesList(0).MembraneList.Count
                elementNo = c_Pass.StagesList(ssim).TubesList.First.MembraneList(smem - 1).ElementId
                pnetnSum += c_ImsdData.ElementList.ElementDataByID(elementNo).pnetn
                Dim stageElementData As ImsdDatabase.clsElements = c_ImsdData.ElementList.ElementDataByID(elementNo)

                If c_Pass.StagesList(ssim).IsHybrid = True Then
                    stagewiseFF(ssim) += 0.0144 * SES(ssim + 1, smem) * stageElementData.area * tubeCount * stageElementData.pnetn
                Else
                    stagewiseFF(ssim) += 0.0144 * stagewisespif(ssim + 1) * stageElementData.area * tubeCount * stageElementData.pnetn
                End If

                stageElementData = Nothing
                ff_stg_all = ff_stg_all + c_ImsdData.ElementList.ElementDataByID(elementNo).area
            Next

            totaloadings += stagewiseFF(ssim)
            totaloadings1 += stagewiseFF(ssim) * (pnetnSum / c_Pass.StagesList(ssim).TubesList(0).MembraneList.Count)

        Next

        Dim stagePressureLoss As Double = 0
        Dim TotalFeedRate As Double = PF / REC
        Dim avgStageFlow As Double
        Dim stageFeedFlow As Double
        ' QRT becomes the feed flow implied by PF and REC, e.g. 300/0.75 = 400; the sweeps use it
        ' as the stage-1 feed.
        QRT = TotalFeedRate
        ' Estimates the total pressure loss by walking the stages and removing each stage's PF
        ' share from the feed. Example: loadings 2:1, PF 300 and feed 400 give stage 1 an average
        ' of (400 − 100)/(1440·tubes) and leave 200. Stage 2 then averages (200 −
        ' 50)/(1440·tubes). Each stage adds 1.5·pcoef·average^1.4·element count.
        For ssim = 0 To c_Pass.StagesList.Count - 1
            elementNo = c_Pass.StagesList(ssim).TubesList.First.MembraneList(0).ElementId
            avgStageFlow = (TotalFeedRate - 0.5 * stagewiseFF(ssim) * PF / totaloadings) / (1440 * c_Pass.StagesList(ssim).TubesList.Count)
            stageFeedFlow = QRT / 1440
            stagePressureLoss += 1.5 * c_ImsdData.ElementList.ElementDataByID(elementNo).pcoef * (avgStageFlow ^ 1.4) * c_Pass.StagesList(ssim).TubesList(0).MembraneList.Count
            TotalFeedRate -= stagewiseFF(ssim) * PF / totaloadings
        Next
        Dim pAVGpin As Double = totaloadings1 / totaloadings
        ' These two bounds frame the starting feed pressure in target-flow mode.
        ' permeatebackpressure uses two-thirds of the flux term plus Osmoin and PBP(1).
        ' backpressure adds the concentrating osmotic term and the estimated pressure loss. Each
        ' sweep starts at their mean.
        Dim permeatebackpressure As Double = (pAVGpin * PF / (totaloadings * 1.5)) + Osmoin + PBP(1)
        Dim backpressure As Double = pAVGpin * PF / totaloadings + Osmoin + Osmoin * (1.0 / (1.0 - REC) - 1.0 + Osmoin / pAVGpin) / 2 + stagePressureLoss

        ' Scaled guesses handed to NFengine for family-20 stages as (countpp + countppStep)/2.
        ' countppStep starts at 9% of countpp, and both are revised after every sweep that misses
        ' PF.
        Dim countpp As Single = PF / 1440 / EQTY / 330 / (elementAtc(1) * 0.00001)
        Dim countppStep As Single = countpp * 0.09
        Dim STROF1 As Double = PF / 1440 / EQTY

        Dim elementFeedPressure As Double
        Dim passPermeateFlow As Double
        Dim stageFeedConc() As Single
        Dim firstnfvalue As Boolean
        Dim recoveryLow, recoveryHigh As Double
        Dim trialCounter As Integer
        Dim elementRecovery As Double
        Dim avgFlow As Double
        Dim elementDone As Boolean
        Dim feedOverPermeate As Single
        Dim recoveryGap, recoveryTolerance As Single
        Dim concentrateFraction As Double
        Dim convergedPermFlow As Double
        Dim ionFactor As Double
        Dim elementData As ImsdDatabase.clsElements
        Dim elementCode As String
        Dim elementFamily As Integer
        Dim spRatio As Double
        Dim permDeviation As Single
        Dim flowError, flowTolerance As Single
        Dim concBal() As Double
        Dim permBal() As Double

        ' The watchdog runs only inside this Try. The Finally clause disables it on every way out
        ' of the loop, including each Exit Sub.
        tmrCancel.Enabled = True
        Dim di As Integer = 0
        Try
        ' Each pass of di is one full sweep of all stages; the 10000th pass stops with
        ' ErrorMessage set, so at most 9999 sweeps run.
        For di = 1 To 10000

            If di = 10000 Then
                ErrorMessage = "Convergence was not obtained"
                Exit Sub
            End If

' A sweep starts here either by falling through or by a GoTo from an element that cannot converge
' after the start bounds are lowered. Every sweep resets the feed ions from ROStreams and clears
' the permeate accumulators and stage sums.
RestartPass:
            While True
                stageFeedFlow = QRT / 1440
                PF0 = QRT / c_Pass.StagesList(0).TubesList.Count

                For i = 0 To 50
                    piout1_2(i) = ROStreams.Ion(i)
                    ' Permeate ions start at 2% of the feed as a first guess, and rejConc starts
                    ' equal to the feed.
                    piout_ion(i) = 0.02 * piout1_2(i)
                    rejConc(i) = piout1_2(i)
                    permMix(i) = 0
                    permIonLoad(i) = 0
                    stagePermIonLoad(i) = 0
                    elemPermIonLoad(i) = 0
                Next
                For i = 0 To 6
                    stagePermSum(i) = 0
                Next

                'TDS balancing
                CalTDSosmpr(piout1_2, lTDS, OsmoPressure, False)
                Osmoin = OsmoPressure
                NF_OSPRx = Osmoin
                STROF1 = PF / 1440 / EQTY
                ' Fixed-pressure mode always starts at FP; target-flow mode starts midway between
                ' the two bounds, which the outer loop moves between sweeps.
                If fixedPressureMode Then
                    elementFeedPressure = FP
                Else
                    elementFeedPressure = (permeatebackpressure + backpressure) / 2
                End If

                fcw(1) = elementFeedPressure

                passPermeateFlow = 0
                For i = 1 To c_Pass.StagesList.Count
                    PFtube(i) = 0
                Next
                ' stageFeedConc and piout1_2 now refer to the same array, so changes made through
                ' one name are seen through the other.
                stageFeedConc = piout1_2
                rejectasfeedpressure = FPnano
                nfPermeateFlow = 0
                firstnfvalue = True
                ' Stages run in order. Each stage hands its last reject concentration to the next
                ' in piout1_2, its reject flow in PF0 and stageFeedFlow, and its reject pressure
                ' in elementFeedPressure and rejectasfeedpressure.
                For NBP = 1 To c_Pass.StagesList.Count
                    recoveryLow = 0
                    recoveryHigh = 1
                    trialCounter = 0
                    stageBeta(NBP) = 1
                    ' Per-tube feed flow of the stage. Like every STRO1 and STROF1 value in the
                    ' element loop, it is scaled down by 1440.
                    STRO1 = stageFeedFlow / c_Pass.StagesList(NBP - 1).TubesList.Count
                    n = c_Pass.StagesList(NBP - 1).TubesList(0).MembraneList.Count

                    ' Total ammonia as N is rebuilt at each stage from index 4 (times 14/18) and
                    ' NH3 (times 14/17); Calc_RCx_NH4asNH4 reads it.
                    ROStreams.TotalAmmoniaAsN = piout1_2(4) * 14 / 18 + ROStreams.NH3asNH3 * 14 / 17
                    CorrFactors("SP_factor_fluroide") = modCorrectionFactors.SP_Fluoride_Corr_pH(c_Design.Passes(PassNo - 1).StagesList(NBP - 1).Feed.PH)

                    family = c_ImsdData.ElementList.ElementDataByID(c_Pass.StagesList(NBP - 1).TubesList.First.MembraneList(0).ElementId).Family
                    ' A stage whose first element is of family 10, 11 or 20 goes whole to
                    ' NFengine; all other stages are solved element by element further down.
                    If family = 10 Or family = 11 Or family = 20 Then
                        elementNo = c_Pass.StagesList(NBP - 1).TubesList.First.MembraneList(0).ElementId
                        modCorrectionFactors.PH_CorrectionFactor(Ph_Corr_Upto_47_TEMP, c_Pass.PH, c_Input.Inputs.Temperature.Celsius, lTDS, elementNo, c_ImsdData, CorrFactors("Ph_Corr_Upto_47"), CorrFactors("Ph_Corr_Silica"), CorrFactors("Ph_Corr_Boron"))
                        modCorrectionFactors.Membrane_tds_CorrectionFactors(REC, CorrFactors("sp_esp"), lTDS, elementNo, c_ImsdData, membraneTdsFactor, c_Input.Inputs.Temperature.Celsius)
                        ' From stage 2 on, PF0 comes from the previous stage's hand-off, which is
                        ' divided by 1440, so it is scaled back before NFengine receives it. Stage
                        ' 1's PF0 is QRT per tube and is already unscaled.
                        If NBP >= 2 Then
                            PF0 *= 1440
                        End If

                        rejectasfeedflow = PF0
                        If StopInnerCore = True Then
                            Exit Sub
                        End If
                        ' Family 20 also passes the pass ion loads, the correction factors and the
                        ' countpp midpoint.
                        If family = 20 Then
                            firstnfvalue = NFengine.Calculate(c_Pass, c_Input.Inputs, NBP - 1, c_ImsdData, rejectasfeedflow, rejectasfeedpressure, EQTY, stageFeedConc, nfPermeateFlow, piout_ion, elementPermFlow, elementIonLoad, elementPermConc, cumPermFlow, cumPermFlowTotal, PFtube, elementRejConc, rc_elementIStrength, stagePermSum, pc_elementIStrength, PCA, RCA, FCA, elementFeedPressure, FPA, FFA, RPA, RFA, NF_OSPRx, DPA, NDPA, concOsmo, Beta, 0, tds_balance_factor, permIonLoad, CorrFactors, stagePermIonLoad, (countpp + countppStep) / 2)
                        Else
                            firstnfvalue = NFengine.Calculate(c_Pass, c_Input.Inputs, NBP - 1, c_ImsdData, rejectasfeedflow, rejectasfeedpressure, EQTY, stageFeedConc, nfPermeateFlow, piout_ion, elementPermFlow, elementIonLoad, elementPermConc, cumPermFlow, cumPermFlowTotal, PFtube, elementRejConc, rc_elementIStrength, stagePermSum, pc_elementIStrength, PCA, RCA, FCA, elementFeedPressure, FPA, FFA, RPA, RFA, NF_OSPRx, DPA, NDPA, concOsmo, Beta, 0, tds_balance_factor)
                        End If

                        If firstnfvalue = False Then
                            ErrorMessage = "Convergence was not obtained. Enter Correct permeate flow value"
                            StopInnerCore = True
                            Exit Sub
                        End If
                        ' The NF reject becomes the next stage's feed. Its osmotic pressure is
                        ' recomputed with rebalancing only when another stage follows.
                        QP0 = rejectasfeedflow / 1440
                        pin_1 = rejectasfeedpressure
                        piout1_2 = stageFeedConc
                        If NBP + 1 <= c_Pass.StagesList.Count Then
                            CalTDSosmpr(stageFeedConc, nfStageTds, Osmoin, True)
                        End If

                    Else
                        For jq = 1 To n
                            elementDone = False
                            family = c_ImsdData.ElementList.ElementDataByID(c_Pass.StagesList(NBP - 1).TubesList.First.MembraneList(jq - 1).ElementId).Family
                            If StopInnerCore = True Then
                                Exit Sub
                            End If
                            elementNo = c_Pass.StagesList(NBP - 1).TubesList.First.MembraneList(jq - 1).ElementId
                            family = c_ImsdData.ElementList.ElementDataByID(c_Pass.StagesList(NBP - 1).TubesList.First.MembraneList(jq - 1).ElementId).Family

                            'Update pH correction factors of tubes
                            modCorrectionFactors.PH_CorrectionFactor(Ph_Corr_Upto_47_TEMP, c_Pass.PH, c_Input.Inputs.Temperature.Celsius, lTDS, elementNo, c_ImsdData, CorrFactors("Ph_Corr_Upto_47"), CorrFactors("Ph_Corr_Silica"), CorrFactors("Ph_Corr_Boron"))
                            elementPermFlow(NBP, jq) = 0

                            For kt = 0 To 50
                                If StopInnerCore = True Then
                                    Exit Sub
                                End If

                                PCPFStotal(NBP, jq, kt) = 0
                                elementIonLoad(NBP, jq, kt) = 0
                                passIonLoad(kt) = 0
                                stageIonLoad(NBP, kt) = 0
                                stageIonLoad(NBP, kt) = 0
                            Next

                            ' Per-tube feed STRO1 is reset from the stage feed when it has fallen
                            ' below the per-element permeate STROF1. When c_Pass.Count is 1, this
                            ' reset applies only to a single stage with concentrate recirculation.
                            If c_Pass.Count = 1 Then
                                If c_Pass.StagesList.Count = 1 Then
                                    If c_Design.DesignOptions.ConcentrateRecirculation Then
                                        If STRO1 < STROF1 Then
                                            STRO1 = stageFeedFlow / c_Pass.StagesList(NBP - 1).TubesList.Count
                                        End If
                                    End If
                                End If
                            Else
                                feedOverPermeate = STRO1 - STROF1
                                If feedOverPermeate < 0 Then
                                    STRO1 = stageFeedFlow / c_Pass.StagesList(NBP - 1).TubesList.Count
                                End If
                            End If

                            ' With a fixed pressure the element runs four damped trials and never
                            ' checks a tolerance. Recovery starts at 0. Each trial computes LP,
                            ' then the flow STROF1, then a new stageBeta and recovery
                            ' STROF1/STRO1. trialCounter goes from 1 to 4, and the fourth trial
                            ' leaves the loop.
                            If fixedPressureMode = True Then
                                STROF1 = PF / 1440 / EQTY
                                trialCounter += 1
                                elementRecovery = 0
                                While True
                                    ' Mean of the element's feed and reject flow; for example,
                                    ' STRO1 10 and STROF1 1 give 9.5.
                                    avgFlow = (STRO1 + (STRO1 - STROF1)) / 2
                                    If trialCounter = 1 Then
                                        stageBeta(NBP) = 1.1
                                    End If

                                    ' The pressure drop grows with the average flow to the power
                                    ' 1.4, scaled by the element's dpfactor1 and pcoef.
                                    pressureDrop = c_ImsdData.ElementList.ElementDataByID(elementNo).dpfactor1 * c_ImsdData.ElementList.ElementDataByID(elementNo).pcoef * (avgFlow ^ 1.4)

                                    If c_ImsdData.ElementList.ElementDataByID(elementNo).Family = 5 _
                                   Or c_ImsdData.ElementList.ElementDataByID(elementNo).Family = 15 Then
                                        ' Feed pressure less half the drop and less PBP, plus the
                                        ' permeate osmotic pressure, less the mean of the feed and
                                        ' reject osmotic pressures. Reject osmotic pressure is
                                        ' taken as Osmoin/(1 − recovery), and families 5 and 15
                                        ' scale that term by stageBeta. Example: Osmoin 100 and
                                        ' recovery 0.1 give a mean of 105.6.
                                        LP = elementFeedPressure - 0.5 * pressureDrop + permOsmoPressure - stageBeta(NBP) * Osmoin * (1 + 1 / (1 - elementRecovery)) / 2 - PBP(NBP)
                                    Else
                                        LP = elementFeedPressure - 0.5 * pressureDrop + permOsmoPressure - Osmoin * (1 + 1 / (1 - elementRecovery)) / 2 - PBP(NBP)
                                    End If

                                    If family = 5 Or family = 15 Then
                                        SCC2(NBP) = Calc_SCC(lTDS, c_ImsdData.ElementList.ElementDataByID(elementNo).correction)
                                    Else
                                        SCC2(NBP) = c_ImsdData.ElementList.ElementDataByID(elementNo).correction
                                    End If

                                    ' Temperature and osmotic pressure reduce SCC2, with a floor
                                    ' at zero. Example: 25 °C and Osmoin 100 subtract
                                    ' 0.000003396·298·100 = 0.1012.
                                    betaCorr = SCC2(NBP) - (0.000003396 * (273 + c_Input.Inputs.Temperature.Celsius) * Osmoin)
                                    If betaCorr < 0 Then
                                        betaCorr = 0
                                    End If

                                    rvpa(NBP, jq) = pAVGpin
                                    ' Hybrid stages use each element's own SES; other stages use
                                    ' the last element's stagewisespif for every element.
                                    If c_Pass.StagesList(NBP - 1).IsHybrid Then
                                        STROF1 = SES(NBP, jq) * LP * c_ImsdData.ElementList.ElementDataByID(elementNo).area * 0.00001 * betaCorr
                                    Else
                                        STROF1 = stagewisespif(NBP) * LP * c_ImsdData.ElementList.ElementDataByID(elementNo).area * 0.00001 * betaCorr
                                    End If

                                    If avgFlow > 0 Then
                                        ' Example: bexp 0.7, STROF1 1 and avgFlow 9.5 give
                                        ' exp(0.0737) = 1.076; a zero average flow keeps stageBeta
                                        ' at 1.
                                        stageBeta(NBP) = Math.Exp(c_ImsdData.ElementList.ElementDataByID(elementNo).bexp * STROF1 / avgFlow)
                                    Else
                                        stageBeta(NBP) = 1
                                    End If
                                    elementRecovery = STROF1 / STRO1
                                    If trialCounter <= 3 Then
                                        trialCounter += 1
                                    Else
                                        Exit While
                                    End If

                                End While
                                GoTo ElementConverged
                            End If
                            ' In target-flow mode, control jumps to CheckElementDone, which finds
                            ' elementDone False and starts the bisection at IterateElement.
                            GoTo CheckElementDone

' Bisection on element recovery between recoveryLow and recoveryHigh. The midpoint is tried, the
' resulting flow gives the implied recovery STROF1/STRO1, and the bracket is reset between the two
' until they agree within 1%.
IterateElement:
                            STROF1 = PF / 1440 / EQTY
                            trialCounter += 1
                            elementRecovery = (recoveryLow + recoveryHigh) / 2
                            avgFlow = (STRO1 + (STRO1 - STROF1)) / 2

                            If trialCounter = 1 Then
                                stageBeta(NBP) = 1.1
                            End If

                            ' After 50 trials, or once the average flow drops below 0.1, the start
                            ' bounds are changed. backpressure moves to the mean of the two,
                            ' permeatebackpressure is cut by 5%, and the sweep restarts from
                            ' RestartPass at the new midpoint.
                            If (avgFlow < 0.1 Or trialCounter > 50) And trialCounter > 1 Then
                                backpressure = 0.5 * (permeatebackpressure + backpressure)
                                permeatebackpressure = 0.95 * permeatebackpressure
                                GoTo RestartPass
                            End If
                            If avgFlow < 0 Then
                                avgFlow = 0
                            End If
                            pressureDrop = c_ImsdData.ElementList.ElementDataByID(elementNo).dpfactor1 * c_ImsdData.ElementList.ElementDataByID(elementNo).pcoef * (avgFlow ^ 1.4)

                            If c_ImsdData.ElementList.ElementDataByID(elementNo).Family = 5 Or c_ImsdData.ElementList.ElementDataByID(elementNo).Family = 15 Then
                                LP = elementFeedPressure - 0.5 * pressureDrop + permOsmoPressure - stageBeta(NBP) * Osmoin * (1 + 1 / (1 - elementRecovery)) / 2 - PBP(NBP)
                            Else
                                LP = elementFeedPressure - 0.5 * pressureDrop + permOsmoPressure - Osmoin * (1 + 1 / (1 - elementRecovery)) / 2 - PBP(NBP)
                            End If

                            ' DP Correction Goes here
                            If fixedPressureMode = False Then
                                ' A negative LP means the trial recovery is too high, so the upper
                                ' bound drops to it. Once the bracket is narrower than 0.0001, LP
                                ' is set to a tiny positive value and the element goes on with
                                ' almost no flow.
                                If LP < 0 Then
                                    If recoveryHigh - recoveryLow < 0.0001 Then
                                        LP = 0.00001
                                        GoTo ElementPressureSet
                                    End If
                                    recoveryHigh = elementRecovery
                                    GoTo IterateElement
                                End If
                                ' A NaN or infinite LP is replaced by a tiny value, and the
                                ' bisection continues.
                                If Single.IsNaN(CSng(LP)) Or Single.IsInfinity(CSng(LP)) Then
                                    LP = 0.00001
                                    GoTo IterateElement
                                End If
                            End If

ElementPressureSet:
                            If family = 5 Or family = 15 Then
                                SCC2(NBP) = Calc_SCC(lTDS, c_ImsdData.ElementList.ElementDataByID(elementNo).correction)
                            Else
                                SCC2(NBP) = c_ImsdData.ElementList.ElementDataByID(elementNo).correction
                            End If

                            betaCorr = SCC2(NBP) - (0.000003396 * (273 + c_Input.Inputs.Temperature.Celsius) * Osmoin)
                            If betaCorr < 0 Then
                                betaCorr = 0
                            End If

                            rvpa(NBP, jq) = pAVGpin
                            If c_Pass.StagesList(NBP - 1).IsHybrid Then
                                STROF1 = SES(NBP, jq) * LP * c_ImsdData.ElementList.ElementDataByID(elementNo).area * 0.00001 * betaCorr
                            Else
                                STROF1 = stagewisespif(NBP) * LP * c_ImsdData.ElementList.ElementDataByID(elementNo).area * 0.00001 * betaCorr
                            End If

                            ' Relative gap between the tried and the implied recovery. Example:
                            ' 0.10 tried and 0.12 implied give 2·0.02/0.22 = 0.18, above 0.01, so
                            ' the bracket becomes 0.10–0.12 and the next try is 0.11.
                            recoveryGap = 2 * Math.Abs(elementRecovery - STROF1 / STRO1) / (STROF1 / STRO1 + elementRecovery)
                            recoveryTolerance = 0.01
                            If recoveryGap > recoveryTolerance Then
                                If STROF1 / STRO1 > elementRecovery Then
                                    recoveryLow = elementRecovery
                                    recoveryHigh = STROF1 / STRO1
                                    If recoveryHigh > 1 Then
                                        recoveryHigh = 1
                                    End If
                                Else
                                    recoveryHigh = elementRecovery
                                    recoveryLow = STROF1 / STRO1
                                End If
11001:                          If avgFlow > 0 Then
                                    ' Concentration polarisation is refreshed from the new flow
                                    ' before the next try.
                                    stageBeta(NBP) = Math.Exp(c_ImsdData.ElementList.ElementDataByID(elementNo).bexp * STROF1 / avgFlow)
                                Else
                                    stageBeta(NBP) = 1
                                End If
                                GoTo CheckElementDone
                            End If

' The element has converged, by tolerance or after the fixed-pressure trials. What follows
' computes its permeate ions, stores its results and turns its reject into the next element's
' feed.
ElementConverged:
                            trialCounter = 0
                            elementNo = c_Pass.StagesList(NBP - 1).TubesList.First.MembraneList(jq - 1).ElementId

                            ' Feed TDS and osmotic pressure are recomputed from this element's
                            ' feed ions, for use by the TDS-dependent correction factor below.
                            CalTDSosmpr(piout1_2, lTDS, OsmoPressure, False)
                            Osmoin = OsmoPressure

                            If StopInnerCore = True Then
                                Exit Sub
                            End If

                            modCorrectionFactors.Membrane_tds_CorrectionFactors(REC, CorrFactors("sp_esp"), lTDS, elementNo, c_ImsdData, membraneTdsFactor, c_Input.Inputs.Temperature.Celsius)
                            ' concentrateFraction is 1 − recovery; the permeate expressions below
                            ' use 1 − concentrateFraction^saltPassage.
                            concentrateFraction = 1 - elementRecovery
                            convergedPermFlow = STROF1
                            ionFactor = 1
                            elementData = c_ImsdData.ElementList.ElementDataByID(elementNo)
                            elementCode = c_ImsdData.ElementList.ElementDataByID(elementNo).code
                            elementFamily = c_ImsdData.ElementList.ElementDataByID(elementNo).Family
                            For ion = 0 To 50
                                ' The element's salt_trans plus 7 selects the IonsData column that
                                ' holds each ion's passage factor for this element.
                                saltColumn = c_ImsdData.ElementList.ElementDataByID(elementNo).salt_trans
                                saltColumn = saltColumn + 7
                                ionFactor = c_ImsdData.IonsData(ion, saltColumn)
                                divalentFactor = calc_divalentcations(elementData, c_ImsdData, ion)
                                If divalentFactor = 0 Then
                                    divalentFactor = 1
                                End If
                                ' Index 49 uses Ph_Corr_Silica where other ions use their
                                ' ionFactor. In each block, hybrid stages start from the element's
                                ' own SCCX and other stages from stagewiserejes. Families 5 and 15
                                ' (and family 8 for index 49) add stageBeta, factor_1 and a
                                ' temperature divisor. Above 25 °C that divisor is
                                ' SP_TempFactor_U, except for the two tested codes, and
                                ' SP_TempFactor_Tcff otherwise.
                                If ion = 49 Then
                                    If c_Pass.StagesList(NBP - 1).IsHybrid Then
                                        If elementFamily = 5 Or elementFamily = 15 Or elementFamily = 8 Then
                                            If c_Input.Inputs.Temperature.Celsius > 25 Then
                                                If elementCode.Trim = "SWC6 MAX" Or elementCode.Trim = "SWC6" Then
                                                    saltPassage = SCCX(NBP, jq) * CorrFactors("Ph_Corr_Silica") * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_Tcff") / CorrFactors("factor_1") / CorrFactors("Ph_Corr_Upto_47")
                                                Else
                                                    saltPassage = SCCX(NBP, jq) * CorrFactors("Ph_Corr_Silica") * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_U") / CorrFactors("factor_1") / CorrFactors("Ph_Corr_Upto_47")
                                                End If
                                            Else
                                                saltPassage = SCCX(NBP, jq) * CorrFactors("Ph_Corr_Silica") * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_Tcff") / CorrFactors("factor_1") / CorrFactors("Ph_Corr_Upto_47")
                                            End If
                                        Else
                                            saltPassage = SCCX(NBP, jq) * CorrFactors("Ph_Corr_Silica") * CorrFactors("bfact") / CorrFactors("SP_TempFactor_U") / CorrFactors("Ph_Corr_Upto_47")
                                        End If
                                    Else
                                        If elementFamily = 5 Or elementFamily = 15 Or elementFamily = 8 Then
                                            If c_Input.Inputs.Temperature.Celsius > 25 Then
                                                If elementCode.Trim = "SWC6 MAX" Or elementCode.Trim = "SWC6" Then
                                                    saltPassage = stagewiserejes(NBP) * CorrFactors("Ph_Corr_Silica") * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_Tcff") / CorrFactors("factor_1") / CorrFactors("Ph_Corr_Upto_47")
                                                Else
                                                    saltPassage = stagewiserejes(NBP) * CorrFactors("Ph_Corr_Silica") * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_U") / CorrFactors("factor_1") / CorrFactors("Ph_Corr_Upto_47")
                                                End If
                                            Else
                                                saltPassage = stagewiserejes(NBP) * CorrFactors("Ph_Corr_Silica") * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_Tcff") / CorrFactors("factor_1") / CorrFactors("Ph_Corr_Upto_47")
                                            End If
                                        Else
                                            saltPassage = stagewiserejes(NBP) * CorrFactors("Ph_Corr_Silica") * CorrFactors("bfact") / CorrFactors("SP_TempFactor_U") / CorrFactors("Ph_Corr_Upto_47")
                                        End If
                                    End If
                                Else
                                    If c_Pass.StagesList(NBP - 1).IsHybrid Then
                                        If elementFamily = 5 Or elementFamily = 15 Then
                                            If c_Input.Inputs.Temperature.Celsius > 25 Then
                                                If elementCode.Trim = "SWC6 MAX" Or elementCode.Trim = "SWC6" Then
                                                    saltPassage = SCCX(NBP, jq) * ionFactor * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_Tcff") / CorrFactors("factor_1")
                                                Else
                                                    saltPassage = SCCX(NBP, jq) * ionFactor * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_U") / CorrFactors("factor_1")
                                                End If
                                            Else
                                                saltPassage = SCCX(NBP, jq) * ionFactor * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_Tcff") / CorrFactors("factor_1")
                                            End If
                                        Else
                                            saltPassage = SCCX(NBP, jq) * ionFactor * CorrFactors("Ph_Corr_Upto_47") * CorrFactors("bfact") / CorrFactors("SP_TempFactor_U")
                                        End If
                                    Else
                                        If elementFamily = 5 Or elementFamily = 15 Then
                                            If c_Input.Inputs.Temperature.Celsius > 25 Then
                                                If elementCode.Trim = "SWC6 MAX" Or elementCode.Trim = "SWC6" Then
                                                    saltPassage = stagewiserejes(NBP) * ionFactor * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_Tcff") / CorrFactors("factor_1")
                                                Else
                                                    saltPassage = stagewiserejes(NBP) * ionFactor * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_U") / CorrFactors("factor_1")
                                                End If
                                            Else
                                                saltPassage = stagewiserejes(NBP) * ionFactor * stageBeta(NBP) * CorrFactors("bfact") / CorrFactors("SP_TempFactor_Tcff") / CorrFactors("factor_1")
                                            End If
                                        Else
                                            saltPassage = stagewiserejes(NBP) * ionFactor * CorrFactors("Ph_Corr_Upto_47") * CorrFactors("bfact") / CorrFactors("SP_TempFactor_U")
                                        End If
                                    End If
                                End If
                                ' Element codes containing the tested string get four times the
                                ' passage.
                                If elementCode.Trim.Contains("HYDRA") Then
                                    saltPassage = saltPassage * 4
                                End If
                                ' For ions whose name contains an asterisk, the passage is
                                ' replaced by the table value times the ratio of the element's
                                ' scaled SCCX to its unscaled 1 − calc_nrej/100. This discards the
                                ' corrections applied above.
                                If c_ImsdData.IonsDataName(ion).Contains("*") Then
                                    If c_Pass.StagesList(NBP - 1).IsHybrid Then
                                        spRatio = SCCX(NBP, jq) / (1 - elementData.calc_nrej / 100)
                                    Else
                                        spRatio = stagewiserejes(NBP) / (1 - elementData.calc_nrej / 100)
                                    End If
                                    saltPassage = c_ImsdData.IonsData(ion, saltColumn) * spRatio
                                End If
                                ' sp_esp, the membrane TDS factor, applies to every index except
                                ' 50 for the listed code strings and for families 5 and 15.
                                If ion <> 50 Then
                                    If elementCode.Contains("ESP") Or elementCode.Contains("LFC") Or elementCode.Contains("CPA") Or elementCode.Contains("San") Or elementFamily = 5 Or elementFamily = 15 Or elementCode.Contains("ESNA4") Then
                                        saltPassage = saltPassage * CorrFactors("sp_esp")
                                    End If
                                End If
                                ' Index 50, the slot that CalPermPh passes as Boron, drops the pH
                                ' factor for families other than 5 and 15. It refreshes the
                                ' temperature factors for this element and is rescaled by the
                                ' boron pH factor and by the ratio of the general to the boron
                                ' temperature factor.
                                If ion = 50 Then
                                    If elementFamily <> 5 And elementFamily <> 15 Then
                                        saltPassage = saltPassage / CorrFactors("Ph_Corr_Upto_47")
                                    End If
                                    modCorrectionFactors.Temperature_CorrectionFactors(elementNo, c_ImsdData, c_Input.Inputs.Temperature.Celsius, CorrFactors("SP_TempFactor_U"), CorrFactors("SP_TempFactor_Tcff"), CorrFactors("SP_TempFactor_Boron"), elementFactorSwc, elementFactorSan, elementFactorLeak)
                                    saltPassage = saltPassage * CorrFactors("Ph_Corr_Boron") * CorrFactors("SP_TempFactor_U") / CorrFactors("SP_TempFactor_Boron")
                                End If
                                saltPassage = saltPassage * tds_balance_factor(ion)
                                ' Water types 8 and 9 set WasteWaterFact to 0.9, and nothing in
                                ' this method sets it back to 1 during the call.
                                If c_Input.Inputs.WaterType = 8 Or c_Input.Inputs.WaterType = 9 Then
                                    CorrFactors("WasteWaterFact") = 0.9
                                End If
                                ' Caps the boron passage at ln(1 − STROF1·r)/ln(1 − r) whenever
                                ' STROF1·r stays below 1.
                                If ion = 50 Then
                                    If STROF1 * elementRecovery < 1 Then
                                        If saltPassage > Log(1 - STROF1 * elementRecovery) / Log(1 - elementRecovery) Then
                                            saltPassage = Log(1 - STROF1 * elementRecovery) / Log(1 - elementRecovery)
                                        End If
                                    End If
                                End If
                                If ion = 49 Then
                                    CorrFactors("Silica_factor") = elementData.Silica_factor
                                    piout_ion(49) = piout1_2(49) * (1 - concentrateFraction ^ saltPassage) / (convergedPermFlow * elementRecovery) * CorrFactors("WasteWaterFact") * CorrFactors("Silica_factor")
                                End If
                                If ion = 50 Then
                                    piout_ion(50) = piout1_2(50) * (1 - concentrateFraction ^ saltPassage) / (convergedPermFlow * elementRecovery)
                                    If (elementFamily = 5 Or elementFamily = 15) And c_Input.Inputs.Temperature.Celsius > 25 Then
                                        ' Above 25 °C, families 5 and 15 scale the boron permeate
                                        ' by exp(2700·x)/exp(3550·x), with x = 1/(273 + T) −
                                        ' 1/298; at 35 °C, x ≈ −0.000109 and the ratio is about
                                        ' 1.097.
                                        CorrFactors("SP_TempFactor_Boron_Ratio") = Exp(2700 * (1 / (273.0 + c_Input.Inputs.Temperature.Celsius) - 1 / 298)) / Exp(3550 * (1 / (273.0 + c_Input.Inputs.Temperature.Celsius) - 1 / 298))
                                        piout_ion(50) = piout_ion(50) * CorrFactors("SP_TempFactor_Boron_Ratio")
                                    End If
                                    CorrFactors("borfacttemp") = elementData.borfacttemp
                                    CorrFactors("Boron_factor") = elementData.Boron_factor
                                    piout_ion(50) = piout_ion(50) * CorrFactors("borfacttemp") * CorrFactors("Boron_factor") * CorrFactors("WasteWaterFact")
                                End If
                                ' Index 48 uses the table passage with a log-mean concentration
                                ' factor: at recovery 0.1, ln(1/0.9)/0.1 = 1.054, so the permeate
                                ' is 1.054 times feed times passage.
                                If ion = 48 Then
                                    saltPassage = c_ImsdData.IonsData(ion, saltColumn)
                                    piout_ion(ion) = piout1_2(ion) * saltPassage * Log(1 / (1 - elementRecovery)) / elementRecovery * CorrFactors("WasteWaterFact")
                                End If
                                ' Index 34 takes SP_factor_fluroide, derived from the stage feed
                                ' pH, in place of the divalent factor. Other indices below 48 use
                                ' divalentFactor, and indices 48–50 were set above.
                                If ion = 34 Then
                                    piout_ion(ion) = piout1_2(ion) * (1 - concentrateFraction ^ saltPassage) / (convergedPermFlow * elementRecovery) * elementData.SP_factor * CorrFactors("WasteWaterFact") * CorrFactors("SP_factor_fluroide")
                                Else
                                    If ion < 48 Then
                                        piout_ion(ion) = piout1_2(ion) * (1 - concentrateFraction ^ saltPassage) / (convergedPermFlow * elementRecovery) * elementData.SP_factor * CorrFactors("WasteWaterFact") * divalentFactor
                                    End If
                                End If
                                ' Stage-level reject balance: the stage feed load less the
                                ' permeate loads so far and this element's permeate, divided by
                                ' the reject flow of all tubes.
                                rejConc(ion) = (piout1_2(ion) * stageFeedFlow - permIonLoad(ion) - stagePermIonLoad(ion) - piout_ion(ion) * STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count) / ((STRO1 - STROF1) * c_Pass.StagesList(NBP - 1).TubesList.Count)
                            Next
                            ' The element multipliers for indices 0, 1, 2, 32 and 35 are applied
                            ' after the loop, so their reject concentrations are recomputed from
                            ' the scaled permeate values.
                            piout_ion(0) = piout_ion(0) * elementData.Ca_factor
                            rejConc(0) = (piout1_2(0) * stageFeedFlow - permIonLoad(0) - stagePermIonLoad(0) - piout_ion(0) * STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count) / ((STRO1 - STROF1) * c_Pass.StagesList(NBP - 1).TubesList.Count)
                            piout_ion(1) = piout_ion(1) * elementData.Mg_factor
                            rejConc(1) = (piout1_2(1) * stageFeedFlow - permIonLoad(1) - stagePermIonLoad(1) - piout_ion(1) * STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count) / ((STRO1 - STROF1) * c_Pass.StagesList(NBP - 1).TubesList.Count)
                            piout_ion(2) = piout_ion(2) * elementData.Na_factor
                            rejConc(2) = (piout1_2(2) * stageFeedFlow - permIonLoad(2) - stagePermIonLoad(2) - piout_ion(2) * STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count) / ((STRO1 - STROF1) * c_Pass.StagesList(NBP - 1).TubesList.Count)
                            piout_ion(32) = piout_ion(32) * elementData.SO4_factor
                            rejConc(32) = (piout1_2(32) * stageFeedFlow - permIonLoad(32) - stagePermIonLoad(32) - piout_ion(32) * STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count) / ((STRO1 - STROF1) * c_Pass.StagesList(NBP - 1).TubesList.Count)
                            piout_ion(35) = piout_ion(35) * elementData.NO3_factor
                            rejConc(35) = (piout1_2(35) * stageFeedFlow - permIonLoad(35) - stagePermIonLoad(35) - piout_ion(35) * STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count) / ((STRO1 - STROF1) * c_Pass.StagesList(NBP - 1).TubesList.Count)
                            ' The permeate osmotic pressure of this element feeds the
                            ' driving-pressure term of the next element.
                            CalTDSosmpr(piout_ion, TDS, OsmoPressure, False)
                            permOsmoPressure = OsmoPressure
                            ' passPermeateFlow accumulates the scaled permeate of all tubes in the
                            ' pass. QTF keeps each element's permeate over all tubes, scaled back
                            ' by 1440, for the split-stream calculation.
                            passPermeateFlow = passPermeateFlow + STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count
                            QTF(NBP, jq) = STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count * 1440
                            For i = 0 To 50
                                stagePermIonLoad(i) = stagePermIonLoad(i) + piout_ion(i) * STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count
                                elemPermIonLoad(i) = piout_ion(i) * STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count
                            Next
                            ' The next element's bracket is centred on this element's recovery;
                            ' for example, 0.1 gives 0.05 to 0.15, and its first try is 0.1.
                            If fixedPressureMode = False Then
                                recoveryLow = 0.5 * STROF1 / STRO1
                                recoveryHigh = 1.5 * STROF1 / STRO1
                                If recoveryHigh > 1 Then
                                    recoveryHigh = 1
                                End If
                            End If
                            elementDone = True

CheckElementDone:
                            ' Reached before the first bisection trial and after every trial that
                            ' missed the tolerance; only a converged element gets past this test.
                            If elementDone = False Then
                                GoTo IterateElement
                            End If
                            For i = 0 To 50
                                ' Running flow-weighted permeate mix; passPermeateFlow already
                                ' includes this element. Example: 3 units at 10 plus 1 unit at 20
                                ' gives (30 + 20)/4 = 12.5.
                                permMix(i) = (permMix(i) * (passPermeateFlow - STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count) + piout_ion(i) * STROF1 * c_Pass.StagesList(NBP - 1).TubesList.Count) / passPermeateFlow
                            Next
                            CalTDSosmpr(permMix, permMixTds, permMixOsmo, False)
                            permOsmoPressure = permMixOsmo
                            For i = 0 To 50
                                ' rejConc is recomputed from the element's own balance, replacing
                                ' the stage-level values. Example: STRO1 10, STROF1 1, feed 100
                                ' and permeate 2 give (1000 − 2)/9 = 110.9.
                                rejConc(i) = (STRO1 * piout1_2(i) - STROF1 * piout_ion(i)) / (STRO1 - STROF1)
                            Next
                            ' Ammonium in the reject is replaced by the nitrogen balance of
                            ' Calc_RCx_NH4asNH4, based on the stage feed and this element's
                            ' permeate ammonium.
                            rejConc(4) = Calc_RCx_NH4asNH4(ROStreams.TotalAmmoniaAsN, piout_ion(4), ROStreams.NH3asNH3, NBP, PassNo, jq)
                            CalTDSosmpr(rejConc, TDS, OsmoPressure, False)
                            Osmoin = OsmoPressure
                            ' The reject's osmotic pressure becomes the feed osmotic pressure of
                            ' the next element and of NFengine.
                            NF_OSPRx = Osmoin
                            Ph_Corr_Upto_47_TEMP = c_Pass.PH
                            If StopInnerCore = True Then
                                Exit Sub
                            End If
                            n = c_Pass.StagesList(NBP - 1).TubesList(0).MembraneList.Count
                            Try
                                ' A handler exception stops the calculation, with its message in
                                ' ErrorMessage.
                                RaiseEvent CounterChangedEvent(loopCondition, NBP, jq)
                            Catch ex As OverflowException
                                ErrorMessage = "Overflow Error in Counter: " & ex.Message
                                Exit Sub
                            Catch ex As Exception
                                ErrorMessage = "Error:" & ex.Message
                                Exit Sub
                            End Try
20:
25:                         If StopInnerCore = True Then
                                Exit Sub
                            End If
                            ' Element results are stored scaled back by 1440. The reject pressure
                            ' is the feed pressure less this element's drop.
                            feedPressureOut = elementFeedPressure
                            dropOut = pressureDrop
                            PF0 = STRO1
                            QP0 = STRO1 - STROF1
                            pin_1 = elementFeedPressure - pressureDrop
                            permFlowOut = STROF1
                            ndpValue.Value = LP
                            DPA(NBP, jq) = dropOut
                            FFA(NBP, jq) = PF0 * 1440
                            RFA(NBP, jq) = QP0 * 1440
                            FPA(NBP, jq) = feedPressureOut
                            RPA(NBP, jq) = pin_1
                            PFA(NBP, jq) = permFlowOut * 1440
                            NDPA(NBP, jq) = ndpValue.Value
                            Beta(NBP, jq) = stageBeta(NBP)
                            ' A negative permeate flow is clipped to 0. A negative feed pressure
                            ' zeroes that element's pressures and drop.
                            If PFA(NBP, jq) < 0 Then
                                PFA(NBP, jq) = 0
                            End If
                            If FPA(NBP, jq) < 0 Then
                                FPA(NBP, jq) = 0
                                DPA(NBP, jq) = 0
                                RPA(NBP, jq) = 0
                            End If
                            For i = 0 To 50
                                FCA(NBP, jq, i) = piout1_2(i)
                                RCA(NBP, jq, i) = rejConc(i)
                                PCA(NBP, jq, i) = piout_ion(i)
                                ' The reject concentration becomes the next element's feed.
                                piout1_2(i) = rejConc(i)
                                elementIonLoad(NBP, jq, i) = elementIonLoad(NBP, jq, i) + PFA(NBP, jq) * PCA(NBP, jq, i)
                            Next
                            elementPermFlow(NBP, jq) = elementPermFlow(NBP, jq) + PFA(NBP, jq)
                            ' Once an element produces no permeate, every later element in the
                            ' tube is also zeroed, and a zero-flow element inherits the previous
                            ' element's ion load.
                            If elementPermFlow(NBP, jq) > 0 And elementPermFlow(NBP, jq - 1) <= 0 And jq > 1 Then
                                elementPermFlow(NBP, jq) = 0
                                NDPA(NBP, jq) = 0
                            End If
                            If elementPermFlow(NBP, jq) = 0 Then
                                For i = 0 To 50
                                    elementIonLoad(NBP, jq, i) = elementIonLoad(NBP, jq - 1, i)
                                Next
                            End If
                            For i = 0 To 50
                                If elementPermFlow(NBP, jq) <> 0 Then
                                    elementPermConc(NBP, jq, i) = elementIonLoad(NBP, jq, i) / elementPermFlow(NBP, jq)
                                Else
                                    Debug.Print("Zero")
                                End If
                                pc_elementx(i) = elementPermConc(NBP, jq, i)
                                ' Ionic strength as half the sum, over all ions, of
                                ' concentration/IonsData(i,4)/1000 times IonsData(i,3) squared.
                                pc_elementIStrength = pc_elementIStrength + elementPermConc(NBP, jq, i) / c_ImsdData.IonsData(i, 4) / 1000 * c_ImsdData.IonsData(i, 3) * c_ImsdData.IonsData(i, 3)
                            Next
                            pc_elementIStrength = pc_elementIStrength / 2
                            ' Cumulative permeate along the tube. Multiplying by TQTY gives the
                            ' stage-wide value.
                            cumPermFlow(NBP, jq) = cumPermFlow(NBP, jq - 1) + elementPermFlow(NBP, jq)
                            cumPermFlowTotal(NBP, jq) = cumPermFlow(NBP, jq) * TQTY(NBP)
                            PFtube(NBP) = PFtube(NBP) + elementPermFlow(NBP, jq)
                            For i = 0 To 50
                                ' Element reject concentration from feed load less permeate load,
                                ' divided by the reject flow.
                                elementRejConc(NBP, jq, i) = (FFA(NBP, jq) * FCA(NBP, jq, i) - elementPermFlow(NBP, jq) * elementPermConc(NBP, jq, i)) / RFA(NBP, jq)
                                rc_elementIStrength = rc_elementIStrength + elementRejConc(NBP, jq, i) / c_ImsdData.IonsData(i, 4) / 1000 * c_ImsdData.IonsData(i, 3) * c_ImsdData.IonsData(i, 3)
                            Next
                            ' concOsmo keeps the highest osmotic pressure reached so far in the
                            ' tube.
                            If concOsmo(NBP, jq - 1) > OsmoPressure Then
                                concOsmo(NBP, jq) = concOsmo(NBP, jq - 1)
                            Else
                                concOsmo(NBP, jq) = OsmoPressure
                            End If
                            ' Pressure and flow carry forward: the next element's feed is this
                            ' element's reject. The pressure is floored at 0.
                            elementFeedPressure -= pressureDrop
                            If elementFeedPressure < 0 Then
                                elementFeedPressure = 0
                            End If
                            STRO1 -= STROF1
                            For i = 0 To 50
                                stagePermSum(NBP) = stagePermSum(NBP) + elemPermIonLoad(i)
                                elemPermIonLoad(i) = 0
                            Next
                            Dim debugLine As String = InternationNo & " " & NBP & " " & jq & " " & feedPressureOut & " " & PF0 * 1440 & " " & permFlowOut * 1440 & " " & TDS
                            Debug.Print(debugLine)
                        Next
                    End If

                    If NBP < c_Pass.StagesList.Count Then
                        ' Next stage feed: this stage's per-tube reject times its tube count, less
                        ' Stage2BypassFlow, spread over the next stage's tubes. The bypass is
                        ' subtracted at every hand-off, not only at the first.
                        PF0 = (QP0 * c_Pass.StagesList(NBP - 1).TubesList.Count - c_Design.Stage2BypassFlow.ValueInUnits("gpm")) / c_Pass.StagesList(NBP).TubesList.Count
                        stageFeedFlow = QP0 * c_Pass.StagesList(NBP - 1).TubesList.Count - c_Design.Stage2BypassFlow.ValueInUnits("gpm")
                    End If
                    If NBP < c_Pass.StagesList.Count Then
                        ' Example: pin_1 200, SBP 30, turbo boost 50 and PressureDropDifference 5
                        ' give 275 psi into the last stage of pass 1; passes after the first get
                        ' no boost.
                        If NBP = c_Pass.StagesList.Count - 1 Then
                            If PassNo = 1 Then
                                elementFeedPressure = pin_1 + SBP(NBP) + BoostProvidedByTurbo - PressureDropDifference
                            Else
                                elementFeedPressure = pin_1 + SBP(NBP) - PressureDropDifference
                            End If
                            rejectasfeedpressure = elementFeedPressure
                        Else
                            elementFeedPressure = pin_1 + SBP(NBP) - PressureDropDifference
                            feedPressureOut = pin_1 + SBP(NBP) - PressureDropDifference
                            rejectasfeedpressure = feedPressureOut
                        End If
                    End If

                    fcw(NBP + 1) = elementFeedPressure
                    If fixedPressureMode = False Then
                        If elementFeedPressure < 0 Then
                            elementFeedPressure = 0
                        End If
                        If c_ImsdData.ElementList.ElementDataByID(c_Pass.StagesList(NBP - 1).TubesList(0).MembraneList(0).ElementId).Family <> 10 Or c_ImsdData.ElementList.ElementDataByID(c_Pass.StagesList(NBP - 1).TubesList(0).MembraneList(0).ElementId).Family <> 11 Then
                            ' In target-flow mode, a sweep whose permeate already exceeds PF by
                            ' more than 0.1% leaves the stage loop early; for example, 301 against
                            ' 300 gives 0.0033. The correction after the sweep then rescales the
                            ' start pressure.
                            permDeviation = (1440 * passPermeateFlow - PF) / PF
                            If permDeviation > 0.001 Then
                                Exit For
                            End If
                        End If
                    End If

                    STRO1 = PF0

                    ' The stage's permeate loads join the pass total before charge balancing.
                    For i = 0 To 50
                        permIonLoad(i) = permIonLoad(i) + stagePermIonLoad(i)
                    Next
                    ' Con_Bal works on fresh copies, and its results are copied back into rejConc
                    ' and permIonLoad. After the loss estimate, TotalFeedRate has lost all of PF,
                    ' e.g. 400 − 300 = 100, and it is passed as Con_Bal's Feed multiplier.
                    permBal = New Double(50) {}
                    concBal = New Double(50) {}
                    For i = 0 To 50
                        concBal(i) = rejConc(i)
                        permBal(i) = permIonLoad(i)
                    Next

                    If family = 20 Then
                        Con_Bal(piout1_2, concBal, permBal, nfPermeateFlow / 1440, QP0 * c_Pass.StagesList(NBP - 1).TubesList.Count, TotalFeedRate)
                    Else
                        Con_Bal(piout1_2, concBal, permBal, passPermeateFlow, stageFeedFlow, TotalFeedRate)
                    End If

                    For i = 0 To 50
                        rejConc(i) = concBal(i)
                        permIonLoad(i) = permBal(i)
                    Next

                    For i = 0 To 50
                        stagePermIonLoad(i) = 0
                    Next

                Next
                ' Every stage has been swept, so the While loop ends and the outer correction
                ' runs.
                Exit While

            End While

            If fixedPressureMode = False Then
                If c_Design.Is_nano Then
                    ' nfPermeateFlow already holds the permeate of the NF stages; the scaled
                    ' permeate of the other stages in the same pass is added here.
                    nfPermeateFlow = nfPermeateFlow + passPermeateFlow * 1440
                    ' For NF families other than 20, FPnano steps up 5 psi when permeate is short
                    ' and down 0.1 psi when it is over. Overshoots are therefore backed off in
                    ' small steps.
                    If Math.Abs(nfPermeateFlow - PF) >= 0.001 * PF Then
                        If family = 20 Then
                            ' The family-20 guess moves to the mean of countpp and its step, and
                            ' the new step scales that mean by PF over the permeate obtained.
                            ' Example: countpp 10 and step 0.9 give 5.45, and a 10% shortfall
                            ' makes the step about 6.06.
                            countpp = (countpp + countppStep) / 2
                            countppStep = countpp * (PF / nfPermeateFlow)
                        Else
                            If nfPermeateFlow < PF Then
                                FPnano += 5
                            Else
                                FPnano -= 0.1
                            End If
                            backpressure = CDbl(fcw(1))
                            permeatebackpressure = backpressure * (PF / nfPermeateFlow)
                        End If
                    Else
                        ' The solved feed pressure of the first element becomes the result written
                        ' to FP.
                        fcw(1) = FPA(1, 1)
                        Exit For
                    End If
                Else
                    flowError = Abs(passPermeateFlow * 1440 - PF)
                    flowTolerance = 0.001 * PF
                    ' QRT > 0 must also hold; a zero feed flow never counts as converged.
                    If flowError <= flowTolerance And QRT > 0 Then
                        Exit For
                    End If
                    ' Permeate is taken as proportional to pressure. Example: last feed pressure
                    ' 20 psi, target 100 and actual 80 give permeatebackpressure 25 and a next
                    ' start of 22.5 psi.
                    backpressure = CDbl(fcw(1))
                    permeatebackpressure = backpressure * (PF / 1440 / passPermeateFlow)
                End If
            Else
                ' Fixed-pressure mode with FeedPressureAdjust searches FP (FPnano for NF) in fixed
                ' steps: +5 or +1 psi when short, −0.1 psi when over. Without FeedPressureAdjust a
                ' single pass is accepted.
                If c_Design.FeedPressureAdjust = True Then
                    ' Fixed-pressure searches compare the permeate of this one sweep with PF, with
                    ' a tolerance of 0.1%.
                    nfPermeateFlow = nfPermeateFlow + passPermeateFlow * 1440
                    If Math.Abs(nfPermeateFlow - PF) >= 0.001 * PF Then
                        If c_Design.Is_nano Then
                            If nfPermeateFlow < PF Then
                                FPnano += 1
                            Else
                                FPnano -= 0.1
                            End If
                            FP = FPnano
                            backpressure = CDbl(fcw(1))
                            permeatebackpressure = backpressure * (PF / nfPermeateFlow)
                        Else
                            If nfPermeateFlow < PF Then
                                FP += 5
                            Else
                                FP -= 0.1
                            End If
                        End If
                    Else
                        ' The accepted start pressure is kept in fcw(1), from which FP is taken
                        ' after the loop.
                        fcw(1) = FP
                        Exit For
                    End If
                Else
                    fcw(1) = FP
                    Exit For
                End If

            End If

        Next 'di
        Finally
            tmrCancel.Enabled = False
        End Try

        ' Example: recirculation 10, PF 75 and REC 0.75 give a feed of 100 and a recirculated
        ' share of 10/110 = 0.0909. tempCalrec(1) then becomes 0.9091·0.75·100 = 68.18, which
        ' later iterations use as REC.
        If InternationNo = 1 Then
            Dim tempsimcol As Double = 0
            If PassNo = 1 And c_Design.DesignOptions.ConcentrateRecirculation Then
                tempsimcol = c_Design.Passes(0).RecirculationFlow.Value(ImsdObjects.FlowUnits.gpm)
            ElseIf PassNo = 2 And c_Design.DesignOptions.ConcentrateRecirculation Then
                tempsimcol = c_Design.Passes(1).RecirculationFlowpass2.Value(ImsdObjects.FlowUnits.gpm)
            End If

            tempsimcol = tempsimcol / (tempsimcol + (PF / REC))
            tempCalrec(1) = ((1 - tempsimcol) * REC) * 100
        End If

        ' fcw(1) holds the start pressure of the last sweep and becomes FP. InputFeedPressure
        ' takes FP only when FeedPressureAdjust is on.
        FP = CSng(fcw(1))
        c_Pass.InputFeedPressure.Value(ImsdObjects.PressureUnits.psi) = IIf(c_Design.FeedPressureAdjust, FP, c_Pass.InputFeedPressure.Value(ImsdObjects.PressureUnits.psi))

        Dim pass2FeedPressure As Double = 0

        ' Without an inter-pass pump, pass 2's feed pressure is added to the feed, reject and pass
        ' pressures that pass 1 reports below.
        If c_Design.InterPassPump Then
            pass2FeedPressure = 0
        Else
            If c_Design.Passes.Count > 1 Then
                pass2FeedPressure = c_Design.Passes(1).FeedPressure.Value(ImsdObjects.PressureUnits.psi)
            End If
        End If

        ' Each stage's concentrate and permeate take the last element's RCA and PCA, and the next
        ' stage's feed takes that concentrate. permeateConc is the pass permeate obtained from
        ' permIonLoad scaled to PF.
        For NBPdub = 1 To c_Pass.StagesList.Count
            Dim countsaved As Integer = c_Pass.StagesList(NBPdub - 1).TubesList(0).MembraneList.Count
            For ij = 0 To 50
                permeateConc(ij) = 1440 * permIonLoad(ij) / PF

                c_Pass.StagesList(NBPdub - 1).Concentrate.Ion(ij) = RCA(NBPdub, countsaved, ij)
                c_Pass.StagesList(NBPdub - 1).Permeate.Ion(ij) = PCA(NBPdub, countsaved, ij)

                If NBPdub < c_Pass.StagesList.Count Then
                    c_Pass.StagesList(NBPdub).Feed.Ion(ij) = RCA(NBPdub, countsaved, ij)
                End If
            Next

            If StopInnerCore = True Then
                Exit Sub
            End If
            PFStotal(NBPdub) = PFtube(NBPdub) * TQTY(NBPdub)
            n = c_Pass.StagesList(NBPdub - 1).TubesList(0).MembraneList.Count
        Next

200:
300:    c_Pass.FeedPressure.Value(ImsdObjects.PressureUnits.psi) = FP
        ' On the last iteration of a target-flow run, negative element flows and NDP values are
        ' zeroed and the zeros cascade down each tube. Negative concentrations are zeroed as well.
        If c_Pass.InputFeedPressure.Value(ImsdObjects.PressureUnits.psi) = 0 Then
            If IterationLimit = InternationNo Then
                For NBPDS = 1 To c_Pass.StagesList.Count
                    Dim count12 As Integer = c_Pass.StagesList(NBPDS - 1).TubesList.FirstOrDefault.MembraneList.Count
                    For Yu = 1 To count12
                        If elementPermFlow(NBPDS, Yu) < 0 Or NDPA(NBPDS, Yu) < 0 Or SARC(NBPDS, Yu) < 0 Then
                            elementPermFlow(NBPDS, Yu) = 0
                            NDPA(NBPDS, Yu) = 0
                        End If
                        If NDPA(NBPDS, Yu - 1) = 0 And Yu > 1 Then
                            NDPA(NBPDS, Yu) = 0
                        End If
                        If elementPermFlow(NBPDS, Yu - 1) = 0 And Yu > 1 Then
                            elementPermFlow(NBPDS, Yu) = 0
                            PFA(NBPDS, Yu) = 0
                        End If
                    Next
                Next


                For NSSS = 0 To 50
                    For NNNNN = 1 To c_Pass.StagesList.Count
                        For NNNNN2 = 1 To c_Pass.StagesList(NNNNN - 1).TubesList.FirstOrDefault.MembraneList.Count
                            If elementPermConc(NNNNN, NNNNN2, NSSS) < 0 Or elementRejConc(NNNNN, NNNNN2, NSSS) < 0 Then
                                elementPermConc(NNNNN, NNNNN2, NSSS) = 0
                                elementRejConc(NNNNN, NNNNN2, NSSS) = 0
                            End If
                        Next
                    Next
                Next
            End If

        End If

        ' For each ion, stage and cumulative permeate concentrations are rebuilt from
        ' elementPermFlow and PCA. stagePermConc is the mixed tube permeate up to each element,
        ' and stagePermIon is the tube average. passIonLoad weights each stage by PFStotal.
        For II = 0 To 50
            If StopInnerCore = True Then
                Exit Sub
            End If

            passIonLoad(II) = 0
            Dim cumFlow(7, 8) As Single
            Dim cumLoad(7, 8, 51) As Single

            For NBP = 1 To c_Pass.StagesList.Count
                Dim countsmem As Integer = c_Pass.StagesList(NBP - 1).TubesList.FirstOrDefault.MembraneList.Count

                For smem = 1 To countsmem
                    elementIonLoad(NBP, smem, II) = 0
                    elementIonLoad(NBP, smem, II) = elementIonLoad(NBP, smem, II) + elementPermFlow(NBP, smem) * PCA(NBP, smem, II)
                    cumLoad(NBP, smem, II) = cumLoad(NBP, smem - 1, II) + elementPermFlow(NBP, smem) * PCA(NBP, smem, II)
                    stageIonLoad(NBP, II) = stageIonLoad(NBP, II) + elementIonLoad(NBP, smem, II)
                    cumFlow(NBP, smem) = cumFlow(NBP, smem - 1) + elementPermFlow(NBP, smem)
                    stagePermConc(NBP, smem, II) = stagePermConc(NBP, smem, II) + cumLoad(NBP, smem, II) / cumFlow(NBP, smem)
                Next

                If PFtube(NBP) > 0 Then
                    stagePermIon(NBP, II) = stageIonLoad(NBP, II) / PFtube(NBP)
                End If

                PCONS(NBP, II) = stagePermIon(NBP, II)
                c_Pass.StagesList(NBP - 1).Permeate.Ion(II) = PCONS(NBP, II)
                passIonLoad(II) = passIonLoad(II) + stagePermIon(NBP, II) * PFStotal(NBP)
            Next

            ' The pass permeate concentration is RCONST, and the reject follows by balance.
            ' Example: feed 1000 at 100 gpm and permeate 10 at PF 75 give (100000 − 750)/25 =
            ' 3970.
            If c_Design.Is_RO = False Then
                RCONST(II) = passIonLoad(II) / nfPermeateFlow
                RCONsec(II) = (ROStream100.Ion(II) * c_Pass.FeedFlow.Value(ImsdObjects.FlowUnits.gpm) - RCONST(II) * PF) / (c_Pass.FeedFlow.Value(ImsdObjects.FlowUnits.gpm) - PF)
            Else
                RCONST(II) = passIonLoad(II) / passPermeateFlow / 1440
                RCONsec(II) = (ROStream100.Ion(II) * c_Pass.FeedFlow.Value(ImsdObjects.FlowUnits.gpm) - RCONST(II) * PF) / (c_Pass.FeedFlow.Value(ImsdObjects.FlowUnits.gpm) - PF) / 1440
            End If

            For NBP = 1 To c_Pass.StagesList.Count
                c_Pass.StagesList(NBP - 1).PermeateRecoveryPercentage = PFStotal(NBP) / (FFA(NBP, 1) * c_Pass.StagesList(NBP - 1).TubesList.Count) * 100
                c_Pass.StagesList(NBP - 1).PermeateFlow.Value(ImsdObjects.FlowUnits.gpm) = PFStotal(NBP)
            Next

            ' Indices 24, 30, 31 and 45 come from the last stage's concentrate instead of from the
            ' balance; the pH step below recomputes those slots.
            RCONsec(24) = c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate.Ion(24)
            RCONsec(30) = c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate.Ion(30)
            RCONsec(31) = c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate.Ion(31)
            RCONsec(45) = c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate.Ion(45)

            PermeateStream.Ion(II) = permeateConc(II)
            RejectStream.Ion(II) = RCONsec(II)

            RejectStream.PH = c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate.PH
            RejectStream.Co2 = c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate.Co2

        Next

        ' The charge imbalance of the pass permeate adjusts tds_balance_factor for the next call.
        CalculateTdsBalanceFactor(RCONST)

        ' Streams not flagged as RO take the feed as PF/REC; with PF 75 and REC 0.75 the balance
        ' uses 100 gpm, and the last stage's concentrate is overwritten with the result.
        If c_Design.Is_RO = False Then
            For i = 0 To 50
                RCONsec(i) = (ROStreams.Ion(i) * (PF / REC) - RCONST(i) * PF) / ((PF / REC) - PF)
                PermeateStream.Ion(i) = RCONST(i)
                RejectStream.Ion(i) = RCONsec(i)
                RejectStream.PH = c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate.PH
                RejectStream.Co2 = c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate.Co2

                c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate.Ion(i) = RCONsec(i)
            Next i
        End If

        Dim passPermConc(7, 8, 51) As Object
        Dim QCF_X(7, 8) As Single
        Dim QTF_X(7, 8) As Single
        Dim pomcalc As New IMSD2.ClsCalc
        For zs = 0 To 50
            For Cstage_Bal As Integer = 1 To c_Pass.StagesList.Count
                If StopInnerCore = True Then
                    Exit Sub
                End If

                ' Cumulative sums carry on from the end of the previous stage, and stage 1 starts
                ' at 0. passPermConc is therefore the mixed permeate of the pass up to each element.
                QCF_X(Cstage_Bal, 0) = lastFlowSum
                QTF_X(Cstage_Bal, 0) = lastLoadSum
                QCF_X(1, 0) = 0
                QTF_X(1, 0) = 0
                For Cmem1 As Integer = 1 To c_Pass.StagesList(Cstage_Bal - 1).TubesList.FirstOrDefault.MembraneList.Count

                    ' TQTY turns one tube's element permeate and load into stage-wide values, so
                    ' their ratio is the mixed pass permeate concentration.
                    QCF_X(Cstage_Bal, Cmem1) = QCF_X(Cstage_Bal, Cmem1 - 1) + elementPermFlow(Cstage_Bal, Cmem1) * TQTY(Cstage_Bal)
                    lastFlowSum = QCF_X(Cstage_Bal, Cmem1)

                    QTF_X(Cstage_Bal, Cmem1) = QTF_X(Cstage_Bal, Cmem1 - 1) + elementIonLoad(Cstage_Bal, Cmem1, zs) * TQTY(Cstage_Bal)
                    lastLoadSum = QTF_X(Cstage_Bal, Cmem1)

                    passPermConc(Cstage_Bal, Cmem1, zs) = QTF_X(Cstage_Bal, Cmem1) / QCF_X(Cstage_Bal, Cmem1)
                Next
            Next
        Next

        Dim lop As Integer = 1
        c_Pass.NDP.Value(ImsdObjects.PressureUnits.psi) = 0
        PermeateFlowwhenInputFeedPressure = 0
        ' Results are written only to the first tube of each stage, which the Exit For below
        ' leaves after. Tube NDP is the permeate-weighted mean of the element NDPA values; for
        ' example, 100 and 80 with flows 3 and 1 give (300 + 80)/4 = 95.
        For Each stage1 As ImsdObjects.clsStage In c_Pass.StagesList
            stageArea(lop) = 0

            stage1.DP.Value(ImsdObjects.PressureUnits.psi) = 0
            For Each tube1 As ImsdObjects.clsTube In stage1.TubesList
                tube1.NDP.Value(ImsdObjects.PressureUnits.psi) = 0
                tube1.Area = 0
                Dim CMembraneTuber1 As Integer = 1

                For Each memb1 As ImsdObjects.clsMembrane In tube1.MembraneList
                    memb1.Feed.Pressure.Value(ImsdObjects.PressureUnits.psi) = FPA(lop, CMembraneTuber1)
                    memb1.Reject.Pressure.Value(ImsdObjects.PressureUnits.psi) = RPA(lop, CMembraneTuber1)

                    Dim dpvert As Single = 0
                    If StopInnerCore = True Then
                        Exit Sub
                    End If

                    ' dpvert restarts at 0 for each element, so every membrane gets its own drop,
                    ' and the stage DP is their sum.
                    dpvert += DPA(lop, CMembraneTuber1)

                    memb1.PressureDrop.Value(ImsdObjects.PressureUnits.psi) = dpvert
                    stage1.DP.Value(ImsdObjects.PressureUnits.psi) = stage1.DP.Value(ImsdObjects.PressureUnits.psi) + dpvert
                    memb1.Permeate.Flow.Value(ImsdObjects.FlowUnits.gpm) = elementPermFlow(lop, CMembraneTuber1)

                    memb1.Feed.Flow.Value(ImsdObjects.FlowUnits.gpm) = FFA(lop, CMembraneTuber1)
                    memb1.Reject.Flow.Value(ImsdObjects.FlowUnits.gpm) = RFA(lop, CMembraneTuber1)
                    ' Flux is permeate flow per element area, rounded to one decimal.
                    memb1.PermeateFlux.Value(ImsdObjects.FluxUnits.gpd) = Math.Round(elementPermFlow(lop, CMembraneTuber1) / c_ImsdData.ElementList.ElementDataByID(memb1.ElementId).area, 1)

                    memb1.NDP.Value(ImsdObjects.PressureUnits.psi) = NDPA(lop, CMembraneTuber1)
                    memb1.Beta = Beta(lop, CMembraneTuber1)
                    memb1.ConcOsmoPressure.Value(ImsdObjects.PressureUnits.psi) = concOsmo(lop, CMembraneTuber1)

                    For CPermeateI1 = 0 To 50
                        memb1.Permeate.Ion(CPermeateI1) = passPermConc(lop, CMembraneTuber1, CPermeateI1)
                        memb1.PermeatePass.Ion(CPermeateI1) = passPermConc(lop, CMembraneTuber1, CPermeateI1)
                    Next

                    For CPermeateI1 = 0 To 50
                        memb1.PermeateStage.Ion(CPermeateI1) = stagePermConc(lop, CMembraneTuber1, CPermeateI1)
                    Next

                    For KKLL = 0 To 50
                        memb1.PermeateElement.Ion(KKLL) = elementPermConc(lop, CMembraneTuber1, KKLL)
                    Next

                    stageArea(lop) += c_ImsdData.ElementList.ElementDataByID(memb1.ElementId).area
                    tube1.Area = tube1.Area + c_ImsdData.ElementList.ElementDataByID(memb1.ElementId).area
                    tube1.NDP.Value(ImsdObjects.PressureUnits.psi) = tube1.NDP.Value(ImsdObjects.PressureUnits.psi) + NDPA(lop, CMembraneTuber1) * elementPermFlow(lop, CMembraneTuber1)
                    CMembraneTuber1 += 1
                Next
                tube1.NDP.Value(ImsdObjects.PressureUnits.psi) = tube1.NDP.Value(ImsdObjects.PressureUnits.psi) / PFtube(lop)
                Exit For
            Next
            If c_Design.SplitPartialPass1Flow.Value(ImsdObjects.FlowUnits.gpm) > 0 And PassNo = 1 And lop = 1 Then
                stage1.PermeateFlow.Value(ImsdObjects.FlowUnits.gpm) = PFStotal(lop)
                stage1.Permeate.Flow.Value(ImsdObjects.FlowUnits.gpm) = PFStotal(lop)
                PermeateFlowwhenInputFeedPressure += PFStotal(lop)
            Else
                stage1.PermeateFlow.Value(ImsdObjects.FlowUnits.gpm) = PFStotal(lop)
                stage1.Permeate.Flow.Value(ImsdObjects.FlowUnits.gpm) = PFStotal(lop)

                PermeateFlowwhenInputFeedPressure += PFStotal(lop)
            End If


            ' Stage concentrate flow is the per-tube reject of the last element.
            stage1.ConcentrateFlow.Value(ImsdObjects.FlowUnits.gpm) = RFA(lop, stage1.TubesList(0).MembraneList.Count)
            stage1.Concentrate.Flow.Value(ImsdObjects.FlowUnits.gpm) = RFA(lop, stage1.TubesList(0).MembraneList.Count)
            stage1.Flux.Value(ImsdObjects.FluxUnits.gpd) = Math.Round(PFtube(lop) / stageArea(lop), 1)
            stage1.Beta = Beta(lop, stage1.TubesList(0).MembraneList.Count)

            ' The throttle pressure is PBP, plus Pass2FeedPressureForPass1 when the design has no
            ' inter-pass pump.
            If c_Design.DesignOptions.InterPassPump Then
                stage1.ThrotalPressure.Value(ImsdObjects.PressureUnits.psi) = PBP(lop)
            Else
                stage1.ThrotalPressure.Value(ImsdObjects.PressureUnits.psi) = PBP(lop) + Pass2FeedPressureForPass1
            End If

            stage1.FeedFlow.Value(ImsdObjects.FlowUnits.gpm) = Math.Round(FFA(lop, 1), 2)
            stage1.Feed.Flow.Value(ImsdObjects.FlowUnits.gpm) = Math.Round(FFA(lop, 1), 2)
            stage1.FeedPressure.Value(ImsdObjects.PressureUnits.psi) = Math.Round(FPA(lop, 1), 2) + If(PassNo = 1, pass2FeedPressure, 0)
            stage1.Feed.Pressure.Value(ImsdObjects.PressureUnits.psi) = Math.Round(FPA(lop, 1), 2) + If(PassNo = 1, pass2FeedPressure, 0)
            If PassNo = 1 Then
                stage1.RejectPressure.Value(ImsdObjects.PressureUnits.psi) = Math.Round(RPA(lop, stage1.TubesList(0).MembraneList.Count), 2) + pass2FeedPressure
                stage1.Concentrate.Pressure.Value(ImsdObjects.PressureUnits.psi) = Math.Round(RPA(lop, stage1.TubesList(0).MembraneList.Count), 2) + pass2FeedPressure
            Else
                stage1.RejectPressure.Value(ImsdObjects.PressureUnits.psi) = Math.Round(RPA(lop, stage1.TubesList(0).MembraneList.Count), 2)
                stage1.Concentrate.Pressure.Value(ImsdObjects.PressureUnits.psi) = Math.Round(RPA(lop, stage1.TubesList(0).MembraneList.Count), 2)
            End If

            ' Pass NDP accumulates each stage's tube NDP weighted by stage permeate, and is
            ' divided below by the pass permeate.
            c_Pass.NDP.Value(ImsdObjects.PressureUnits.psi) = c_Pass.NDP.Value(ImsdObjects.PressureUnits.psi) + stage1.TubesList.First.NDP.Value(ImsdObjects.PressureUnits.psi) * stage1.PermeateFlow.Value(ImsdObjects.FlowUnits.gpm)
            lop += 1
        Next


        If fixedPressureMode Then
            c_Pass.PermeateFlow.Value(ImsdObjects.FlowUnits.gpm) = PermeateFlowwhenInputFeedPressure
        Else
            c_Pass.PermeateFlow.Value(ImsdObjects.FlowUnits.gpm) = PF
        End If
        If PassNo = 1 Then
            c_Pass.FeedPressure.Value(ImsdObjects.PressureUnits.psi) = FP + pass2FeedPressure
        Else
            c_Pass.FeedPressure.Value(ImsdObjects.PressureUnits.psi) = FP
        End If

        c_Pass.NDP.Value(ImsdObjects.PressureUnits.psi) /= c_Pass.PermeateFlow.Value(ImsdObjects.FlowUnits.gpm)

        Dim ks_st As New IMSD2.ClsModuleData
        Dim pomcalcss2 = New IMSD2.ClsCalc
        ' ks_st holds the feed chemistry; each stage's CalcTC result updates its C1 for the next
        ' stage.
        FeedStream.GetModuleData(ks_st)

        Try

            ' Stages are processed in order, because each concentrate's pH, CO2, NH3 and ions
            ' become the next stage's feed.
            For stagetime As Integer = 1 To c_Pass.StagesList.Count
                Dim watertype13 As IMSD2.WaterType = IMSD2.WaterType.Hypersaline
                ' The seawater type is chosen when the input TDS exceeds 15000 with water type 5,
                ' 6 or 7; pass 2 always uses hypersaline.
                If c_Input.Inputs.Tds > 15000 And (c_Input.Inputs.WaterType = 6 Or c_Input.Inputs.WaterType = 7 Or c_Input.Inputs.WaterType = 5) Then
                    watertype13 = IMSD2.WaterType.SeaWater
                End If
                If PassNo = 2 Then
                    watertype13 = IMSD2.WaterType.Hypersaline
                End If

                Dim obj As New IMSD2.ClsModuleData

                obj.pH = 2
                obj.Temp = c_Input.Inputs.Temperature.Celsius
                obj.TDS = c_Pass.StagesList(stagetime - 1).Permeate.Tds
                obj.Boron = c_Pass.StagesList(stagetime - 1).Permeate.Ion(50)
                obj.HCO3 = c_Pass.StagesList(stagetime - 1).Permeate.Ion(31)
                obj.Recovery = c_Pass.StagesList(stagetime - 1).PermeateRecoveryPercentage
                obj.flow = c_Pass.StagesList(stagetime - 1).PermeateFlow.Value(ImsdObjects.FlowUnits.gpm)
                obj.IonicStrength = CDbl(c_Pass.StagesList(stagetime - 1).Permeate.IonicStrength)

                Dim obj_st As New IMSD2.ClsModuleData
                obj_st = pomcalcss2.Calculate(IMSD2.OperationType.ComputeState, watertype13, obj, ks_st, Nothing, 0, 0)
                c_Pass.StagesList(stagetime - 1).Permeate.PH = obj_st.pH
                c_Pass.StagesList(stagetime - 1).Permeate.Ion(30) = obj_st.CO3_2
                c_Pass.StagesList(stagetime - 1).Permeate.Ion(45) = obj_st.OH_2
                c_Pass.StagesList(stagetime - 1).Permeate.Ion(24) = obj_st.H_2
                c_Pass.StagesList(stagetime - 1).Permeate.Alkalinity = obj_st.Alkalinity
                c_Pass.StagesList(stagetime - 1).Permeate.Acidity = obj_st.Acidity
                c_Pass.StagesList(stagetime - 1).Permeate.Co2 = obj_st.CO2_2
                c_Pass.StagesList(stagetime - 1).Permeate.NH3asNH3 = ROStreams.NH3asNH3
                PermeateStream.NH3asNH3 = ROStreams.NH3asNH3
                c_Pass.StagesList(stagetime - 1).Concentrate.NH3asNH3 = ROStreams.NH3asNH3

                RejectStream.NH3asNH3 = ROStreams.NH3asNH3

                Dim ospressure As New IMSD2.ClsModuleData
                ospressure.pH = 2
                ospressure.Temp = c_Input.Inputs.Temperature.Celsius
                ospressure.TDS = c_Pass.StagesList(stagetime - 1).Concentrate.Tds
                ospressure.Boron = c_Pass.StagesList(stagetime - 1).Concentrate.Ion(50)
                ospressure.HCO3 = 0.0#
                ospressure.IonicStrength = CDbl(c_Pass.StagesList(stagetime - 1).Concentrate.IonicStrength)
                ospressure.Recovery = c_Pass.StagesList(stagetime - 1).PermeateRecoveryPercentage
                Dim ospressure1 As New IMSD2.ClsModuleData
                ' The concentrate state comes from SPSolver on the concentrate with the stage
                ' permeate, then CalcTC with the CO2-only flag yields its pH and carbonate
                ' species.
                ospressure1 = pomcalcss2.Calculate(IMSD2.OperationType.SPSolver, watertype13, ospressure, obj, ks_st, 0, 0)

                Dim obj1 As New IMSD2.ClsModuleData
                obj1.pH = ospressure1.pH
                obj1.Temp = c_Input.Inputs.Temperature.Celsius
                obj1.TDS = ospressure1.TDS
                obj1.Boron = ospressure1.Boron
                obj1.HCO3_3 = ospressure1.HCO3_2 * 50 / 61
                obj1.IonicStrength = ospressure1.IonicStrength
                ospressure1.tcFlag = IMSD2.ClsModuleData.CalcTCFlag.CO2only
                Dim rjs As New IMSD2.ClsModuleData
                rjs = pomcalcss2.Calculate(IMSD2.OperationType.CalcTC, watertype13, ospressure1, obj1, Nothing, 0, 0)
                ks_st.C1 = rjs.C1
                ' In pass 2 with more than one stage, a first-stage concentrate pH below 2 or
                ' above 12 is replaced by the mean of that stage's feed pH and the next stage's
                ' concentrate pH, which this loop has not yet updated.
                If stagetime = 1 And c_Pass.StagesList.Count > 1 And (rjs.pH < 2 Or rjs.pH > 12) And PassNo = 2 Then
                    c_Pass.StagesList(stagetime - 1).Concentrate.PH = (c_Pass.StagesList(stagetime - 1).Feed.PH + c_Pass.StagesList(stagetime).Concentrate.PH) / 2
                    If stagetime < c_Pass.StagesList.Count Then
                        c_Pass.StagesList(stagetime).Feed.PH = (c_Pass.StagesList(stagetime - 1).Feed.PH + c_Pass.StagesList(stagetime).Concentrate.PH) / 2
                    End If
                Else
                    c_Pass.StagesList(stagetime - 1).Concentrate.PH = rjs.pH
                    If stagetime < c_Pass.StagesList.Count Then
                        c_Pass.StagesList(stagetime).Feed.PH = rjs.pH
                    End If
                End If

                c_Pass.StagesList(stagetime - 1).Concentrate.Temperature.Celsius = rjs.Temp
                c_Pass.StagesList(stagetime - 1).Concentrate.Co2 = rjs.CO2_2
                c_Pass.StagesList(stagetime - 1).Concentrate.Alkalinity = rjs.Alkalinity
                c_Pass.StagesList(stagetime - 1).Concentrate.Acidity = rjs.Acidity

                c_Pass.StagesList(stagetime - 1).Concentrate.NH3asNH3 = c_Pass.StagesList(stagetime - 1).Permeate.NH3asNH3

                ' A negative carbonate result is stored as 0.
                If rjs.CO3_2 < 0 Then
                    c_Pass.StagesList(stagetime - 1).Concentrate.Ion(30) = 0
                Else
                    c_Pass.StagesList(stagetime - 1).Concentrate.Ion(30) = rjs.CO3_2
                End If
                c_Pass.StagesList(stagetime - 1).Concentrate.Ion(31) = rjs.HCO3_2
                c_Pass.StagesList(stagetime - 1).Concentrate.Ion(45) = rjs.OH_2
                c_Pass.StagesList(stagetime - 1).Concentrate.Ion(24) = rjs.H_2
                c_Pass.StagesList(stagetime - 1).Concentrate.NH3asNH3 = ROStreams.NH3asNH3
                For id As Integer = 0 To 50
                    If stagetime < c_Pass.StagesList.Count Then
                        c_Pass.StagesList(stagetime).Feed.Ion(id) = c_Pass.StagesList(stagetime - 1).Concentrate.Ion(id)
                    End If
                Next

                If stagetime < c_Pass.StagesList.Count Then
                    c_Pass.StagesList(stagetime).Feed.Co2 = c_Pass.StagesList(stagetime - 1).Concentrate.Co2
                    c_Pass.StagesList(stagetime).Feed.NH3asNH3 = c_Pass.StagesList(stagetime - 1).Concentrate.NH3asNH3
                End If
            Next
            ' Permeate pH is solved for the mixed pass permeate with the same solver and feed
            ' object.
            CalPermPh(PermeateStream, c_Input.Inputs.WaterType, ks_st, pomcalcss2)

            Dim FF1 As New ImsdObjects.clsFlow
            FF1.Value(ImsdObjects.FlowUnits.gpm) = RejectStream.Flow.Value(ImsdObjects.FlowUnits.gpm)

            ' RejectStream copies the last stage's concentrate, and its flow is the per-tube
            ' concentrate flow times the tube count.
            RejectStream.CopyStream(c_Pass.StagesList(c_Pass.StagesList.Count - 1).Concentrate)
            RejectStream.Flow.Value(ImsdObjects.FlowUnits.gpm) = c_Pass.StagesList(c_Pass.StagesList.Count - 1).ConcentrateFlow.Value(ImsdObjects.FlowUnits.gpm) * c_Pass.StagesList(c_Pass.StagesList.Count - 1).TubesList.Count

        Catch ex As OverflowException
            Debug.Print("Overflow : " + ex.Message)

        Catch ex As Exception
            Debug.Print("Error: " + ex.Message)
        End Try

        ' Split partial pass. Pass 1 permeate is split in element order into a front part of frontFlow
        ' (pass 1 permeate minus pass 2 feed) and a back part of backFlow (pass 2 feed).
        If PassNo = 1 And c_Design.SplitPartialPass1Flow.Value(ImsdObjects.FlowUnits.gpm) > 0 Then
            Dim backFlow As Double = c_Design.Passes(1).FeedFlow.Value(ImsdObjects.FlowUnits.gpm)

            Dim frontFlow As Double = c_Design.Passes(0).PermeateFlow.Value(ImsdObjects.FlowUnits.gpm) - backFlow
            Dim frontFlowSum As Double = 0
            Dim backFlowSum As Double = 0
            For ackx = 0 To 50
                frontIonLoad(ackx) = 0
                backIonLoad(ackx) = 0
            Next

            Dim straddleElement As Integer = 0
            Dim straddleStage As Integer = 0
            Dim stageIndex As Integer = 1
            For Each YT1 In c_Design.Passes(0).StagesList
                Dim tubechk As ImsdObjects.clsTube = YT1.TubesList.FirstOrDefault
                Dim elementIndex = 1
                For Each YT2 In tubechk.MembraneList
                    ' Elements are added to the front part until frontFlow is reached. straddleStage and
                    ' straddleElement end at the element that straddles the split.
                    If frontFlowSum < frontFlow Then
                        frontFlowSum += QTF(stageIndex, elementIndex)
                        For ackx = 0 To 50
                            frontIonLoad(ackx) += QTF(stageIndex, elementIndex) * PCA(stageIndex, elementIndex, ackx)
                        Next
                        straddleElement = elementIndex
                        straddleStage = stageIndex
                    Else
                        backFlowSum += QTF(stageIndex, elementIndex)
                        For ackx = 0 To 50
                            backIonLoad(ackx) += QTF(stageIndex, elementIndex) * PCA(stageIndex, elementIndex, ackx)
                        Next
                    End If
                    elementIndex += 1
                Next
                stageIndex += 1
            Next
            ' Fraction of the straddling element that belongs to the front part. Example: frontFlow 30
            ' with element permeates 20 and 15 gives (30 − 20) / 15 = 0.667.
            Dim straddleFraction As Single = (frontFlow - (frontFlowSum - QTF(straddleStage, straddleElement))) / QTF(straddleStage, straddleElement)

            ' Sums the front load of the whole elements before the straddling one, stopping when
            ' it is reached.
            Dim frontLoadBeforeStraddle(50) As Single
            stageIndex = 1
            For Each YT1 In c_Design.Passes(0).StagesList
                Dim tubechk As ImsdObjects.clsTube = YT1.TubesList.FirstOrDefault
                Dim cstgmem = 1
                For Each YT2 In tubechk.MembraneList
                    If stageIndex = straddleStage And cstgmem = straddleElement Then Exit For
                    For ackx = 0 To 50
                        frontLoadBeforeStraddle(ackx) += QTF(stageIndex, cstgmem) * PCA(stageIndex, cstgmem, ackx)
                    Next
                    cstgmem += 1
                Next
                If stageIndex = straddleStage Then Exit For
                stageIndex += 1
            Next
            ' Only an overshoot builds the front and back concentrations; when the running sum
            ' lands exactly on frontFlow or never reaches it, both arrays keep their initial
            ' zeros.
            If frontFlowSum > frontFlow Then
                For ackx = 0 To 50
                    frontConc(ackx) = (PCA(straddleStage, straddleElement, ackx) * (QTF(straddleStage, straddleElement) * straddleFraction) + frontLoadBeforeStraddle(ackx)) / frontFlow
                    ' The back stream follows from the mass balance: pass permeate load less front
                    ' load, divided by backFlow.
                    backConc(ackx) = (RCONST(ackx) * c_Design.Passes(0).PermeateFlow.Value(ImsdObjects.FlowUnits.gpm) - frontConc(ackx) * frontFlow) / backFlow
                Next
            End If


            Dim splitFlowPerTrain As Single
            ' Split flow per train of pass 1; only a positive value fills the front and back
            ' streams.
            splitFlowPerTrain = c_Design.SplitPartialPass1Flow.Value(ImsdObjects.FlowUnits.gpm) / c_Design.NoTrainsPass1

            If splitFlowPerTrain > 0 Then

                For FFD = 0 To 50
                    FrontFlowStream.Ion(FFD) = frontConc(FFD)
                    BackFlowStream.Ion(FFD) = backConc(FFD)
                Next
                FrontFlowStream.Flow.Value(ImsdObjects.FlowUnits.gpm) = frontFlow
                BackFlowStream.Flow.Value(ImsdObjects.FlowUnits.gpm) = backFlow

                FrontFlowStream.Temperature.Celsius = c_Input.Inputs.Temperature.Celsius
                BackFlowStream.Temperature.Celsius = c_Input.Inputs.Temperature.Celsius
                CalPermPh(FrontFlowStream, c_Input.Inputs.WaterType, ks_st, pomcalcss2)
                CalPermPh(BackFlowStream, c_Input.Inputs.WaterType, ks_st, pomcalcss2)
            Else
                ' Without a split, the back stream is the whole pass permeate.
                BackFlowStream.CopyStream(PermeateStream)

            End If
        Else
            BackFlowStream.CopyStream(PermeateStream)

        End If

        ' The debug sheet exists only when DebugOn was set at the start of the call.
        If DebugOn Then
            myarray(1, debugRow) = "Feed Pressure: " & FP
            debugRow += 1
        End If
        If DebugOn Then
            myarray.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread when the watchdog interval elapses. It disables the timer, sets
    ''' ErrorMessage and raises StopInnerCore, which the calculation notices at its next check
    ''' before returning.
    ''' </summary>
    Private Sub tmrCancel_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles tmrCancel.Elapsed

        tmrCancel.Enabled = False
        ErrorMessage = "Convergence was not obtained"
        StopInnerCore = True

    End Sub

    ''' <summary>
    ''' Handles the class's own CounterChangedEvent with an empty body, so raising the event does
    ''' nothing here beyond reaching outside subscribers.
    ''' </summary>
    Private Sub clsZenneTia_CounterChangedEvent(ByVal Counter As Integer, ByVal StageNo As Integer, ByVal ElementNo As Integer) Handles Me.CounterChangedEvent

    End Sub


End Class
