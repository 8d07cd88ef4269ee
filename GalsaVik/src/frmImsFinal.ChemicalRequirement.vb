' Handles the chemical-requirement and membrane-ageing inputs of the final design form. The
' fouling-factor and salt-passage-increase boxes follow one pattern: a KeyPress handler raises a
' flag, and the matching Validating handler acts only when that flag is set. It then loads limits
' from gLimits, updates the tooltip, marks the design as changed and clears the flag. For the
' chemical defaults, one routine writes the standard concentration and gravity values and another
' compares the current boxes against them to set bChemicalReqDefaultsChange.
' ChemicalInputValueAssignment copies every chemical box into the per-pass clsChemicals objects of
' m_Design. ChemicalOutputValueAssignment calls it first, recalculates the doses, then fills the
' consumption and cost-per-volume boxes and shows or hides the pass-2 controls.
Imports System.Collections.Generic

Imports ImsdObjects
Imports ImsdDatabase
Imports System.Data.SqlClient

Partial Public Class frmImsFinal
    Inherits frmBaseForms


    ''' <summary>
    ''' Records that the user typed into the fouling factor box, so the Validating handler below
    ''' recomputes flux decline only after a real edit and not on every focus change.
    ''' </summary>
    Private Sub tbFoulingFactor2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbFoulingFactor2.KeyPress
        ' Keystrokes in a read-only box leave the flag unset, so leaving such a box triggers no
        ' recalculation.
        If tbFoulingFactor2.ReadOnly Then Exit Sub
        bInput_Flux_Loss_2 = True

    End Sub


    ''' <summary>
    ''' Does nothing unless the KeyPress handler set bInput_Flux_Loss_2. The limits are looked up
    ''' for the fixed water type "RO Permeate" rather than for a user-chosen type.
    ''' </summary>
    Private Sub tbFoulingFactor2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbFoulingFactor2.Validating

        If bInput_Flux_Loss_2 Then
            Dim objWater As New clsWaterTypes
            objWater.SetWaterTypeValue("RO Permeate")
            ' Max comes from the limits table at the current gLevel, while Max2 comes from the
            ' custom validation level. Both are refreshed on every accepted edit, so a change of
            ' gLevel takes effect the next time this box is validated.
            tbFluxDecline2.Max = CDbl(gLimits.GetValue("Flux_Decline_%", CInt(objWater.WaterType), gLevel, ""))
            tbFluxDecline2.Max2 = CDbl(gLimits.GetValue("Flux_Decline_%", CInt(objWater.WaterType), CInt(enmValidation.eCustom), ""))

            ' Flux decline is derived from the fouling factor together with the element age in
            ' tbElementAge2, so both boxes must hold their values before this runs.
            Dim result As Single = GetFluxDecline(tbFoulingFactor2.Value, tbElementAge2.Value)

            ' The computed Single passes through ShowInUniversalValueFormat before it becomes the
            ' displayed value, so the limit tests below compare against that returned value.
            tbFluxDecline2.Value = ShowInUniversalValueFormat(result)

            ' Keeps the fouling factor that produced the displayed flux decline.
            Org_foulingFactorValue2 = tbFoulingFactor2.Value

            ' Tooltips are set only when gAllowTooltipActualValue is on. Example: with Max 10 and
            ' a flux decline of 7, the first branch runs and the tooltip ends with "Limit : 10".
            If tbFluxDecline2.Max > tbFluxDecline2.Value Then
                If gAllowTooltipActualValue Then
                    Me.ToolTip1.SetToolTip(Me.tbFluxDecline2, "Flux Decline value less than limit." & Chr(13) & Chr(10) & _
                        "Limit : " & tbFluxDecline2.Max)
                End If
            ElseIf tbFluxDecline2.Max > tbFluxDecline2.Value Then
                If gAllowTooltipActualValue Then
                    Me.ToolTip1.SetToolTip(Me.tbFluxDecline2, "Flux decline value less than minimum." & Chr(13) & Chr(10) & _
                        "Limit : " & tbFluxDecline2.Max)
                End If
            ElseIf tbFluxDecline2.Max2 > tbFluxDecline2.Value Then
                If gAllowTooltipActualValue Then Me.ToolTip1.SetToolTip(Me.tbFluxDecline2, "Flux decline value less than ." & Chr(13) & Chr(10) & "Limit : " & tbFluxDecline2.Max2)

            End If
            ' Clearing the flag means a later Validating event without new typing leaves the
            ' computed value alone.
            bInput_Flux_Loss_2 = False

            ' Marks the design as changed so that other parts of the form can tell it has been
            ' edited.
            bChangeInDesign = True
        End If
    End Sub

    ''' <summary>
    ''' Unlike the fouling factor handler, this one does not check ReadOnly, so any keystroke arms
    ''' the recalculation.
    ''' </summary>
    Private Sub tbSPincrease1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbSPincrease1.KeyPress
        bFlag_SPIncrease1 = True
    End Sub

    ''' <summary>
    ''' The limit lookup uses the water type named in tmpwatertype1, not a fixed type, so it depends
    ''' on that variable being current when focus leaves the box.
    ''' </summary>
    Private Sub tbSPincrease1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbSPincrease1.Validating
        If bFlag_SPIncrease1 Then
            Dim objWater As New clsWaterTypes
            objWater.SetWaterTypeValue(tmpwatertype1)
            ' Max is taken at the current gLevel and Max2 at the custom validation level, both for
            ' the key "Salt_Passage_Increase".
            tbSPincrease1.Max = CDbl(gLimits.GetValue("Salt_Passage_Increase", CInt(objWater.WaterType), gLevel, ""))
            tbSPincrease1.Max2 = CDbl(gLimits.GetValue("Salt_Passage_Increase", CInt(objWater.WaterType), CInt(enmValidation.eCustom), ""))

            ' Three outcomes are possible. Example: with Max 5, Max2 8 and a value of 6, the
            ' second branch shows "Limit : 8". With a value of 9, the Else branch shows the value
            ' itself.
            If tbSPincrease1.Max > tbSPincrease1.Value Then
                If gAllowTooltipActualValue Then Me.ToolTip1.SetToolTip(Me.tbSPincrease1, "SP Increase value less than minimum." & Chr(13) & Chr(10) & _
                    "Limit : " & tbSPincrease1.Max)
            ElseIf tbSPincrease1.Max2 > tbSPincrease1.Value Then
                If gAllowTooltipActualValue Then Me.ToolTip1.SetToolTip(Me.tbSPincrease1, "SP Increase value less than ." & Chr(13) & Chr(10) & _
                    "Limit : " & tbSPincrease1.Max2)
            Else
                ' Unlike the limit branches, the Else branch sets the tooltip whether or not
                ' gAllowTooltipActualValue is on. The numeric Value is converted to text for the
                ' tooltip.
                Me.ToolTip1.SetToolTip(Me.tbSPincrease1, tbSPincrease1.Value)
            End If

            ' Marks the design as changed and disarms the flag, so the limits are not recomputed
            ' until the next keystroke.
            bChangeInDesign = True
            bFlag_SPIncrease1 = False
        End If
        ' Runs whether or not the value was recalculated. If the box still has focus, focus moves
        ' to the next visible control in order: SP increase 2, then the blending flow unit list,
        ' and otherwise the stage 1 pass 1 element type.
        If tbSPincrease1.Focused Then
            If tbSPincrease2.Visible Then
                tbSPincrease2.Focus()
            ElseIf cmbBlendingFlowUnit.Visible Then 'Add on 19 March 2015 to set focus on Blending List 
                cmbBlendingFlowUnit.Focus()
            Else
                If tbSPincrease1.Focused Then tbEleTypeStg1Pass1.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Arms the recalculation in tbSPincrease2_Validating for the next time focus leaves the box.
    ''' </summary>
    Private Sub tbSPincrease2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbSPincrease2.KeyPress

        bFlag_SPIncrease2 = True
    End Sub

    ''' <summary>
    ''' Works the same way as the first salt-passage handler, but the water type is fixed to "RO
    ''' Permeate" instead of coming from tmpwatertype1.
    ''' </summary>
    Private Sub tbSPincrease2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbSPincrease2.Validating
        If bFlag_SPIncrease2 Then
            Dim objWater As New clsWaterTypes
            objWater.SetWaterTypeValue("RO Permeate")
            tbSPincrease2.Max = CDbl(gLimits.GetValue("Salt_Passage_Increase", CInt(objWater.WaterType), gLevel, ""))
            tbSPincrease2.Max2 = CDbl(gLimits.GetValue("Salt_Passage_Increase", CInt(objWater.WaterType), CInt(enmValidation.eCustom), ""))

            ' Example: with Max 3 and a value of 2, the first branch shows "Limit : 3" when
            ' tooltips are allowed. With a value of 4 and Max2 6, the second branch shows "Limit :
            ' 6".
            If tbSPincrease2.Max > tbSPincrease2.Value Then

                If gAllowTooltipActualValue Then Me.ToolTip1.SetToolTip(Me.tbSPincrease2, "SP Increase value less than minimum." & Chr(13) & Chr(10) & _
                   "Limit : " & tbSPincrease2.Max)

            ElseIf tbSPincrease2.Max2 > tbSPincrease2.Value Then
                If gAllowTooltipActualValue Then
                    Me.ToolTip1.SetToolTip(Me.tbSPincrease2, "SP Increase value less than ." & Chr(13) &
                        Chr(10) & "Limit : " & tbSPincrease2.Max2)
                End If
            Else
                ' When the value is at or above both limits, the tooltip shows the value itself,
                ' and this happens even when gAllowTooltipActualValue is off.
                Me.ToolTip1.SetToolTip(Me.tbSPincrease2, tbSPincrease2.Value)
            End If
            bChangeInDesign = True

            ' Disarming the flag keeps repeated focus changes from redoing the lookup and
            ' re-marking the design.
            bFlag_SPIncrease2 = False
        End If

        ' Focus moves to element type of stage 1 pass 1 only if this box still has focus.
        If tbSPincrease2.Focused Then tbEleTypeStg1Pass1.Focus()

    End Sub

    'Added in ver 2.1 - 2010/11/06
    Sub ChemicalRequirementDefaultValueChange()
        ' One local for each compared box. Each is rounded to the number of decimals that its
        ' default value has, so small floating-point differences in the controls do not count as a
        ' change.
        Dim temp1 As Double
        Dim temp2 As Double
        Dim temp3 As Double
        Dim temp4 As Double
        Dim temp5 As Double
        Dim temp6 As Double
        Dim temp7 As Double
        Dim temp8 As Double
        Dim temp9 As Double
        Dim temp10 As Double
        Dim temp11 As Double
        Dim temp12 As Double
        Dim temp13 As Double
        Dim temp14 As Double
        Dim temp15 As Double
        Dim temp16 As Double
        Dim temp17 As Double
        Dim temp18 As Double

        ' Concentrations are rounded to whole numbers and gravities to one or two decimals. For
        ' example, 1.0799 in an H2SO4 gravity box rounds to 1.08 and still counts as the default.
        temp1 = Math.Round(tbChemSolutionConcSMBSPass1.Value, 0)
        temp2 = Math.Round(tbChemSpecificGravitySMBSPass1.Value, 1)
        'Set antiscalant default values according to Spec - 29 Aug 2011
        temp3 = Math.Round(tbChemSolutionConcAntiscalent.Value, 0)

        ' The antiscalant gravity is rounded to 0 decimals. Math.Round uses banker's rounding
        ' here, so 1.4 becomes 1 and counts as the default, while 1.5 becomes 2 and counts as a
        ' change.
        temp4 = Math.Round(tbChemSpecificGravityAntiscalent.Value, 0)
        temp5 = Math.Round(tbChemSolutionConcNaOCl.Value, 0)
        temp6 = Math.Round(tbChemSpecificGravityNaOCl.Value, 1)

        temp7 = Math.Round(tbChemSolutionConcH2SO4Pass1.Value, 0)
        temp8 = Math.Round(tbChemSpecificGravityH2SO4Pass1.Value, 2)
        temp9 = Math.Round(tbChemSolutionConcH2SO4Pass2.Value, 0)
        temp10 = Math.Round(tbChemSpecificGravityH2SO4Pass2.Value, 2)

        temp11 = Math.Round(tbChemSolutionConcHCl_Pass1.Value, 0)
        temp12 = Math.Round(tbChemSpecificGravityHCl_Pass1.Value, 2)
        temp13 = Math.Round(tbChemSolutionConcHCl_Pass2.Value, 0)
        temp14 = Math.Round(tbChemSpecificGravityHCl_Pass2.Value, 2)

        temp15 = Math.Round(tbChemSolutionConcNaOHPass1.Value, 0)
        temp16 = Math.Round(tbChemSpecificGravityNaOHPass1.Value, 1)
        temp17 = Math.Round(tbChemSolutionConcNaOHPass2.Value, 0)
        temp18 = Math.Round(tbChemSpecificGravityNaOHPass2.Value, 1)

        ' A single differing value is enough to set the flag. Only concentrations and specific
        ' gravities are compared, not costs or doses. The numbers match those that
        ' SetChemicalRequirementDefaultValues writes, so the two routines must be kept in step.
        If temp1 <> 10 Or temp2 <> 1.1 Or temp3 <> 40 Or temp4 <> 1 Or temp5 <> 10 Or temp6 <> 1.3 Or temp7 <> 98 Or temp8 <> 1.08 _
        Or temp9 <> 98 Or temp10 <> 1.08 Or temp11 <> 40 Or temp12 <> 1.04 Or temp13 <> 40 Or temp14 <> 1.04 Or temp15 <> 30 _
        Or temp16 <> 1.3 Or temp17 <> 30 Or temp18 <> 1.3 Then

            ' At least one compared chemical setting is not at its default.
            bChemicalReqDefaultsChange = True

        Else
            ' All eighteen rounded values equal their defaults.
            bChemicalReqDefaultsChange = False
        End If

    End Sub

    'Added in ver 2.1 - 2010/11/06
    Sub SetChemicalRequirementDefaultValues()

        ' Writes the same concentration and gravity pairs that
        ' ChemicalRequirementDefaultValueChange compares, together with costs for the acids and
        ' caustic. SMBS, antiscalant and NaOCl costs are left untouched, and no dose is touched.
        tbChemSolutionConcSMBSPass1.Value = 10
        tbChemSpecificGravitySMBSPass1.Value = 1.1
        tbChemSolutionConcAntiscalent.Value = 40
        tbChemSpecificGravityAntiscalent.Value = 1
        tbChemSolutionConcNaOCl.Value = 10
        tbChemSpecificGravityNaOCl.Value = 1.3

        tbChemSolutionConcH2SO4Pass1.Value = 98
        tbChemSpecificGravityH2SO4Pass1.Value = 1.08
        tbChemSolutionCostH2SO4Pass1.Value = 0.5
        tbChemSolutionConcH2SO4Pass2.Value = 98
        tbChemSpecificGravityH2SO4Pass2.Value = 1.08
        tbChemSolutionCostH2SO4Pass2.Value = 0.5

        tbChemSolutionConcHCl_Pass1.Value = 40
        tbChemSpecificGravityHCl_Pass1.Value = 1.04
        tbChemSolutionCostHCl_Pass1.Value = 1
        tbChemSolutionConcHCl_Pass2.Value = 40
        tbChemSpecificGravityHCl_Pass2.Value = 1.04
        tbChemSolutionCostHCl_Pass2.Value = 1

        tbChemSolutionConcNaOHPass1.Value = 30
        tbChemSpecificGravityNaOHPass1.Value = 1.3
        tbChemSolutionCostNaOHPass1.Value = 0.2
        tbChemSolutionConcNaOHPass2.Value = 30
        tbChemSpecificGravityNaOHPass2.Value = 1.3
        tbChemSolutionCostNaOHPass2.Value = 0.2

        ' The flag is cleared directly, since the boxes now hold exactly the values that the
        ' change check compares against.
        bChemicalReqDefaultsChange = False

    End Sub


    'Added in ver 2.1 - 2010/10/23

    Sub ChemicalInputValueAssignment()

        'Input data from the GUI for Chemical Dose Calculations
        'The data is input to the clsChemicalProperties object of the clsChemicals object

        'First Pass Chemical Dosing
        'Note that feed flow cannot be edited, so we need to carry flow into clsChemical object
        Dim FeedChems As clsChemicals = m_Design.Passes(0).FeedChemicals
        FeedChems.Flow = m_Design.Passes(0).FeedFlow
        'clsChemicals.SMBS
        Dim objChem As clsChemicalProperties = FeedChems.SMBS
        ' Each dosing chemical receives four inputs in the same order: concentration, specific
        ' gravity, dose and solution cost. Setting objChem to Nothing afterwards only drops the
        ' local reference, and the values stay on the design's chemical object.
        objChem.SolutionConcentration = tbChemSolutionConcSMBSPass1.Value
        objChem.SpecificGravity = tbChemSpecificGravitySMBSPass1.Value
        objChem.Dose = tbChemDoseSMBSPass1.Value
        objChem.SolutionCost = tbChemSolutionCostSMBSPass1.Value
        objChem = Nothing
        'clsChemicals.AntiScalant
        objChem = FeedChems.AntiScalant
        objChem.SolutionConcentration = tbChemSolutionConcAntiscalent.Value
        objChem.SpecificGravity = tbChemSpecificGravityAntiscalent.Value
        objChem.Dose = tbChemDoseAntiscalent.Value
        objChem.SolutionCost = tbChemSolutionCostAntiscalent.Value
        objChem = Nothing
        'clsChemicals.NaOCL
        objChem = FeedChems.NaOCL
        objChem.SolutionConcentration = tbChemSolutionConcNaOCl.Value
        objChem.SpecificGravity = tbChemSpecificGravityNaOCl.Value
        objChem.Dose = tbChemDoseNaOCl.Value
        objChem.SolutionCost = tbChemSolutionCostNaOCl.Value
        objChem = Nothing
        'clsChemicals.H2SO4
        objChem = FeedChems.H2SO4
        objChem.SolutionConcentration = tbChemSolutionConcH2SO4Pass1.Value
        objChem.SpecificGravity = tbChemSpecificGravityH2SO4Pass1.Value
        objChem.Dose = tbChemDoseH2SO4Pass1.Value
        objChem.SolutionCost = tbChemSolutionCostH2SO4Pass1.Value
        objChem = Nothing
        'clsChemicals.HCL
        objChem = FeedChems.HCL
        objChem.SolutionConcentration = tbChemSolutionConcHCl_Pass1.Value
        objChem.SpecificGravity = tbChemSpecificGravityHCl_Pass1.Value
        objChem.Dose = tbChemDoseHCl_Pass1.Value
        objChem.SolutionCost = tbChemSolutionCostHCl_Pass1.Value
        objChem = Nothing
        'clsChemicals.NaOH
        objChem = FeedChems.NaOH
        objChem.SolutionConcentration = tbChemSolutionConcNaOHPass1.Value
        objChem.SpecificGravity = tbChemSpecificGravityNaOHPass1.Value
        objChem.Dose = tbChemDoseNaOHPass1.Value
        objChem.SolutionCost = tbChemSolutionCostNaOHPass1.Value
        objChem = Nothing
        ' Releasing the local leaves m_Design.Passes(0).FeedChemicals holding the assigned flow
        ' and chemicals.
        FeedChems = Nothing
        'PostChemicals for Pass 1
        Dim PostChems As clsChemicals = m_Design.Passes(0).PostTreatmentChemicals
        ' The post-treatment flow is built from the total product box, in whatever unit text
        ' lblTotProUnit currently shows, rather than from a pass flow.
        Dim val As Single = tbTotalProduct.Value
        Dim unit As String = lblTotProUnit.Text
        Dim m_flowProductY As clsFlow = New clsFlow()
        ' A fresh clsFlow is given the value through ValueInUnits with that unit text, and then
        ' becomes the flow that the post-treatment chemicals use.
        m_flowProductY.ValueInUnits(unit) = val
        PostChems.Flow = m_flowProductY
        'clsChemicals.NaOH
        objChem = PostChems.NaOH
        objChem.SolutionConcentration = tbPTChem_SolConc_NaOH.Value
        objChem.SpecificGravity = tbPTChem_SpecGravity_NaOH.Value
        objChem.Dose = tbPTChemDose_NaOH.Value
        objChem.SolutionCost = tbPTChem_SolCost_NaOH.Value
        objChem = Nothing
        'clsChemicals.NaHCO3
        objChem = PostChems.NaHCO3
        objChem.SolutionConcentration = tbPTChem_SolConc_NaHCO3.Value
        objChem.SpecificGravity = tbPTChem_SpecGravity_NaHCO3.Value
        objChem.Dose = tbPTChemDose_NaHCO3.Value
        objChem.SolutionCost = tbPTChem_SolCost_NaHCO3.Value
        objChem = Nothing
        'clsChemicals.Na2CO3
        objChem = PostChems.Na2CO3
        objChem.SolutionConcentration = tbPTChem_SolConc_Na2CO3.Value
        objChem.SpecificGravity = tbPTChem_SpecGravity_Na2CO3.Value
        objChem.Dose = tbPTChemDose_Na2CO3.Value
        objChem.SolutionCost = tbPTChem_SolCost_Na2CO3.Value
        objChem = Nothing
        'clsChemicals.CaOH2
        objChem = PostChems.CaOH2
        objChem.SolutionConcentration = tbPTChem_SolConc_CaOH2.Value
        objChem.SpecificGravity = tbPTChem_SpecGravity_CaOH2.Value
        objChem.Dose = tbPTChemDose_CaOH2.Value
        objChem.SolutionCost = tbPTChem_SolCost_CaOH2.Value
        objChem = Nothing
        'clsChemicals.H2SO4
        objChem = PostChems.H2SO4
        objChem.SolutionConcentration = tbPTChem_SolConc_H2SO4.Value
        objChem.SpecificGravity = tbPTChem_SpecGravity_H2SO4.Value
        objChem.Dose = tbPTChemDose_H2SO4.Value
        objChem.SolutionCost = tbPTChem_SolCost_H2SO4.Value
        objChem = Nothing
        'clsChemicals.HCL
        objChem = PostChems.HCL
        objChem.SolutionConcentration = tbPTChem_SolConc_HCl.Value
        objChem.SpecificGravity = tbPTChem_SpecGravity_HCl.Value
        objChem.Dose = tbPTChemDose_HCl.Value
        objChem.SolutionCost = tbPTChem_SolCost_HCl.Value
        objChem = Nothing
        'clsChemicals.CO2
        objChem = PostChems.CO2
        ' CO2 has no strength box: it is dosed pure, so its consumption is the dose times the flow.
        objChem.SolutionConcentration = 100
        ' No specific gravity is assigned to CO2, so whatever value the object already holds is
        ' kept.
        objChem.Dose = tbPTChemDose_CO2.Value
        objChem.SolutionCost = tbPTChem_SolCost_CO2.Value
        objChem = Nothing
        'clsChemicals.NaOCL
        objChem = PostChems.NaOCL
        objChem.SolutionConcentration = tbPTChem_SolConc_NaOCl.Value
        objChem.SpecificGravity = tbPTChem_SpecGravity_NaOCl.Value
        objChem.Dose = tbPTChemDose_NaOCl.Value
        objChem.SolutionCost = tbPTChem_SolCost_NaOCl.Value
        objChem = Nothing
        ' All eight post-treatment chemicals of pass 1 are now set.
        PostChems = Nothing

        'Assign data to the second pass if needed
        If gPassCount.PassCount = 2 Then
            ' Pass 2 has only acid and caustic feed dosing. SMBS, antiscalant and NaOCl are
            ' assigned for pass 1 only.
            Dim FeedChems2 As clsChemicals = m_Design.Passes(1).FeedChemicals
            ' As in pass 1, the non-editable pass feed flow is carried into the chemicals object
            ' before the dose inputs are set.
            FeedChems2.Flow = m_Design.Passes(1).FeedFlow
            'clsChemicals.H2SO4
            objChem = FeedChems2.H2SO4
            objChem.SolutionConcentration = tbChemSolutionConcH2SO4Pass2.Value
            objChem.SpecificGravity = tbChemSpecificGravityH2SO4Pass2.Value
            objChem.Dose = tbChemDoseH2SO4Pass2.Value
            objChem.SolutionCost = tbChemSolutionCostH2SO4Pass2.Value
            objChem = Nothing
            'clsChemicals.HCL
            objChem = FeedChems2.HCL
            objChem.SolutionConcentration = tbChemSolutionConcHCl_Pass2.Value
            objChem.SpecificGravity = tbChemSpecificGravityHCl_Pass2.Value
            objChem.Dose = tbChemDoseHCl_Pass2.Value
            objChem.SolutionCost = tbChemSolutionCostHCl_Pass2.Value
            objChem = Nothing
            'clsChemicals.NaOH
            objChem = FeedChems2.NaOH
            objChem.SolutionConcentration = tbChemSolutionConcNaOHPass2.Value
            objChem.SpecificGravity = tbChemSpecificGravityNaOHPass2.Value
            objChem.Dose = tbChemDoseNaOHPass2.Value
            objChem.SolutionCost = tbChemSolutionCostNaOHPass2.Value
            objChem = Nothing
            ' Releases the local reference to the pass-2 feed chemicals, and the values stay on
            ' the design object.
            FeedChems2 = Nothing
            'PostChemicals for Pass 2
            PostChems = m_Design.Passes(1).PostTreatmentChemicals
            val = tbTotalProduct.Value
            unit = lblTotProUnit.Text
            ' A new clsFlow is created so that the pass 2 post-treatment object does not share the
            ' flow instance given to pass 1.
            m_flowProductY = New clsFlow()
            m_flowProductY.ValueInUnits(unit) = val
            PostChems.Flow = m_flowProductY
            'clsChemicals.NaOH
            objChem = PostChems.NaOH
            objChem.SolutionConcentration = tbPTChem_SolConc_NaOH.Value
            objChem.SpecificGravity = tbPTChem_SpecGravity_NaOH.Value
            objChem.Dose = tbPTChemDose_NaOH.Value
            objChem.SolutionCost = tbPTChem_SolCost_NaOH.Value
            objChem = Nothing
            'clsChemicals.NaHCO3
            objChem = PostChems.NaHCO3
            objChem.SolutionConcentration = tbPTChem_SolConc_NaHCO3.Value
            objChem.SpecificGravity = tbPTChem_SpecGravity_NaHCO3.Value
            objChem.Dose = tbPTChemDose_NaHCO3.Value
            objChem.SolutionCost = tbPTChem_SolCost_NaHCO3.Value
            objChem = Nothing
            'clsChemicals.Na2CO3
            objChem = PostChems.Na2CO3
            objChem.SolutionConcentration = tbPTChem_SolConc_Na2CO3.Value
            objChem.SpecificGravity = tbPTChem_SpecGravity_Na2CO3.Value
            objChem.Dose = tbPTChemDose_Na2CO3.Value
            objChem.SolutionCost = tbPTChem_SolCost_Na2CO3.Value
            objChem = Nothing
            'clsChemicals.CaOH2
            objChem = PostChems.CaOH2
            objChem.SolutionConcentration = tbPTChem_SolConc_CaOH2.Value
            objChem.SpecificGravity = tbPTChem_SpecGravity_CaOH2.Value
            objChem.Dose = tbPTChemDose_CaOH2.Value
            objChem.SolutionCost = tbPTChem_SolCost_CaOH2.Value
            objChem = Nothing
            'clsChemicals.H2SO4
            objChem = PostChems.H2SO4
            objChem.SolutionConcentration = tbPTChem_SolConc_H2SO4.Value
            objChem.SpecificGravity = tbPTChem_SpecGravity_H2SO4.Value
            objChem.Dose = tbPTChemDose_H2SO4.Value
            objChem.SolutionCost = tbPTChem_SolCost_H2SO4.Value
            objChem = Nothing
            'clsChemicals.HCL
            objChem = PostChems.HCL
            objChem.SolutionConcentration = tbPTChem_SolConc_HCl.Value
            objChem.SpecificGravity = tbPTChem_SpecGravity_HCl.Value
            objChem.Dose = tbPTChemDose_HCl.Value
            objChem.SolutionCost = tbPTChem_SolCost_HCl.Value
            objChem = Nothing
            'clsChemicals.CO2
            objChem = PostChems.CO2
            ' As in pass 1, CO2 gets a fixed concentration of 100 and keeps whatever specific
            ' gravity it already has.
            objChem.SolutionConcentration = 100
            objChem.Dose = tbPTChemDose_CO2.Value
            objChem.SolutionCost = tbPTChem_SolCost_CO2.Value
            objChem = Nothing
            'clsChemicals.NaOCL
            objChem = PostChems.NaOCL
            objChem.SolutionConcentration = tbPTChem_SolConc_NaOCl.Value
            objChem.SpecificGravity = tbPTChem_SpecGravity_NaOCl.Value
            objChem.Dose = tbPTChemDose_NaOCl.Value
            objChem.SolutionCost = tbPTChem_SolCost_NaOCl.Value
            objChem = Nothing
            ' All chemical inputs for both passes are now on the design.
            PostChems = Nothing

        End If

    End Sub

    'Added in ver 2.1 - 2010/10/23
    'The following subroutine writes chemical data for pass 1 and pass 2 to the GUI 
    Sub ChemicalOutputValueAssignment()

        'Assign
        Call ChemicalInputValueAssignment()

        'Local variable to be used later
        Dim unit As String = lblChemConsumptionUnitSMBS.Text
        'Local variable to be used for cost in $/M3 permeate
        Dim CostM3 As Single

        'Chemical Consumptions for Pass 1:
        'All chemical doses are based on Feed Flow for Pass 1
        'Call the CalculateChemicalDosePass1 function to recalculate chemical dose and update the clschemical object with new pass 1 flow
        Call CalculateChemicalDosePass1()
        'Retrieve clschemicals object for Pass 1
        Dim Chems As clsChemicals = m_Design.Passes(0).FeedChemicals

        ' Order matters here: the inputs are copied into the design, then the pass 1 doses are
        ' recalculated, and only then are consumptions read. Every consumption on this form, pass
        ' 2 included, is expressed in the unit shown by the SMBS consumption label.
        tbChemConsumptionSMBS.Value = Chems.SMBS.Consumption(unit)
        tbChemConsumptionAntiscalent.Value = Chems.AntiScalant.Consumption(unit)
        tbChemConsumptionNaOCl.Value = Chems.NaOCL.Consumption(unit)
        tbChemConsumptionH2SO4_Pass1.Value = Chems.H2SO4.Consumption(unit)
        tbChemConsumptionHCl_Pass1.Value = Chems.HCL.Consumption(unit)
        tbChemConsumptionNaOH_Pass1.Value = Chems.NaOH.Consumption(unit)

        'Cost of Chemical for Pass 1 permeate:
        'First, calculate $/hr based on permeate
        CostM3 = Chems.CostPerHour / ROStreams(36).Flow.ValueInUnits("m3/h")

        'Chemical Cost Summary for Pass 1 Permeate
        'Note that because the rates are based on permeate flow, the number is the same
        'regardless if there is one or two passes
        tbChemSumPass1PermeateM3.Value = CostM3
        ' The other unit rates are derived from CostM3, which is cost per hour divided by flow in
        ' m3/h. For example, 5 per hour over 100 m3/h gives 0.05 per m3, and clsChemicals converts
        ' that figure to each volume unit.
        tbChemSumPass1PermeateKGal.Value = Chems.RatePerKiloGallon(CostM3)
        tbChemSumPass1PermeateMillionLitres.Value = Chems.RatePerMillionLitres(CostM3)
        tbChemSumPass1PermeateMillionUSgal.Value = Chems.RatePerMillionUSGallon(CostM3)
        tbChemSumPass1PermeateMillionM3.Value = Chems.RatePerMillionMeterCube(CostM3)
        tbChemSumPass1PermeateAcreFt.Value = Chems.RatePerAcreFeet(CostM3)

        'Cost of Chemical for Total Product:
        If gPassCount.PassCount = 1 Then
            'For one pass system, Total Product = Pass 1 Permeate
            'Fill in the table
            'Calculate $/hr based on Total Product
            CostM3 = (Chems.CostPerHour + m_Design.Passes(0).PostTreatmentChemicals.CostPerHour) / ROStreams(39).Flow.ValueInUnits("m3/h")
            'Cost of Chemical for Total Product
            tbChemSumTotalProdM3.Value = CostM3
            ' In a one-pass system, the total product cost adds pass 1 post-treatment to pass 1
            ' feed chemicals and divides by the ROStreams(39) flow, so it can exceed the permeate
            ' rate above.
            tbChemSumTotalProdKGal.Value = Chems.RatePerKiloGallon(CostM3)
            tbChemSumTotalProdMillionLitres.Value = Chems.RatePerMillionLitres(CostM3)
            tbChemSumTotalProdMillionUSgal.Value = Chems.RatePerMillionUSGallon(CostM3)
            tbChemSumTotalProdMillionM3.Value = Chems.RatePerMillionMeterCube(CostM3)
            tbChemSumTotalProdAcreFt.Value = Chems.RatePerAcreFeet(CostM3)

            'GUI changes
            lblChem_Sum_PermeateText.Visible = False
            ' With one pass, the pass-2 summary column and labels are hidden.
            lblChem_Sum_Pass2Text.Visible = False
            tbChemSumPass2PermeateM3.Visible = False
            tbChemSumPass2PermeateKGal.Visible = False
            tbChemSumPass2PermeateMillionLitres.Visible = False
            tbChemSumPass2PermeateMillionUSgal.Visible = False
            tbChemSumPass2PermeateMillionM3.Visible = False
            tbChemSumPass2PermeateAcreFt.Visible = False
            ' The pass-2 acid and caustic panels are also hidden in one-pass mode.
            pnlCR_H2SO4_Pass2.Visible = False
            pnlCR_HCl_Pass2.Visible = False
            pnlCR_NaOH_Pass2.Visible = False

        End If
        'Release objects
        Chems = Nothing

        'Chemical Consumptions and Cost Summary for Pass 2:
        If gPassCount.PassCount = 2 Then

            'All chemical doses are based on Feed Flow for Pass 2
            'Call the CalculateChemicalDosePass2 function to recalculate chemical dose and update the clschemicals object with new pass 2 flow
            Call CalculateChemicalDosePass2()
            'Retrieve clschemicals object for Pass 2
            Dim Chems2 As clsChemicals = m_Design.Passes(1).FeedChemicals

            'Fill in the GUI
            tbChemConsumptionH2SO4_Pass2.Value = Chems2.H2SO4.Consumption(unit)
            ' Pass 2 consumptions are read only after CalculateChemicalDosePass2 has updated the
            ' objects with the pass 2 flow, and they use the same unit text as pass 1.
            tbChemConsumptionHCl_Pass2.Value = Chems2.HCL.Consumption(unit)
            tbChemConsumptionNaOH_Pass2.Value = Chems2.NaOH.Consumption(unit)

            'GUI changes
            lblChem_Sum_PermeateText.Visible = True
            ' This branch makes the pass-2 summary labels and boxes visible. The visibility of the
            ' pnlCR pass-2 chemical panels is not changed here.
            lblChem_Sum_Pass2Text.Visible = True
            tbChemSumPass2PermeateM3.Visible = True
            tbChemSumPass2PermeateKGal.Visible = True
            tbChemSumPass2PermeateMillionLitres.Visible = True
            tbChemSumPass2PermeateMillionUSgal.Visible = True
            tbChemSumPass2PermeateMillionM3.Visible = True
            tbChemSumPass2PermeateAcreFt.Visible = True

            'Cost of Chemical for Pass 2 permeate (Do not forget the Pass 1 chemical feed):
            'First, calculate $/hr based on permeate
            CostM3 = (m_Design.Passes(0).FeedChemicals.CostPerHour + Chems2.CostPerHour) / ROStreams(37).Flow.ValueInUnits("m3/h")

            'Pass 2 permeate costs
            tbChemSumPass2PermeateM3.Value = CostM3
            ' Pass 2 permeate cost combines pass 1 and pass 2 feed chemicals per hour over the
            ' ROStreams(37) flow. For example, 3 plus 2 per hour over 50 m3/h gives 0.1 per m3.
            tbChemSumPass2PermeateKGal.Value = Chems2.RatePerKiloGallon(CostM3)
            tbChemSumPass2PermeateMillionLitres.Value = Chems2.RatePerMillionLitres(CostM3)
            tbChemSumPass2PermeateMillionUSgal.Value = Chems2.RatePerMillionUSGallon(CostM3)
            tbChemSumPass2PermeateMillionM3.Value = Chems2.RatePerMillionMeterCube(CostM3)
            tbChemSumPass2PermeateAcreFt.Value = Chems2.RatePerAcreFeet(CostM3)

            'Cost of Chemical for Total Product:
            'Includes Pass 1 and Pass 2 chem and Pass 2 post-treatment chem
            'First, calculate $/hr based on Total Product
            CostM3 = (m_Design.Passes(0).FeedChemicals.CostPerHour + Chems2.CostPerHour + m_Design.Passes(1).PostTreatmentChemicals.CostPerHour) / ROStreams(35).Flow.ValueInUnits("m3/h")
            'Now fill in the GUI for cost of chemical for Total Product
            tbChemSumTotalProdM3.Value = CostM3
            ' In a two-pass system, the total product cost adds pass 2 post-treatment (not pass 1
            ' post-treatment) to both feed costs, divides by the ROStreams(35) flow, and converts
            ' the result with the pass-2 chemicals object.
            tbChemSumTotalProdKGal.Value = Chems2.RatePerKiloGallon(CostM3)
            tbChemSumTotalProdMillionLitres.Value = Chems2.RatePerMillionLitres(CostM3)
            tbChemSumTotalProdMillionUSgal.Value = Chems2.RatePerMillionUSGallon(CostM3)
            tbChemSumTotalProdMillionM3.Value = Chems2.RatePerMillionMeterCube(CostM3)
            tbChemSumTotalProdAcreFt.Value = Chems2.RatePerAcreFeet(CostM3)
            'Release objects
            Chems2 = Nothing

        End If

    End Sub

End Class
