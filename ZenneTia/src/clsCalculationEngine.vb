' Simulates a one- or two-pass membrane train by repeatedly filling a caller-supplied table of
' numbered clsStream objects. Feed flows are balanced, an acid or caustic dose is sized to reach
' each pass's target pH, and each pass is solved by a reused clsZenneTia engine that is handed
' references to the shared streams. Calculate runs a chosen number of outer iterations, with an
' inner repeat for pass 1 and another for pass 2. Recycle, recirculation and ERD streams from one
' round feed the next. The per-pass TDS balance factors are copied into the engine before each
' solve and read back after it, so they carry over between rounds. c_Design, c_Input and
' c_imsddata must be set before Calculate, which replaces streams 0 to 100 before it starts.
Imports ImsdObjects
Imports IMSD2
Imports System.Math

''' <summary>
''' Holds the numbered stream table, the per-pass balance factors and the ERD working values between
''' calls. The parameterised constructor creates c_Input from the database. c_Design has no
''' constructor path and must be assigned by the caller before Calculate.
''' </summary>
Public Class clsCalculationEngine

    ''' <summary>
    ''' Sodium and chloride balance values handed to the pass-1 engine before each solve and taken
    ''' back after it, so whatever the engine leaves here carries into the next round and the next
    ''' Calculate call. The pass-2 engine does not receive them.
    ''' </summary>
    Public tds_balance_na As Single = 1
    Public tds_balance_cl As Single = 1
    ''' <summary>
    ''' Row 1 holds pass-1 factors and row 2 pass-2 factors, with columns 0 to 50 matching the ion
    ''' indexes copied into each engine. Calculate resets the whole table to 1, and resets a pass's
    ''' row to 1 again on the final outer iteration.
    ''' </summary>
    Public tds_balance_factor(2, 50) As Single

    ''' <summary>
    ''' Raised from CounterChanged with the pass number added, so listeners can tell which pass the
    ''' inner engine was working on.
    ''' </summary>
    Public Event CounterChangedEvent(ByVal Counter As Integer, ByVal PassNo As Integer, ByVal StageNo As Integer, ByVal ElementNo As Integer)

    ''' <summary>
    ''' Set to 1 or 2 just before each inner solve. It tags counter events and also gates the Type2
    ''' water choice for pass 1, which is evaluated before pass 1 sets it again, so it still holds
    ''' the previous round's pass.
    ''' </summary>
    Private m_CurrentPassNo As Integer
    ''' <summary>
    ''' Receives the most recent non-empty error text from either inner engine. Calculate does not
    ''' clear it, so a message from an earlier call stays until a new error replaces it.
    ''' </summary>
    Public ErrorMessage As String = ""

    ''' <summary>
    ''' True when a second pass exists and its entered pH is 0. Pass 2 then takes its pH from the
    ''' combined permeate stream 39, rounded to two decimals, instead of Entered2ndPassPH.
    ''' </summary>
    Public bUsePHCalculated As Boolean = False

    ''' <summary>
    ''' Inner engines for pass 1 and pass 2. Each is created on first use and reused for every round
    ''' of one Calculate call, so handlers and factors set on them persist between rounds.
    ''' </summary>
    Public tmpCalIC1 As clsZenneTia
    Public tmpCalIC2 As clsZenneTia
    Public SuggestBoostPressure As Boolean
    ''' <summary>
    ''' Checked at the start of each outer iteration and after the pass-1 feed is mixed. Setting it
    ''' to True stops further rounds at the next check.
    ''' </summary>
    Public StopCalcEng As Boolean = False
    ''' <summary>
    ''' When True, stream 100 is auto-balanced once after it copies the raw input, before any
    ''' iteration.
    ''' </summary>
    Public AutoBalanceFeed As Boolean = False
    Public Property AutoCalBoost As Boolean = False
    ''' <summary>
    ''' Raised with a text label at the start of each pass-1 round and at the end of each iteration,
    ''' so a listener can inspect the stream table at those points.
    ''' </summary>
    Public Event ROStreamSnapshot(ByRef sender As clsCalculationEngine, ByVal StageName As String)

    Public c_Input As clsAnalysis
    Public c_Design As clsDesign
    Public c_imsddata As ImsdDatabase.clsDatabase

    Public counter As Integer
    Dim TQTY(7) As Integer
    ''' <summary>
    ''' Total element count per pass at indexes 1 and 2, filled by EqtyCalN. The array has room for
    ''' two passes.
    ''' </summary>
    Dim EQTY(2) As Integer

    Dim PCA(6, 8, 100, 50) As Single
    Dim PFA(6, 8, 100) As Single

    ''' <summary>
    ''' Replaced by the caller's array in Calculate. InitialVal writes indexes 0 to 100, and the
    ''' flow sheet uses index 100, so the array passed in must have at least 101 slots.
    ''' </summary>
    Public ROStreams(50) As clsStream

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Builds the input analysis from the same database object that the inner engines and the ion
    ''' data lookups use later.
    ''' </summary>
    Public Sub New(ByRef ImsdData As ImsdDatabase.clsDatabase)
        c_Input = New clsAnalysis(ImsdData)
        c_imsddata = ImsdData
    End Sub

    ''' <summary>
    ''' Splits total ammonia-N into free NH3 using fraction = 10^pH / (exp(6344/T) + 10^pH), with T
    ''' in kelvin, and converts N mass to NH3 mass by 17/14. At 25 °C, exp(6344/298.15) is about
    ''' 1.74e9. At pH 7 the fraction is about 0.0057, so 1 unit of N gives about 0.0069 NH3. The
    ''' value is returned boxed as Object. TotalAmmoniaAsN is only read.
    ''' </summary>
    Public Function calcNH3_Feed(ByVal F_pH As Single, ByVal temperature As Single, ByRef TotalAmmoniaAsN As Single) As Object
        Dim NH3 As Single
        Dim fraction As Single = 10 ^ F_pH / (Math.Exp(6344 / (273.15 + temperature)) + 10 ^ F_pH)
        NH3 = TotalAmmoniaAsN * fraction
        Return NH3 * 17 / 14
    End Function

    ''' <summary>
    ''' Complement of calcNH3_Feed: the ammonia-N that is not free NH3 is reported as NH4 mass by
    ''' 18/14. At 25 °C and pH 7, 1 unit of N gives about 0.9943 × 18/14 ≈ 1.278.
    ''' </summary>
    Public Function calcNH4_Feed(ByVal F_pH As Single, ByVal temperature As Single, ByRef TotalAmmoniaAsN As Single) As Object
        Dim NH3, NH4 As Single
        Dim fraction As Single = 10 ^ F_pH / (Math.Exp(6344 / (273.15 + temperature)) + 10 ^ F_pH)
        NH3 = TotalAmmoniaAsN * fraction
        NH4 = TotalAmmoniaAsN - NH3
        Return NH4 * 18 / 14
    End Function

    ''' <summary>
    ''' Runs the full flow-sheet solution into the array passed in. Stream numbers name fixed
    ''' positions in the sheet: 1 raw input, 100 and 99 feed before and after the blend split, 98
    ''' dosed feed, 2 to 7 pass-1 feed path, 9 and 11 pass-1 permeate and reject, 39 combined pass-1
    ''' product, 8 pass-2 feed, 10 and 12 pass-2 permeate and reject, and 35 final product.
    ''' </summary>
    Public Sub Calculate(ByRef refROStream() As ImsdObjects.clsStream)
        Dim pass As Integer
        Dim ua As Single

        ' With two passes, a pass-2 pH of 0 selects the computed pH mode. Any other value is
        ' stored as the target pH for pass 2's chemical choice.
        If (c_Design.Passes.Count > 1) Then
            If (c_Design.Passes.Item(1).PH = 0) Then
                bUsePHCalculated = True
            Else
                bUsePHCalculated = False
                Entered2ndPassPH = c_Design.Passes.Item(1).PH
            End If
        End If

        ' Starts every call from neutral factors, so balance corrections from an earlier call are
        ' not reused. tds_balance_na and tds_balance_cl are not reset here.
        For i As Integer = 0 To 2
            For j As Integer = 0 To 50
                tds_balance_factor(i, j) = 1
            Next
        Next

        ' Only the reference is copied, so every stream written below lands in the caller's array.
        ROStreams = refROStream
        ' The inter-stage pipe loss is given in its own unit; the stages take psi.
        Dim pipeLoss As New clsPressure
        pipeLoss.ValueInUnits(c_Design.PressureDropDifferenceUnit) = c_Design.PressureDropDifference

        pass = 1

        Dim e As Single(,) = New Single(2, 50) {}
        Dim q_c As Single(,,) = New Single(2, 2, 50) {}

        Dim PCA(,,) As Single = New Single(2, 6, 8) {}
        Dim wt As WaterType = WaterType.Type1
        ' Saved entered permeate pressures for pass-1 stages, with room for seven stages.
        Dim p_Stage_OB(6) As Single


        ' Captures the entered stage permeate pressures before any round runs. They are written
        ' back before each pass-1 solve, so every round starts from the entered values rather than
        ' from whatever the previous solve left in the stages.
        For j As Integer = 0 To c_Design.Passes.Item(0).StagesList.Count - 1
            p_Stage_OB(j) = c_Design.Passes.Item(0).StagesList(j).PermeatePressure.Value(PressureUnits.Psi)
        Next

        ' EqtyCalN reads only the design. InitialVal must come before the input copy, because it
        ' replaces every stream 0 to 100 with a fresh object.
        Call EqtyCalN()
        Call InitialVal()

        ' Stream 1 takes the raw analysis, and stream 100 starts as a copy of it, so the blend
        ' split has a composition even on the first round.
        Call ROStreams(1).CopyData(c_Input.Inputs)
        Call ROStreams(100).CopyStream(ROStreams(1))

        If AutoBalanceFeed Then
            ROStreams(100).AutoBalance()
        End If

        ' Number of outer iterations. The value chosen in the checks just below is replaced by the
        ' later recirculation test, and an entered feed pressure then overrides that.
        Dim outercorecycle1 As Integer = 3

        If c_Design.Passes.Count = 1 Then
            If c_Design.DesignOptions.PermeateBlending = False Then
                If c_Design.Passes.Item(0).RecirculationFlow.Value(FlowUnits.GPM) = 0 Then
                    If c_Design.DesignOptions.ERD <> ErdCalculationTypes.Actual Then
                        outercorecycle1 = 4
                    End If
                End If
            End If
        End If

        If c_Design.Passes.Count = 2 Then
            If c_Design.DesignOptions.InterPassPump = False Then
                outercorecycle1 = 4
            Else
                If c_Design.Passes.Item(0).RecirculationFlow.Value(FlowUnits.GPM) = 0 Then
                    If c_Design.DesignOptions.ERD <> ErdCalculationTypes.Actual Then
                        If c_Design.Passes.Item(1).RecirculationFlow.Value(FlowUnits.GPM) = 0 Then
                            outercorecycle1 = 4
                        End If
                    End If
                End If
            End If
        End If

        Dim SuffieientLowPressurePass1 As Boolean = False
        ' Chooses 100 iterations when the recirculation flow of any pass is larger than that
        ' pass's reject flow, and 10 otherwise. For example, a recirculation of 60 gpm against a
        ' reject of 50 gpm gives 100.
        If c_Design.PassCount = 2 Then
            If c_Design.Passes(0).RecirculationFlow.Value(FlowUnits.GPM) > c_Design.Passes(0).RejectFlow.Value(FlowUnits.GPM) Or c_Design.Passes(1).RecirculationFlow.Value(FlowUnits.GPM) > c_Design.Passes(1).RejectFlow.Value(FlowUnits.GPM) Then
                outercorecycle1 = 100
            Else
                outercorecycle1 = 10
            End If
        Else
            If c_Design.Passes(0).RecirculationFlow.Value(FlowUnits.GPM) > c_Design.Passes(0).RejectFlow.Value(FlowUnits.GPM) Then
                outercorecycle1 = 100
            Else
                outercorecycle1 = 10
            End If
        End If

        ' An entered pass-1 feed pressure fixes the count at 3, whatever the recirculation test
        ' chose.
        If c_Design.Passes(0).InputFeedPressure.Value(PressureUnits.Psi) > 0 Then
            outercorecycle1 = 3
        End If

        Dim CP As New ClsCalc
        Dim pHCalcObjData As ClsModuleData = Nothing


        ' The pass-1 engine may change outerCounter through InternationNo, so the loop can end
        ' early or jump ahead.
        For outerCounter As Integer = 1 To outercorecycle1
            Dim loopcount As Integer = 1

            ' On the final iteration pass 1 is repeated four times, starting from reset factors.
            ' With a count of 10, iterations 1 to 9 run one pass-1 round each and iteration 10
            ' runs four.
            If outerCounter = outercorecycle1 Then
                loopcount = 4
                For ix As Integer = 0 To 50
                    Me.tds_balance_factor(1, ix) = 1
                Next
            End If

            If StopCalcEng = True Then
                Exit For
            End If

            For oxx As Integer = 1 To loopcount

                RaiseEvent ROStreamSnapshot(Me, "Iteration No. :" & outerCounter)

                ' Back-calculates the low-pressure flows from the pass-1 feed flow and the
                ' previous round's ERD streams 25 and 26. For example, with a feed of 100, stream
                ' 26 at 40 and stream 25 at 42, stream 6 becomes 102, streams 5, 4 and 3 become
                ' 62, and stream 2 becomes 104.
                ROStreams(7).Flow.Value(FlowUnits.GPM) = c_Design.Passes(0).FeedFlow.Value(FlowUnits.GPM)
                ROStreams(6).Flow.Value(FlowUnits.GPM) = ROStreams(7).Flow.Value(FlowUnits.GPM)

                Dim diff As Single = ROStreams(26).Flow.Value(FlowUnits.GPM) - ROStreams(25).Flow.Value(FlowUnits.GPM)
                ROStreams(6).Flow.Value(FlowUnits.GPM) = ROStreams(6).Flow.Value(FlowUnits.GPM) + diff
                ROStreams(5).Flow.Value(FlowUnits.GPM) = ROStreams(6).Flow.Value(FlowUnits.GPM) - ROStreams(26).Flow.Value(FlowUnits.GPM)
                ROStreams(4).Flow.Value(FlowUnits.GPM) = ROStreams(5).Flow.Value(FlowUnits.GPM)
                ROStreams(3).Flow.Value(FlowUnits.GPM) = ROStreams(4).Flow.Value(FlowUnits.GPM)
                ROStreams(2).Flow.Value(FlowUnits.GPM) = ROStreams(3).Flow.Value(FlowUnits.GPM) + ROStreams(25).Flow.Value(FlowUnits.GPM)

                ' Dividing by 1440 and multiplying by 1440.02829 scales stream 19's flow by the
                ' ratio of those two numbers, which is slightly above 1.
                Dim mgpd3 As Single = ROStreams(19).Flow.Value(FlowUnits.GPM) / 1440
                ROStreams(19).Flow.Value(FlowUnits.GPM) = mgpd3 * 1440.02829
                ' Stream 99 is the feed left after removing the pass-2 recycle 19. Stream 100 adds
                ' back the blend flow 40, and stream 1 mirrors it.
                ROStreams(99).Flow.Value(FlowUnits.GPM) = ROStreams(2).Flow.Value(FlowUnits.GPM) - ROStreams(19).Flow.Value(FlowUnits.GPM)
                ROStreams(100).Flow.Value(FlowUnits.GPM) = ROStreams(40).Flow.Value(FlowUnits.GPM) + ROStreams(99).Flow.Value(FlowUnits.GPM)
                ROStreams(1).Flow.Value(FlowUnits.GPM) = ROStreams(100).Flow.Value(FlowUnits.GPM)

                ' The blend stream takes the mixed feed's composition at the pass blending flow.
                ' Stream 99 is then derived from 100 and 40, and its ammonia split and NH4 ion are
                ' refreshed from the input total.
                Call ROStreams(40).CopyStream(ROStreams(100))
                ROStreams(40).Flow.Value(FlowUnits.GPM) = c_Design.Passes(0).BlendingFlow.Value(FlowUnits.GPM)
                Call ROStreams(99).SubStreams(ROStreams(100), ROStreams(40), False)
                ROStreams(99).TotalAmmoniaAsN = c_Input.Inputs.TotalAmmoniaAsN
                ROStreams(99).Ion(4) = ROStreams(99).NH4asNH4
                ROStreams(99).NH3asNH3 = ROStreams(99).NH3

                Dim tmpCO3 As New ClsModuleData
                CP = New ClsCalc

                ' Chooses pass-1 dosing: an input pH equal to the target means None, a lower input
                ' pH means NaOH, and a higher one means H2SO4 unless HCl is already selected. For
                ' example, an input of 7.8 against a target of 7.0 picks H2SO4. A user-chosen HCl
                ' is kept only while the input pH is above the target.
                If (Me.WithPHCalc = True) Then
                    Dim inputPH As Single = c_Input.Inputs.PH
                    Dim targetPH As Single = c_Design.Passes.Item(0).PH

                    If inputPH = targetPH Then
                        c_Design.Passes.Item(0).ChemicalType = "None"
                    ElseIf inputPH < targetPH Then
                        c_Design.Passes.Item(0).ChemicalType = "NaOH"
                    ElseIf inputPH > targetPH And c_Design.Passes.Item(0).ChemicalType <> "HCl" Then
                        c_Design.Passes.Item(0).ChemicalType = "H2SO4"
                    End If

                    If (c_Design.Passes(0).ChemicalType.ToUpper = "NONE") Then
                        c_Design.Passes(0).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) = 0
                        ' With no chemical, the dosed stream 98 is a plain copy of stream 99 and
                        ' the dose percentage is zeroed.
                        Me.ROStreams(98).CopyStream(ROStreams(99))

                    Else
                        Call ROStreams(98).CopyStream(ROStreams(99))
                        ' tmpZ is the data object Ph_Calculation filled from stream 99's pH,
                        ' temperature, TDS, boron, HCO3 and ionic strength.
                        Dim tmpZ As ClsModuleData = Ph_Calculation(ROStreams(99), ROStreams(98), OperationType.Acid_base, wt)

                        ' Built once per Calculate from the raw input at the pass-1 target pH, and
                        ' reused by every later round.
                        If pHCalcObjData Is Nothing Then
                            pHCalcObjData = New ClsModuleData()
                            pHCalcObjData.pH = c_Design.Passes.Item(0).PH
                            pHCalcObjData.Temp = c_Input.Inputs.Temperature.Celsius
                            pHCalcObjData.TDS = c_Input.Inputs.Tds
                            pHCalcObjData.Boron = c_Input.Inputs.Ion(50)
                            pHCalcObjData.HCO3 = c_Input.Inputs.Ion(31)
                            pHCalcObjData.IonicStrength = c_Input.Inputs.IonicStrength
                        End If

                        Dim resl1 As New ClsModuleData
                        resl1 = CP.Calculate(OperationType.Acid_base, wt, pHCalcObjData, Nothing, Nothing, 0, 0)

                        ' The solids-loss call combines the target-pH data with the feed data. Its
                        ' carbonate species, pH and dose amounts are what stream 98 receives
                        ' below.
                        tmpCO3 = CP.Calculate(OperationType.Solids_loss, wt, pHCalcObjData, tmpZ, Nothing, 0, 0)

                        Me.ROStreams(98).Ion(30) = tmpCO3.CO3_2
                        Me.ROStreams(98).Ion(31) = tmpCO3.HCO3_2
                        Me.ROStreams(98).Ion(45) = tmpCO3.OH_2
                        Me.ROStreams(98).Co2 = tmpCO3.CO2_2
                        Me.ROStreams(98).Ion(24) = tmpCO3.H_2
                        Me.ROStreams(98).Alkalinity = tmpCO3.Alkalinity
                        Me.ROStreams(98).pH = tmpCO3.pH

                        Me.ROStreams(98).SetpHCalcDataObj(tmpCO3)

                        ' Stores the dose magnitude and adds it to the matching ion of stream 98
                        ' as dose × IonsData(ion, 5) divided by the chemical's equivalent weight:
                        ' 49 for H2SO4, 36.45 for HCl and 40 for NaOH. The dose is taken as an
                        ' absolute value, so its sign does not reduce the ion.
                        If (c_Design.Passes(0).ChemicalType.ToUpper = "H2SO4") Then
                            c_Design.Passes(0).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) = System.Math.Abs(tmpCO3.H2SO4)
                            Me.ROStreams(98).Ion(32) = Me.ROStreams(99).Ion(32) + (System.Math.Abs(tmpCO3.H2SO4)) * Me.c_imsddata.IonsData(32, 5) / 49
                        ElseIf (c_Design.Passes(0).ChemicalType.ToUpper = "HCL") Then
                            c_Design.Passes(0).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) = System.Math.Abs(tmpCO3.HCL)
                            Me.ROStreams(98).Ion(33) = Me.ROStreams(99).Ion(33) + (System.Math.Abs(tmpCO3.HCL)) * Me.c_imsddata.IonsData(33, 5) / 36.45
                        ElseIf (c_Design.Passes(0).ChemicalType.ToUpper = "NAOH") Then
                            c_Design.Passes(0).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) = System.Math.Abs(tmpCO3.NAOH)
                            Me.ROStreams(98).Ion(2) = Me.ROStreams(99).Ion(2) + (System.Math.Abs(tmpCO3.NAOH)) * Me.c_imsddata.IonsData(2, 5) / 40
                        ElseIf (c_Design.Passes(0).ChemicalType.ToUpper = "NONE") Then
                            c_Design.Passes(0).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) = 0
                        End If

                        ' A dose below 0.1 is reported as None. The ion addition already made to
                        ' stream 98 is kept, and the next round chooses the chemical again from
                        ' the pH comparison.
                        If (Me.c_Design.Passes(0).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) < 0.1) Then
                            c_Design.Passes.Item(0).ChemicalType = "None"
                        End If
                    End If
                End If

                ' Stream 2 mixes the dosed feed with the pass-2 recycle 19 from the previous
                ' round. Its pressure is zeroed, and the NH4/NH3 split is recomputed at the mixed
                ' pH and temperature.
                Call ROStreams(2).AddStreams(ROStreams(98), ROStreams(19), False, True)
                ROStreams(2).Pressure.Value(PressureUnits.Psi) = 0
                ROStreams(2).Ion(4) = calcNH4_Feed(ROStreams(2).PH, ROStreams(2).Temperature.Celsius, ROStreams(2).TotalAmmoniaAsN)
                ROStreams(2).NH3asNH3 = calcNH3_Feed(ROStreams(2).PH, ROStreams(2).Temperature.Celsius, ROStreams(2).TotalAmmoniaAsN)


                ' Stream 3 is the part of stream 2 that does not go through the ERD side stream
                ' 25.
                Call ROStreams(3).SubStreams(ROStreams(2), ROStreams(25), False)

                ' Only for actual ERD calculation: stream 24 copies the pass-1 reject, and stream
                ' 25 takes stream 2's composition at the reject flow. CalculateERD then rewrites
                ' streams 23, 25 and 26.
                If (c_Design.DesignOptions.ERD = ErdCalculationTypes.Actual) Then
                    Call ROStreams(24).CopyStream(ROStreams(11))
                    Call ROStreams(25).CopyStream(ROStreams(2))
                    ROStreams(25).Flow.Value(FlowUnits.GPM) = ROStreams(11).Flow.Value(FlowUnits.GPM)
                    Call CalculateERD()
                End If
                ' Stream 4 adds the pass-1 recirculation 15 from the previous round, and its
                ' ammonia split is refreshed.
                Call ROStreams(4).AddStreams(ROStreams(3), ROStreams(15), False, True)
                ROStreams(4).Ion(4) = calcNH4_Feed(ROStreams(4).PH, ROStreams(4).Temperature.Celsius, ROStreams(4).TotalAmmoniaAsN)
                ROStreams(4).NH3asNH3 = calcNH3_Feed(ROStreams(4).PH, ROStreams(4).Temperature.Celsius, ROStreams(4).TotalAmmoniaAsN)

                ' Type2 water is used when input TDS exceeds 15000 for brackish, brackish RO/NF or
                ' drinking water, and the last pass solved was not pass 2. For example, a brackish
                ' input at 20000 TDS gives Type2 on the first round.
                wt = WaterType.Type1
                If (Me.m_CurrentPassNo <> 2) Then
                    If ((c_Input.Inputs.Tds > 15000) And ((c_Input.Inputs.WaterType = WaterTypes.Brackish) Or (c_Input.Inputs.WaterType = WaterTypes.BrackishRO_NF) Or (c_Input.Inputs.WaterType = WaterTypes.DrinkingWater))) Then
                        wt = WaterType.Type2
                    End If
                End If
                If StopCalcEng = True Then Exit For

                ' Stream 6 mixes the low-pressure feed with the ERD high-pressure stream 26, and
                ' stream 7 becomes the pass-1 feed handed to the engine.
                Call ROStreams(5).CopyStream(ROStreams(4))
                Call ROStreams(6).AddStreams(ROStreams(5), ROStreams(26), False, True)
                Call ROStreams(7).CopyStream(ROStreams(6))

                ' For a softened feed, the two IonCaCO3 entries are scaled so that their sum is 5,
                ' and the removed amount is added to ion 2 as (old − 5)/50 × 23. For example, 60
                ' and 40 become 3 and 2, and ion 2 gains 95/50 × 23 = 43.7. If the two entries sum
                ' to zero, the Single divisions give NaN.
                If (c_Input.Inputs.SoftnerAsFeed = True) Then
                    Dim fe_Ca_new As Single = 5
                    Dim fe_ca_old As Single = Me.ROStreams(7).IonCaCO3(0) + Me.ROStreams(7).IonCaCO3(1)
                    Me.ROStreams(7).IonCaCO3(0) = (fe_Ca_new * Me.ROStreams(7).IonCaCO3(0)) / fe_ca_old
                    Me.ROStreams(7).IonCaCO3(1) = (fe_Ca_new * Me.ROStreams(7).IonCaCO3(1)) / fe_ca_old
                    Me.ROStreams(7).Ion(2) = Me.ROStreams(7).Ion(2) + (fe_ca_old - fe_Ca_new) / 50 * 23
                End If

                ' Runs an acid-base calculation on the pass-1 feed and attaches the result to
                ' stream 7. The attached CO2 value is then replaced by the stream's own Co2.
                Dim tmp As New ClsModuleData
                tmp.pH = Me.ROStreams(7).PH
                tmp.Temp = Me.ROStreams(7).Temperature.Celsius
                tmp.TDS = Me.ROStreams(7).Tds
                tmp.Boron = Me.ROStreams(7).Ion(50)
                tmp.HCO3 = Me.ROStreams(7).Ion(31)
                tmp.IonicStrength = Me.ROStreams(7).IonicStrength

                Dim map As New ClsModuleData

                map = CP.Calculate(OperationType.Acid_base, wt, tmp, Nothing, Nothing, 0, 0)
                Me.ROStreams(7).SetpHCalcDataObj(map)
                Me.ROStreams(7).pHCalcDataObj.CO2_2 = Me.ROStreams(7).Co2

                If Me.tmpCalIC1 Is Nothing Then
                    Me.tmpCalIC1 = New clsZenneTia(Me.c_imsddata)
                End If
                With Me.tmpCalIC1
                    .WithPHCalc = Me.WithPHCalc
                    .OCIterationNo = outerCounter
                    .tds_balance_na = Me.tds_balance_na
                    .tds_balance_cl = Me.tds_balance_cl

                    ' Pass-1 factors go into the engine here and come back after the solve, so the
                    ' engine's corrections carry into the next round.
                    For j As Integer = 0 To 50
                        .tds_balance_factor(j) = Me.tds_balance_factor(1, j)
                    Next


                    .c_Pass = c_Design.Passes.Item(0)
                    .c_Design = c_Design
                    .c_ImsdData = Me.c_imsddata
                    .c_Input = Me.c_Input
                    ' The engine receives references to streams 9, 11, 7, 100, 20 and 36, so
                    ' values it sets on them are visible in this table after the solve.
                    Call .ROStreams.CopyStream(ROStreams(7))
                    ROStreams(9).Temperature.Celsius = ROStreams(7).Temperature.Celsius
                    ROStreams(11).Temperature.Celsius = ROStreams(7).Temperature.Celsius
                    ROStreams(9).Flow.Value(FlowUnits.GPM) = c_Design.Passes.Item(0).PermeateFlow.Value(FlowUnits.GPM)
                    .PermeateStream = ROStreams(9)
                    For Each p As clsStage In c_Design.Passes.Item(0).StagesList
                        p.Permeate.Temperature.Celsius = ROStreams(7).Temperature.Celsius
                    Next
                    ' Restores the entered stage permeate pressures saved before the loop, so a
                    ' pressure adjusted in one round does not carry into the next.
                    For j As Integer = 0 To c_Design.Passes.Item(0).StagesList.Count - 1
                        c_Design.Passes.Item(0).StagesList(j).PermeatePressure.Value(PressureUnits.Psi) = p_Stage_OB(j)
                    Next

                    ' The first stage's feed flow and pH are taken from stream 7 for this round.
                    c_Design.Passes.Item(0).StagesList(0).FeedFlow.Value(FlowUnits.GPM) = ROStreams(7).Flow.Value(FlowUnits.GPM)
                    c_Design.Passes.Item(0).StagesList(0).Feed.pH = ROStreams(7).PH

                    .RejectStream = ROStreams(11)
                    .FeedStream = ROStreams(7)
                    .ROStream100 = ROStreams(100)
                    .FrontFlowStream = ROStreams(20)
                    .BackFlowStream = ROStreams(36)
                    ' Stream 29's pressure comes from the previous pass-2 round. On the first
                    ' round it is whatever the fresh stream holds.
                    .Pass2FeedPressureForPass1 = ROStreams(29).Pressure.Value(PressureUnits.Psi)

                    ' Set before the solve, so counter events raised during it are tagged as pass
                    ' 1.
                    Me.m_CurrentPassNo = 1

                    .PassNo = 1
                    .InternationNo = outerCounter
                    .IterationLimit = outercorecycle1
                    .SuggestBoostPressure = Me.SuggestBoostPressure

                    ' The engine is reused across rounds, so removing the handler first keeps a
                    ' single subscription and avoids duplicate events.
                    RemoveHandler .CounterChangedEvent, AddressOf Me.CounterChanged
                    AddHandler .CounterChangedEvent, AddressOf Me.CounterChanged

                    .BoostProvidedByTurbo = c_Design.ERDTurbo.BoostProvidedByTurbo.Value(PressureUnits.Psi)
                    .PressureDropDifference = pipeLoss.Value
                    .AutoCalBoost = AutoCalBoost

                    '(++++++++++++++++++++START CALC RO 1 INNER LOOP ++++++++++++++++++++++)
                    .ErrorMessage = ""

                    ' An exception from the inner calculation is reported in .ErrorMessage. The
                    ' loop carries on with whatever the streams and pass hold.
                    Try
                        Call .CalculateInnerCore()
                    Catch ex As Exception
                        .ErrorMessage = ex.Message
                    End Try

                    '(++++++++++++++++++++END CALC RO 1 INNER LOOP ++++++++++++++++++++++)


                    outerCounter = .InternationNo

                    ' outerCounter has just been taken back from the engine. With ERD in design
                    ' mode, iterations after the first and before the last recompute the turbo
                    ' boost, and the final iteration computes turbo efficiency instead.
                    If (c_Design.DesignOptions.ERD = ErdCalculationTypes.Design) Then
                        If (outerCounter > 1) Then
                            If (outerCounter < outercorecycle1) Then
                                c_Design.CalculateERDBoostProvidedByTurbo()
                            Else
                                c_Design.CalculateTurboEfficiency()
                            End If
                        End If
                    End If


                    'Now assign the pressure from feed back to feed line
                    ROStreams(7).Pressure.Value(PressureUnits.Psi) = c_Design.Passes.Item(0).FeedPressure.Value(PressureUnits.Psi)

                    ' Pushes the solved feed pressure back along the feed line. Stream 5 is the
                    ' feed pressure less the turbo boost, so 800 psi with a 150 psi boost gives
                    ' 650 psi. The low-pressure streams 1 to 4 are zeroed.
                    ROStreams(6).Pressure.Value(PressureUnits.Psi) = ROStreams(7).Pressure.Value(PressureUnits.Psi)
                    ROStreams(5).Pressure.Value(PressureUnits.Psi) = ROStreams(7).Pressure.Value(PressureUnits.Psi) - c_Design.ERDTurbo.BoostProvidedByTurbo.Value(PressureUnits.Psi)
                    ROStreams(26).Pressure.Value(PressureUnits.Psi) = ROStreams(7).Pressure.Value(PressureUnits.Psi)
                    ROStreams(4).Pressure.Value(PressureUnits.Psi) = 0
                    ROStreams(3).Pressure.Value(PressureUnits.Psi) = 0
                    ROStreams(2).Pressure.Value(PressureUnits.Psi) = 0
                    ROStreams(1).Pressure.Value(PressureUnits.Psi) = 0
                    ROStreams(9).Pressure.Value(PressureUnits.Psi) = c_Design.Passes.Item(0).PermeatePressure.Value(PressureUnits.Psi)
                    ' Both the back-flow stream and the reject carry the total ammonia of stream
                    ' 99 and the free NH3 of the pass-1 feed.
                    ROStreams(36).TotalAmmoniaAsN = Me.ROStreams(99).TotalAmmoniaAsN
                    ROStreams(11).TotalAmmoniaAsN = Me.ROStreams(99).TotalAmmoniaAsN

                    ROStreams(36).NH3asNH3 = Me.ROStreams(7).NH3asNH3
                    ROStreams(11).NH3asNH3 = Me.ROStreams(7).NH3asNH3


                    ' The reject pressure is the last stage's reject pressure.
                    ROStreams(11).Pressure.Value(PressureUnits.Psi) = c_Design.Passes.Item(0).StagesList.Last.RejectPressure.Value(PressureUnits.Psi)


                    ' Streams 20 and 36 take the lowest permeate pressure of the stages. For
                    ' example, stages at 15 and 10 psi give 10. An empty stage list would make Min
                    ' throw InvalidOperationException.
                    Dim MinPres As New List(Of Single)
                    For i = 1 To c_Design.Passes.Item(0).StagesList.Count

                        MinPres.Add(c_Design.Passes.Item(0).StagesList.Item(i - 1).PermeatePressure.Value(PressureUnits.Psi))

                    Next

                    ROStreams(20).Pressure.Value(PressureUnits.Psi) = MinPres.Min

                    ROStreams(36).Pressure.Value(PressureUnits.Psi) = MinPres.Min

                    ' Reads back the engine's sodium, chloride and pass-1 factors, so the next
                    ' round and the pass-2 engine see the updated values.
                    Me.tds_balance_na = .tds_balance_na
                    Me.tds_balance_cl = .tds_balance_cl

                    For j As Integer = 0 To 50
                        Me.tds_balance_factor(1, j) = .tds_balance_factor(j)
                    Next

                    ' Only a non-empty message replaces ErrorMessage, so a successful round does
                    ' not clear an earlier error.
                    If (.ErrorMessage <> "") Then
                        Me.ErrorMessage = .ErrorMessage
                    End If

                End With
                ' With recirculation, stream 17 is the reject to drain at the pass reject flow,
                ' and stream 15 carries the recirculation flow. Stream 11 is then set to their
                ' sum, so a reject of 50 and a recirculation of 30 give 80. Stream 15 re-enters
                ' the feed at stream 4 in the next round.
                ROStreams(15).Flow.Value(FlowUnits.GPM) = c_Design.Passes.Item(0).RecirculationFlow.Value(FlowUnits.GPM)

                If (c_Design.Passes.Item(0).RecirculationFlow.Value(FlowUnits.GPM) > 0) Then

                    Call ROStreams(17).CopyStream(ROStreams(11))
                    ROStreams(17).Flow.Value(FlowUnits.GPM) = c_Design.Passes.Item(0).RejectFlow.Value(FlowUnits.GPM)
                    ROStreams(17).Pressure.Value(PressureUnits.Psi) = 0

                    Call ROStreams(15).SubStreams(ROStreams(11), ROStreams(17), False)
                    ROStreams(15).Flow.Value(FlowUnits.GPM) = (c_Design.Passes.Item(0).RecirculationFlow.Value(FlowUnits.GPM))
                    ROStreams(11).Flow.Value(FlowUnits.GPM) = (ROStreams(15).Flow.Value(FlowUnits.GPM) + ROStreams(17).Flow.Value(FlowUnits.GPM))

                End If
                ROStreams(15).Pressure.Value(PressureUnits.Psi) = 0

                ' Negative drain flow is clamped to zero.
                If (ROStreams(17).Flow.Value(FlowUnits.GPM) < 0) Then
                    ROStreams(17).Flow.Value(FlowUnits.GPM) = 0
                End If


            Next

            'Check if 2 pass
            If c_Design.PassCount = 1 Then
                ' For a single pass, stream 47 adds the blend stream 40 to a copy of stream 36,
                ' and stream 39 holds that product. The final iteration returns from here, so the
                ' engine release at the end of Calculate is not reached in this case.
                RaiseEvent ROStreamSnapshot(Me, "End of Iteration: " & outerCounter)
                If c_Design.DesignOptions.PermeateBlending = True Then
                    Call ROStreams(61).CopyStream(ROStreams(36))
                    Call ROStreams(47).CopyStream(ROStreams(61))
                    Call ROStreams(47).AddStreams(ROStreams(40), False, True)
                    Call ROStreams(39).CopyStream(ROStreams(47))
                Else
                    Call ROStreams(61).CopyStream(ROStreams(36))
                    Call ROStreams(47).AddStreams(ROStreams(61), ROStreams(40), False, True)
                    Call ROStreams(39).CopyStream(ROStreams(47))
                End If

                If outerCounter = outercorecycle1 Then
                    Exit Sub
                End If
            Else
                ' For two passes, stream 39 is the combined pass-1 product feeding pass 2.
                Call ROStreams(47).AddStreams(ROStreams(36), ROStreams(40), False, True)
                Call ROStreams(39).CopyStream(ROStreams(47))

                ' Chooses the pass-2 chemical by comparing the entered pH with stream 39's pH
                ' rounded to two decimals. For example, an entered 7.5 against 6.83 picks NaOH. A
                ' lower entered pH picks H2SO4 unless HCl is already chosen. In computed mode, or
                ' when no pH was entered, no chemical is used.
                If (bUsePHCalculated = True) Then
                    c_Design.Passes.Item(1).ChemicalType = "None"
                Else
                    If (Entered2ndPassPH = 0) Then
                        c_Design.Passes.Item(1).ChemicalType = "None"
                    ElseIf (Entered2ndPassPH = Convert.ToSingle(Math.Round(CDbl(Me.ROStreams(39).pH), 2))) Then
                        c_Design.Passes.Item(1).ChemicalType = "None"
                    ElseIf (Entered2ndPassPH > Convert.ToSingle(Math.Round(CDbl(Me.ROStreams(39).pH), 2))) Then
                        c_Design.Passes.Item(1).ChemicalType = "NaOH"
                    ElseIf (Entered2ndPassPH < Convert.ToSingle(Math.Round(CDbl(Me.ROStreams(39).pH), 2))) And (c_Design.Passes.Item(1).ChemicalType <> "HCl") Then
                        c_Design.Passes.Item(1).ChemicalType = "H2SO4"
                    End If

                End If


                ' As with pass 1, the final outer iteration repeats pass 2 four times, starting
                ' from reset pass-2 factors.
                Dim trainstoloop As Integer = 1
                If outerCounter = outercorecycle1 Then
                    trainstoloop = 4
                    For h = 0 To 50
                        Me.tds_balance_factor(2, h) = 1
                    Next
                End If

                For jj As Integer = 1 To trainstoloop
                    'Pass 2 Calculations----------'39 over all permeate
                    ROStreams(39).WaterType = WaterTypes.CombinedPermeate

                    ' Stream 30 is the pass-1 permeate sent straight to service, and stream 27 is
                    ' the remainder that continues toward pass 2.
                    Call ROStreams(30).CopyStream(ROStreams(39))
                    ROStreams(30).Flow.Value(FlowUnits.GPM) = c_Design.Pass1PermeateToServiceFlow.Value(FlowUnits.GPM)


                    Call ROStreams(27).SubStreams(ROStreams(39), ROStreams(30), False)

                    ' When pass 2 is dosed, the ammonia split of stream 27 is recomputed at the
                    ' pass-2 target pH from stream 39's total ammonia.
                    If c_Design.Passes.Item(1).ChemicalType <> "None" Then


                        Dim ph4 As Single = ROStreams(39).NH3
                        ROStreams(27).Ion(4) = calcNH4_Feed(c_Design.Passes.Item(1).pH, ROStreams(27).Temperature.Celsius, ROStreams(39).TotalAmmoniaAsN)
                        ROStreams(27).NH3asNH3 = calcNH3_Feed(c_Design.Passes.Item(1).pH, ROStreams(27).Temperature.Celsius, ROStreams(39).TotalAmmoniaAsN)
                    End If

                    ROStreams(27).Pressure.Value(PressureUnits.Psi) = ROStreams(39).Pressure.Value(PressureUnits.Psi)

                    ' Stream 31 is the partial flow that bypasses pass 2. Stream 38 is the rest,
                    ' and stream 28 starts as its copy and is then dosed.
                    Call ROStreams(31).CopyStream(ROStreams(27))
                    ROStreams(31).Flow.Value(FlowUnits.GPM) = c_Design.PartialPass2Flow.Value(FlowUnits.GPM)


                    Call ROStreams(38).SubStreams(ROStreams(27), ROStreams(31), False)

                    ROStreams(38).Pressure.Value(PressureUnits.Psi) = ROStreams(27).Pressure.Value(PressureUnits.Psi)
                    Call ROStreams(28).CopyStream(ROStreams(38))


                    ' In computed mode, the pass-2 pH becomes stream 39's pH rounded to two
                    ' decimals before the dosing calculation uses it.
                    If bUsePHCalculated = True Then

                        c_Design.Passes.Item(1).PH = Math.Round(Me.ROStreams(39).pH(), 2)

                    End If

                    wt = WaterType.Type1


                    Dim tmpc32 As New ClsModuleData
                    ' tmpz4 carries stream 28's undosed values into the solids-loss call below.
                    Dim tmpz4 As ClsModuleData = Ph_Calculation(ROStreams(28), ROStreams(38), OperationType.Acid_base, wt)
                    Dim tmpI82 As New ClsModuleData
                    tmpI82.pH = c_Design.Passes.Item(1).PH
                    tmpI82.Temp = ROStreams(27).Temperature.Celsius
                    tmpI82.TDS = ROStreams(27).Tds
                    tmpI82.Boron = ROStreams(27).Ion(50)
                    tmpI82.HCO3 = ROStreams(27).Ion(31)
                    tmpI82.IonicStrength = ROStreams(27).IonicStrength


                    Dim map1 As New ClsModuleData

                    map1 = CP.Calculate(OperationType.Acid_base, wt, tmpI82, Nothing, Nothing, 0, 0)

                    'Solids Loss

                    tmpc32 = CP.Calculate(OperationType.Solids_loss, wt, tmpI82, tmpz4, Nothing, 0, 0)

                    ' Stream 28 takes the carbonate species, pH and alkalinity computed for the
                    ' pass-2 target.
                    Me.ROStreams(28).Ion(30) = tmpc32.CO3_2
                    Me.ROStreams(28).Ion(31) = tmpc32.HCO3_2
                    Me.ROStreams(28).Ion(45) = tmpc32.OH_2
                    Me.ROStreams(28).Co2 = tmpc32.CO2_2
                    Me.ROStreams(28).Ion(24) = tmpc32.H_2
                    Me.ROStreams(28).Alkalinity = tmpc32.Alkalinity
                    Me.ROStreams(28).pH = tmpc32.pH

                    ' The same dose sizing as pass 1, but added on top of stream 38's ion values.
                    ' With no chemical, stream 38's CO2 is kept when the pH is unchanged.
                    If (c_Design.Passes(1).ChemicalType.ToUpper = "H2SO4") Then
                        c_Design.Passes(1).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) = System.Math.Abs(tmpc32.H2SO4)
                        Me.ROStreams(28).Ion(32) = Me.ROStreams(38).Ion(32) + (System.Math.Abs(tmpc32.H2SO4)) * Me.c_imsddata.IonsData(32, 5) / 49
                    ElseIf (c_Design.Passes(1).ChemicalType.ToUpper = "HCL") Then
                        c_Design.Passes(1).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) = System.Math.Abs(tmpc32.HCL)
                        Me.ROStreams(28).Ion(33) = Me.ROStreams(38).Ion(33) + (System.Math.Abs(tmpc32.HCL)) * Me.c_imsddata.IonsData(33, 5) / 36.45
                    ElseIf (c_Design.Passes(1).ChemicalType.ToUpper = "NAOH") Then
                        c_Design.Passes(1).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) = System.Math.Abs(tmpc32.NAOH)
                        Me.ROStreams(28).Ion(2) = Me.ROStreams(38).Ion(2) + (System.Math.Abs(tmpc32.NAOH)) * Me.c_imsddata.IonsData(2, 5) / 40
                    ElseIf (c_Design.Passes(1).ChemicalType.ToUpper = "NONE") Then
                        c_Design.Passes(1).ChemicalConcentrationPercentage.Value(DosingUnits.Percent) = 0
                        If (Me.ROStreams(28).pH = Me.ROStreams(38).pH) Then
                            Me.ROStreams(28).Co2 = Me.ROStreams(38).Co2
                        End If
                    End If


                    ' Stream 29 adds the pass-2 recirculation 16 from the previous round, and
                    ' stream 8 becomes the pass-2 feed.
                    Call ROStreams(29).AddStreams(ROStreams(28), ROStreams(16), False, True)

                    Call ROStreams(8).CopyStream(ROStreams(29))

                    Dim tempz42 As New ClsModuleData
                    tempz42.pH = ROStreams(8).pH
                    tempz42.Temp = ROStreams(8).Temperature.Celsius
                    tempz42.TDS = ROStreams(8).Tds
                    tempz42.Boron = ROStreams(8).Ion(50)
                    tempz42.HCO3 = ROStreams(8).Ion(31)
                    tempz42.IonicStrength = ROStreams(8).IonicStrength

                    Dim mesp As New ClsModuleData

                    mesp = CP.Calculate(OperationType.Acid_base, wt, tempz42, Nothing, Nothing, 0, 0)

                    ' When a partial pass-1 split flow is set, the pass-2 feed keeps stream 36's
                    ' pH data instead of the newly computed acid-base result.
                    If c_Design.SplitPartialPass1Flow.Value(FlowUnits.GPM) > 0 Then
                        ROStreams(8).SetpHCalcDataObj(ROStreams(36).pHCalcDataObj)
                    Else
                        ROStreams(8).SetpHCalcDataObj(mesp)
                    End If

                    ROStreams(8).pHCalcDataObj.CO2_2 = ROStreams(8).Co2

                    If tmpCalIC2 Is Nothing Then
                        tmpCalIC2 = New clsZenneTia(c_imsddata)
                    End If
                    With tmpCalIC2
                        '(---------START CALC RO 2 INNER LOOP -------------------------)
                        .WithPHCalc = Me.WithPHCalc
                        .OCIterationNo = outerCounter

                        ' Pass-2 factors go into the engine here and are read back after the
                        ' solve.
                        For i As Integer = 0 To 50
                            .tds_balance_factor(i) = Me.tds_balance_factor(2, i)
                        Next
                        .c_Pass = c_Design.Passes.Item(1)
                        .c_Design = c_Design
                        .c_ImsdData = Me.c_imsddata
                        .c_Input = Me.c_Input

                        Call .ROStreams.CopyStream(ROStreams(8))
                        ROStreams(10).Temperature.Celsius = ROStreams(8).Temperature.Celsius
                        ROStreams(12).Temperature.Celsius = ROStreams(8).Temperature.Celsius
                        ROStreams(10).Flow.Value(FlowUnits.GPM) = c_Design.Passes.Item(1).PermeateFlow.Value(FlowUnits.GPM)
                        .PermeateStream = ROStreams(10)

                        For Each p As clsStage In c_Design.Passes.Item(1).StagesList
                            p.Permeate.Temperature.Celsius = ROStreams(8).Temperature.Celsius
                        Next

                        c_Design.Passes.Item(1).StagesList(0).FeedFlow.Value(FlowUnits.GPM) = ROStreams(8).Flow.Value(FlowUnits.GPM)
                        c_Design.Passes.Item(1).StagesList(0).Feed.pH = ROStreams(8).PH

                        .RejectStream = ROStreams(12)
                        .FeedStream = ROStreams(8)
                        ' For pass 2 the engine's ROStream100 is stream 27, the pass-1 product
                        ' before the bypass split.
                        .ROStream100 = ROStreams(27)
                        .FrontFlowStream = ROStreams(21)
                        .BackFlowStream = ROStreams(37)

                        ' The feed, permeate and reject of pass 2 are labelled CombinedPermeate
                        ' before the solve.
                        .FeedStream.WaterType = WaterTypes.CombinedPermeate
                        .PermeateStream.WaterType = WaterTypes.CombinedPermeate
                        .RejectStream.WaterType = WaterTypes.CombinedPermeate

                        .Pass2FeedPressureForPass1 = 0

                        ' Set before the solve, so counter events are tagged as pass 2. The next
                        ' pass-1 water-type check also sees 2.
                        Me.m_CurrentPassNo = 2

                        .PassNo = 2

                        .InternationNo = outerCounter

                        .IterationLimit = outercorecycle1

                        .SuggestBoostPressure = Me.SuggestBoostPressure
                        RemoveHandler .CounterChangedEvent, AddressOf Me.CounterChanged
                        AddHandler .CounterChangedEvent, AddressOf Me.CounterChanged
                        .PressureDropDifference = pipeLoss.Value

                        .ErrorMessage = ""

                        Try
                            Call .CalculateInnerCore()
                        Catch ex As Exception
                            .ErrorMessage = ex.Message
                        End Try


                        ' The pass-2 reject flow is reset from the design after the solve, before
                        ' the recirculation split below recomputes it.
                        ROStreams(12).Flow.Value(FlowUnits.GPM) = c_Design.Passes.Item(1).RejectFlow.Value(FlowUnits.GPM)


                        '(---------END CALC RO 2 INNER LOOP -------------------------)

                        ROStreams(8).Pressure.Value(PressureUnits.Psi) = c_Design.Passes(1).FeedPressure.Value(PressureUnits.Psi)

                        ' Without an inter-pass pump, the pass-2 feed pressure is pushed back onto
                        ' the pass-1 product streams. For example, a pass-2 feed of 200 psi sets
                        ' streams 27 to 39, 47 and 36 to 200. With a pump, those pressures are
                        ' left as they are.
                        If (c_Design.DesignOptions.InterPassPump = True) Then

                        Else
                            ROStreams(29).Pressure.Value(PressureUnits.Psi) = ROStreams(8).Pressure.Value(PressureUnits.Psi)
                            ROStreams(28).Pressure.Value(PressureUnits.Psi) = ROStreams(8).Pressure.Value(PressureUnits.Psi)
                            ROStreams(27).Pressure.Value(PressureUnits.Psi) = ROStreams(8).Pressure.Value(PressureUnits.Psi)
                            ROStreams(38).Pressure.Value(PressureUnits.Psi) = ROStreams(8).Pressure.Value(PressureUnits.Psi)
                            ROStreams(30).Pressure.Value(PressureUnits.Psi) = ROStreams(8).Pressure.Value(PressureUnits.Psi)
                            ROStreams(47).Pressure.Value(PressureUnits.Psi) = ROStreams(8).Pressure.Value(PressureUnits.Psi)
                            ROStreams(39).Pressure.Value(PressureUnits.Psi) = ROStreams(8).Pressure.Value(PressureUnits.Psi)
                            ROStreams(36).Pressure.Value(PressureUnits.Psi) = ROStreams(8).Pressure.Value(PressureUnits.Psi)
                        End If

                        ' Pass-2 permeate and reject pressures come from the pass design and the
                        ' last stage. Streams 21 and 37 are zeroed.
                        ROStreams(10).Pressure.Value(PressureUnits.Psi) = c_Design.Passes.Item(1).PermeatePressure.Value(PressureUnits.Psi)
                        ROStreams(12).Pressure.Value(PressureUnits.Psi) = c_Design.Passes.Item(1).StagesList.Last.RejectPressure.Value(PressureUnits.Psi)
                        ROStreams(21).Pressure.Value(PressureUnits.Psi) = 0
                        ROStreams(37).Pressure.Value(PressureUnits.Psi) = 0

                        ' Stores the pass-2 engine's factors for the next pass-2 round.
                        For ix As Integer = 0 To 50
                            Me.tds_balance_factor(2, ix) = .tds_balance_factor(ix)
                        Next

                        If (.ErrorMessage <> "") Then
                            Me.ErrorMessage = .ErrorMessage
                        End If

                    End With

                    Call ROStreams(32).CopyStream(ROStreams(37))


                    Dim MinPres As New List(Of Single)
                    For i = 1 To c_Design.Passes.Item(1).StagesList.Count

                        MinPres.Add(c_Design.Passes.Item(1).StagesList.Item(i - 1).PermeatePressure.Value(PressureUnits.Psi))


                    Next

                    ' Builds the final product. Stream 33 combines the pass-2 output 32 with the
                    ' bypass 31, and stream 34 adds the pass-1 front flow 20. The partial and
                    ' split options choose between copying then adding, or adding the two streams
                    ' directly. Stream 34 takes stream 33's pressure, and stream 35 holds the
                    ' result.
                    If (c_Design.PassCount = 2) Then
                        RaiseEvent ROStreamSnapshot(Me, "End of Iteration: " & outerCounter)

                        If c_Design.DesignOptions.PartialPass2 = True Then
                            Call ROStreams(33).CopyStream(ROStreams(32))
                            Call ROStreams(33).AddStreams(ROStreams(31), False, True)
                        Else
                            Call ROStreams(33).AddStreams(ROStreams(32), ROStreams(31), False, True)
                        End If
                        If c_Design.DesignOptions.SplitPartial = True Then
                            Call ROStreams(34).CopyStream(ROStreams(33))
                            Call ROStreams(34).AddStreams(ROStreams(20), False, True)
                        Else
                            Call ROStreams(34).AddStreams(ROStreams(33), ROStreams(20), False, False)
                        End If
                    Else
                        Call ROStreams(33).AddStreams(ROStreams(32), ROStreams(31), False, True)
                        Call ROStreams(34).AddStreams(ROStreams(33), ROStreams(20), False, False)
                    End If

                    ROStreams(34).Pressure.Value(PressureUnits.Psi) = ROStreams(33).Pressure.Value(PressureUnits.Psi)
                    Call ROStreams(35).CopyStream(ROStreams(34))

                    ' Splits the pass-2 reject. Stream 16 is the pass-2 recirculation back to its
                    ' own feed. Stream 19 is the recycle to the pass-1 feed at stream 2 in the
                    ' next round. Stream 18 is what remains of stream 14.
                    Call ROStreams(16).CopyStream(ROStreams(12))
                    ROStreams(16).Flow.Value(FlowUnits.GPM) = c_Design.Passes.Item(1).RecirculationFlowpass2.Value(FlowUnits.GPM)
                    ROStreams(16).Pressure.Value(PressureUnits.Psi) = 0

                    Call ROStreams(14).CopyStream(ROStreams(12))
                    Call ROStreams(19).CopyStream(ROStreams(14))
                    ROStreams(19).Flow.Value(FlowUnits.GPM) = c_Design.Passes.Item(1).RecirculationFlow.Value(FlowUnits.GPM)
                    ROStreams(19).Pressure.Value(PressureUnits.Psi) = 0

                    Call ROStreams(18).SubStreams(ROStreams(14), ROStreams(19), False)
                    ROStreams(18).Pressure.Value(PressureUnits.Psi) = 0

                    ' Both flows are rounded to one decimal through string formatting, so small
                    ' floating differences do not change the comparison below. For example, 49.96
                    ' becomes 50.0.
                    Dim recycleFlow As Single = CSng(Val(ROStreams(19).Flow.Value(FlowUnits.GPM)).ToString("0.0"))

                    Dim pass2RejectFlow As Single = CSng(Val(c_Design.Passes.Item(1).RejectFlow.Value(FlowUnits.GPM)).ToString("0.0"))


                    ' With pass-2 recirculation, the total reject is rebuilt from its parts. No
                    ' recycle gives 16 + 18, a recycle equal to the reject flow gives 16 + 19, and
                    ' any other recycle gives 16 + 18 + 19. The last stage's concentrate flow per
                    ' tube is that total divided by its tube count, so 90 over 3 tubes gives 30.
                    If c_Design.Passes.Item(1).RecirculationFlowpass2.Value(FlowUnits.GPM) > 0 Then
                        If recycleFlow = 0 Then
                            ROStreams(12).Flow.Value(FlowUnits.GPM) = ROStreams(16).Flow.Value(FlowUnits.GPM) + ROStreams(18).Flow.Value(FlowUnits.GPM)
                        ElseIf recycleFlow <> pass2RejectFlow Then
                            ROStreams(12).Flow.Value(FlowUnits.GPM) = ROStreams(16).Flow.Value(FlowUnits.GPM) + ROStreams(18).Flow.Value(FlowUnits.GPM) + ROStreams(19).Flow.Value(FlowUnits.GPM)
                        Else
                            ROStreams(12).Flow.Value(FlowUnits.GPM) = ROStreams(16).Flow.Value(FlowUnits.GPM) + ROStreams(19).Flow.Value(FlowUnits.GPM)
                        End If
                        Dim tubes2last As Integer = c_Design.Passes.Item(1).StagesList(c_Design.Passes.Item(1).StagesList.Count - 1).TubesList.Count
                        c_Design.Passes.Item(1).StagesList(c_Design.Passes.Item(1).StagesList.Count - 1).ConcentrateFlow.Value(FlowUnits.GPM) = ROStreams(12).Flow.Value(FlowUnits.GPM) / (tubes2last)
                    End If

                    RaiseEvent ROStreamSnapshot(Me, "End of Iterations")

                Next
            End If
        Next
        ' Releases the inner engines when the loops finish without the single-pass early return,
        ' so the next Calculate creates fresh engines.
        Me.tmpCalIC1 = Nothing
        Me.tmpCalIC2 = Nothing
    End Sub


    ''' <summary>
    ''' Temperature factor exp(U_Above25 × (1/T − 1/298.15)), with T in kelvin, which is exactly 1
    ''' at 25 °C. At 35 °C the bracket is about −0.000109.
    ''' </summary>
    Private Function SP_Tempcorr(el_id As Integer, temp As Single) As Single

        SP_Tempcorr = Math.Exp(c_imsddata.ElementList.ElementDataByID(el_id).U_Above25 * (1 / (273.15 + temp) - 1 / (273.15 + 25)))

    End Function

    ''' <summary>
    ''' Same form as SP_Tempcorr, but using the element's tcff_a_25 coefficient. The element ID is
    ''' passed as a Single.
    ''' </summary>
    Private Function Flux_Tempcorr(el_id As Single, temp As Single) As Single
        Flux_Tempcorr = Math.Exp(c_imsddata.ElementList.ElementDataByID(el_id).tcff_a_25 * (1 / (273.15 + temp) - 1 / (273.15 + 25)))
    End Function

    ''' <summary>
    ''' Returns 0.8 unless the feed pH is above 7. Above 7, a curve is chosen by substrings in the
    ''' module code, and a later match overrides an earlier one. InStr is case-sensitive unless text
    ''' comparison is on. For example, one of the last two codes at pH 8 gives 0.6851847 + 0.3968448
    ''' − 0.286208 ≈ 0.796.
    ''' </summary>
    Private Function SP_silica_phcorr(modulecode As String, Feed_ph As Single) As Single
        Dim Scaling_silica As Single = 0.8

        If (Feed_ph > 7) Then
            If (InStr(modulecode, "CPA") <> 0) Then Scaling_silica = 2.4354475 - 0.16603 * Feed_ph - 519.10417 * 2.71828 ^ (-Feed_ph)

            If (InStr(modulecode, "ESPA1") <> 0 Or InStr(modulecode, "ESPA2") <> 0 Or InStr(modulecode, "ESPA3") <> 0 Or InStr(modulecode, "ESPA4") <> 0 Or InStr(modulecode, "LFC3") <> 0) Then
                Scaling_silica = 0.0244654 + 71.082012 / Feed_ph ^ 2 - 738.6124 * 2.71828 ^ (-Feed_ph)
            End If

            If (InStr(modulecode, "ESPAB") <> 0) Then Scaling_silica = 1.722685 - 0.089464 * Feed_ph - 325.0883 * 2.71828 ^ (-Feed_ph)

            If (InStr(modulecode, "SWC4") <> 0) Then Scaling_silica = 0.7140992 + 0.0050507 * Feed_ph ^ 2 - 0.000473 * Feed_ph ^ 3
            If (InStr(modulecode, "SWC5") <> 0 Or InStr(modulecode, "SWC6") <> 0) Then Scaling_silica = 0.6851847 + 0.0062007 * Feed_ph ^ 2 - 0.000559 * Feed_ph ^ 3
        End If
        Return Scaling_silica
    End Function

    ''' <summary>
    ''' Counts elements per pass as, for each stage, its tube count times the membrane count of its
    ''' first tube. For example, stages of 6 and 3 tubes with 7 membranes each give 63. Each stage
    ''' must have at least one tube.
    ''' </summary>
    Private Sub EqtyCalN()
        Dim x As Integer
        x = 1
        For Each objPass As clsPass In c_Design.Passes
            EQTY(x) = 0
            For Each objStage As clsStage In objPass.StagesList
                EQTY(x) = EQTY(x) + (objStage.TubesList.Count * objStage.TubesList(0).MembraneList.Count)

            Next

            x = x + 1
        Next

    End Sub

    ''' <summary>
    ''' Replaces streams 0 to 100 with new objects set to the input water type, discarding anything
    ''' the caller left in the array.
    ''' </summary>
    Private Sub InitialVal()
        For intLocalCounter As Integer = 0 To 100
            ROStreams(intLocalCounter) = New clsStream(c_imsddata)
            ROStreams(intLocalCounter).WaterType = c_Input.Inputs.WaterType
        Next

    End Sub
    ''' <summary>
    ''' Relays the engine's counter with the pass that was being solved, from m_CurrentPassNo.
    ''' </summary>
    Public Sub CounterChanged(ByVal Counter As Integer, ByVal StageNo As Integer, ByVal ElementNo As Integer)
        RaiseEvent CounterChangedEvent(Counter, m_CurrentPassNo, StageNo, ElementNo)
    End Sub

    Private Property rbInterPassPump As Object
    ''' <summary>
    ''' When True, pass-1 dosing is calculated. The flag is also passed to both inner engines.
    ''' </summary>
    Public WithPHCalc As Boolean = True
    ''' <summary>
    ''' Target pH for pass 2, taken from the design when it is not zero.
    ''' </summary>
    Public Entered2ndPassPH As Single = 0

    Private ERDr As Single
    Public ERDFe As Single
    Private ERDFp, ERDFd, ERDFdprime, ERDFa, ERDFb As Single
    Public ERDFc As Single
    Private ERDFbprime As Single
    Private ERDVm As Single
    Private ERDlkg As Single
    ''' <summary>
    ''' Per-ion ERD working arrays for indexes 0 to 50. ERDMyTempIon keeps the last stream 26 ion
    ''' values, for use on the next call.
    ''' </summary>
    Private ERDCa(50), ERDCe(50), ERDCeprime(50), ERDCb(50), ERDFg, ERDCg(50), ERDCh(50) As Single
    ''' <summary>
    ''' Alternates between 0 and 1 on each CalculateERD call, which chooses how ERDCa is formed.
    ''' </summary>
    Private IterationCount As Integer
    Private ERDCeprimeC, ERDCeC As Single
    Private ERDConc(50), ERDRaw(50) As Single
    Private ERDChnew, ERDChprevious, ERDRecirSalinityC, ERDCgConc As Single
    Private ERDRun As Boolean
    Dim ERDMyTempIon(50) As Single, ERDChemDosingC, ERDDprd, ERDBoosterPressure, ERDCdC As Single

    Private Check As Boolean
    Private Recirlow As Single
    Private ConvertFlow As Boolean

    ''' <summary>
    ''' Works in the pass-1 permeate flow unit. Volumetric mixing and leakage are given in percent
    ''' and are turned into fractions here. The recirculation term is pass 2's recirculation flow,
    ''' or 0 for a single pass.
    ''' </summary>
    Public Sub CalculateERD()
        ERDVm = c_Design.ERDPressureWorkExchanger.VolumetricMixing / 100
        ERDlkg = c_Design.ERDPressureWorkExchanger.Leakage / 100
        If c_Design.PassCount > 1 Then
            Recirlow = c_Design.Passes(1).RecirculationFlow.ValueInUnits(c_Design.Passes(1).PermeateFlowUnit)
        Else
            Recirlow = 0
        End If
        ERDr = c_Design.Passes(0).PermeateRecoveryPercentage

        ERDFp = c_Design.Passes(0).PermeateFlow.ValueInUnits(c_Design.Passes(0).PermeateFlowUnit)
        ERDFe = c_Design.Passes(0).FeedFlow.ValueInUnits(c_Design.Passes(0).PermeateFlowUnit)
        ERDFg = c_Design.Passes(0).RejectFlow.ValueInUnits(c_Design.Passes(0).PermeateFlowUnit)

        ' Flows for the ERD side. For example, a permeate of 40, a reject of 60, 2% leakage and a
        ' feed of 100 give ERDFc = 41.2 and ERDFd = 58.8.
        ERDFc = ERDFp + (ERDFg * ERDlkg)
        ERDFd = ERDFe - ERDFc

        ERDFb = ERDFd

        ' The mixed volume is the reject plus recirculation, less leakage, times the mixing
        ' fraction. For example, 60 × 0.98 × 0.06 = 3.528. It is used for both the inflow and the
        ' outflow terms.
        ERDFdprime = (ERDFg + Recirlow) * (1 - ERDlkg) * ERDVm
        ERDFbprime = ERDFdprime

        ERDFa = ERDFe
        Dim i As Integer
        Dim cumsum As Single = 0
        Dim cumsumchnew As Single = 0
        cumsum = 0

        ' Because ERDFdprime equals ERDFbprime, the denominator reduces to reject plus
        ' recirculation. Stream 23's ions are the reject ions shifted toward stream 98 by the
        ' mixed fraction. A zero reject plus recirculation makes this division undefined.
        For i = 0 To 50

            ROStreams(23).Ion(i) = ((ERDFg + Recirlow) * ROStreams(11).Ion(i) - ((ERDFdprime) * ROStreams(11).Ion(i)) + ERDFbprime * ROStreams(98).Ion(i)) / ((ERDFg + Recirlow) - ((ERDFdprime)) + (ERDFbprime))
            cumsumchnew += ROStreams(23).Ion(i)
            ' On the first of each pair of calls, the inlet ions are stream 98's. On the next call
            ' they are rebuilt from the previous stream 26 ions and the recirculation terms.
            If IterationCount > 0 Then
                ERDCa(i) = ((ERDMyTempIon(i)) * (ERDFe) - (Recirlow) * (ERDCg(i)) + (Recirlow) * (ERDCh(i))) / ERDFe
                cumsum = cumsum + ERDCa(i)
            Else
                ERDCa(i) = ROStreams(98).Ion(i)
                cumsum = cumsum + (ROStreams(98).Ion(i))
            End If
            ERDCb(i) = ERDCa(i)
        Next

        ROStreams(23).Co2 = ROStreams(11).Co2
        ROStreams(23).NH3asNH3 = ROStreams(2).NH3asNH3
        ERDChnew = cumsumchnew
        ' Flips IterationCount, so the two ways of forming ERDCa alternate between successive
        ' calls.
        If (IterationCount = 0) Then
            ERDChprevious = ERDChnew
            IterationCount = 1
        Else
            IterationCount = 0
        End If

        cumsum = 0
        ERDCeprimeC = 0
        ERDCeC = 0
        ERDCdC = 0
        Dim ERDCe1C As Single = 0
        Dim ERDCdprimeC As Single = 0

        For i = 0 To 50
            ' With ERDFa = ERDFe, ERDFdprime = ERDFbprime and ERDCb = ERDCa, each ion is Ca +
            ' Fd'(C11 − Ca)/Fe. For example, 100 and 200 with Fd' = 3.528 and Fe = 100 give
            ' 103.528.
            ROStreams(26).Ion(i) = ((ERDFa * ERDCa(i)) + ((ERDFdprime) * ROStreams(11).Ion(i)) - ((ERDFbprime) * ERDCb(i))) / ERDFe
            ERDCeprimeC = ERDCeprimeC + ROStreams(26).Ion(i)
            ERDCeC = ERDCeC + ROStreams(26).Ion(i)
            ERDMyTempIon(i) = ROStreams(26).Ion(i)
            ERDCdC += ((ERDFb * ERDCb(i)) - ((ERDFdprime) * ERDCb(i)) + ((ERDFdprime) * ROStreams(11).Ion(i))) / ERDFb
            ERDCe1C = ERDCdC
        Next
        ROStreams(26).Co2 = ROStreams(98).Co2
        ROStreams(26).pH = ROStreams(98).pH

        ROStreams(23).pH = ROStreams(11).pH

        ' Streams 23 and 11 take the pass-1 reject flow, and stream 25 loses the leakage flow. For
        ' example, a reject of 60 at 2% takes 1.2 gpm off stream 25.
        Dim pass1RejectFlow As Single = c_Design.Passes.Item(0).RejectFlow.Value(FlowUnits.GPM)
        ROStreams(23).Flow.Value(FlowUnits.GPM) = pass1RejectFlow
        Dim leakageFlow As Single = pass1RejectFlow * ERDlkg
        ROStreams(25).Flow.Value(FlowUnits.GPM) = ROStreams(25).Flow.Value(FlowUnits.GPM) - leakageFlow
        ROStreams(11).Flow.Value(FlowUnits.GPM) = pass1RejectFlow

        Call ROStreams(49).CopyStream(ROStreams(11))
        Call ROStreams(50).CopyStream(ROStreams(25))
        Dim flowBeforeLeakage As Single

        ' With zero mixing, stream 49's flow is zero and stream 26 is stream 25 plus an empty
        ' stream. Otherwise the pre-leakage flow is split by the mixing percentage into streams 49
        ' and 50 and mixed into stream 23. Stream 25's flow is then split with the shares swapped
        ' and mixed into stream 26. For example, at 6% mixing a pre-leakage flow of 60 gives 56.4
        ' and 3.6.
        If ERDVm = 0 Then
            ROStreams(49).Flow.Value(FlowUnits.GPM) = pass1RejectFlow * ERDVm
            Call ROStreams(26).AddStreams(ROStreams(25), ROStreams(49), False, False)
        Else
            flowBeforeLeakage = ROStreams(25).Flow.Value(FlowUnits.GPM) + leakageFlow

            ROStreams(49).Flow.Value(FlowUnits.GPM) = flowBeforeLeakage * (100 - c_Design.ERDPressureWorkExchanger.VolumetricMixing) / 100
            ROStreams(50).Flow.Value(FlowUnits.GPM) = flowBeforeLeakage * c_Design.ERDPressureWorkExchanger.VolumetricMixing / 100

            Call ROStreams(23).AddStreams(ROStreams(50), ROStreams(49), False, False)
            ROStreams(50).Flow.Value(FlowUnits.GPM) = ROStreams(25).Flow.Value(FlowUnits.GPM) * (100 - c_Design.ERDPressureWorkExchanger.VolumetricMixing) / 100
            ROStreams(49).Flow.Value(FlowUnits.GPM) = ROStreams(25).Flow.Value(FlowUnits.GPM) * c_Design.ERDPressureWorkExchanger.VolumetricMixing / 100
            Call ROStreams(26).AddStreams(ROStreams(50), ROStreams(49), False, False)
        End If

    End Sub

    ''' <summary>
    ''' Fills a data object from the input stream's pH, temperature, TDS, boron, HCO3 and ionic
    ''' strength, and runs the chosen ClsCalc operation on it. The object handed back is that filled
    ''' input object, which callers pass as the feed data of a solids-loss calculation.
    ''' </summary>
    Private Function Ph_Calculation(ByRef InpStream As clsStream, ByRef OutStream As clsStream, ByVal oType As OperationType, ByVal cwt As WaterType) As ClsModuleData

        Dim tmpCO3 As New ClsCalc
        Dim tmpCO31 As New ClsModuleData

        tmpCO31.pH = InpStream.PH
        tmpCO31.Temp = InpStream.Temperature.Celsius
        tmpCO31.TDS = InpStream.Tds
        tmpCO31.Boron = InpStream.Ion(50)

        tmpCO31.HCO3 = InpStream.Ion(31)
        tmpCO31.IonicStrength = InpStream.IonicStrength

        Dim tmpC35 As New ClsModuleData
        tmpC35 = tmpCO3.Calculate(oType, cwt, tmpCO31, Nothing, Nothing, 0, 0)

        Return tmpCO31
    End Function


End Class
