''' <summary>
''' Works out the electrical power drawn by each pump of a reverse-osmosis style design and the
''' plant's total and specific energy. A caller fills the pressure, flow and efficiency properties
''' for each pump and assigns p_design, then calls CalcPower. CalcPower runs each pump through
''' PumpPower and writes each pump's kW into its pwrPowerStagePass property. It builds the running
''' total in pwrPumpingPowerMain, adding to or rebuilding it as the pass count, pump options, stage
''' count and ERD type require. It finishes by dividing that power by product flow to give kWh per
''' m³.
''' </summary>
Public Class clsPowerCalculation

#Region "Properties"
    ''' <summary>
    ''' PumpPower reads these in PSI; CalcPower uses Main for the pass 1 pump and Pass2 for the pass
    ''' 2 pump.
    ''' </summary>
    Public Property pwrFeedPressureMain As New clsPressure
    Public Property pwrFeedPressurePass2 As New clsPressure
    Public Property pwrFeedPressureERDBoost As New clsPressure
    Public Property pwrFeedPressureBoosterStage1 As New clsPressure
    Public Property pwrFeedPressureBoosterStage2 As New clsPressure
    Public Property pwrFeedPressureBoosterStage3 As New clsPressure
    Public Property pwrFeedPressureBoosterStage4 As New clsPressure
    Public Property pwrFeedPressureBoosterStage5 As New clsPressure

    Public Property pwrConcentratePressureMain As New clsPressure
    Public Property pwrConcentratePressurePass2 As New clsPressure
    Public Property pwrConcentratePressureERDBoost As New clsPressure
    Public Property pwrConcentratePressureBoosterStage1 As New clsPressure
    Public Property pwrConcentratePressureBoosterStage2 As New clsPressure
    Public Property pwrConcentratePressureBoosterStage3 As New clsPressure
    Public Property pwrConcentratePressureBoosterStage4 As New clsPressure
    Public Property pwrConcentratePressureBoosterStage5 As New clsPressure

    ''' <summary>
    ''' PumpPower reads these in gallons per minute; each pump's flow is paired with its own
    ''' efficiencies, except in the Turbo branch, which reuses the Main flow and efficiencies.
    ''' </summary>
    Public Property pwrPumpFeedFlowMain As New clsFlow
    Public Property pwrPumpFeedFlowPass2 As New clsFlow
    Public Property pwrPumpFeedFlowERDBoost As New clsFlow
    Public Property pwrPumpFeedFlowBoosterStage1 As New clsFlow
    Public Property pwrPumpFeedFlowBoosterStage2 As New clsFlow
    Public Property pwrPumpFeedFlowBoosterStage3 As New clsFlow
    Public Property pwrPumpFeedFlowBoosterStage4 As New clsFlow
    Public Property pwrPumpFeedFlowBoosterStage5 As New clsFlow

    Public Property pwrPermeateFlowMain As New clsFlow
    Public Property pwrPermeateFlowPass2 As New clsFlow
    Public Property pwrPermeateFlowERDBoost As New clsFlow
    Public Property pwrPermeateFlowBoosterStage1 As New clsFlow
    Public Property pwrPermeateFlowBoosterStage2 As New clsFlow
    Public Property pwrPermeateFlowBoosterStage3 As New clsFlow
    Public Property pwrPermeateFlowBoosterStage4 As New clsFlow
    Public Property pwrPermeateFlowBoosterStage5 As New clsFlow

    ''' <summary>
    ''' Efficiencies default to 0, so PumpPower gives 0 kW for a pump until its three efficiencies
    ''' are set.
    ''' </summary>
    Public Property pwrPumpEfficiencyMain As Single = 0
    Public Property pwrPumpEfficiencyPass2 As Single = 0
    Public Property pwrPumpEfficiencyERDBoost As Single = 0
    Public Property pwrPumpEfficiencyBoosterStage1 As Single = 0
    Public Property pwrPumpEfficiencyBoosterStage2 As Single = 0
    Public Property pwrPumpEfficiencyBoosterStage3 As Single = 0
    Public Property pwrPumpEfficiencyBoosterStage4 As Single = 0
    Public Property pwrPumpEfficiencyBoosterStage5 As Single = 0

    Public Property pwrMotorEfficiencyMain As Single = 0
    Public Property pwrMotorEfficiencyPass2 As Single = 0
    Public Property pwrMotorEfficiencyERDBoost As Single = 0
    Public Property pwrMotorEfficiencyBoosterStage1 As Single = 0
    Public Property pwrMotorEfficiencyBoosterStage2 As Single = 0
    Public Property pwrMotorEfficiencyBoosterStage3 As Single = 0
    Public Property pwrMotorEfficiencyBoosterStage4 As Single = 0
    Public Property pwrMotorEfficiencyBoosterStage5 As Single = 0

    Public Property pwrVFDEfficiencyMain As Single = 0
    Public Property pwrVFDEfficiencyPass2 As Single = 0
    Public Property pwrVFDEfficiencyERDBoost As Single = 0
    Public Property pwrVFDEfficiencyBoosterStage1 As Single = 0
    Public Property pwrVFDEfficiencyBoosterStage2 As Single = 0
    Public Property pwrVFDEfficiencyBoosterStage3 As Single = 0
    Public Property pwrVFDEfficiencyBoosterStage4 As Single = 0
    Public Property pwrVFDEfficiencyBoosterStage5 As Single = 0


    ''' <summary>
    ''' CalcPower writes each pump's kW here, overwriting values from earlier calls only for the
    ''' pumps its branches reach this time.
    ''' </summary>
    Public Property pwrPowerStagePassMain As New clsPowerUnits
    Public Property pwrPowerStagePassPass2 As New clsPowerUnits
    Public Property pwrPowerStagePassERDBoost As New clsPowerUnits
    Public Property pwrPowerStagePassBoosterStage1 As New clsPowerUnits
    Public Property pwrPowerStagePassBoosterStage2 As New clsPowerUnits
    Public Property pwrPowerStagePassBoosterStage3 As New clsPowerUnits
    Public Property pwrPowerStagePassBoosterStage4 As New clsPowerUnits
    Public Property pwrPowerStagePassBoosterStage5 As New clsPowerUnits

    ''' <summary>
    ''' CalcPower's running plant total in kW; the ERD branches replace it rather than adding to it,
    ''' so its final value depends on the order of steps there.
    ''' </summary>
    Public Property pwrPumpingPowerMain As New clsPowerUnits

    Public Property pwrRecoveryRatioMain As Single = 0
    Public Property pwrRecoveryRatioPass2 As Single = 0
    Public Property pwrRecoveryRatioBoosterStage1 As Single = 0

    ''' <summary>
    ''' Outputs of CalcPower in kWh per m³: kW divided by m³/h.
    ''' </summary>
    Public Property pwrPumpingSpecificEnergy As New clsEnergyUnits
    Public Property pwrPumpingSpecificEnergyForPass2 As New clsEnergyUnits
    Public Property pwrPumpingSpecificEnergyForERDBoost As New clsEnergyUnits

    Public Property pwrPumpingPowerMainForPass2 As Single = 0

    Public Property tmpErdValue As Single = 0
    Public Property pwrConcFlow As New clsFlow

    ''' <summary>
    ''' p_design has no initializer, so it must be assigned before CalcPower, which reads it on its
    ''' first branch.
    ''' </summary>
    Public Property p_design As clsDesign
    Public _TotalProductPass1Flow As New clsFlow
    ''' <summary>
    ''' Used only in two-pass designs, divided by NoTrainsPass1 to give product flow per train for
    ''' the pass 2 specific energy.
    ''' </summary>
    Public _TotalPlantProductFlow As New clsFlow
    ''' <summary>
    ''' CalcPower fills these from StagesList(1) to StagesList(5); the pressure numbered N+1 drives
    ''' booster stage N.
    ''' </summary>
    Public Property pwrBoosterPressStage2 As New clsPressure
    Public Property pwrBoosterPressStage3 As New clsPressure
    Public Property pwrBoosterPressStage4 As New clsPressure
    Public Property pwrBoosterPressStage5 As New clsPressure
    Public Property pwrBoosterPressStage6 As New clsPressure
#End Region

#Region "Power Calculations Formulas"

    ''' <summary>
    ''' Power in kW rises linearly with PSI times GPM. The three efficiencies enter as their product
    ''' over 1,000,000, so 80, 95 and 97 give a factor of 0.7372. With 100 gpm at 1000 psi: 74349.6
    ''' / (1712.14 × 0.7372) ≈ 58.9 kW.
    ''' </summary>
    Function PumpPower(Pressure As clsPressure, inFlow As clsFlow, pEff As Single, mEff As Single, vEFF As Single) As Single
        Dim PressConv As Single = Pressure(PressureUnits.PSI)
        Dim flo As Single = inFlow.Value(FlowUnits.GallonsPerMinute)
        Dim Answer As Single
        ' A pump, motor or VFD efficiency of zero or less returns 0 kW, so a pump left unconfigured
        ' adds nothing to the totals.
        If mEff > 0 And pEff > 0 And vEFF > 0 Then
            Answer = CType((flo * PressConv * 0.7457 * 0.997044) / (1712.14 * mEff * pEff * vEFF / 1000000), Single)
            Return Answer
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' The order of steps matters: pass powers come first, then boosters, then the ERD branches
    ''' (which may rebuild the total), then specific energy from whatever total results. tmpPressure
    ''' is used only for two-pass designs.
    ''' </summary>
    Sub CalcPower(tmpPressure As clsPressure)
        Dim pBoosterStage2Power As Single
        Dim p2passPower As Single
        Dim p1passPower As Single
        Dim pBoosterStage1Power As Single
        Dim pBoosterStage3Power As Single
        Dim pBoosterStage4Power As Single
        Dim pBoosterStage5Power As Single
        Dim p7passPower As Single

        'calculate power
        p1passPower = PumpPower(pwrFeedPressureMain, pwrPumpFeedFlowMain, pwrPumpEfficiencyMain, pwrMotorEfficiencyMain, pwrVFDEfficiencyMain)
        ' The Main stage figure keeps the pass 1 pump alone even when later branches change the
        ' total.
        pwrPowerStagePassMain(PowerUnits.kw) = p1passPower
        pwrPumpingPowerMain(PowerUnits.kw) = p1passPower 'TotalPumpPower for First Pass

        If p_design.PassCount = 2 Then 'if 2 -pass
            p2passPower = PumpPower(pwrFeedPressurePass2, pwrPumpFeedFlowPass2, pwrPumpEfficiencyPass2, pwrMotorEfficiencyPass2, pwrVFDEfficiencyPass2)

            ' Since power is linear in pressure, subtracting this equals pumping pass 2 flow at
            ' the pass 2 pressure minus tmpPressure; e.g. 250 psi less 150 psi counts as 100 psi.
            Dim ERDPumpPower As Single = PumpPower(tmpPressure, pwrPumpFeedFlowPass2, pwrPumpEfficiencyPass2, pwrMotorEfficiencyPass2, pwrVFDEfficiencyPass2)

            ' Pass 2 is counted net of the tmpPressure power (without an inter-pass pump the pass 1
            ' pump already delivers it), in its stage figure and in the totals.
            p2passPower = p2passPower - ERDPumpPower
            pwrPowerStagePassPass2(PowerUnits.kw) = p2passPower
            ' Assigned rather than added, so any earlier total is replaced by pass 1 plus net pass
            ' 2.
            pwrPumpingPowerMain(PowerUnits.kw) = (p1passPower + p2passPower)  'TotalPumpPower for Both Pass
        End If

        ' Boosters are counted only when automatic or manual pumping is chosen. Each booster adds
        ' its power to the total built so far, which may already include pass 2.
        If p_design.DesignOptions.PumpAuto = True Or p_design.DesignOptions.PumpManual = True Then

            ' A booster exists in front of each pass 1 stage after the first, so booster N is
            ' costed only if StagesList has an index N. It is costed at that stage's
            ' BoosterTurboPressure.
            If p_design.Passes(0).StagesList.Count > 1 Then
                pwrBoosterPressStage2(PressureUnits.PSI) = p_design.Passes(0).StagesList(1).BoosterTurboPressure(PressureUnits.PSI) 'useed for pRESSURE after staging pump
                pBoosterStage1Power = PumpPower(pwrBoosterPressStage2, pwrPumpFeedFlowBoosterStage1, pwrPumpEfficiencyBoosterStage1, pwrMotorEfficiencyBoosterStage1, pwrVFDEfficiencyBoosterStage1)
                pwrPowerStagePassBoosterStage1(PowerUnits.kw) = pBoosterStage1Power
                ' Unlike the later boosters, this sum is not reformatted.
                pwrPumpingPowerMain(PowerUnits.kw) = pwrPumpingPowerMain(PowerUnits.kw) + pwrPowerStagePassBoosterStage1(PowerUnits.kw)
            End If

            If p_design.Passes(0).StagesList.Count > 2 Then
                pwrBoosterPressStage3(PressureUnits.PSI) = p_design.Passes(0).StagesList(2).BoosterTurboPressure(PressureUnits.PSI) 'useed for pRESSURE after staging pump
                pBoosterStage2Power = PumpPower(pwrBoosterPressStage3, pwrPumpFeedFlowBoosterStage2, pwrPumpEfficiencyBoosterStage2, pwrMotorEfficiencyBoosterStage2, pwrVFDEfficiencyBoosterStage2)
                pwrPowerStagePassBoosterStage2(PowerUnits.kw) = pBoosterStage2Power
                ' The running total is formatted with "#0.0" and read back with Val; with a period
                ' decimal separator 71.245 becomes 71.2.
                pwrPumpingPowerMain(PowerUnits.kw) = CSng(Val(pwrPumpingPowerMain(PowerUnits.kw) + pwrPowerStagePassBoosterStage2(PowerUnits.kw)).ToString("#0.0"))
            End If

            If p_design.Passes(0).StagesList.Count > 3 Then
                pwrBoosterPressStage4(PressureUnits.PSI) = p_design.Passes(0).StagesList(3).BoosterTurboPressure(PressureUnits.PSI) 'useed for pRESSURE after staging pump

                pBoosterStage3Power = PumpPower(pwrBoosterPressStage4, pwrPumpFeedFlowBoosterStage3, pwrPumpEfficiencyBoosterStage3, pwrMotorEfficiencyBoosterStage3, pwrVFDEfficiencyBoosterStage3)
                pwrPowerStagePassBoosterStage3(PowerUnits.kw) = pBoosterStage3Power
                pwrPumpingPowerMain(PowerUnits.kw) = CSng(Val(pwrPumpingPowerMain(PowerUnits.kw) + pwrPowerStagePassBoosterStage3(PowerUnits.kw)).ToString("#0.0"))
            End If


            If p_design.Passes(0).StagesList.Count > 4 Then
                pwrBoosterPressStage5(PressureUnits.PSI) = p_design.Passes(0).StagesList(4).BoosterTurboPressure(PressureUnits.PSI) 'useed for pRESSURE after staging pump

                pBoosterStage4Power = PumpPower(pwrBoosterPressStage5, pwrPumpFeedFlowBoosterStage4, pwrPumpEfficiencyBoosterStage4, pwrMotorEfficiencyBoosterStage4, pwrVFDEfficiencyBoosterStage4)
                pwrPowerStagePassBoosterStage4(PowerUnits.kw) = pBoosterStage4Power
                pwrPumpingPowerMain(PowerUnits.kw) = CSng(Val(pwrPumpingPowerMain(PowerUnits.kw) + pwrPowerStagePassBoosterStage4(PowerUnits.kw)).ToString("#0.0"))
            End If

            If p_design.Passes(0).StagesList.Count > 5 Then
                pwrBoosterPressStage6(PressureUnits.PSI) = p_design.Passes(0).StagesList(5).BoosterTurboPressure(PressureUnits.PSI) 'useed for pRESSURE after staging pump

                pBoosterStage5Power = PumpPower(pwrBoosterPressStage6, pwrPumpFeedFlowBoosterStage5, pwrPumpEfficiencyBoosterStage5, pwrMotorEfficiencyBoosterStage5, pwrVFDEfficiencyBoosterStage5)
                pwrPowerStagePassBoosterStage5(PowerUnits.kw) = pBoosterStage5Power
                pwrPumpingPowerMain(PowerUnits.kw) = CSng(Val(pwrPumpingPowerMain(PowerUnits.kw) + pwrPowerStagePassBoosterStage5(PowerUnits.kw)).ToString("#0.0"))
            End If

        End If

        'for Recirculation

        If p_design.DesignOptions.ERD And p_design.Passes(0).StagesList.Count = 1 Then
            ' The enclosing test requires exactly one pass 1 stage, so no booster branch ran.
            ' Rebuilding the total below therefore drops nothing but the pass 2 sum, which is
            ' added back when PassCount is 2.
            If p_design.DesignOptions.ERD = ErdCalculationTypes.PressureWorkExchanger Then
                Dim tmpBooPr As Single
                Dim p As clsPressure = pwrFeedPressureERDBoost
                ' Only the exact lowercase text "psi" uses the PSI reading as is; any other unit
                ' text scales it by 14.5, e.g. 2.5 becomes 36.25.
                If p_design.ERDPressureWorkExchanger.BoostPressureUnit = "psi" Then
                    tmpBooPr = p_design.ERDPressureWorkExchanger.BoostPressure(PressureUnits.PSI)
                Else
                    tmpBooPr = CType(p_design.ERDPressureWorkExchanger.BoostPressure(PressureUnits.PSI) * 14.5, Single)
                End If
                p(PressureUnits.PSI) = tmpBooPr

                p7passPower = PumpPower(p, pwrPumpFeedFlowERDBoost, pwrPumpEfficiencyERDBoost, pwrMotorEfficiencyERDBoost, pwrVFDEfficiencyERDBoost)
                pwrPowerStagePassERDBoost(PowerUnits.kw) = p7passPower
                ' The total becomes ERD boost pump plus pass 1 pump, replacing the earlier value.
                pwrPumpingPowerMain(PowerUnits.kw) = p7passPower + p1passPower

                If p_design.PassCount = 2 Then
                    pwrPumpingPowerMain(PowerUnits.kw) = pwrPumpingPowerMain(PowerUnits.kw) + p2passPower
                End If

            ElseIf p_design.DesignOptions.ERD = ErdCalculationTypes.Turbo Then

                Dim p7PassPressureTurbo As New clsPressure
                Dim tmpBooPr As Single = p_design.ERDTurbo.BoostProvidedByTurbo(PressureUnits.PSI)
                ' The main pump is recosted at stage 1 feed pressure less the turbo's boost, e.g.
                ' 900 psi with a 200 psi boost gives 700 psi.
                p7PassPressureTurbo(PressureUnits.PSI) = p_design.Passes(0).StagesList(0).FeedPressure(PressureUnits.PSI) - tmpBooPr
                p7passPower = PumpPower(p7PassPressureTurbo, pwrPumpFeedFlowMain, pwrPumpEfficiencyMain, pwrMotorEfficiencyMain, pwrVFDEfficiencyMain)

                ' This replaces the pass 1 figure in the total. pwrPowerStagePassMain keeps the
                ' full-pressure value, and the turbo figure is stored in no stage property.
                pwrPumpingPowerMain(PowerUnits.kw) = p7passPower
                If p_design.PassCount = 2 Then
                    pwrPumpingPowerMain(PowerUnits.kw) = pwrPumpingPowerMain(PowerUnits.kw) + p2passPower
                End If
            End If
        End If

        Dim pwrSpecificEnergyMain As Single
        Dim pwrSpecificEnergyPass2 As Single

        If p_design.PassCount = 2 Then

            ' For two passes the main figure uses only the pass 1 pump's own kW over pass 1
            ' permeate flow, leaving out boosters and pass 2.
            pwrSpecificEnergyMain = pwrPowerStagePassMain(PowerUnits.kw) / p_design.Passes(0).PermeateFlow.Value(FlowUnits.MeterCubicPerHour)
            Dim ProductFlowPerTrain As Single = _TotalPlantProductFlow.Value(FlowUnits.MeterCubicPerHour) / p_design.NoTrainsPass1
            ' Total power over product per train: with 400 m³/h plant product, 2 trains and 600
            ' kW, this gives 600 / 200 = 3 kWh/m³.
            pwrSpecificEnergyPass2 = pwrPumpingPowerMain(PowerUnits.kw) / ProductFlowPerTrain
        Else
            ' For a single pass, the whole total, including any booster or ERD power, is divided
            ' by pass 1 permeate flow.
            pwrSpecificEnergyMain = pwrPumpingPowerMain(PowerUnits.kw) / p_design.Passes(0).PermeateFlow.Value(FlowUnits.MeterCubicPerHour)
        End If
        pwrPumpingSpecificEnergy(EnergyUnits.kwhrPerm3) = pwrSpecificEnergyMain
        ' For single-pass designs pwrSpecificEnergyPass2 is never assigned, so the Pass2 result is
        ' set to 0.
        pwrPumpingSpecificEnergyForPass2(EnergyUnits.kwhrPerm3) = pwrSpecificEnergyPass2
    End Sub


#End Region

End Class
