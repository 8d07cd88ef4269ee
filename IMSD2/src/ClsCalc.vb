''' <summary>
''' Computes carbonate, hydroxide and borate speciation, acidity and alkalinity for water streams,
''' with the case picked by Calculate from an operation type and brackish or seawater. Calculate
''' fills or builds a ClsModuleData object and passes it to one of four chemistry routines (brackish
''' or seawater, each with a variant that accepts a preset hydrogen ion). Those routines write their
''' derived values back into the same object they were given. When an input must be found from a
''' target output, Calculate calls GoalSeek, which repeatedly drives CalcGoalSeek with new pH, HCO3
''' or C1 guesses until the chosen output matches. The concentrate cases keep their results in
''' long-lived fields that ResetData replaces, and the PT case adds chemical doses and solves for pH
''' by bisection.
''' </summary>
Public Class ClsCalc
    Private calcObj As ClsModuleData
    Private calcObjApH As ClsModuleData
    Private calcPermObj As ClsModuleData
    ''' <summary>
    ''' The Conc case reuses this object on every call, so any value it does not set, such as HCO3,
    ''' keeps what the previous call left until ResetData replaces the object.
    ''' </summary>
    Private calcConcObj As ClsModuleData
    Private calcSWRO2FeedObj As ClsModuleData
    Private calcSWRO2PermObj As ClsModuleData
    ''' <summary>
    ''' The SWRO2conc case reuses this object across calls in the same way, until ResetData replaces
    ''' it.
    ''' </summary>
    Private calcSWRO2ConcObj As ClsModuleData
    Private calcMixObj As ClsModuleData
    ''' <summary>
    ''' Holds the recovery in the Conc and SWRO2conc cases; as a Short it rounds a fractional
    ''' recovery to a whole number before the mass balance, e.g. 75.6 becomes 76.
    ''' </summary>
    Private Q2 As Short

    Private moduleDetails() As ClsModuleData = New ClsModuleData(8) {}
    ''' <summary>
    ''' Creates a fresh ClsModuleData for each working field; the constructor calls it so
    ''' calcConcObj and calcSWRO2ConcObj exist before Calculate writes to them.
    ''' </summary>
    Public Sub Class_Initialize_Renamed()
        On Error Resume Next
        calcObj = New ClsModuleData
        calcObjApH = New ClsModuleData
        calcPermObj = New ClsModuleData
        calcConcObj = New ClsModuleData
        calcSWRO2FeedObj = New ClsModuleData
        calcSWRO2PermObj = New ClsModuleData
        calcSWRO2ConcObj = New ClsModuleData
        calcMixObj = New ClsModuleData
    End Sub
    Public Sub New()
        MyBase.New()
        Class_Initialize_Renamed()
    End Sub
    Private Sub Class_Terminate_Renamed()
        On Error Resume Next
        calcObj = Nothing
        calcObjApH = Nothing
        calcPermObj = Nothing
        calcConcObj = Nothing
        calcSWRO2FeedObj = Nothing
        calcSWRO2PermObj = Nothing
        calcSWRO2ConcObj = Nothing
        calcMixObj = Nothing
    End Sub

    ''' <summary>
    ''' Drops and recreates all eight working objects so values left by an earlier Conc or SWRO2conc
    ''' run do not carry into the next one; no value is returned.
    ''' </summary>
    Public Function ResetData()
        calcObj = Nothing
        calcObjApH = Nothing
        calcPermObj = Nothing
        calcConcObj = Nothing
        calcSWRO2FeedObj = Nothing
        calcSWRO2PermObj = Nothing
        calcSWRO2ConcObj = Nothing
        calcMixObj = Nothing

        calcObj = New ClsModuleData
        calcObjApH = New ClsModuleData
        calcPermObj = New ClsModuleData
        calcConcObj = New ClsModuleData
        calcSWRO2FeedObj = New ClsModuleData
        calcSWRO2PermObj = New ClsModuleData
        calcSWRO2ConcObj = New ClsModuleData
        calcMixObj = New ClsModuleData

        On Error Resume Next
    End Function
    ''' <summary>
    ''' Change of base with 2.71828 as the base; the chemistry routines use it for ln(T + 273) and
    ''' CalcConcpH uses it for ln(TDS). Zero gives negative infinity and a negative input gives NaN,
    ''' not an exception.
    ''' </summary>
    Private Function LogE(ByVal Number As Double) As Double
        LogE = Math.Log(Number) / Math.Log(2.71828)
    End Function

    ''' <summary>
    ''' Base-10 logarithm by change of base; used to turn B into C so that C = −log10 B.
    ''' </summary>
    Private Function Log10(ByVal Number As Double) As Double
        Log10 = Math.Log(Number) / Math.Log(10)
    End Function

    ''' <summary>
    ''' Secant root finder that changes the input passed in oChangeCell until CalcGoalSeek's output
    ''' is within dAccuracy (default 1e-12) of dTargetVaue. It returns a two-item array of "OK" or
    ''' "ERROR" plus a message. The answer itself is left in data, which holds the state of the last
    ''' guess evaluated. oResultCell is only passed on, and CalcGoalSeek never reads it. There are
    ''' at most 101 evaluations: one at the starting value and up to 100 in the loop.
    ''' </summary>
    Private Function GoalSeek(ByRef calc As Object, ByRef waterType As WaterType, ByRef oChangeCell As Object, ByRef oResultCell As Object, ByRef dTargetVaue As Object, ByRef data As ClsModuleData, Optional ByRef dataex As ClsModuleData = Nothing, Optional ByRef calcC1 As Double = 0, Optional ByRef dFirstGuess As Object = Nothing, Optional ByRef dAccuracy As Object = Nothing, Optional ByRef fPositive As Object = Nothing)
        Dim dPrevResult, dNewGuess, dResult As Double
        Dim dbgtxt As String = ""
        Dim iItt As Short
        ' Any exception raised below moves on to the next statement instead of leaving the method.
        On Error Resume Next
        If (dAccuracy = Nothing) Then dAccuracy = 0.000000000001
        If (fPositive = Nothing) Then fPositive = False

        ' The starting value and dPrevResult form the older point of the secant pair.
        Dim oChangeCellValue As Double = oChangeCell
        dPrevResult = CalcGoalSeek(calc, waterType, oChangeCell, oChangeCellValue, oResultCell, data, dataex, calcC1)
        dResult = dPrevResult
        ' If the starting value already meets the target, no search is made and the input stays as
        ' it was.
        If (Math.Abs(dResult - dTargetVaue) < dAccuracy) Then
            GoalSeek = New Object() {"OK", "Finished successfully"}
            Return GoalSeek
        End If

        ' The second point is 0.5 when the start is zero and otherwise 2% above the start (e.g. pH
        ' 7.0 gives 7.14), unless the caller supplies dFirstGuess.
        If (dFirstGuess = Nothing) Then
            If (oChangeCellValue = 0) Then
                dNewGuess = 0.5
            Else
                dNewGuess = oChangeCellValue * 1.02
            End If
        Else
            dNewGuess = dFirstGuess
        End If

        ''' Start looping to find result.
        iItt = 1
        Do While iItt <= 100
            dResult = CalcGoalSeek(calc, waterType, oChangeCell, dNewGuess, oResultCell, data, dataex, calcC1)
            iItt = iItt + 1
            If (Math.Abs(dResult - dTargetVaue) < dAccuracy) Then
                dbgtxt = "Finished successfully Result = " & (Convert.ToInt32(dNewGuess / dAccuracy) * dAccuracy)
                GoalSeek = New Object() {"OK", dbgtxt}
                Return GoalSeek
            End If

            ' A flat step stops the search. This also keeps the secant division below from using a
            ' difference smaller than dAccuracy.
            If (Math.Abs(dResult - dPrevResult) < dAccuracy) Then
                dbgtxt = "The target value is not changing. Result = " & (Convert.ToInt32(dNewGuess / dAccuracy) * dAccuracy)
                GoalSeek = New Object() {"ERROR", dbgtxt}
                Return GoalSeek
            End If

            ' From the second loop pass on (iItt has already been incremented), a result on the
            ' same side of the target as the previous one but farther from it ends the search as a
            ' discontinuity.
            If (Math.Sign(dResult - dTargetVaue) = Math.Sign(dPrevResult - dTargetVaue) And Math.Abs(dResult - dTargetVaue) > Math.Abs(dPrevResult - dTargetVaue)) And (iItt > 2) Then
                dbgtxt = "Discontinuity encountered Result = " & (Convert.ToInt32(dNewGuess / dAccuracy) * dAccuracy) & " " & "Target = " & (Convert.ToInt32(dPrevResult / dAccuracy) * dAccuracy)
                GoalSeek = New Object() {"ERROR", dbgtxt}
                Return GoalSeek
            End If

            ''' Calculate new guess.
            Dim dNextGuess As Double
            ' Secant step through (oChangeCellValue, dPrevResult) and (dNewGuess, dResult), solved
            ' for the input that gives dTargetVaue. Example: points (1, 2) and (2, 4) with target
            ' 3 give (3·1 + 1·4 − 2·2)/(4 − 2) = 1.5.
            dNextGuess = ((dTargetVaue * (dNewGuess - oChangeCellValue)) + (oChangeCellValue * dResult) - (dNewGuess * dPrevResult)) / (dResult - dPrevResult)

            ' With fPositive set, a negative step is replaced by half the current guess, which
            ' keeps the input above zero; no caller in this class passes fPositive.
            If (dNextGuess < 0 And fPositive = True) Then
                dNextGuess = dNewGuess / 2
            End If

            ''' Update all the values.
            oChangeCellValue = dNewGuess
            ' Shifts the pair so the guess just tried becomes the older point.
            dPrevResult = dResult
            dNewGuess = dNextGuess

        Loop
        ' After 100 loop passes without meeting an exit test the search gives up, and data keeps
        ' the state from the last guess evaluated.
        GoalSeek = New Object() {"ERROR", "UNABLE TO CONVERGE"}
    End Function
    ''' <summary>
    ''' Returns pH minus a polynomial in 1/pH and ln(TDS). Only Calculate's Conc case calls it, and
    ''' only for non-brackish water. TDS must be positive for LogE and pH must be non-zero.
    ''' </summary>
    Private Function CalcConcpH(ByRef feedData As ClsModuleData) As Double
        Dim coefA As Object = -33.3064712# : Dim coefB As Object = 399.9790994# : Dim coefC As Object = 4.022244332# : Dim coefD As Object = -922.173046# : Dim coefE As Object = -0.02063996 : Dim coefF As Object = -51.4131108#
        Dim coefG As Object = -966.440426# : Dim coefH As Object = -0.00371874 : Dim coefI As Object = 0.841635988# : Dim coefJ As Object = 121.3569495
        Dim calcdpH As Double
        Dim pHVal As Object = feedData.pH
        Dim TDSVal As Object = feedData.TDS

        ' The terms are a constant, 1/pH to 1/pH³, ln TDS to (ln TDS)³, and the cross terms
        ' lnTDS/pH, lnTDS²/pH and lnTDS/pH², weighted by coefA to coefJ in the order they appear.
        calcdpH = coefA + coefB / pHVal + coefC * LogE(TDSVal) + coefD / pHVal ^ 2 + coefE * Math.Pow(LogE(TDSVal), 2) + coefF * LogE(TDSVal) / pHVal + coefG / pHVal ^ 3 + coefH * Math.Pow(LogE(TDSVal), 3) + coefI * Math.Pow(LogE(TDSVal), 2) / pHVal + coefJ * LogE(TDSVal) / pHVal ^ 2

        CalcConcpH = pHVal - calcdpH
    End Function

    ''' <summary>
    ''' Performs one evaluation for GoalSeek. The calc string picks which input vVal replaces (pH,
    ''' HCO3 or C1), which chemistry routine and BlockNo run, and which output is returned. vVal is
    ''' also written to oChng, which flows back into GoalSeek's ByRef oChangeCell. An unmatched calc
    ''' string returns Nothing, which GoalSeek reads as zero.
    ''' </summary>
    Private Function CalcGoalSeek(ByRef calc As Object, ByRef waterType As WaterType, ByRef oChng As Object, ByRef vVal As Object, ByRef oRes As Object, ByRef data As ClsModuleData, Optional ByRef dataex As ClsModuleData = Nothing, Optional ByVal calcC1 As Double = 0) As Object
        Dim calcFactor As Short

        ' perm: pH is the unknown. BlockNo 3 rebuilds C1 from HCO3 at each pH, and dissolved CO2
        ' is the matched output.
        If calc = "perm" Then
            oChng = vVal
            data.pH = vVal
            Call CalculationBW1(data, , False, False, False, 3)
            CalcGoalSeek = data.CO2_2
        ElseIf calc = "concpH" Then
            oChng = vVal
            data.pH = vVal
            If waterType = WaterType.BrackishWater Then
                Call CalculationBW1(data, , False, False, False, 4, calcC1)
            Else
                Call CalculationSW1(data, , False, False, 4, calcC1)
            End If
            CalcGoalSeek = data.CO2_2
        ElseIf calc = "concHCO3" Then
            oChng = vVal
            data.HCO3 = vVal
            If waterType = WaterType.BrackishWater Then
                Call CalculationBW1(data, , False, False, False, 1)
            Else
                Call CalculationSW1(data, , False, False, 1)
            End If
            calcFactor = dataex.Recovery
            CalcGoalSeek = dataex.C1 * calcFactor + data.C1 * (100 - calcFactor)
        ElseIf calc = "RO2perm" Then
            oChng = vVal
            data.pH = vVal
            Call CalculationBW1(data, dataex, , False, True, 6, calcC1)
            CalcGoalSeek = data.CO2_2
        ElseIf calc = "RO2concpH" Then
            oChng = vVal
            data.pH = vVal
            Call CalculationBW1(data, dataex, , False, True, 7, calcC1)
            CalcGoalSeek = data.CO2_2
        ElseIf calc = "RO2concHCO3" Then
            oChng = vVal
            data.HCO3 = vVal
            Call CalculationBW1(data, dataex, , False, True, 1)
            calcFactor = dataex.Recovery
            CalcGoalSeek = dataex.C1 * calcFactor + data.C1 * (100 - calcFactor)

        ElseIf calc = "MixpH" Then
            oChng = vVal
            data.pH = vVal
            If waterType = WaterType.BrackishWater Then
                Call CalculationBW1(data, , , , , 8, calcC1)
            Else
                Call CalculationSW1(data, , , , 8, calcC1)
            End If
            CalcGoalSeek = data.CO2_2 * 100

        ElseIf calc = "MixHCO3" Then
            oChng = vVal
            data.HCO3 = vVal
            If waterType = WaterType.BrackishWater Then
                Call CalculationBW1(data)
            Else
                Call CalculationSW1(data)
            End If
            CalcGoalSeek = data.C1 * 100
        ElseIf calc = "ApHHCO3" Then
            oChng = vVal
            data.HCO3 = vVal

            If waterType = WaterType.BrackishWater Then
                Call CalculationBW1(data, , , , False, 1)
            Else
                Call CalculationSW1(data, , , , 1)
            End If
            CalcGoalSeek = data.C1


        ElseIf calc = "RAW_TC" Then
            oChng = vVal
            data.C1 = vVal
            If waterType = WaterType.BrackishWater Then
                Call CalculationBW1(data, , , , , 1)
            Else
                Call CalculationSW1(data, , , , 1)
            End If
            Select Case data.tcFlag
                Case ClsModuleData.CalcTCFlag.HCO3
                    CalcGoalSeek = data.HCO3_3
                Case ClsModuleData.CalcTCFlag.CO3
                    CalcGoalSeek = data.CO3_3
                Case ClsModuleData.CalcTCFlag.Alkalinity
                    CalcGoalSeek = data.Alkalinity
            End Select
        End If
    End Function

    ''' <summary>
    ''' Entry point: runs one operation and returns the object holding the results. For NF1, Perm,
    ''' PermCalc, PermpH, SWRO2perm and RAW_TC, that object is data itself, changed in place. SWRO2
    ''' and PT also change data but return a separate object. Conc and SWRO2conc return the reused
    ''' field objects. An operation type that is not listed returns a newly constructed
    ''' ClsModuleData.
    ''' </summary>
    Public Function Calculate(ByVal operationType As OperationType, ByVal waterType As WaterType, ByVal data As ClsModuleData, Optional ByVal dataex As ClsModuleData = Nothing, Optional ByVal dataex1 As ClsModuleData = Nothing, Optional ByVal ionicStrength As Double = 0, Optional ByVal CalculatedC1 As Double = 0) As ClsModuleData
        Dim outputData As New ClsModuleData
        Select Case operationType
            ' NF1: one speciation pass with BlockNo 1 and no dosing.
            Case OperationType.NF1
                If (waterType = WaterType.BrackishWater) Then
                    outputData = CalculationBW1(data, dataex)
                Else
                    outputData = CalculationSW1(data, dataex)
                End If

            Case OperationType.SWRO2
                If (waterType = WaterType.BrackishWater) Then
                    ' SWRO2 first computes data with dosing on, which sets the NaOH, H2SO4 and HCl
                    ' amounts from the alkalinity difference to dataex; the returned object is
                    ' then replaced by the mix below.
                    outputData = CalculationBW1(data, dataex, , True)
                Else
                    outputData = CalculationSW1(data, dataex, , True)
                End If

                'mix feed water
                Dim calcMixObj As New ClsModuleData
                ' This local hides the calcMixObj field, so each SWRO2 call starts from a new
                ' object.
                calcMixObj.moduleNo = 8 : calcMixObj.passNo = 2

                calcMixObj.Temp = data.Temp
                calcMixObj.pH = data.pH
                ' Flow-weighted blend in which dataex.flow is a percentage. With dataex.flow 30,
                ' dataex.TDS 100 and data.TDS 500, TDS = (30·100 + 70·500)/100 = 380.
                calcMixObj.TDS = (dataex.flow * dataex.TDS + (100 - dataex.flow) * data.TDS) / 100
                calcMixObj.Boron = (dataex.flow * dataex.Boron + (100 - dataex.flow) * data.Boron) / 100
                calcMixObj.HCO3 = (dataex.flow * dataex.HCO3 + (100 - dataex.flow) * data.HCO3) / 100
                calcMixObj.IonicStrength = ionicStrength
                calcMixObj.flow = 100


                If (waterType = WaterType.BrackishWater) Then
                    ' Computes the blend's speciation from the blended HCO3 at the feed pH, before
                    ' C1 is overwritten.
                    outputData = CalculationBW1(calcMixObj)
                Else
                    outputData = CalculationSW1(calcMixObj)
                End If
                ' Averages C1 using the two flows themselves as weights. For example, flows 70 and
                ' 30 with C1 values 0.003 and 0.001 give (0.21 + 0.03)/100 = 0.0024.
                calcMixObj.C1 = (dataex.flow * dataex.C1 + data.C1 * data.flow) / (data.flow + dataex.flow)

                ' Finds the blend pH at which CO2_2·100 equals the weighted CO2 sum. calcMixObj.C1
                ' goes in as calcC1, so BlockNo 8 holds total carbon fixed while pH moves.
                Call GoalSeek("MixpH", waterType, (calcMixObj.pH), calcMixObj.CO2_2 * 100, dataex.flow * dataex.CO2_2 + (100 - dataex.flow) * data.CO2_2, calcMixObj, , calcMixObj.C1)
                outputData = calcMixObj

            Case OperationType.Perm
                If (waterType = WaterType.BrackishWater) Then
                    ' Perm: BlockNo 2 copies C1 from dataex and derives HCO3 from it at data's pH.
                    outputData = CalculationBW1(data, dataex, , , , 2)
                Else
                    outputData = CalculationSW1(data, dataex, , , 2)
                End If


            Case OperationType.PermCalc
                If (waterType = WaterType.BrackishWater) Then
                    ' PermCalc: same as Perm, but also computes the dosing amounts against dataex.
                    outputData = CalculationBW1(data, dataex, , True, , 2)
                Else
                    outputData = CalculationSW1(data, dataex, , True, 2)
                End If


            Case OperationType.PermpH
                ' Searches data.pH until data.CO2_2 equals dataex.CO2_2. The parenthesised
                ' arguments are passed as copies, so data.pH is set inside CalcGoalSeek rather
                ' than through oChangeCell.
                GoalSeek("perm", waterType, (data.pH), (data.CO2_2), (dataex.CO2_2), data)
                outputData = data


            Case OperationType.Conc
                ' Conc: temperature, TDS, boron and ionic strength come from data. Flow is the
                ' complement of dataex.flow, and the starting pH comes from dataex1.
                calcConcObj.moduleNo = 4 : calcConcObj.passNo = 1

                calcConcObj.Temp = data.Temp
                calcConcObj.TDS = data.TDS
                calcConcObj.Boron = data.Boron
                calcConcObj.flow = 100 - dataex.flow
                calcConcObj.pH = dataex1.pH
                calcConcObj.IonicStrength = data.IonicStrength

                Q2 = dataex.Recovery
                ' Carbon mass balance at recovery Q2, with dataex1 as the inflow and dataex as the
                ' recovered stream. For example, 0.004 and 0.001 at Q2 75 give (0.4 − 0.075)/25 =
                ' 0.013. A Q2 of 100 makes the divisor zero.
                calcConcObj.C1 = (dataex1.C1 * 100 - (dataex.C1 * Q2)) / (100 - Q2)
                ' Varies pH with C1 held fixed until the object's CO2_2 equals dataex.CO2_2.
                GoalSeek("concpH", waterType, (calcConcObj.pH), (calcConcObj.CO2_2), (dataex.CO2_2), calcConcObj, dataex, calcConcObj.C1)
                ' Brackish water keeps the goal-seek pH. Other water replaces it with CalcConcpH
                ' of that pH and TDS, and the species fields are not recomputed afterwards.
                If (waterType = WaterType.BrackishWater) Then
                Else
                    calcConcObj.pH = CalcConcpH(calcConcObj)
                End If
                outputData = calcConcObj


            Case OperationType.SWRO2perm
                ' SWRO2perm: searches data.pH until its CO2_2 equals dataex.CO2_2, rebuilding C1
                ' from HCO3 with BlockNo 6.
                GoalSeek("RO2perm", waterType, (data.pH), (data.CO2_2), (dataex.CO2_2), data)
                outputData = data

            Case OperationType.SWRO2conc
                ' SWRO2conc: the same mass balance and pH search as Conc, but with HCO3 zeroed,
                ' BlockNo 7 and no CalcConcpH step for either water type.
                calcSWRO2ConcObj.moduleNo = 4 : calcSWRO2ConcObj.passNo = 1

                calcSWRO2ConcObj.Temp = data.Temp
                calcSWRO2ConcObj.TDS = data.TDS
                calcSWRO2ConcObj.Boron = data.Boron
                calcSWRO2ConcObj.HCO3 = 0
                calcSWRO2ConcObj.flow = 100 - dataex.flow
                calcSWRO2ConcObj.pH = dataex1.pH
                calcSWRO2ConcObj.IonicStrength = data.IonicStrength

                Q2 = dataex.Recovery
                calcSWRO2ConcObj.C1 = (dataex1.C1 * 100 - (dataex.C1 * Q2)) / (100 - Q2)
                GoalSeek("RO2concpH", waterType, (calcSWRO2ConcObj.pH), (calcSWRO2ConcObj.CO2_2), (dataex.CO2_2), calcSWRO2ConcObj, dataex, calcSWRO2ConcObj.C1)
                outputData = calcSWRO2ConcObj


            ' Finds C1 so the chosen form matches dataex, writes the input form back and
            ' recomputes. It repeats a fixed number of passes (151 for HCO3 and Alkalinity, 301
            ' for CO3) rather than testing for convergence.
            Case OperationType.RAW_TC
                Dim i As Integer = 0
                Select Case data.tcFlag
                    Case ClsModuleData.CalcTCFlag.HCO3
                        For i = 0 To 150
                            Call GoalSeek("RAW_TC", waterType, data.C1, data.HCO3_3, dataex.HCO3_3, data)
                            ' Inverse of HCO3_3 = HCO3/61·50, which puts the matched value back on
                            ' the HCO3 input scale.
                            data.HCO3 = data.HCO3_3 * 61 / 50
                            If (waterType = WaterType.BrackishWater) Then
                                outputData = CalculationBW1(data, dataex)
                            Else
                                outputData = CalculationSW1(data, dataex)
                            End If
                        Next
                    Case ClsModuleData.CalcTCFlag.CO3
                        For i = 0 To 300
                            Call GoalSeek("RAW_TC", waterType, data.C1, data.CO3_3, dataex.CO3_3, data)
                            ' Sets CO3_1 from CO3_3 by ×30/50; the chemistry call that follows
                            ' recomputes CO3_1 from C1.
                            data.CO3_1 = data.CO3_3 * 30 / 50
                            If (waterType = WaterType.BrackishWater) Then
                                outputData = CalculationBW1(data, dataex)
                            Else
                                outputData = CalculationSW1(data, dataex)
                            End If
                        Next
                    Case ClsModuleData.CalcTCFlag.Alkalinity
                        For i = 0 To 150
                            Call GoalSeek("RAW_TC", waterType, data.C1, data.Alkalinity, dataex.Alkalinity, data)
                            If (waterType = WaterType.BrackishWater) Then
                                outputData = CalculationBW1(data, dataex)
                            Else
                                outputData = CalculationSW1(data, dataex)
                            End If
                        Next
                End Select
                ' Flags the result when any carbonate or alkalinity value is negative, or when
                ' hydroxide alkalinity exceeds total alkalinity.
                If (data.Alkalinity < 0 Or data.HCO3_3 < 0 Or data.CO3_3 < 0 Or data.Alkalinity < data.OH_3) Then outputData.ErrorInCalculation = True

            ' PT: adds chemical doses to the water and finds the resulting hydrogen ion by
            ' bisection on H between 1e-14 and 1.
            Case OperationType.PT
                Dim DICX As Double = 0
                Dim H As Double
                Dim gTotalAcidity As Double = 0
                Dim gTotalAlkalinty As Double = 0
                Dim Low, High As Double
                Low = 0.00000000000001
                High = 1
                H = (Low + High) / 2
                Dim DICRatio, DICY As Double
                DICY = 0
                DICRatio = 0
                If waterType = WaterType.BrackishWater Then
                    ' Base speciation of data supplies the Alkalinity and C1 used below.
                    outputData = CalculationBW1(data, dataex)
                Else
                    outputData = CalculationSW1(data, dataex)
                End If


                Dim PTCbj As New ClsModuleData
                PTCbj.moduleNo = 9 : PTCbj.passNo = 1
                PTCbj.Temp = data.Temp
                PTCbj.TDS = data.TDS
                PTCbj.Boron = data.Boron
                PTCbj.flow = 100
                PTCbj.pH = data.pH
                PTCbj.IonicStrength = data.IonicStrength
                ' Fills the per-chemical and total dose values from dataex.PTChemical.
                CalculatePTOtherChemParamter(PTCbj, dataex)

                H = (Low + High) / 2
                PTCbj.H_1 = H
                ' Dosed total carbon: PTTotal_CC divided by 50000 is added to C1. DICX is that
                ' total rescaled by 50000 and serves as the target.
                PTCbj.C1 = data.C1 + (PTCbj.PTChemical.PTTotal_CC / 50000)
                DICX = PTCbj.C1 * 50000

                If waterType = WaterType.BrackishWater Then 'do calculation to get DIC
                    ' The PT routines keep a non-zero H_1, so the trial H just set is used. They
                    ' recompute K1, K2 and B, which DICY reads.
                    outputData = CalculationPTBW1(PTCbj)
                Else
                    outputData = CalculationPTSW1(PTCbj)
                End If
                gTotalAcidity = data.Acidity + PTCbj.PTChemical.PTTotal_Acidity

                gTotalAlkalinty = data.Alkalinity + PTCbj.PTChemical.PTTotal_Alkalinity
                ' Carbon implied by the dosed alkalinity at trial H. B/H and H remove the
                ' hydroxide and hydrogen terms, and the factor (1 + K2/H + H/K1)/(1 + 2K2/H)
                ' converts the remaining carbonate alkalinity to total carbon.
                DICY = 50000 * (1 + PTCbj.K2 / H + H / PTCbj.K1) * (gTotalAlkalinty / 50000 - PTCbj.B / H + H) / (1 + 2 * (PTCbj.K2 / H))
                DICRatio = DICY / DICX

                ' Each pass halves the bracket: when DICY exceeds DICX, High moves down to H,
                ' otherwise Low moves up. The only exit is a DICY/DICX ratio within 1e-10 of 1.
                ' First step example: H = 0.5, and if DICY > DICX then High = 0.5 and the next H
                ' is 0.25.
                Do While (Math.Abs(DICRatio - 1) > 0.0000000001)

                    If (DICY > DICX) Then
                        High = H
                    Else
                        Low = H
                    End If
                    H = (Low + High) / 2

                    PTCbj.H_1 = H
                    If waterType = WaterType.BrackishWater Then
                        outputData = CalculationPTBW1(PTCbj)
                    Else
                        outputData = CalculationPTSW1(PTCbj)
                    End If
                    DICY = 50000 * (1 + PTCbj.K2 / H + H / PTCbj.K1) * (gTotalAlkalinty / 50000 - PTCbj.B / H + H) / (1 + 2 * PTCbj.K2 / H)
                    DICRatio = DICY / DICX
                Loop

                ' pH is −log10 of the final H, and the returned object also holds the speciation
                ' at that H.
                PTCbj.pH = -1 * Math.Log10(H)
                outputData = PTCbj

        End Select
        Return outputData
    End Function
    ''' <summary>
    ''' Copies each chemical's ppm dose from PtChemical and converts it to acidity, alkalinity and
    ''' carbon, each as ppm·50 divided by a per-chemical divisor, then sums these into the three
    ''' totals the PT case reads. Bases get negative acidity and positive alkalinity, and acids the
    ''' reverse. Only NaHCO3, Na2CO3 and CO2 add carbon. Example: 84 ppm NaHCO3 gives 50 carbon, 50
    ''' alkalinity and −50 acidity.
    ''' </summary>
    Private Sub CalculatePTOtherChemParamter(ByRef PTModuleData As ClsModuleData, ByVal PtChemical As ClsModuleData)
        With PTModuleData.PTChemical
            .PTNaOH_Ppm = PtChemical.PTChemical.PTNaOH_Ppm
            .PTNaOH_CC = 0
            .PTNaOH_Acidity = ((.PTNaOH_Ppm * 50) / 40) * -1
            .PTNaOH_Alkalinity = (.PTNaOH_Ppm * 50) / 40

            .PTNaHCO3_Ppm = PtChemical.PTChemical.PTNaHCO3_Ppm
            .PTNaHCO3_CC = (.PTNaHCO3_Ppm * 50) / 84
            .PTNaHCO3_Acidity = ((.PTNaHCO3_Ppm * 50) / 84) * -1
            .PTNaHCO3_Alkalinity = (.PTNaHCO3_Ppm * 50) / 84

            .PTNa2CO3_Ppm = PtChemical.PTChemical.PTNa2CO3_Ppm
            .PTNa2CO3_CC = (.PTNa2CO3_Ppm * 50) / 106
            .PTNa2CO3_Acidity = 0
            ' Na2CO3 counts twice as much toward alkalinity as toward carbon (divisor 53 against
            ' 106) and adds no acidity.
            .PTNa2CO3_Alkalinity = (.PTNa2CO3_Ppm * 50) / 53


            .PTCaOH2_Ppm = PtChemical.PTChemical.PTCaOH2_Ppm
            .PTCaOH2_CC = 0
            .PTCaOH2_Acidity = ((.PTCaOH2_Ppm * 50) / 37) * -1
            .PTCaOH2_Alkalinity = (.PTCaOH2_Ppm * 50) / 37

            .PTH2SO4_Ppm = PtChemical.PTChemical.PTH2SO4_Ppm
            .PTH2SO4_CC = 0
            .PTH2SO4_Acidity = (.PTH2SO4_Ppm * 50) / 49
            .PTH2SO4_Alkalinity = ((.PTH2SO4_Ppm * 50) / 49) * -1


            .PTHCl_Ppm = PtChemical.PTChemical.PTHCl_Ppm
            .PTHCl_CC = 0
            .PTHCl_Acidity = (.PTHCl_Ppm * 50) / 36.45
            .PTHCl_Alkalinity = ((.PTHCl_Ppm * 50) / 36.45) * -1


            .PTCO2_Ppm = PtChemical.PTChemical.PTCO2_Ppm
            ' CO2 adds carbon only, with no acidity or alkalinity term.
            .PTCO2_CC = (.PTCO2_Ppm * 50) / 44
            .PTCO2_Acidity = 0
            .PTCO2_Alkalinity = 0


            .PTTotal_CC = .PTNaOH_CC + .PTNaHCO3_CC + .PTNa2CO3_CC + .PTCaOH2_CC + .PTH2SO4_CC + .PTHCl_CC + .PTCO2_CC
            .PTTotal_Acidity = .PTNaOH_Acidity + .PTNaHCO3_Acidity + .PTNa2CO3_Acidity + .PTCaOH2_Acidity + .PTH2SO4_Acidity + .PTHCl_Acidity + .PTCO2_Acidity
            .PTTotal_Alkalinity = .PTNaOH_Alkalinity + .PTNaHCO3_Alkalinity + .PTNa2CO3_Alkalinity + .PTCaOH2_Alkalinity + .PTH2SO4_Alkalinity + .PTHCl_Alkalinity + .PTCO2_Alkalinity
        End With
    End Sub
    ''' <summary>
    ''' Brackish-water speciation. From pH, HCO3 or C1, temperature, TDS, ionic strength and boron,
    ''' it fills the H, HCO3, CO3, CO2, OH and borate forms plus acidity and alkalinity into data,
    ''' then returns that same object. Each species has _1, _2 and _3 forms linked by fixed factors,
    ''' e.g. HCO3_2 = HCO3_1·61000 and HCO3_3 = HCO3_2/61·50.
    ''' </summary>
    Private Function CalculationBW1(ByRef data As ClsModuleData, Optional ByRef dataex As ClsModuleData = Nothing, Optional ByRef DoInteration As Boolean = False, Optional ByRef calcDosingParam As Boolean = False, Optional ByRef Pass2 As Boolean = False, Optional ByVal BlockNo As Integer = 1, Optional ByVal CalcC1 As Double = 0) As ClsModuleData
        Dim iCounter As Short = 0
        Dim delta As Double = 0
        Dim dosingparam As Double
        ' The loop runs once unless DoInteration is set. In that case HCO3 is rescaled by
        ' dataex.C1/data.C1 on each later pass until C1 is within 1e-12 of dataex.C1. Calls in
        ' this class leave DoInteration unset.
        Do
            If DoInteration = True Then
                If iCounter = 0 Then
                Else
                    data.HCO3 = data.HCO3 * (dataex.C1 / data.C1)
                End If
            End If
            ' H_1 comes from pH, e.g. pH 7 gives 1e-7; H_3 = H_1·50000.
            data.H_1 = 10 ^ -data.pH
            data.H_2 = data.H_1 * 1000
            data.H_3 = data.H_2 * 50

            data.HCO3_2 = data.HCO3
            data.HCO3_1 = data.HCO3_2 / 61000
            data.HCO3_3 = (data.HCO3_2 / 61) * 50
            data.S = data.TDS / 1000

            ' pK1 uses temperature in kelvin (T + 273) minus K1Factor; an ionic strength of 0.01
            ' lowers pK1 by about 0.0439.
            data.pK1 = 3404.71 / (data.Temp + 273) + 0.032786 * (273 + data.Temp) - 14.8435 - K1Factor(data.IonicStrength)
            data.K1 = 10 ^ -data.pK1
            data.pK2 = 2902.39 / (data.Temp + 273) + 0.02379 * (data.Temp + 273) - 6.498 - K2Factor(data.IonicStrength)
            data.K2 = 10 ^ -data.pK2

            ' A is ln B and C = −log10 B, which makes OH_1 = 10^(pH − C) equal to B/H_1 below.
            data.A = 148.9802 - 13847.26 / (data.Temp + 273) - 23.6521 * LogE(data.Temp + 273)
            data.B = Math.Exp(data.A)
            data.C = -1 * Log10(data.B)
            ' BlockNo picks the carbon input. 0, 3 and 6 rebuild C1 from HCO3 at this pH. 1 does
            ' so only when C1 is zero and otherwise derives HCO3 from C1. 2 and 5 take C1 from
            ' dataex. Any other value, such as 4, 7 or 8, takes C1 from CalcC1. Both directions
            ' use HCO3/C1 = H·K1/(H² + H·K1 + K1·K2).
            If BlockNo = 0 Then
                data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
            ElseIf BlockNo = 1 Then
                'calculate C1
                If (data.C1 = 0) Then
                    data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
                Else
                    'calculate hco3
                    data.HCO3_1 = (data.H_1 * data.K1 * data.C1) / ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))
                    data.HCO3_2 = data.HCO3_1 * 61000
                    data.HCO3_3 = data.HCO3_2 / 61 * 50
                End If

            ElseIf BlockNo = 3 Or BlockNo = 6 Then
                data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
            ElseIf BlockNo = 2 Or BlockNo = 5 Then
                data.C1 = dataex.C1
                data.HCO3_1 = (data.H_1 * data.K1 * data.C1) / ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))
                data.HCO3_2 = data.HCO3_1 * 61000
                data.HCO3_3 = data.HCO3_2 / 61 * 50
            Else
                data.C1 = CalcC1
                data.HCO3_1 = (data.H_1 * data.K1 * data.C1) / ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))
                data.HCO3_2 = data.HCO3_1 * 61000
                data.HCO3_3 = data.HCO3_2 / 61 * 50
            End If

            If DoInteration = True Then
                iCounter = iCounter + 1
                delta = Math.Abs(data.C1 - dataex.C1)
            Else
                delta = 0
            End If

        Loop While delta >= 0.000000000001
        ' Carbonate and CO2 use the same denominator, so HCO3_1 + CO3_1 + CO2_1 adds up to C1 at
        ' these K values.
        data.CO3_1 = 1 * ((data.C1 * data.K1 * data.K2) / ((data.H_1 ^ 2) + (data.K1 * data.H_1) + (data.K1 * data.K2)))
        data.CO3_2 = 1 * (data.CO3_1 * 60000)
        data.CO3_3 = (data.CO3_2 / 30) * 50
        data.CO2_1 = 1 * (data.C1 / (1 + (data.K1 / data.H_1) + ((data.K1 * data.K2) / (data.H_1 ^ 2))))
        data.CO2_2 = 1 * (data.CO2_1 * 44000)
        data.CO2_3 = (data.CO2_2 / 44) * 50
        data.OH_1 = 10 ^ (data.pH - data.C)
        data.OH_2 = 1 * (data.OH_1 * 17000)
        data.OH_3 = (data.OH_2 / 17) * 50
        ' Boron total is Boron/10811. KB depends on salinity S = TDS/1000 and on temperature, and
        ' ALPHA = KB/(H + KB) is the borate share of the total.
        data.BT_2 = data.Boron
        data.BT_1 = data.BT_2 / 10811
        data.LNKB = 148.0248 + 137.1942 * (data.S ^ 0.5) + 1.62142 * data.S + (-8966.9 - 2890.53 * data.S ^ 0.5 - 77.942 * data.S + 1.728 * (data.S ^ 1.5) - 0.0996 * (data.S ^ 2)) / (data.Temp + 273) + (-24.4344 - 25.085 * data.S ^ 0.5 - 0.2474 * data.S) * LogE(data.Temp + 273) + 0.053105 * data.S ^ 0.5 * (data.Temp + 273)
        data.KB = Math.Exp(data.LNKB)
        data.ALPHA = data.KB / ((10 ^ -data.pH) + data.KB)
        data.BOH4_1 = data.BT_1 * data.ALPHA
        data.BOH4_2 = data.BOH4_1 * 10811
        data.BOH4_3 = (data.BOH4_2 / 10.81) * 50

        ' Brackish acidity and alkalinity leave out the borate term, unlike CalculationSW1.
        data.Acidity = data.H_3 + data.HCO3_3 + data.CO2_3 - data.OH_3
        data.Alkalinity = data.HCO3_3 + data.CO3_3 + data.OH_3 - data.H_3

        ' With calcDosingParam set, the alkalinity difference from dataex sets the amounts. A
        ' positive difference gives NAOH = −diff/50·40; a negative one gives H2SO4 = −diff/50·48
        ' and HCL = −diff/50·36.45. Example: a difference of −50 gives H2SO4 48 and HCL 36.45, and
        ' +50 gives NAOH −40. dataex must be set.
        If calcDosingParam = True Then
            Dim Acidity As Double = 0.0
            Dim Alkalinaty As Double = 0.0
            Acidity = data.Acidity - dataex.Acidity
            Alkalinaty = data.Alkalinity - dataex.Alkalinity
            dosingparam = Alkalinaty - Acidity


            data.NAOH = 0.0
            data.H2SO4 = 0.0
            data.HCL = 0.0
            If Alkalinaty > 0 Then
                data.NAOH = (Alkalinaty / 50) * 40 * -1
            Else
                data.NAOH = 0
            End If
            If Alkalinaty < 0 Then
                data.H2SO4 = (Alkalinaty / 50) * 48 * -1
                data.HCL = (Alkalinaty / 50) * 36.45 * -1
            Else
                data.H2SO4 = 0
                data.HCL = 0
            End If

        End If

        CalculationBW1 = data
    End Function

    ''' <summary>
    ''' Seawater counterpart of CalculationBW1, with the same BlockNo rules, loop and dosing. pK1,
    ''' pK2 and A depend on temperature and salinity S rather than ionic strength, and acidity and
    ''' alkalinity include the borate term.
    ''' </summary>
    Private Function CalculationSW1(ByRef data As ClsModuleData, Optional ByRef dataex As ClsModuleData = Nothing, Optional ByRef DoInteration As Boolean = False, Optional ByRef calcDosingParam As Boolean = False, Optional ByVal BlockNo As Integer = 1, Optional ByVal CalcC1 As Double = 0) As ClsModuleData
        Dim iCounter As Short = 0
        Dim delta As Double = 0
        Dim dosingparam As Double
        Do
            If DoInteration = True Then
                If iCounter = 0 Then
                Else
                    data.HCO3 = data.HCO3 * (dataex.C1 / data.C1)
                End If
            End If
            data.H_1 = 10 ^ -data.pH
            data.H_2 = data.H_1 * 1000
            data.H_3 = data.H_2 * 50

            data.HCO3_2 = data.HCO3
            data.HCO3_1 = data.HCO3_2 / 61000
            data.HCO3_3 = (data.HCO3_2 / 61) * 50
            data.S = data.TDS / 1000
            ' Salinity terms replace the ionic-strength correction; S = TDS/1000, so TDS 35000
            ' gives S = 35.
            data.pK1 = (3633.86 / (data.Temp + 273)) - 61.2172 + (9.6777 * LogE(data.Temp + 273)) - (0.011555 * data.S) + (0.0001152 * (data.S ^ 2))
            data.K1 = 10 ^ -data.pK1

            data.pK2 = 471.78 / (data.Temp + 273) + 25.929 - 3.16967 * LogE(data.Temp + 273) - 0.01781 * data.S + 0.0001122 * (data.S ^ 2)
            data.K2 = 10 ^ -data.pK2


            ' A gains salinity terms in S^0.5 and S on top of the temperature terms.
            data.A = (148.9652 - (13847.26 / (data.Temp + 273)) - 23.6521 * LogE(data.Temp + 273)) + (-5.977 + 118.67 / (data.Temp + 273) + 1.0495 * LogE(data.Temp + 273)) * data.S ^ 0.5 - 0.01615 * data.S
            data.B = Math.Exp(data.A)
            data.C = -1 * Log10(data.B)
            If BlockNo = 0 Then
                data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
            ElseIf BlockNo = 1 Then
                'calculate C1
                If (data.C1 = 0) Then
                    data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
                Else
                    'calculate hco3
                    data.HCO3_1 = data.H_1 * data.K1 * data.C1 / (data.H_1 ^ 2 + data.H_1 * data.K1 + data.K1 * data.K2)
                    data.HCO3_2 = data.HCO3_1 * 61000
                    data.HCO3_3 = data.HCO3_2 / 61 * 50
                End If

            ElseIf BlockNo = 3 Or BlockNo = 6 Then
                data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
            ElseIf BlockNo = 2 Or BlockNo = 5 Then
                data.C1 = dataex.C1
                data.HCO3_1 = data.H_1 * data.K1 * data.C1 / (data.H_1 ^ 2 + data.H_1 * data.K1 + data.K1 * data.K2)
                data.HCO3_2 = data.HCO3_1 * 61000
                data.HCO3_3 = data.HCO3_2 / 61 * 50
            Else
                data.C1 = CalcC1
                data.HCO3_1 = data.H_1 * data.K1 * data.C1 / (data.H_1 ^ 2 + data.H_1 * data.K1 + data.K1 * data.K2)
                data.HCO3_2 = data.HCO3_1 * 61000
                data.HCO3_3 = data.HCO3_2 / 61 * 50
            End If


            If DoInteration = True Then
                iCounter = iCounter + 1
                delta = Math.Abs(data.C1 - dataex.C1)
            Else
                delta = 0
            End If

        Loop While delta >= 0.000000000001

        data.CO3_1 = 1 * ((data.C1 * data.K1 * data.K2) / ((data.H_1 ^ 2) + (data.K1 * data.H_1) + (data.K1 * data.K2)))
        data.CO3_2 = 1 * (data.CO3_1 * 60000)
        data.CO3_3 = (data.CO3_2 / 60) * 50
        data.CO2_1 = 1 * (data.C1 / (1 + (data.K1 / data.H_1) + ((data.K1 * data.K2) / (data.H_1 ^ 2))))
        data.CO2_2 = 1 * (data.CO2_1 * 44000)
        data.CO2_3 = (data.CO2_2 / 44) * 50

        data.OH_1 = 10 ^ (data.pH - data.C)
        data.OH_2 = 1 * (data.OH_1 * 17000)
        data.OH_3 = (data.OH_2 / 17) * 50

        data.BT_2 = data.Boron
        data.BT_1 = data.BT_2 / 10811

        data.LNKB = 148.0248 + 137.1942 * (data.S ^ 0.5) + 1.62142 * data.S + (-8966.9 - 2890.53 * data.S ^ 0.5 - 77.942 * data.S + 1.728 * (data.S ^ 1.5) - 0.0996 * (data.S ^ 2)) / (data.Temp + 273) + (-24.4344 - 25.085 * data.S ^ 0.5 - 0.2474 * data.S) * LogE(data.Temp + 273) + 0.053105 * data.S ^ 0.5 * (data.Temp + 273)
        data.KB = Math.Exp(data.LNKB)
        data.ALPHA = data.KB / ((10 ^ -data.pH) + data.KB)
        data.BOH4_1 = data.BT_1 * data.ALPHA
        data.BOH4_2 = data.BOH4_1 * 10811
        data.BOH4_3 = (data.BOH4_2 / 10.81) * 50

        ' Seawater acidity subtracts BOH4_3 and alkalinity adds it.
        data.Acidity = data.H_3 + data.HCO3_3 + data.CO2_3 - data.OH_3 - data.BOH4_3
        data.Alkalinity = data.HCO3_3 + data.CO3_3 + data.OH_3 - data.H_3 + data.BOH4_3

        If calcDosingParam = True Then
            Dim Acidity As Double = 0.0
            Dim Alkalinaty As Double = 0.0
            Acidity = data.Acidity - dataex.Acidity
            Alkalinaty = data.Alkalinity - dataex.Alkalinity
            dosingparam = Alkalinaty - Acidity


            data.NAOH = 0.0
            data.H2SO4 = 0.0
            data.HCL = 0.0
            If Alkalinaty > 0 Then
                data.NAOH = (Alkalinaty / 50) * 40 * -1
            Else
                data.NAOH = 0
            End If
            If Alkalinaty < 0 Then
                data.H2SO4 = (Alkalinaty / 50) * 48 * -1
                data.HCL = (Alkalinaty / 50) * 36.45 * -1
            Else
                data.H2SO4 = 0
                data.HCL = 0
            End If
        End If
        CalculationSW1 = data
    End Function

    ''' <summary>
    ''' Same as CalculationBW1 except that an H_1 already set on data is kept, so the PT bisection
    ''' can impose a hydrogen ion; pH sets H_1 only when H_1 is zero.
    ''' </summary>
    Private Function CalculationPTBW1(ByRef data As ClsModuleData, Optional ByRef dataex As ClsModuleData = Nothing, Optional ByRef DoInteration As Boolean = False, Optional ByRef calcDosingParam As Boolean = False, Optional ByVal BlockNo As Integer = 1, Optional ByVal CalcC1 As Double = 0) As ClsModuleData
        Dim iCounter As Short = 0
        Dim delta As Double = 0
        Dim dosingparam As Double
        Do
            If DoInteration = True Then
                If iCounter = 0 Then
                Else
                    data.HCO3 = data.HCO3 * (dataex.C1 / data.C1)
                End If
            End If
            ' An H_1 left non-zero by a previous call is reused, so H_1 must be zero for pH to
            ' become the input.
            If (data.H_1 = 0) Then data.H_1 = 10 ^ -data.pH
            data.H_2 = data.H_1 * 1000
            data.H_3 = data.H_2 * 50

            data.HCO3_2 = data.HCO3
            data.HCO3_1 = data.HCO3_2 / 61000
            data.HCO3_3 = (data.HCO3_2 / 61) * 50
            data.S = data.TDS / 1000

            data.pK1 = 3404.71 / (data.Temp + 273) + 0.032786 * (273 + data.Temp) - 14.8435 - K1Factor(data.IonicStrength)
            data.K1 = 10 ^ -data.pK1
            data.pK2 = 2902.39 / (data.Temp + 273) + 0.02379 * (data.Temp + 273) - 6.498 - K2Factor(data.IonicStrength)
            data.K2 = 10 ^ -data.pK2
            data.A = 148.9802 - 13847.26 / (data.Temp + 273) - 23.6521 * LogE(data.Temp + 273)
            data.B = Math.Exp(data.A)
            data.C = -1 * Log10(data.B)

            If BlockNo = 0 Then
                data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
            ElseIf BlockNo = 1 Then
                'calculate C1
                If (data.C1 = 0) Then
                    data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
                Else
                    'calculate hco3
                    data.HCO3_1 = (data.H_1 * data.K1 * data.C1) / ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))
                    data.HCO3_2 = data.HCO3_1 * 61000
                    data.HCO3_3 = data.HCO3_2 / 61 * 50
                End If

            ElseIf BlockNo = 3 Or BlockNo = 6 Then
                data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
            ElseIf BlockNo = 2 Or BlockNo = 5 Then
                data.C1 = dataex.C1
                data.HCO3_1 = (data.H_1 * data.K1 * data.C1) / ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))
                data.HCO3_2 = data.HCO3_1 * 61000
                data.HCO3_3 = data.HCO3_2 / 61 * 50
            Else

                data.C1 = CalcC1
                data.HCO3_1 = (data.H_1 * data.K1 * data.C1) / ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))
                data.HCO3_2 = data.HCO3_1 * 61000
                data.HCO3_3 = data.HCO3_2 / 61 * 50
            End If

            If DoInteration = True Then
                iCounter = iCounter + 1
                delta = Math.Abs(data.C1 - dataex.C1)
            Else
                delta = 0
            End If

        Loop While delta >= 0.000000000001
        data.CO3_1 = 1 * ((data.C1 * data.K1 * data.K2) / ((data.H_1 ^ 2) + (data.K1 * data.H_1) + (data.K1 * data.K2)))
        data.CO3_2 = 1 * (data.CO3_1 * 60000)
        data.CO3_3 = (data.CO3_2 / 60) * 50
        data.CO2_1 = 1 * (data.C1 / (1 + (data.K1 / data.H_1) + ((data.K1 * data.K2) / (data.H_1 ^ 2))))
        data.CO2_2 = 1 * (data.CO2_1 * 44000)
        data.CO2_3 = (data.CO2_2 / 44) * 50
        data.OH_1 = 10 ^ (data.pH - data.C)
        data.OH_2 = 1 * (data.OH_1 * 17000)
        data.OH_3 = (data.OH_2 / 17) * 50
        data.BT_2 = data.Boron
        data.BT_1 = data.BT_2 / 10811
        data.LNKB = 148.0248 + 137.1942 * (data.S ^ 0.5) + 1.62142 * data.S + (-8966.9 - 2890.53 * data.S ^ 0.5 - 77.942 * data.S + 1.728 * (data.S ^ 1.5) - 0.0996 * (data.S ^ 2)) / (data.Temp + 273) + (-24.4344 - 25.085 * data.S ^ 0.5 - 0.2474 * data.S) * LogE(data.Temp + 273) + 0.053105 * data.S ^ 0.5 * (data.Temp + 273)
        data.KB = Math.Exp(data.LNKB)
        data.ALPHA = data.KB / ((10 ^ -data.pH) + data.KB)
        data.BOH4_1 = data.BT_1 * data.ALPHA
        data.BOH4_2 = data.BOH4_1 * 10811
        data.BOH4_3 = (data.BOH4_2 / 10.81) * 50

        data.Acidity = data.H_3 + data.HCO3_3 + data.CO2_3 - data.OH_3
        data.Alkalinity = data.HCO3_3 + data.CO3_3 + data.OH_3 - data.H_3

        If calcDosingParam = True Then
            Dim Acidity As Double = 0.0
            Dim Alkalinaty As Double = 0.0
            Acidity = data.Acidity - dataex.Acidity
            Alkalinaty = data.Alkalinity - dataex.Alkalinity
            dosingparam = Alkalinaty - Acidity


            data.NAOH = 0.0
            data.H2SO4 = 0.0
            data.HCL = 0.0
            If Alkalinaty > 0 Then
                data.NAOH = (Alkalinaty / 50) * 40 * -1
            Else
                data.NAOH = 0
            End If
            If Alkalinaty < 0 Then
                data.H2SO4 = (Alkalinaty / 50) * 48 * -1
                data.HCL = (Alkalinaty / 50) * 36.45 * -1
            Else
                data.H2SO4 = 0
                data.HCL = 0
            End If

        End If

        CalculationPTBW1 = data
    End Function

    ''' <summary>
    ''' Seawater version, combining the preset-H_1 rule of CalculationPTBW1 with the salinity-based
    ''' constants and borate terms of CalculationSW1.
    ''' </summary>
    Private Function CalculationPTSW1(ByRef data As ClsModuleData, Optional ByRef dataex As ClsModuleData = Nothing, Optional ByRef DoInteration As Boolean = False, Optional ByRef calcDosingParam As Boolean = False, Optional ByVal BlockNo As Integer = 1, Optional ByVal CalcC1 As Double = 0) As ClsModuleData
        Dim iCounter As Short = 0
        Dim delta As Double = 0
        Dim dosingparam As Double
        Do
            If DoInteration = True Then
                If iCounter = 0 Then
                Else
                    data.HCO3 = data.HCO3 * (dataex.C1 / data.C1)
                End If
            End If
            ' As in CalculationPTBW1, pH is used only when H_1 is zero.
            If (data.H_1 = 0) Then data.H_1 = 10 ^ -data.pH
            data.H_2 = data.H_1 * 1000
            data.H_3 = data.H_2 * 50

            data.HCO3_2 = data.HCO3
            data.HCO3_1 = data.HCO3_2 / 61000
            data.HCO3_3 = (data.HCO3_2 / 61) * 50
            data.S = data.TDS / 1000
            data.pK1 = (3633.86 / (data.Temp + 273)) - 61.2172 + (9.6777 * LogE(data.Temp + 273)) - (0.011555 * data.S) + (0.0001152 * (data.S ^ 2))
            data.K1 = 10 ^ -data.pK1

            data.pK2 = 471.78 / (data.Temp + 273) + 25.929 - 3.16967 * LogE(data.Temp + 273) - 0.01781 * data.S + 0.0001122 * (data.S ^ 2)
            data.K2 = 10 ^ -data.pK2


            data.A = (148.9652 - (13847.26 / (data.Temp + 273)) - 23.6521 * LogE(data.Temp + 273)) + (-5.977 + 118.67 / (data.Temp + 273) + 1.0495 * LogE(data.Temp + 273)) * data.S ^ 0.5 - 0.01615 * data.S
            data.B = Math.Exp(data.A)
            data.C = -1 * Log10(data.B)

            If BlockNo = 0 Then
                data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
            ElseIf BlockNo = 1 Then
                'calculate C1
                If (data.C1 = 0) Then
                    data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
                Else
                    'calculate hco3
                    data.HCO3_1 = (data.H_1 * data.K1 * data.C1) / ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))
                    data.HCO3_2 = data.HCO3_1 * 61000
                    data.HCO3_3 = data.HCO3_2 / 61 * 50
                End If

            ElseIf BlockNo = 3 Or BlockNo = 6 Then
                data.C1 = (data.HCO3_1 * ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))) / data.K1 / data.H_1
            ElseIf BlockNo = 2 Or BlockNo = 5 Then
                data.C1 = dataex.C1

                data.HCO3_1 = (data.H_1 * data.K1 * data.C1) / ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))
                data.HCO3_2 = data.HCO3_1 * 61000
                data.HCO3_3 = data.HCO3_2 / 61 * 50
            Else
                data.C1 = CalcC1
                data.HCO3_1 = (data.H_1 * data.K1 * data.C1) / ((data.H_1 ^ 2) + (data.H_1 * data.K1) + (data.K1 * data.K2))
                data.HCO3_2 = data.HCO3_1 * 61000
                data.HCO3_3 = data.HCO3_2 / 61 * 50
            End If


            If DoInteration = True Then
                iCounter = iCounter + 1
                delta = Math.Abs(data.C1 - dataex.C1)
            Else
                delta = 0
            End If

        Loop While delta >= 0.000000000001
        data.CO3_1 = 1 * ((data.C1 * data.K1 * data.K2) / ((data.H_1 ^ 2) + (data.K1 * data.H_1) + (data.K1 * data.K2)))
        data.CO3_2 = 1 * (data.CO3_1 * 60000)
        data.CO3_3 = (data.CO3_2 / 60) * 50
        data.CO2_1 = 1 * (data.C1 / (1 + (data.K1 / data.H_1) + ((data.K1 * data.K2) / (data.H_1 ^ 2))))
        data.CO2_2 = 1 * (data.CO2_1 * 44000)
        data.CO2_3 = (data.CO2_2 / 44) * 50

        data.OH_1 = 10 ^ (data.pH - data.C)
        data.OH_2 = 1 * (data.OH_1 * 17000)
        data.OH_3 = (data.OH_2 / 17) * 50

        data.BT_2 = data.Boron
        data.BT_1 = data.BT_2 / 10811


        data.LNKB = 148.0248 + 137.1942 * (data.S ^ 0.5) + 1.62142 * data.S + (-8966.9 - 2890.53 * data.S ^ 0.5 - 77.942 * data.S + 1.728 * (data.S ^ 1.5) - 0.0996 * (data.S ^ 2)) / (data.Temp + 273) + (-24.4344 - 25.085 * data.S ^ 0.5 - 0.2474 * data.S) * LogE(data.Temp + 273) + 0.053105 * data.S ^ 0.5 * (data.Temp + 273)
        data.KB = Math.Exp(data.LNKB)
        data.ALPHA = data.KB / ((10 ^ -data.pH) + data.KB)
        data.BOH4_1 = data.BT_1 * data.ALPHA
        data.BOH4_2 = data.BOH4_1 * 10811
        data.BOH4_3 = (data.BOH4_2 / 10.81) * 50
        data.Acidity = data.H_3 + data.HCO3_3 + data.CO2_3 - data.OH_3 - data.BOH4_3
        data.Alkalinity = data.HCO3_3 + data.CO3_3 + data.OH_3 - data.H_3 + data.BOH4_3

        If calcDosingParam = True Then
            Dim Acidity As Double = 0.0
            Dim Alkalinaty As Double = 0.0
            Acidity = data.Acidity - dataex.Acidity
            Alkalinaty = data.Alkalinity - dataex.Alkalinity
            dosingparam = Alkalinaty - Acidity


            data.NAOH = 0.0
            data.H2SO4 = 0.0
            data.HCL = 0.0
            If Alkalinaty > 0 Then
                data.NAOH = (Alkalinaty / 50) * 40 * -1
            Else
                data.NAOH = 0
            End If
            If Alkalinaty < 0 Then
                data.H2SO4 = (Alkalinaty / 50) * 48 * -1
                data.HCL = (Alkalinaty / 50) * 36.45 * -1
            Else
                data.H2SO4 = 0
                data.HCL = 0
            End If
        End If
        CalculationPTSW1 = data
    End Function


    Private Function K1Factor(ByVal ionicStrength As Double) As Double
        K1Factor = 0.5 * (ionicStrength ^ 0.5) / (1 + 1.4 * (ionicStrength ^ 0.5))
    End Function

    ''' <summary>
    ''' Same form with 2 in place of 0.5, so it is four times K1Factor; I = 0.01 gives about 0.175.
    ''' </summary>
    Private Function K2Factor(ByVal ionicStrength As Double) As Double
        K2Factor = (2 * (ionicStrength ^ 0.5)) / (1 + (1.4 * (ionicStrength ^ 0.5)))
    End Function
End Class
