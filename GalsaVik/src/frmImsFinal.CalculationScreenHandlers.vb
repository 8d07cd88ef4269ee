Imports ImsdObjects

Partial Public Class frmImsFinal
    Inherits frmBaseForms

    ''' <summary>
    ''' Set while CostCalculation writes its own boxes, whose TextChanged would start it again.
    ''' </summary>
    Private bCostCalculating As Boolean = False

    ''' <summary>
    ''' m3 in a thousand US gallons: a per-kgal figure is the per-m3 figure times this.
    ''' </summary>
    Private Const M3PerKgal As Single = 3.785411784

    ''' <summary>
    ''' After a run: power, chemicals, cost and the post-treated water, worked out from the design
    ''' just calculated, and the choice of a stream to save as an analysis.
    ''' </summary>
    Public Sub CalculateAfterRun()
        If lblPwrPerFlowUnit.Text = "" Then lblPwrPerFlowUnit.Text = cmbPermeateFlow.Text
        CalculatePowerRequirement()
        ' The flows the chemical doses go with, in the design's flow unit.
        Dim unit As String = cmbPermeateFlow.Text
        tbChemFeedFlow_Pass1.Value = m_Design.Passes(0).FeedFlow.ValueInUnits(unit)
        tbChemPermeateFlow_Pass1.Value = m_Design.Passes(0).PermeateFlow.ValueInUnits(unit)
        tbChemTotalProductFlow_Pass1.Value = ROStreams(39).Flow.ValueInUnits(unit)
        pnlChemPass2Flows.Visible = m_Design.PassCount = 2
        If m_Design.PassCount = 2 Then
            tbChemFeedFlow_Pass2.Value = m_Design.Passes(1).FeedFlow.ValueInUnits(unit)
            tbChemPermeateFlow_Pass2.Value = m_Design.Passes(1).PermeateFlow.ValueInUnits(unit)
            tbChemTotalProductFlow_Pass2.Value = ROStreams(35).Flow.ValueInUnits(unit)
        End If
        ChemicalOutputValueAssignment()
        CostCalculation()
        PostTreatmentCalculation()
        AnalysisSaveVisibility(True)
    End Sub

#Region "Power requirement"
    Private Sub tbPwrPumpEfficiencyMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrPumpEfficiencyMain.KeyPress
        bInputPEMain = True
    End Sub
    Private Sub tbPwrPumpEfficiencyErdBoost_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrPumpEfficiencyErdBoost.KeyPress
        bInputPEERDBoost = True
    End Sub
    Private Sub tbPwrPumpEfficiencyBoosterStage2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrPumpEfficiencyBoosterStage2.KeyPress
        bInputPEBoost2 = True
    End Sub
    Private Sub tbPwrPumpEfficiencyBoosterStage3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrPumpEfficiencyBoosterStage3.KeyPress
        bInputPEBoost3 = True
    End Sub
    Private Sub tbPwrPumpEfficiencyBoosterStage4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrPumpEfficiencyBoosterStage4.KeyPress
        bInputPEBoost4 = True
    End Sub
    Private Sub tbPwrPumpEfficiencyBoosterStage5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrPumpEfficiencyBoosterStage5.KeyPress
        bInputPEBoost5 = True
    End Sub

    ''' <summary>
    ''' A typed pump efficiency is accepted from 40 to 98 % and recalculates the power, which
    ''' PowerCalculationFields reads from the boxes; outside the range the box goes back to 87.
    ''' </summary>
    Private Sub tbPwrPumpEfficiencyMain_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrPumpEfficiencyMain.Validating
        If bInputPEMain AndAlso PumpEfficiencyAccepted(tbPwrPumpEfficiencyMain) Then bInputPEMain = False
    End Sub
    Private Sub tbPwrPumpEfficiencyErdBoost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrPumpEfficiencyErdBoost.Validating
        If bInputPEERDBoost AndAlso PumpEfficiencyAccepted(tbPwrPumpEfficiencyErdBoost) Then bInputPEERDBoost = False
    End Sub
    Private Sub tbPwrPumpEfficiencyBoosterStage2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrPumpEfficiencyBoosterStage2.Validating
        If bInputPEBoost2 AndAlso PumpEfficiencyAccepted(tbPwrPumpEfficiencyBoosterStage2) Then bInputPEBoost2 = False
    End Sub
    Private Sub tbPwrPumpEfficiencyBoosterStage3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrPumpEfficiencyBoosterStage3.Validating
        If bInputPEBoost3 AndAlso PumpEfficiencyAccepted(tbPwrPumpEfficiencyBoosterStage3) Then bInputPEBoost3 = False
    End Sub
    Private Sub tbPwrPumpEfficiencyBoosterStage4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrPumpEfficiencyBoosterStage4.Validating
        If bInputPEBoost4 AndAlso PumpEfficiencyAccepted(tbPwrPumpEfficiencyBoosterStage4) Then bInputPEBoost4 = False
    End Sub

    ''' <summary>
    ''' False (after the message, with the box back at 87) for a value outside 40-98; otherwise the
    ''' power is recalculated with it.
    ''' </summary>
    Private Function PumpEfficiencyAccepted(ByVal tb As TorroNex.imsTextBox) As Boolean
        Dim accepted As Boolean = tb.Value >= 40 And tb.Value <= 98
        If accepted Then
            CalculatePowerRequirement()
        Else
            ShowErrorMessage("Pump efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Pump Efficiency")
            tb.Value = 87.0#
            tb.Focus()
        End If
        PowerCalculationDefaultsChange()
        Return accepted
    End Function

    ''' <summary>
    ''' The pressures and flows of the power page are shown again in the unit chosen.
    ''' </summary>
    Private Sub lblPwrFeedPressureUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPwrFeedPressureUnit.Click
        lblPwrFeedPressureUnit.Text = If(lblPwrFeedPressureUnit.Text = "psi", "bar", "psi")
        CalculatePowerRequirement()
    End Sub
    Private Sub lblPwrPerFlowUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPwrPerFlowUnit.SelectedIndexChanged
        If bRunReturn Then CalculatePowerRequirement()
    End Sub
#End Region

#Region "Chemical requirement"
    ''' <summary>
    ''' A dose, strength, gravity or cost the box accepted gives new consumptions and costs; a value
    ''' the box refused (e.Cancel, after its own message) changes nothing.
    ''' </summary>
    Private Sub tbChemInput_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbChemDoseAntiscalent.Validating, tbChemDoseNaOCl.Validating, tbChemDoseSMBSPass1.Validating,
        tbChemSolutionConcAntiscalent.Validating, tbChemSolutionConcH2SO4Pass1.Validating, tbChemSolutionConcH2SO4Pass2.Validating, tbChemSolutionConcHCl_Pass1.Validating, tbChemSolutionConcHCl_Pass2.Validating,
        tbChemSolutionConcNaOCl.Validating, tbChemSolutionConcNaOHPass1.Validating, tbChemSolutionConcNaOHPass2.Validating, tbChemSolutionConcSMBSPass1.Validating,
        tbChemSolutionCostAntiscalent.Validating, tbChemSolutionCostH2SO4Pass1.Validating, tbChemSolutionCostH2SO4Pass2.Validating, tbChemSolutionCostHCl_Pass1.Validating, tbChemSolutionCostHCl_Pass2.Validating,
        tbChemSolutionCostNaOCl.Validating, tbChemSolutionCostNaOHPass1.Validating, tbChemSolutionCostNaOHPass2.Validating, tbChemSolutionCostSMBSPass1.Validating,
        tbChemSpecificGravityAntiscalent.Validating, tbChemSpecificGravityH2SO4Pass1.Validating, tbChemSpecificGravityH2SO4Pass2.Validating, tbChemSpecificGravityHCl_Pass1.Validating, tbChemSpecificGravityHCl_Pass2.Validating,
        tbChemSpecificGravityNaOCl.Validating, tbChemSpecificGravityNaOHPass1.Validating, tbChemSpecificGravityNaOHPass2.Validating, tbChemSpecificGravitySMBSPass1.Validating
        If e.Cancel Or Not bRunReturn Then Exit Sub
        ChemicalOutputValueAssignment()
        ChemicalRequirementDefaultValueChange()
    End Sub

    ''' <summary>
    ''' All consumptions of the chemical page share this unit: kg/h or l/h.
    ''' </summary>
    Private Sub lblChemConsumptionUnitSMBS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblChemConsumptionUnitSMBS.Click
        Dim unit As String = If(lblChemConsumptionUnitSMBS.Text = "kg/h", "l/h", "kg/h")
        For Each lbl As Label In {lblChemConsumptionUnitSMBS, lblChemConsumptionUnitAntiscalent, lblChemConsumptionUnitNaOCl, lblChemConsumptionUnitH2SO4, lblChemConsumptionUnitHCl, lblChemConsumptionUnitNaOH}
            lbl.Text = unit
        Next
        ChemicalOutputValueAssignment()
    End Sub

    ''' <summary>
    ''' The pH-adjustment doses of the design are shown in the unit chosen, per the feed flow of
    ''' their pass.
    ''' </summary>
    Private Sub cmbChemicalDoseRateUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbChemicalDoseRateUnit.SelectedIndexChanged
        If Not bRunReturn Then Exit Sub
        tbChemDose1.Value = ChemicalDoseInUnit(m_Design.Passes(0))
        If m_Design.PassCount = 2 Then tbChemDose2.Value = ChemicalDoseInUnit(m_Design.Passes(1))
    End Sub

    Private Function ChemicalDoseInUnit(ByVal pass As clsPass) As Single
        Dim mgl As Single = pass.ChemicalConcentrationPercentage.ValueInUnits("mg/l")
        ' mg/l times m3/h is g/h.
        Dim kgh As Single = mgl * pass.FeedFlow.ValueInUnits("m3/h") / 1000
        Select Case cmbChemicalDoseRateUnit.Text
            Case "kg/hr"
                Return kgh
            Case "lb/hr"
                Return kgh * 2.204
        End Select
        Return mgl
    End Function

    ''' <summary>
    ''' The antiscalant warnings of the design screen lead to the antiscalant dose.
    ''' </summary>
    Private Sub lblAntiscalent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAntiscalentRequired.Click, lblAntiscalentSupplier.Click
        rbPwrReq.Checked = False
        rbCost.Checked = False
        rbChemicalRequirement.Checked = True
        rbtCalculation_Click(rbtCalculation, e)
        If pnlChemReq.Visible Then tbChemDoseAntiscalent.Focus()
    End Sub

    ''' <summary>
    ''' A click beside the boxes ends the entry in progress: focus goes to the first box of the page,
    ''' as when the page opens.
    ''' </summary>
    Private Sub tlpChemical_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlpChemical.Click
        tbChemSolutionConcSMBSPass1.Focus()
    End Sub
#End Region

#Region "Cost"
    Private Sub CostInput_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbAcidCost.TextChanged, tbAcidDosing.TextChanged, tbInhibitorCost.TextChanged, tbInhibitorDosing.TextChanged,
        tbInterestRate.TextChanged, tbMaintenance.TextChanged, tbMembraneCost.TextChanged, tbMembraneLife.TextChanged, tbPlantCapacity.TextChanged, tbPlantFactor.TextChanged,
        tbPlantLife.TextChanged, tbPowerCost.TextChanged, tbPwrConsumption.TextChanged, tbSpecificInvestment.TextChanged,
        cmbAcidCost.SelectedIndexChanged, cmbAcidDosing.SelectedIndexChanged, cmbInhibitorCost.SelectedIndexChanged, cmbInhibitorDosing.SelectedIndexChanged, cmbPlantCapcityUnit.SelectedIndexChanged
        CostCalculation()
    End Sub

    ''' <summary>
    ''' The power consumption keeps its amount when its unit changes (kwhr/kgal or kwhr/m3).
    ''' </summary>
    Private Sub cmbPwrConsumption_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPwrConsumption.SelectedIndexChanged
        tbPwrConsumption.Value = If(cmbPwrConsumption.Text = "kwhr/kgal", tbPwrConsumption.Value * M3PerKgal, tbPwrConsumption.Value / M3PerKgal)
    End Sub

    Private Sub cmbCalculationSelectCurrency_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCalculationSelectCurrency.SelectedIndexChanged
        SetCurrencyToCalculation(False)
        If m_Design IsNot Nothing Then m_Design.CurrencyCode = PrevCurrencyCode
        SetCostUnit(cmbCapitalCostUnit.Text.EndsWith("/kgal"))
    End Sub

    Private Sub cmbCapitalCostUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCapitalCostUnit.Click
        SetCostUnit(Not cmbCapitalCostUnit.Text.EndsWith("/kgal"))
    End Sub

    ''' <summary>
    ''' The water cost is shown per m3 or per kgal of permeate, in the calculation's currency.
    ''' </summary>
    Private Sub SetCostUnit(ByVal bPerKgal As Boolean)
        cmbCapitalCostUnit.Text = If(PrevCurrencyCode = "", SelectedCurrencyCode, PrevCurrencyCode) & If(bPerKgal, "/kgal", "/m3")
        For Each lbl As Label In {Label11, Label17, Label18, Label19, Label20}
            lbl.Text = cmbCapitalCostUnit.Text
        Next
        CostCalculation()
    End Sub

    ''' <summary>
    ''' Water cost of the design run: capacity is the total product, the investment the specific
    ''' investment times the capacity, and clsCost works out each part per m3 of permeate, shown
    ''' in the unit of cmbCapitalCostUnit.
    ''' </summary>
    Public Sub CostCalculation()
        If Not bRunReturn Or bCostCalculating Then Exit Sub
        bCostCalculating = True
        Dim capacity As New clsFlow
        capacity.ValueInUnits(lblTotProUnit.Text) = CSng(tbTotalProduct.Value)
        tbPlantCapacity.Value = capacity.ValueInUnits(cmbPlantCapcityUnit.Text)
        tbNumberOfElement.Value = m_Design.GetTotalElements()
        tbInvestment.Value = tbSpecificInvestment.Value * tbPlantCapacity.Value
        Dim perKgal As Single = If(cmbCapitalCostUnit.Text.EndsWith("/kgal"), M3PerKgal, 1)
        With calcost
            .c_design = m_Design
            ' PCm3hr reads the capacity as a number in cmbPlantCapacityUnit.
            .cmbPlantCapacityUnit = cmbPlantCapcityUnit.Text
            .cstPlantCapacity.Value(FlowUnits.GallonsPerDay) = CSng(tbPlantCapacity.Value)
            .cstSpecificInvestment = CSng(tbSpecificInvestment.Value)
            .cstInvestment = CSng(tbInvestment.Value)
            .cstInterestRate = CSng(tbInterestRate.Value)
            .cstPlantFactor = CSng(tbPlantFactor.Value)
            .cstPlantLife = CSng(tbPlantLife.Value)
            .cstMaintainance = CSng(tbMaintenance.Value)
            .cstMembraneLife = CSng(tbMembraneLife.Value)
            .cstMembraneCost = CSng(tbMembraneCost.Value)
            .cstNumberOfElement = CSng(tbNumberOfElement.Value)
            .cstPowerCost = CSng(tbPowerCost.Value)
            .cstPowerConsumption = CSng(tbPwrConsumption.Value) / If(cmbPwrConsumption.Text = "kwhr/kgal", M3PerKgal, 1)
            .cmbInhibitorDosingUnits = cmbInhibitorDosing.Text
            .cstInhibitorDosing = CSng(tbInhibitorDosing.Value)
            .cmbInhibitorCostUnits = cmbInhibitorCost.Text
            .cstInhibitorCost.Value(CostUnits.DollerPerLb) = CSng(tbInhibitorCost.Value)
            .cmbAcidDosingUnits = cmbAcidDosing.Text
            .cstAcidDosing = CSng(tbAcidDosing.Value)
            .cmbAcidCostUnits = cmbAcidCost.Text
            .cstAcidCost.Value(CostUnits.DollerPerLb) = CSng(tbAcidCost.Value)
            .CalculateCapitalCost()
            .CalculateChemicalCost()
            .CalculateMaintenance()
            .CalculateMembraneReplacement()
            .CalculatePowerCost()
            ' The parts and total are kept (and printed) in the unit shown.
            .cstPowerConsumption = CSng(tbPwrConsumption.Value)
            .cstCapitalCost *= perKgal
            .cstChemicalCost *= perKgal
            .cstCalculateMaintainanace *= perKgal
            .cstMembraneReplacement *= perKgal
            .cstCalculatePowerCost *= perKgal
            .cstTotalWaterCost *= perKgal
            tbCapitalCost.Value = .cstCapitalCost
            tbChemCost.Value = .cstChemicalCost
            tbCalcMaintenance.Value = .cstCalculateMaintainanace
            tbMembraneReplacement.Value = .cstMembraneReplacement
            tbCalculatePowerCost.Value = .cstCalculatePowerCost
            tbTotWtrCost.Value = .cstTotalWaterCost
        End With
        CostCalculationDefaultValuesChange()
        bCostCalculating = False
    End Sub
#End Region

End Class
