' Handles the power requirement, chemical requirement and cost options of the design form,
' together with the post-treatment chemical figures. Each option's Click handler shows its own
' panel and tab and clears the other two options. The print and default-value buttons stay enabled
' only while some option is still selected. CalculatePowerRequirement loads inputs through
' PowerCalculationFields and runs m_PowerCalc.CalcPower. It then copies the results into output
' boxes, converted to the unit text shown in the matching labels, and branches on pass count, ERD
' type and booster stages. The post-treatment routines read chemical consumption from the design's
' final pass and copy or zero the dose inputs.
Imports ImsdObjects

Partial Public Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    ''' <summary>
    ''' Passed to the design report as its plant data; nothing in these routines reads or sets it
    ''' otherwise.
    ''' </summary>
    Dim ImsPlantData As clsPlantData
    ''' <summary>
    ''' Holds the inputs and results of the power calculation. It must already exist when
    ''' CalculatePowerRequirement runs, because that method calls CalcPower on it and reads its
    ''' result properties. It is also handed to the design report.
    ''' </summary>
    Dim m_PowerCalc As clsPowerCalculation

    ''' <summary>
    ''' These public fields are snapshots of the post-treatment dose inputs. They change only when
    ''' AssignChemicalValue copies the numeric controls into them, so they can differ from what the
    ''' controls currently show.
    ''' </summary>
    Public PT_NaOH_1 As Single
    Public PT_NaHCO3_2 As Single
    Public PT_Na2CO3_3 As Single
    Public PT_CaOH2_4 As Single
    Public PT_H2SO4_5 As Single
    Public PT_HCl_6 As Single
    Public PT_CO2_7 As Single
    Public PT_NaOCl As Single

    ''' <summary>
    ''' Set only when a two-pass calculation runs; a single-pass calculation leaves whatever value
    ''' it held before.
    ''' </summary>
    Public SpecificEnergyPass2 As Single


#Region "Power Requirement cal and check"


    'Calculate Power for PreviouslySaved Values
    Sub PowerRequirementChecked()
        ' Only prepares the power requirement view: it sets which panels are visible and where
        ' focus goes, then calls SetPowerReqFlowsMaxMin. No power figures are computed here.
        TabControl1.SelectedTab = tpPowerRequirement
        plPwrReq.Visible = True

        ' The cost and chemical options are cleared by hand so that only the power option remains
        ' selected.
        rbCost.Checked = False
        rbChemicalRequirement.Checked = False

        rbCalculationPrint.Enabled = True
        rbDefaultValues.Enabled = True

        ' The second-pass power inputs only make sense when the design has two passes.
        If gPassCount.PassCount = 2 Then
            pnlPwrPass2.Visible = True
        Else
            pnlPwrPass2.Visible = False
        End If

        ' The ERD boost panel is shown only when ERD is chosen, pass 1 has a single stage, and the
        ' ERD type label reads the Px type. A label matching neither Px nor Turbo leaves the
        ' panel's visibility unchanged, since the Select has no Else branch.
        If rbERD.Checked = True Then
            'Check for ERD or Turbo
            If nudStagesPass1.Value = 1 Then
                Select Case lblERDType.Text
                    Case ERDTypePx
                        pnlPwrErdBoost.Visible = True

                    Case ERDTypeTurbo
                        pnlPwrErdBoost.Visible = False


                End Select
            Else
                pnlPwrErdBoost.Visible = False
            End If

        Else
            pnlPwrErdBoost.Visible = False

        End If

        'Main power Calculation 
        If rbManual.Checked = True Then

            ' With N stages, booster panels 2 to N are shown only where that stage's booster
            ' pressure is above zero. Panels above N are not touched and keep their earlier
            ' visibility. A stage count of 1, or any count outside 2 to 6, changes nothing.
            ' Example: 3 stages, stage 2 pressure 0, stage 3 pressure 5 gives stage 2 hidden and
            ' stage 3 shown.
            Select Case nudStagesPass1.Value
                Case 2

                    If tbBoosterPrePass1stage2.Value > 0 Then
                        pnlPwrBoosterstage2.Visible = True
                    Else
                        pnlPwrBoosterstage2.Visible = False
                    End If

                Case 3

                    If tbBoosterPrePass1stage2.Value > 0 Then
                        pnlPwrBoosterstage2.Visible = True
                    Else
                        pnlPwrBoosterstage2.Visible = False
                    End If

                    'Check for Stage 2
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        pnlPwrBoosterstage3.Visible = True
                    Else
                        pnlPwrBoosterstage3.Visible = False
                    End If

                Case 4

                    If tbBoosterPrePass1stage2.Value > 0 Then
                        pnlPwrBoosterstage2.Visible = True
                    Else
                        pnlPwrBoosterstage2.Visible = False
                    End If

                    'Check for Stage 2
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        pnlPwrBoosterstage3.Visible = True
                    Else
                        pnlPwrBoosterstage3.Visible = False
                    End If
                    If tbBoosterPrePass1stage4.Value > 0 Then
                        pnlPwrBoosterstage4.Visible = True
                    Else
                        pnlPwrBoosterstage4.Visible = False
                    End If

                Case 5
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        pnlPwrBoosterstage2.Visible = True
                    Else
                        pnlPwrBoosterstage2.Visible = False
                    End If
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        pnlPwrBoosterstage3.Visible = True
                    Else
                        pnlPwrBoosterstage3.Visible = False
                    End If
                    'Check for Stage 2
                    If tbBoosterPrePass1stage4.Value > 0 Then
                        pnlPwrBoosterstage4.Visible = True
                    Else
                        pnlPwrBoosterstage4.Visible = False
                    End If
                    If tbBoosterPrePass1stage5.Value > 0 Then
                        pnlPwrBoosterstage5.Visible = True
                    Else
                        pnlPwrBoosterstage5.Visible = False
                    End If
                Case 6
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        pnlPwrBoosterstage2.Visible = True
                    Else
                        pnlPwrBoosterstage2.Visible = False
                    End If
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        pnlPwrBoosterstage3.Visible = True
                    Else
                        pnlPwrBoosterstage3.Visible = False
                    End If
                    'Check for Stage 2
                    If tbBoosterPrePass1stage4.Value > 0 Then
                        pnlPwrBoosterstage4.Visible = True
                    Else
                        pnlPwrBoosterstage4.Visible = False
                    End If
                    If tbBoosterPrePass1stage5.Value > 0 Then
                        pnlPwrBoosterstage5.Visible = True
                    Else
                        pnlPwrBoosterstage5.Visible = False
                    End If
                    If tbBoosterPrePass1stage6.Value > 0 Then
                        pnlPwrBoosterstage6.Visible = True
                    Else
                        pnlPwrBoosterstage6.Visible = False
                    End If
            End Select
        Else
            ' Outside manual mode no per-stage booster pumps are shown, so every booster panel is
            ' hidden.
            pnlPwrBoosterstage2.Visible = False
            pnlPwrBoosterstage3.Visible = False
            pnlPwrBoosterstage4.Visible = False
            pnlPwrBoosterstage5.Visible = False
            pnlPwrBoosterstage6.Visible = False
        End If

        Me.tbPwrPumpEfficiencyMain.Focus()
        ' Runs after the panels are set, so it works on the final layout of the power view.
        SetPowerReqFlowsMaxMin()

    End Sub

    Private Sub rbPwrReq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPwrReq.Click
        ' When this option is unchecked, print and defaults stay enabled only if cost is still
        ' checked. The chemical option is not considered here.
        If rbPwrReq.Checked = True Then

            PowerRequirementChecked()
        Else
            If rbCost.Checked = True Then
                rbCalculationPrint.Enabled = True
                rbDefaultValues.Enabled = True
            Else
                rbCalculationPrint.Enabled = False
                rbDefaultValues.Enabled = False
            End If
            plPwrReq.Visible = False
        End If
    End Sub

    Private Sub rbChemicalRequirement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbChemicalRequirement.Click
        ' Unchecking this option disables print and defaults whatever the other options' state.
        If rbChemicalRequirement.Checked = True Then

            TabControl1.SelectedTab = tpChemicalReq

            rbCost.Checked = False
            rbPwrReq.Checked = False
            pnlChemReq.Visible = True
            rbCalculationPrint.Enabled = True
            rbDefaultValues.Enabled = True
            Me.tbChemSolutionConcSMBSPass1.Focus()
        Else
            pnlChemReq.Visible = False
            rbCalculationPrint.Enabled = False
            rbDefaultValues.Enabled = False
        End If

    End Sub
#End Region

#Region "Costing calculation and input"

    Private Sub rbCost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCost.Click
        ' Selecting cost brings up both the input panel and the results panel.
        If rbCost.Checked = True Then


            TabControl1.SelectedTab = Me.tpCost
            pnlCost.Visible = True
            pnlCostCalculationResuls.Visible = True

            rbPwrReq.Checked = False
            rbChemicalRequirement.Checked = False
            rbCalculationPrint.Enabled = True
            rbDefaultValues.Enabled = True

            ' The five result labels echo the capital cost unit currently chosen in the combo box.
            Me.Label11.Text = cmbCapitalCostUnit.Text
            Me.Label17.Text = cmbCapitalCostUnit.Text
            Me.Label18.Text = cmbCapitalCostUnit.Text
            Me.Label19.Text = cmbCapitalCostUnit.Text
            Me.Label20.Text = cmbCapitalCostUnit.Text

            Me.cmbPlantCapcityUnit.Focus()
        Else
            If rbPwrReq.Checked = True Then
                rbCalculationPrint.Enabled = True
                rbDefaultValues.Enabled = True
            Else
                rbCalculationPrint.Enabled = False
                rbDefaultValues.Enabled = False
            End If

            ' Deselecting cost discards the entered cost data before the panels are hidden.
            ClearCostData()

            pnlCost.Visible = False

            pnlCostCalculationResuls.Visible = False
        End If
    End Sub


    Private Sub rbCalculationPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCalculationPrint.Click

        ' Both branches build the same modal report. They pass it this form, the language
        ' selection, and every input, design, plant, cost and power object, and dispose of it once
        ' the dialog closes.
        If rbPwrReq.Checked = True Then

            Dim objDesignReport As New frmDesignReport

            objDesignReport.refDesForm = Me
            objDesignReport.refLangSelction = Me.f_LangSel
            objDesignReport.m_inputs = m_Inputs
            objDesignReport.m_imsddata = ImsdData
            objDesignReport.m_Design = m_Design
            objDesignReport.m_PlantData = ImsPlantData
            objDesignReport.m_CostCalculation = calcost
            objDesignReport.m_PowerCalculation = Me.m_PowerCalc

            objDesignReport.ShowDialog()
            objDesignReport.Dispose()
        Else
            Dim dsgnreportFromDb As New frmDesignReport()

            dsgnreportFromDb.refDesForm = Me
            dsgnreportFromDb.refLangSelction = Me.f_LangSel
            dsgnreportFromDb.m_inputs = m_Inputs
            dsgnreportFromDb.m_imsddata = ImsdData
            dsgnreportFromDb.m_Design = m_Design
            dsgnreportFromDb.m_PlantData = ImsPlantData
            dsgnreportFromDb.m_CostCalculation = calcost
            dsgnreportFromDb.m_PowerCalculation = Me.m_PowerCalc
            dsgnreportFromDb.ShowDialog()
            dsgnreportFromDb.Dispose()

        End If

        ' Unchecked again so the option works as a one-shot action and can be clicked once more.
        rbCalculationPrint.Checked = False
    End Sub

    Sub CalculatePowerRequirement()
        ' Loads the form's entries into m_PowerCalc; it must run before CalcPower, which takes the
        ' pressure of stream 29 as its argument.
        PowerCalculationFields()
        m_PowerCalc.CalcPower(ROStreams(29).Pressure)
        ' Each result is converted to the unit text in the label next to its box, so changing a
        ' unit label changes the number shown.
        tbPwrPowerStgPassMainKw.Value = m_PowerCalc.pwrPowerStagePassMain.ValueInUnits(lblPowerStagePassUnitkw.Text)
        tbPwrTotalPumpPowerMainKw.Value = m_PowerCalc.pwrPumpingPowerMain.ValueInUnits(lblPowerStagePassUnitkw.Text)

        ' With two passes, the main specific energy box shows the pass 2 based figure instead of
        ' the single-pass one. The total pumping power is written again here with the same value.
        If gPassCount.PassCount = 2 Then
            tbPwrPowerStgPass2Kw.Value = m_PowerCalc.pwrPowerStagePassPass2.ValueInUnits(lblPowerStagePassUnitkw.Text)
            tbPwrTotalPumpPowerMainKw.Value = m_PowerCalc.pwrPumpingPowerMain.ValueInUnits(lblPowerStagePassUnitkw.Text)
            tbPwrPumpSpecEnergyMain.Value = m_PowerCalc.pwrPumpingSpecificEnergyForPass2.ValueInUnits(lblPwrSpecificEnergyUnit.Text)

        Else
            tbPwrPumpSpecEnergyMain.Value = m_PowerCalc.pwrPumpingSpecificEnergy.ValueInUnits(lblPwrSpecificEnergyUnit.Text)
        End If

        ' Always stores the specific energy from the single-pass result, whatever the pass count.
        Pass1SEWhenTwoPass = m_PowerCalc.pwrPumpingSpecificEnergy.ValueInUnits(lblPwrSpecificEnergyUnit.Text)

        If gPassCount.PassCount = 2 Then
            ' Pass 2 specific energy is pass 2 power in kW divided by the permeate flow of
            ' Passes(1) in m3/h. For example, 50 kW over 100 m3/h gives 0.5 kWh/m3, which is then
            ' converted to the label unit.
            Pass2SpecEnergy.Value(EnergyUnits.kWh_per_m3_of_feed) = m_PowerCalc.pwrPowerStagePassPass2.Value(PowerUnits.kW) / m_Design.Passes(1).PermeateFlow.Value(FlowUnits.m3perhr)
            SpecificEnergyPass2 = Pass2SpecEnergy.ValueInUnits(lblPwrSpecificEnergyUnit.Text)

        End If


        ' Boost pump outputs are filled only for a single-stage pass 1 with a Px-type ERD. The
        ' Turbo case and multi-stage designs write nothing.
        If rbERD.Checked = True Then

            If nudStagesPass1.Value = 1 Then
                Select Case lblERDType.Text
                    Case ERDTypePx
                        tbPwrPowerStgPassERDBoostKw.Value = m_PowerCalc.pwrPowerStagePassERDBoost.ValueInUnits(lblPowerStagePassUnitkw.Text)
                        tbPwrFeedPressureERDBoost.Value = m_PowerCalc.pwrFeedPressureERDBoost.ValueInUnits(lblPwrFeedPressureUnit.Text)
                        tbPwrPumpFeedFlowERDBoost.Value = m_PowerCalc.pwrPumpFeedFlowERDBoost.ValueInUnits(lblPwrPerFlowUnit.Text)
                    Case ERDTypeTurbo

                End Select
            Else

            End If

        End If

        'Main power Calculation 
        If rbManual.Checked = True Then
            ' Stage numbers are offset by one: the stage 2 box takes
            ' pwrPowerStagePassBoosterStage1, stage 3 takes BoosterStage2, and so on up to stage 6
            ' from BoosterStage5. Boxes whose stage has no booster pressure above zero keep their
            ' old value.
            Select Case nudStagesPass1.Value
                Case 2

                    If tbBoosterPrePass1stage2.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage2Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If
                Case 3
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage2Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If
                    'Check for Stage 2
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage3Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage2.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If

                Case 4
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage2Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If

                    'Check for Stage 2
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage3Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage2.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If
                    If tbBoosterPrePass1stage4.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage4Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage3.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If

                Case 5

                    If tbBoosterPrePass1stage2.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage2Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage3Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage2.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If

                    'Check for Stage 2
                    If tbBoosterPrePass1stage4.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage4Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage3.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If
                    If tbBoosterPrePass1stage5.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage5Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage4.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If
                Case 6
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage2Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage3Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage2.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If

                    'Check for Stage 2
                    If tbBoosterPrePass1stage4.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage4Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage3.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If
                    If tbBoosterPrePass1stage5.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage5Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage4.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If
                    If tbBoosterPrePass1stage6.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage6Kw.Value = m_PowerCalc.pwrPowerStagePassBoosterStage5.ValueInUnits(lblPowerStagePassUnitkw.Text)
                    End If

            End Select
        End If

        ' Runs last, after every power output has been written.
        BHPPumpingPowerAssignment()

    End Sub

    Private Sub rbDefaultValues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDefaultValues.Click
        ' Resets pump, motor and VFD efficiencies to 87, 95 and 97 for every pump group, including
        ' hidden ones. It then recalculates so the outputs match the new defaults.
        If rbPwrReq.Checked = True Then
            Me.tbPwrPumpEfficiencyMain.Value = 87
            Me.tbPwrMotorEfficiencyMain.Value = 95
            Me.tbPwrVFDEfficiencyMain.Value = 97

            Me.tbPwrPumpEfficiencyPass2.Value = 87
            Me.tbPwrMotorEfficiencyPass2.Value = 95
            Me.tbPwrVFDEfficiencyPass2.Value = 97

            Me.tbPwrPumpEfficiencyErdBoost.Value = 87
            Me.tbPwrMotorEfficiencyERDBoost.Value = 95
            Me.tbPwrVFDEfficiencyERDBoost.Value = 97

            Me.tbPwrPumpEfficiencyBoosterStage2.Value = 87
            Me.tbPwrMotorEfficiencyBoosterstage2.Value = 95
            Me.tbPwrVFDEfficiencyBoosterStage2.Value = 97

            Me.tbPwrPumpEfficiencyBoosterStage3.Value = 87
            Me.tbPwrMotorEfficiencyBoosterstage3.Value = 95
            Me.tbPwrVFDEfficiencyBoosterStage3.Value = 97

            Me.tbPwrPumpEfficiencyBoosterStage4.Value = 87
            Me.tbPwrMotorEfficiencyBoosterstage4.Value = 95
            Me.tbPwrVFDEfficiencyBoosterStage4.Value = 97

            Me.tbPwrPumpEfficiencyBoosterStage5.Value = 87
            Me.tbPwrMotorEfficiencyBoosterstage5.Value = 95
            Me.tbPwrVFDEfficiencyBoosterStage5.Value = 97

            Me.tbPwrPumpEfficiencyBoosterStage6.Value = 87
            Me.tbPwrMotorEfficiencyBoosterstage6.Value = 95
            Me.tbPwrVFDEfficiencyBoosterStage6.Value = 97

            ShowErrorMessage("Power requirement default values set successfully.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "Default for power requirement"))

            CalculatePowerRequirement()
            PowerCalculationDefaultsChange()
        ElseIf rbCost.Checked = True Then

            ' Defaults are applied before the change routine runs, so that routine sees the new
            ' values.
            SetCostCalculationDefaultValues()
            ShowErrorMessage("Costs default values set successfully.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "Default for cost"))
            CostCalculationDefaultValuesChange()
        ElseIf rbChemicalRequirement.Checked = True Then
            ' Output values are refreshed straight after the chemical defaults are set, so the
            ' displayed consumptions match them.
            SetChemicalRequirementDefaultValues()
            ChemicalOutputValueAssignment()
            ShowErrorMessage("Chemical Requirement default values set successfully.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "Default for Chemical Requirement"))

        Else
            ' With no option selected, the handler leaves at once and the defaults option is not
            ' unchecked.
            Exit Sub
        End If
        ' Unchecked so the option works as a one-shot action.
        rbDefaultValues.Checked = False
    End Sub
#End Region
    Sub PostTreatmentChemicalRequirement()
        ' Input values are pushed into the design before consumptions are read back. Every
        ' consumption is converted to the unit text in the consumption label.
        ChemicalInputValueAssignment()
        Dim LocalConversion As String
        LocalConversion = Me.lblPT_ConsumptionUnit.Text

        ' A one-pass design reads post-treatment from Passes(0); any other pass count reads
        ' Passes(1).
        If gPassCount.PassCount = 1 Then

            Dim PostChem1 As clsChemicals = m_Design.Passes(0).PostTreatmentChemicals

            'Sodium hydroxide Consumption
            tbPTChemConsumption_NaOH.Value = PostChem1.NaOH.Consumption(LocalConversion)

            tbPTChemConsumption_NaHCO3.Value = PostChem1.NaHCO3.Consumption(LocalConversion)

            tbPTChemConsumption_Na2CO3.Value = PostChem1.Na2CO3.Consumption(LocalConversion)

            tbPTChemConsumption_CaOH2.Value = PostChem1.CaOH2.Consumption(LocalConversion)

            tbPTChemConsumption_H2SO4.Value = PostChem1.H2SO4.Consumption(LocalConversion)

            tbPTChemConsumption_HCl.Value = PostChem1.HCL.Consumption(LocalConversion)

            tbPTChemConsumption_CO2.Value = PostChem1.CO2.Consumption(LocalConversion)

            tbPTChemConsumption_NaOCl.Value = PostChem1.NaOCL.Consumption(LocalConversion)
            ' Clears only the local reference; the chemicals object stays owned by the design
            ' pass.
            PostChem1 = Nothing
        Else


            ' Same eight chemicals and unit conversion as the one-pass branch, taken from the
            ' second pass instead.
            Dim PostChem1 As clsChemicals = m_Design.Passes(1).PostTreatmentChemicals

            'Sodium hydroxide Consumption
            tbPTChemConsumption_NaOH.Value = PostChem1.NaOH.Consumption(LocalConversion)

            tbPTChemConsumption_NaHCO3.Value = PostChem1.NaHCO3.Consumption(LocalConversion)

            tbPTChemConsumption_Na2CO3.Value = PostChem1.Na2CO3.Consumption(LocalConversion)

            tbPTChemConsumption_CaOH2.Value = PostChem1.CaOH2.Consumption(LocalConversion)

            tbPTChemConsumption_H2SO4.Value = PostChem1.H2SO4.Consumption(LocalConversion)

            tbPTChemConsumption_HCl.Value = PostChem1.HCL.Consumption(LocalConversion)

            tbPTChemConsumption_CO2.Value = PostChem1.CO2.Consumption(LocalConversion)

            tbPTChemConsumption_NaOCl.Value = PostChem1.NaOCL.Consumption(LocalConversion)
            PostChem1 = Nothing
        End If

    End Sub

    Sub AssignChemicalValue()


        ' Copies each post-treatment dose control into its public field. The Na2CO3 field is read
        ' from the control named nudNa2CO3_1.
        PT_NaOH_1 = Me.nudNaOH_1.Value

        PT_NaHCO3_2 = Me.nudNaHCO3_2.Value

        PT_Na2CO3_3 = Me.nudNa2CO3_1.Value

        PT_CaOH2_4 = Me.nudCaOH2_4.Value

        PT_H2SO4_5 = Me.nudH2SO4_5.Value

        PT_HCl_6 = Me.nudHCl_6.Value

        PT_CO2_7 = Me.nudCO2_7.Value

        PT_NaOCl = Me.nudPTNaOCl.Value

    End Sub

    Sub RestorePostTreatmentData()
        ' Zeroes every dose control. The public PT_ fields keep their old values until
        ' AssignChemicalValue runs again.
        nudNaOH_1.Value = 0
        nudNaHCO3_2.Value = 0
        nudNa2CO3_1.Value = 0
        nudCaOH2_4.Value = 0
        nudH2SO4_5.Value = 0
        nudHCl_6.Value = 0
        nudCO2_7.Value = 0
        nudPTNaOCl.Value = 0
    End Sub




End Class
