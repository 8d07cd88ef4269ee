' Validates the efficiency percentages typed into the power-calculation boxes and pushes accepted
' values into the shared m_PowerCalc object, then reruns the power calculation. Each box has a
' pair of handlers. KeyPress raises a per-box flag, and Validating does nothing unless that flag
' is set, so tabbing through an untouched box triggers no check or recalculation. An out-of-range
' entry is replaced by a fixed default and the box is refocused with its flag still set; an
' accepted entry is stored, CalculatePowerRequirement runs, and the flag is cleared.
' PowerCalculationDefaultsChange runs on both paths, and BHPPumpingPowerAssignment separately
' copies calculated powers from m_PowerCalc into the BHP display boxes, converted to the units
' named by the unit labels.
Imports Microsoft.Win32
Imports System.ComponentModel


Imports ImsdServerDataEntry
Imports ImsdLib
Imports ImsdObjects.DataSet_RO_BOM
Imports ImsdObjects.DataSet_ROCD

Imports lsBaseForms
Imports GalsaVik.Defaults
Imports DBConnection.DatabaseRoutines
Imports lsFileFunctions.Filing
Imports lsMultipleDocumentsInterface.MDIParent
Imports DBConnection
Imports Rules
Imports Calculation
Imports ImsdDatabase

Partial Public Class frmImsFinal
    Inherits frmBaseForms

#Region "BoosterParameters"

#Region "Power Parameters"

    ''' <summary>
    ''' Pump efficiency for booster box 5, accepted when it is from 40 to 98 inclusive. For example,
    ''' 40 and 98 pass, while 39.9 or 98.5 are rejected. Both comparisons use a non-short-circuit
    ''' Or, so both are always evaluated.
    ''' </summary>
    Private Sub tbPwrPumpEfficiencyBoosterStage5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrPumpEfficiencyBoosterStage5.Validating
        ' With bInputPEBoost5 false, focus leaving the box changes nothing, and the model keeps
        ' whatever value it already holds.
        If bInputPEBoost5 Then
            If tbPwrPumpEfficiencyBoosterStage5.Value < 40 Or tbPwrPumpEfficiencyBoosterStage5.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Pump efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Pump Efficiency")
                ' The box is reset to 87, but the flag is not cleared. The next Validating of this
                ' box therefore checks 87, which passes, and it is then stored and recalculated.
                ' e.Cancel is left unset; the Focus call is what sends the user back to the box.
                tbPwrPumpEfficiencyBoosterStage5.Value = 87.0#
                tbPwrPumpEfficiencyBoosterStage5.Focus()
                ' Called before the early exit so the reset default is seen by
                ' PowerCalculationDefaultsChange, just as an accepted value is on the success
                ' path.
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' Booster box numbers run one ahead of the m_PowerCalc property numbers. Box Stage5
            ' writes pwrPumpEfficiencyBoosterStage4, and the same offset holds for every booster
            ' box in this file. Keep that pairing when adding or renaming stages.
            m_PowerCalc.pwrPumpEfficiencyBoosterStage4 = tbPwrPumpEfficiencyBoosterStage5.Value()
            ' The value is stored before recalculating, so CalculatePowerRequirement works with
            ' the new efficiency rather than the previous one.
            CalculatePowerRequirement()
            ' The flag is cleared only after a successful store. A later focus change without
            ' typing then skips validation entirely.
            bInputPEBoost5 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Any key sets the flag, even one that leaves the number unchanged. The next Validating then
    ''' rechecks and recalculates anyway.
    ''' </summary>
    Private Sub tbPwrPumpEfficiencyBoosterStage6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrPumpEfficiencyBoosterStage6.KeyPress
        bInputPEBoost6 = True
    End Sub
    ''' <summary>
    ''' Same pump rule of 40 to 98 with a reset to 87. Box Stage6 feeds
    ''' pwrPumpEfficiencyBoosterStage5.
    ''' </summary>
    Private Sub tbPwrPumpEfficiencyBoosterStage6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrPumpEfficiencyBoosterStage6.Validating
        If bInputPEBoost6 Then
            If tbPwrPumpEfficiencyBoosterStage6.Value < 40 Or tbPwrPumpEfficiencyBoosterStage6.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Pump efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Pump Efficiency")
                tbPwrPumpEfficiencyBoosterStage6.Value = 87.0#
                tbPwrPumpEfficiencyBoosterStage6.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The box is one stage number ahead of the property, as with the other booster boxes.
            m_PowerCalc.pwrPumpEfficiencyBoosterStage5 = tbPwrPumpEfficiencyBoosterStage6.Value()
            CalculatePowerRequirement()
            bInputPEBoost6 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Marks the main motor efficiency box as edited so its Validating handler will act.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrMotorEfficiencyMain.KeyPress
        bInputMEMain = True
    End Sub
    ''' <summary>
    ''' Motor boxes share the 40 to 98 bounds of the pump boxes but reset to 95 instead of 87. For
    ''' example, typing 99 leaves 95 in the box, and that value is committed on the next validation.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyMain_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrMotorEfficiencyMain.Validating
        If bInputMEMain Then
            If tbPwrMotorEfficiencyMain.Value < 40 Or tbPwrMotorEfficiencyMain.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Motor efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Motor Efficiency")
                tbPwrMotorEfficiencyMain.Value = 95.0#
                tbPwrMotorEfficiencyMain.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' Main and ERDBoost properties carry the same name as their boxes, unlike the booster
            ' stages, which are offset by one.
            m_PowerCalc.pwrMotorEfficiencyMain = tbPwrMotorEfficiencyMain.Value()
            CalculatePowerRequirement()
            bInputMEMain = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub


    ''' <summary>
    ''' Flags the ERD boost motor efficiency box as edited.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyERDBoost_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrMotorEfficiencyERDBoost.KeyPress
        bInputMEERDBoost = True
    End Sub
    ''' <summary>
    ''' Same motor rule: range 40 to 98, reset to 95, and recalculation only after the value is
    ''' stored.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyERDBoost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrMotorEfficiencyERDBoost.Validating
        If bInputMEERDBoost Then
            If tbPwrMotorEfficiencyERDBoost.Value < 40 Or tbPwrMotorEfficiencyERDBoost.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Motor efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Motor Efficiency")
                tbPwrMotorEfficiencyERDBoost.Value = 95.0#
                tbPwrMotorEfficiencyERDBoost.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The ERD boost value goes into the matching ERDBoost property with no stage offset.
            m_PowerCalc.pwrMotorEfficiencyERDBoost = tbPwrMotorEfficiencyERDBoost.Value()
            CalculatePowerRequirement()
            bInputMEERDBoost = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Flags motor box stage 2 as edited.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrMotorEfficiencyBoosterstage2.KeyPress
        bInputMEBoost2 = True
    End Sub
    ''' <summary>
    ''' Box stage 2 is the first booster box handled for motors. Entering 92 here sets
    ''' pwrMotorEfficiencyBoosterStage1 to 92.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrMotorEfficiencyBoosterstage2.Validating
        If bInputMEBoost2 Then
            If tbPwrMotorEfficiencyBoosterstage2.Value < 40 Or tbPwrMotorEfficiencyBoosterstage2.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Motor efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Motor Efficiency")
                tbPwrMotorEfficiencyBoosterstage2.Value = 95.0#
                tbPwrMotorEfficiencyBoosterstage2.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The stage 2 box is stored into the Stage1 property because of the one-stage offset.
            m_PowerCalc.pwrMotorEfficiencyBoosterStage1 = tbPwrMotorEfficiencyBoosterstage2.Value()
            CalculatePowerRequirement()
            bInputMEBoost2 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub

    ''' <summary>
    ''' Flags motor box stage 3 as edited.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrMotorEfficiencyBoosterstage3.KeyPress
        bInputMEBoost3 = True
    End Sub
    ''' <summary>
    ''' Motor range check for box stage 3. An accepted value lands in
    ''' pwrMotorEfficiencyBoosterStage2.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrMotorEfficiencyBoosterstage3.Validating
        If bInputMEBoost3 Then
            If tbPwrMotorEfficiencyBoosterstage3.Value < 40 Or tbPwrMotorEfficiencyBoosterstage3.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Motor efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Motor Efficiency")
                tbPwrMotorEfficiencyBoosterstage3.Value = 95.0#
                tbPwrMotorEfficiencyBoosterstage3.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The box and property numbers are offset by one, so box 3 feeds property 2.
            m_PowerCalc.pwrMotorEfficiencyBoosterStage2 = tbPwrMotorEfficiencyBoosterstage3.Value()
            CalculatePowerRequirement()
            bInputMEBoost3 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Flags motor box stage 4 as edited.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrMotorEfficiencyBoosterstage4.KeyPress
        bInputMEBoost4 = True
    End Sub
    ''' <summary>
    ''' Motor range check for box stage 4, which feeds property Stage3.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrMotorEfficiencyBoosterstage4.Validating
        If bInputMEBoost4 Then
            If tbPwrMotorEfficiencyBoosterstage4.Value < 40 Or tbPwrMotorEfficiencyBoosterstage4.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Motor efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Motor Efficiency")
                tbPwrMotorEfficiencyBoosterstage4.Value = 95.0#
                tbPwrMotorEfficiencyBoosterstage4.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The stage 4 box writes the Stage3 property.
            m_PowerCalc.pwrMotorEfficiencyBoosterStage3 = tbPwrMotorEfficiencyBoosterstage4.Value()
            CalculatePowerRequirement()
            bInputMEBoost4 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub


    ''' <summary>
    ''' Flags motor box stage 5 as edited.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrMotorEfficiencyBoosterstage5.KeyPress
        bInputMEBoost5 = True
    End Sub
    ''' <summary>
    ''' Motor range check for box stage 5, which feeds property Stage4.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrMotorEfficiencyBoosterstage5.Validating
        If bInputMEBoost5 Then
            If tbPwrMotorEfficiencyBoosterstage5.Value < 40 Or tbPwrMotorEfficiencyBoosterstage5.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Motor efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Motor Efficiency")
                tbPwrMotorEfficiencyBoosterstage5.Value = 95.0#
                tbPwrMotorEfficiencyBoosterstage5.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The stage 5 box writes the Stage4 property.
            m_PowerCalc.pwrMotorEfficiencyBoosterStage4 = tbPwrMotorEfficiencyBoosterstage5.Value()
            CalculatePowerRequirement()
            bInputMEBoost5 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Flags motor box stage 6 as edited.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrMotorEfficiencyBoosterstage6.KeyPress
        bInputMEBoost6 = True
    End Sub
    ''' <summary>
    ''' Motor range check for box stage 6, the last booster box, which feeds property Stage5.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyBoosterstage6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrMotorEfficiencyBoosterstage6.Validating
        If bInputMEBoost6 Then
            If tbPwrMotorEfficiencyBoosterstage6.Value < 40 Or tbPwrMotorEfficiencyBoosterstage6.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Motor efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Motor Efficiency")
                tbPwrMotorEfficiencyBoosterstage6.Value = 95.0#
                tbPwrMotorEfficiencyBoosterstage6.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The stage 6 box writes the Stage5 property.
            m_PowerCalc.pwrMotorEfficiencyBoosterStage5 = tbPwrMotorEfficiencyBoosterstage6.Value()
            CalculatePowerRequirement()
            bInputMEBoost6 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Flags the second-pass pump efficiency box as edited.
    ''' </summary>
    Private Sub tbPwrPumpEfficiencyPass2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrPumpEfficiencyPass2.KeyPress
        bInputPEPass2 = True
    End Sub
    ''' <summary>
    ''' Pump rule of 40 to 98 with a reset to 87, applied to the second-pass pump.
    ''' </summary>
    Private Sub tbPwrPumpEfficiencyPass2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrPumpEfficiencyPass2.Validating
        If bInputPEPass2 Then
            If tbPwrPumpEfficiencyPass2.Value < 40 Or tbPwrPumpEfficiencyPass2.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Pump efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Pump Efficiency")
                tbPwrPumpEfficiencyPass2.Value = 87.0#
                tbPwrPumpEfficiencyPass2.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The Pass2 box maps to the property with the same Pass2 name, with no offset.
            m_PowerCalc.pwrPumpEfficiencyPass2 = tbPwrPumpEfficiencyPass2.Value()
            CalculatePowerRequirement()
            bInputPEPass2 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub


    ''' <summary>
    ''' Flags the second-pass motor efficiency box as edited.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyPass2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrMotorEfficiencyPass2.KeyPress
        bInputMEPass2 = True
    End Sub
    ''' <summary>
    ''' Second-pass motor efficiency uses the 40-98 range, and the value put back on a rejected
    ''' entry here is 95.
    ''' </summary>
    Private Sub tbPwrMotorEfficiencyPass2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrMotorEfficiencyPass2.Validating
        If bInputMEPass2 Then
            If tbPwrMotorEfficiencyPass2.Value < 40 Or tbPwrMotorEfficiencyPass2.Value > 98 Then 'CQv10.01
                ShowErrorMessage("Motor efficiency must be in the range 40-98 %.", MsgBoxStyle.Information, "Motor Efficiency")
                tbPwrMotorEfficiencyPass2.Value = 95.0#
                tbPwrMotorEfficiencyPass2.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The Pass2 motor value is stored under the matching Pass2 property before
            ' recalculation.
            m_PowerCalc.pwrMotorEfficiencyPass2 = tbPwrMotorEfficiencyPass2.Value()
            CalculatePowerRequirement()
            bInputMEPass2 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub


    ''' <summary>
    ''' Flags the main VFD efficiency box as edited.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrVFDEfficiencyMain.KeyPress
        bInputVFDMain = True
    End Sub
    ''' <summary>
    ''' VFD boxes use a narrower range of 90 to 100 inclusive and reset to 97. For example, 100 is
    ''' accepted, while 89.9 is replaced by 97 and committed on the next validation.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyMain_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrVFDEfficiencyMain.Validating
        If bInputVFDMain Then
            If tbPwrVFDEfficiencyMain.Value < 90 Or tbPwrVFDEfficiencyMain.Value > 100 Then
                ShowErrorMessage("VFD efficiency must be in the range 90-100 %.", MsgBoxStyle.Information, "VFD Efficiency")
                tbPwrVFDEfficiencyMain.Value = 97.0#
                tbPwrVFDEfficiencyMain.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The main VFD value goes to pwrVFDEfficiencyMain before the power calculation reruns.
            m_PowerCalc.pwrVFDEfficiencyMain = tbPwrVFDEfficiencyMain.Value()
            CalculatePowerRequirement()
            bInputVFDMain = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub


    ''' <summary>
    ''' Flags the second-pass VFD efficiency box as edited.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyPass2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrVFDEfficiencyPass2.KeyPress
        bInputVFDPass2 = True
    End Sub
    ''' <summary>
    ''' VFD rule of 90 to 100 with a reset to 97, applied to the second pass.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyPass2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrVFDEfficiencyPass2.Validating
        If bInputVFDPass2 Then
            If tbPwrVFDEfficiencyPass2.Value < 90 Or tbPwrVFDEfficiencyPass2.Value > 100 Then
                ShowErrorMessage("VFD efficiency must be in the range 90-100 %.", MsgBoxStyle.Information, "VFD Efficiency")
                tbPwrVFDEfficiencyPass2.Value = 97.0#
                tbPwrVFDEfficiencyPass2.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The Pass2 VFD box maps to the property with the same name.
            m_PowerCalc.pwrVFDEfficiencyPass2 = tbPwrVFDEfficiencyPass2.Value()
            CalculatePowerRequirement()
            bInputVFDPass2 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub


    ''' <summary>
    ''' Flags the ERD boost VFD efficiency box as edited.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyERDBoost_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrVFDEfficiencyERDBoost.KeyPress
        bInputVFDERDBoost = True
    End Sub
    ''' <summary>
    ''' VFD rule of 90 to 100 with a reset to 97, applied to the ERD boost drive.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyERDBoost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrVFDEfficiencyERDBoost.Validating
        If bInputVFDERDBoost Then
            If tbPwrVFDEfficiencyERDBoost.Value < 90 Or tbPwrVFDEfficiencyERDBoost.Value > 100 Then
                ShowErrorMessage("VFD efficiency must be in the range 90-100 %.", MsgBoxStyle.Information, "VFD Efficiency")
                tbPwrVFDEfficiencyERDBoost.Value = 97.0#
                tbPwrVFDEfficiencyERDBoost.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The ERD boost VFD value is stored without any stage offset.
            m_PowerCalc.pwrVFDEfficiencyERDBoost = tbPwrVFDEfficiencyERDBoost.Value()
            CalculatePowerRequirement()
            bInputVFDERDBoost = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub


    ''' <summary>
    ''' Flags VFD box stage 2 as edited.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrVFDEfficiencyBoosterStage2.KeyPress
        bInputVFDBoost2 = True
    End Sub
    ''' <summary>
    ''' VFD range check for box stage 2. An accepted value lands in pwrVFDEfficiencyBoosterStage1.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrVFDEfficiencyBoosterStage2.Validating
        If bInputVFDBoost2 Then
            If tbPwrVFDEfficiencyBoosterStage2.Value < 90 Or tbPwrVFDEfficiencyBoosterStage2.Value > 100 Then
                ShowErrorMessage("VFD efficiency must be in the range 90-100 %.", MsgBoxStyle.Information, "VFD Efficiency")
                tbPwrVFDEfficiencyBoosterStage2.Value = 97.0#
                tbPwrVFDEfficiencyBoosterStage2.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The stage 2 box writes the Stage1 property because of the one-stage offset.
            m_PowerCalc.pwrVFDEfficiencyBoosterStage1 = tbPwrVFDEfficiencyBoosterStage2.Value()
            CalculatePowerRequirement()
            bInputVFDBoost2 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Flags VFD box stage 3 as edited.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrVFDEfficiencyBoosterStage3.KeyPress
        bInputVFDBoost3 = True
    End Sub
    ''' <summary>
    ''' VFD range check for box stage 3, which feeds property Stage2.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrVFDEfficiencyBoosterStage3.Validating
        If bInputVFDBoost3 Then
            If tbPwrVFDEfficiencyBoosterStage3.Value < 90 Or tbPwrVFDEfficiencyBoosterStage3.Value > 100 Then
                ShowErrorMessage("VFD efficiency must be in the range 90-100 %.", MsgBoxStyle.Information, "VFD Efficiency")
                tbPwrVFDEfficiencyBoosterStage3.Value = 97.0#
                tbPwrVFDEfficiencyBoosterStage3.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The stage 3 box writes the Stage2 property.
            m_PowerCalc.pwrVFDEfficiencyBoosterStage2 = tbPwrVFDEfficiencyBoosterStage3.Value()
            CalculatePowerRequirement()
            bInputVFDBoost3 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Flags VFD box stage 4 as edited.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrVFDEfficiencyBoosterStage4.KeyPress
        bInputVFDBoost4 = True
    End Sub
    ''' <summary>
    ''' VFD range check for box stage 4, which feeds property Stage3.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage4_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrVFDEfficiencyBoosterStage4.Validating
        If bInputVFDBoost4 Then
            If tbPwrVFDEfficiencyBoosterStage4.Value < 90 Or tbPwrVFDEfficiencyBoosterStage4.Value > 100 Then
                ShowErrorMessage("VFD efficiency must be in the range 90-100 %.", MsgBoxStyle.Information, "VFD Efficiency")
                tbPwrVFDEfficiencyBoosterStage4.Value = 97.0#
                tbPwrVFDEfficiencyBoosterStage4.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The stage 4 box writes the Stage3 property.
            m_PowerCalc.pwrVFDEfficiencyBoosterStage3 = tbPwrVFDEfficiencyBoosterStage4.Value()
            CalculatePowerRequirement()
            bInputVFDBoost4 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Flags VFD box stage 5 as edited.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrVFDEfficiencyBoosterStage5.KeyPress
        bInputVFDBoost5 = True
    End Sub
    ''' <summary>
    ''' VFD range check for box stage 5, which feeds property Stage4.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage5_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrVFDEfficiencyBoosterStage5.Validating
        If bInputVFDBoost5 Then
            If tbPwrVFDEfficiencyBoosterStage5.Value < 90 Or tbPwrVFDEfficiencyBoosterStage5.Value > 100 Then
                ShowErrorMessage("VFD efficiency must be in the range 90-100 %.", MsgBoxStyle.Information, "VFD Efficiency")
                tbPwrVFDEfficiencyBoosterStage5.Value = 97.0#
                tbPwrVFDEfficiencyBoosterStage5.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The stage 5 box writes the Stage4 property.
            m_PowerCalc.pwrVFDEfficiencyBoosterStage4 = tbPwrVFDEfficiencyBoosterStage5.Value()
            CalculatePowerRequirement()
            bInputVFDBoost5 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub
    ''' <summary>
    ''' Flags VFD box stage 6 as edited.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbPwrVFDEfficiencyBoosterStage6.KeyPress
        bInputVFDBoost6 = True
    End Sub
    ''' <summary>
    ''' VFD range check for box stage 6, which feeds property Stage5.
    ''' </summary>
    Private Sub tbPwrVFDEfficiencyBoosterStage6_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPwrVFDEfficiencyBoosterStage6.Validating
        If bInputVFDBoost6 Then
            If tbPwrVFDEfficiencyBoosterStage6.Value < 90 Or tbPwrVFDEfficiencyBoosterStage6.Value > 100 Then
                ShowErrorMessage("VFD efficiency must be in the range 90-100 %.", MsgBoxStyle.Information, "VFD Efficiency")
                tbPwrVFDEfficiencyBoosterStage6.Value = 97.0#
                tbPwrVFDEfficiencyBoosterStage6.Focus()
                Me.PowerCalculationDefaultsChange()
                Exit Sub
            End If

            ' The stage 6 box writes the Stage5 property, the highest booster property written in
            ' this file.
            m_PowerCalc.pwrVFDEfficiencyBoosterStage5 = tbPwrVFDEfficiencyBoosterStage6.Value()
            CalculatePowerRequirement()
            bInputVFDBoost6 = False
            Me.PowerCalculationDefaultsChange()
        End If
    End Sub

    ''' <summary>
    ''' HybridSystemFunctionality
    ''' this function is to replace BHPDown
    ''' </summary>
    Public Sub BHPPumpingPowerAssignment()
        ' Every stage power is converted with ValueInUnits, using the text of
        ' lblPowerStagePassUnitBHP as the unit. The label must hold a unit name that ValueInUnits
        ' understands. The main pass is always written.
        tbPwrPowerStgPassMainBHP.Value = m_PowerCalc.pwrPowerStagePassMain.ValueInUnits(lblPowerStagePassUnitBHP.Text)
        ' The second-pass box is written only when PassCount is exactly 2. Otherwise it keeps
        ' whatever it showed before, because nothing here clears it.
        If gPassCount.PassCount = 2 Then tbPwrPowerStgPass2BHP.Value = m_PowerCalc.pwrPowerStagePassPass2.ValueInUnits(lblPowerStagePassUnitBHP.Text)
        ' ERD boost power is shown only for a single-stage first pass.
        If rbERD.Checked = True Then
            If nudStagesPass1.Value = 1 Then
                Select Case lblERDType.Text
                    ' Only the ERDTypePx case fills the ERD boost box. Turbo and every other type
                    ' leave it untouched.
                    Case ERDTypePx
                        tbPwrPowerStgPassERDBoostBHP.Value = m_PowerCalc.pwrPowerStagePassERDBoost.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    Case ERDTypeTurbo
                    Case Else
                        'RecycleTypeOrificePlate
                End Select
            End If

        End If

        ' In manual mode the cases are cumulative: a count of N fills the booster boxes for stages
        ' 2 through N. A stage count of 1, or any value outside 2 to 6, writes no booster box.
        If rbManual.Checked = True Then
            Select Case nudStagesPass1.Value
                Case 2
                    ' A booster box is filled only when its first-pass booster pressure is above
                    ' zero. With a zero or negative pressure, the box keeps its previous display.
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        ' Box stage 2 shows pwrPowerStagePassBoosterStage1, the same one-stage
                        ' offset used by the efficiency handlers above.
                        tbPwrPowerStgPassBoosterStage2BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                Case 3
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage2BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        ' Box stage 3 reads property Stage2.
                        tbPwrPowerStgPassBoosterStage3BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage2.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If

                Case 4
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage2BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage3BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage2.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage4.Value > 0 Then
                        ' Box stage 4 reads property Stage3.
                        tbPwrPowerStgPassBoosterStage4BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage3.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If

                Case 5
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage2BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage3BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage2.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage4.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage4BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage3.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage5.Value > 0 Then
                        ' Box stage 5 reads property Stage4.
                        tbPwrPowerStgPassBoosterStage5BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage4.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If

                Case 6
                    If tbBoosterPrePass1stage2.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage2BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage1.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage3.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage3BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage2.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage4.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage4BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage3.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage5.Value > 0 Then
                        tbPwrPowerStgPassBoosterStage5BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage4.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
                    If tbBoosterPrePass1stage6.Value > 0 Then
                        ' Box stage 6 reads property Stage5. It is written only for the six-stage
                        ' case and only when tbBoosterPrePass1stage6 is above zero.
                        tbPwrPowerStgPassBoosterStage6BHP.Value = m_PowerCalc.pwrPowerStagePassBoosterStage5.ValueInUnits(lblPowerStagePassUnitBHP.Text)
                    End If
            End Select
        End If

        ' Total pumping power uses its own unit label, lblTotalPumpingPwrUnitBHP, so it can show
        ' different units from the stage boxes. It is written whatever the ERD, manual or stage
        ' settings are.
        tbPwrTotalPumpPowerMainBHP.Value = m_PowerCalc.pwrPumpingPowerMain.ValueInUnits(lblTotalPumpingPwrUnitBHP.Text)
    End Sub
#End Region


#End Region

End Class
