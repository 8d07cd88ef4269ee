' Shows, enables, hides and resets the design-option inputs of the form for permeate throttling
' pressure, concentrate recirculation, the energy recovery device and booster pressure. For each
' option, an EnableDisable routine reads the option's radio button, the pass count in gPassCount
' and the stage counts in nudStagesPass1 and nudStagesPass2. It then calls per-stage helpers that
' show the boxes for the stages in use and zero or hide the boxes above that count. Unit labels
' load the PRESSURE_UNITS entry from gSysdata only while the matching changed flag is False, so a
' unit already set on the form is kept. Defaults that depend on units are chosen by comparing a
' unit label's text with "psi".
Imports lsCtrl
Imports TorroNex

Partial Public Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

#Region "Permeate Pressure"

    ''' <summary>
    ''' Shows, enables and unlocks the second-pass permeate pressure boxes for stage 1 through the
    ''' nudStagesPass2 count, and zeros some of the boxes above that count. It never hides a box, so
    ''' boxes above the count keep whatever visibility they had before. For example, a count of 2
    ''' opens stages 1 and 2 and sets stages 3 and 4 to 0.0. Counts outside 1 to 6 change nothing.
    ''' </summary>
    Public Sub PermeateTPressureStagesForTwoPass()
        'Permeate Pressure
        If nudStagesPass2.Value = 1 Then

            tbPermeatePressPass2Stg1.Visible = True
            tbPermeatePressPass2Stg1.Enabled = True
            tbPermeatePressPass2Stg1.ReadOnly = False

            tbPermeatePressPass2Stg2.Value = 0.0
            tbPermeatePressPass2Stg3.Value = 0.0
            tbPermeatePressPass2Stg4.Value = 0.0

        ElseIf nudStagesPass2.Value = 2 Then

            tbPermeatePressPass2Stg1.Visible = True
            tbPermeatePressPass2Stg2.Visible = True

            tbPermeatePressPass2Stg1.Enabled = True
            tbPermeatePressPass2Stg2.Enabled = True


            tbPermeatePressPass2Stg1.ReadOnly = False
            tbPermeatePressPass2Stg2.ReadOnly = False

            tbPermeatePressPass2Stg3.Value = 0.0
            tbPermeatePressPass2Stg4.Value = 0.0

        ElseIf nudStagesPass2.Value = 3 Then


            tbPermeatePressPass2Stg1.Visible = True
            tbPermeatePressPass2Stg2.Visible = True
            tbPermeatePressPass2Stg3.Visible = True

            tbPermeatePressPass2Stg1.Enabled = True
            tbPermeatePressPass2Stg2.Enabled = True
            tbPermeatePressPass2Stg3.Enabled = True
            tbPermeatePressPass2Stg1.ReadOnly = False
            tbPermeatePressPass2Stg2.ReadOnly = False
            tbPermeatePressPass2Stg3.ReadOnly = False
            tbPermeatePressPass2Stg4.Value = 0.0

        ElseIf nudStagesPass2.Value = 4 Then


            ' From four stages upward no box is zeroed; the branch only opens the stages in use.
            tbPermeatePressPass2Stg1.Visible = True
            tbPermeatePressPass2Stg2.Visible = True
            tbPermeatePressPass2Stg3.Visible = True
            tbPermeatePressPass2Stg4.Visible = True

            tbPermeatePressPass2Stg1.Enabled = True
            tbPermeatePressPass2Stg2.Enabled = True
            tbPermeatePressPass2Stg3.Enabled = True
            tbPermeatePressPass2Stg4.Enabled = True


            tbPermeatePressPass2Stg1.ReadOnly = False
            tbPermeatePressPass2Stg2.ReadOnly = False
            tbPermeatePressPass2Stg3.ReadOnly = False
            tbPermeatePressPass2Stg4.ReadOnly = False


        ElseIf nudStagesPass2.Value = 5 Then


            tbPermeatePressPass2Stg1.Visible = True
            tbPermeatePressPass2Stg2.Visible = True
            tbPermeatePressPass2Stg3.Visible = True
            tbPermeatePressPass2Stg4.Visible = True
            tbPermeatePressPass2Stg5.Visible = True
            tbPermeatePressPass2Stg1.Enabled = True
            tbPermeatePressPass2Stg2.Enabled = True
            tbPermeatePressPass2Stg3.Enabled = True
            tbPermeatePressPass2Stg4.Enabled = True
            tbPermeatePressPass2Stg5.Enabled = True

            tbPermeatePressPass2Stg1.ReadOnly = False
            tbPermeatePressPass2Stg2.ReadOnly = False
            tbPermeatePressPass2Stg3.ReadOnly = False
            tbPermeatePressPass2Stg4.ReadOnly = False
            tbPermeatePressPass2Stg5.ReadOnly = False

        ElseIf nudStagesPass2.Value = 6 Then

            tbPermeatePressPass2Stg1.Visible = True
            tbPermeatePressPass2Stg2.Visible = True
            tbPermeatePressPass2Stg3.Visible = True
            tbPermeatePressPass2Stg4.Visible = True
            tbPermeatePressPass2Stg5.Visible = True
            tbPermeatePressPass2Stg6.Visible = True
            tbPermeatePressPass2Stg1.Enabled = True
            tbPermeatePressPass2Stg2.Enabled = True
            tbPermeatePressPass2Stg3.Enabled = True
            tbPermeatePressPass2Stg4.Enabled = True
            tbPermeatePressPass2Stg5.Enabled = True
            tbPermeatePressPass2Stg6.Enabled = True

            tbPermeatePressPass2Stg1.ReadOnly = False
            tbPermeatePressPass2Stg2.ReadOnly = False
            tbPermeatePressPass2Stg3.ReadOnly = False
            tbPermeatePressPass2Stg4.ReadOnly = False
            tbPermeatePressPass2Stg5.ReadOnly = False
            tbPermeatePressPass2Stg6.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Hides every permeate pressure label, unit label and stage box of both passes without
    ''' changing their values. PermeateThrottlingEnableDisable calls it after PerThrottlingZero when
    ''' throttling is off.
    ''' </summary>
    Public Sub PermeateThrottlingVisibleFalse()
        lblPermeatePressUnitPass1.Visible = False

        lblPermeatePressUnitPass2.Visible = False
        lblPermeatePressPass2.Visible = False
        lblPermeatePressPass1.Visible = False

        tbPermeatePressPass2Stg1.Visible = False
        tbPermeatePressPass2Stg2.Visible = False
        tbPermeatePressPass2Stg3.Visible = False
        tbPermeatePressPass2Stg4.Visible = False
        tbPermeatePressPass2Stg5.Visible = False
        tbPermeatePressPass2Stg6.Visible = False

        tbPermeatePressPass1Stg1.Visible = False
        tbPermeatePressPass1Stg2.Visible = False
        tbPermeatePressPass1Stg3.Visible = False
        tbPermeatePressPass1Stg4.Visible = False
        tbPermeatePressPass1Stg5.Visible = False
        tbPermeatePressPass1Stg6.Visible = False

    End Sub

    ''' <summary>
    ''' Drives the permeate throttling section from rbPerThrott and the pass count in gPassCount.
    ''' </summary>
    Public Sub PermeateThrottlingEnableDisable()
        If rbPerThrott.Checked = True Then
            tbPermeatePressPass1Stg1.Visible = True

            ' While bPermeatePressureLabelChanged is False, both unit labels take the system
            ' pressure unit and the psi and bar limits are applied in turn. Once the flag is True,
            ' the labels and limits are left as they are, so an existing unit is not overwritten.
            If bPermeatePressureLabelChanged = False Then
                lblPermeatePressUnitPass1.Text = gSysdata.GetData("PRESSURE_UNITS", "")
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                SetPsiLimitToPermeatePressure()
                SetBarLimitToPermeatePressure()
            End If
            ' With one pass, the first-pass controls are shown and every second-pass box is
            ' hidden. With two passes, both stage routines run, the first pass before the second.
            If (gPassCount.PassCount = 1) Then

                lblPermeatePressPass1.Visible = True
                tbPermeatePressPass1Stg1.Visible = True
                lblPermeatePressUnitPass1.Visible = True
                PermeateTPressureStagesOnePass()

                lblPermeatePressPass2.Visible = False
                lblPermeatePressUnitPass2.Visible = False

                tbPermeatePressPass2Stg1.Visible = False
                tbPermeatePressPass2Stg2.Visible = False
                tbPermeatePressPass2Stg3.Visible = False
                tbPermeatePressPass2Stg4.Visible = False
                tbPermeatePressPass2Stg5.Visible = False
                tbPermeatePressPass2Stg6.Visible = False
            Else

                lblPermeatePressPass2.Visible = True
                lblPermeatePressUnitPass1.Visible = True
                lblPermeatePressUnitPass2.Visible = True
                lblPermeatePressPass1.Visible = True
                tbPermeatePressPass1Stg1.Visible = True
                PermeateTPressureStagesOnePass()
                PermeateTPressureStagesForTwoPass()
            End If
        Else
            PerThrottlingZero()
            PermeateThrottlingVisibleFalse()
        End If
    End Sub

#End Region

#Region "Concentrate Recirculation"

    ''' <summary>
    ''' Shows the recirculation flow inputs when rbConcRec is checked and hides them otherwise. Both
    ''' recirculation unit labels copy the text of cmbPermeateFlow, so they show the same unit as
    ''' the permeate flow.
    ''' </summary>
    Public Sub ConcentrateRecirculationEnableDisable()
        If rbConcRec.Checked = True Then

            ' ERDUnchecked runs first when recirculation turns on; turning recirculation off
            ' re-enables rbERD in the other branch.
            ERDUnchecked()
            lblBoosterPumpNotRequired.Visible = False
            If (gPassCount.PassCount = 1) Then
                lblRecFlow.Visible = True
                lblRecirculationFlowUnit.Visible = True
                lblRecirculationFlowUnit.Text = cmbPermeateFlow.Text
                lblRecirculationFlowUnitToPass1.Text = cmbPermeateFlow.Text
                tbRecFlow1.Visible = True
                ' With one pass only tbRecFlow1 is shown; tbRecFlow2, tbRecFlowPass2 and the
                ' to-pass-one label and unit are hidden.
                tbRecFlow2.Visible = False
                lblRecFlowtoPass1.Visible = False
                lblRecirculationFlowUnitToPass1.Visible = False
                tbRecFlowPass2.Visible = False
            Else
                lblRecFlow.Visible = True
                lblRecirculationFlowUnit.Visible = True
                lblRecirculationFlowUnit.Text = cmbPermeateFlow.Text
                lblRecirculationFlowUnitToPass1.Text = cmbPermeateFlow.Text
                tbRecFlow1.Visible = True
                tbRecFlowPass2.Visible = True
                lblRecFlowtoPass1.Visible = True
                lblRecirculationFlowUnitToPass1.Visible = True
                tbRecFlow2.Visible = True
            End If
        Else
            rbERD.Enabled = True
            lblRecFlow.Visible = False
            lblRecirculationFlowUnit.Visible = False
            tbRecFlow1.Visible = False
            tbRecFlowPass2.Visible = False
            ' Only tbRecFlow1 and tbRecFlowPass2 are zeroed; tbRecFlow2 keeps its value.
            tbRecFlow1.Value = 0
            tbRecFlowPass2.Value = 0
            ' With two passes, the to-pass-one label, its unit and tbRecFlow2 stay visible; with
            ' one pass, their visibility is not changed here.
            If (gPassCount.PassCount = 2) Then
                lblRecFlowtoPass1.Visible = True
                lblRecirculationFlowUnitToPass1.Visible = True
                tbRecFlow2.Visible = True
            End If
        End If
    End Sub


#End Region

#Region "Energy Recovery Device"

    ''' <summary>
    ''' Resets the ERD inputs to defaults: tbERDvolMix 6, tbERDLeak 1, the boost values 0, and the
    ''' two pressures in the unit shown by their labels. The values 7.25 psi and 0.5 bar are the
    ''' same pressure (0.5 × 14.5 ≈ 7.25), as are 4.35 psi and 0.3 bar. Any label text other than
    ''' "psi" gets the bar value.
    ''' </summary>
    Public Sub ERDDefaultValuesWithUnits()
        tbERDvolMix.Value = 6
        tbERDLeak.Value = 1
        If lblERDHpDiffUnit.Text = "psi" Then
            tbERDhpDiff.Value = 7.25
        Else 'bar
            tbERDhpDiff.Value = 0.5
        End If

        tbERDboostPressure.Value = 0
        If lblERDTurbineExaustPreUnit.Text = "psi" Then
            tbERDTurboExauPressure.Value = 4.35
        Else
            tbERDTurboExauPressure.Value = 0.3
        End If

        tbERDboostProTurbo.Value = 0
        tbERDBoostPump.Value = 0


    End Sub

    ''' <summary>
    ''' Shows the ERD group when rbERD is checked and loads units unless the matching changed flag
    ''' is set. When unchecked, it restores defaults and hides the group and the boost pump
    ''' controls. lblBoosterPumpNotRequired is hidden in both cases.
    ''' </summary>
    Public Sub ERDEnableDisable()
        If rbERD.Checked = True Then
            gbERD.Visible = True
            ' Only the unit label texts follow bERDHPDifferentialPressureChanged; the HP
            ' differential value is not converted here.
            If bERDHPDifferentialPressureChanged = False Then
                lblERDHpDiffUnit.Text = gSysdata.GetData("PRESSURE_UNITS", "")
                lblERDBoostPressureUnit.Text = lblERDHpDiffUnit.Text
            End If

            ' When the turbine exhaust unit is reloaded, its default value is rewritten to match;
            ' for example, a bar system gets 0.3. The boost-by-turbo and boost-by-pump unit labels
            ' then copy that unit.
            If bERDTurbineExaustPressureChanged = False Then
                lblERDTurbineExaustPreUnit.Text = gSysdata.GetData("PRESSURE_UNITS", "")
                If lblERDTurbineExaustPreUnit.Text = "psi" Then
                    tbERDTurboExauPressure.Value = 4.35
                Else
                    tbERDTurboExauPressure.Value = 0.3
                End If
                lblERDBoostProByTurboUnit.Text = lblERDTurbineExaustPreUnit.Text
                lblERDBoostProByPumpUnit.Text = lblERDTurbineExaustPreUnit.Text
            End If
            ' A one-stage first pass sets lblERDType to ERDTypePx before the Select, so the
            ' pressure-work fields are shown. With more stages, ERDTurboVisible(False) is called
            ' instead.
            If nudStagesPass1.Value = 1 Then
                lblERDType.Text = ERDTypePx
                Select Case lblERDType.Text
                    Case ERDTypePx
                        ERDpressureWorkVisible()
                    Case ERDTypeTurbo
                        ERDTurboVisible(True)
                End Select
            Else
                ERDTurboVisible(False)
            End If
        Else
            ERDDefaultValuesWithUnits()
            gbERD.Visible = False
            lblBoostPump.Visible = False
            tbERDBoostPump.Visible = False
            lblERDBoostProByPumpUnit.Visible = False
        End If
        lblBoosterPumpNotRequired.Visible = False
    End Sub

    ''' <summary>
    ''' Uses the same visibility logic as ERDEnableDisable but keeps the current lblERDType and unit
    ''' labels, so a recalculation does not reset a chosen ERD type. When unchecked, it restores
    ''' defaults and hides the group but leaves the boost pump controls as they are.
    ''' </summary>
    Public Sub ERDEnableDisableForRecalcArray()
        If rbERD.Checked = True Then
            gbERD.Visible = True

            If (nudStagesPass1.Value = 1) Then
                Select Case lblERDType.Text
                    Case ERDTypePx
                        ERDpressureWorkVisible()
                    Case ERDTypeTurbo
                        ERDTurboVisible(True)
                End Select
            Else
                ERDTurboVisible(False)
            End If
        Else
            ERDDefaultValuesWithUnits()
            gbERD.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Works like ERDEnableDisableForRecalcArray, except that an unchecked ERD only hides the group
    ''' and keeps the current ERD values instead of restoring defaults. lblERDType is read as it
    ''' stands.
    ''' </summary>
    Public Sub ERDEnableDisableForOpendesx()
        If rbERD.Checked = True Then
            gbERD.Visible = True

            If (nudStagesPass1.Value = 1) Then
                Select Case lblERDType.Text
                    Case ERDTypePx
                        ERDpressureWorkVisible()
                    Case ERDTypeTurbo
                        ERDTurboVisible(True)
                End Select
            Else
                ERDTurboVisible(False)
            End If

        Else
            gbERD.Visible = False

        End If
    End Sub

#End Region

#Region "Booster Pressure"

    ''' <summary>
    ''' Shows the first-pass booster boxes for stage 2 through the nudStagesPass1 count and hides
    ''' and zeros the ones above it; stage 1 has no booster box here. For a count of 3, stages 2 and
    ''' 3 are shown and stages 4 to 6 are hidden and set to 0.0. A count of 1 only zeros stage 2
    ''' without changing any visibility, and counts outside 1 to 6 change nothing.
    ''' </summary>
    Public Sub PumpForPass1()
        If nudStagesPass1.Value = 1 Then
            tbBoosterPrePass1stage2.Value = 0.0

        ElseIf nudStagesPass1.Value = 2 Then


            tbBoosterPrePass1stage2.Visible = True

            tbBoosterPrePass1stage3.Visible = False
            tbBoosterPrePass1stage4.Visible = False
            tbBoosterPrePass1stage5.Visible = False
            tbBoosterPrePass1stage6.Visible = False

            tbBoosterPrePass1stage3.Value = 0.0
            tbBoosterPrePass1stage4.Value = 0.0
            tbBoosterPrePass1stage5.Value = 0.0
            tbBoosterPrePass1stage6.Value = 0.0

        ElseIf nudStagesPass1.Value = 3 Then

            tbBoosterPrePass1stage2.Visible = True
            tbBoosterPrePass1stage3.Visible = True
            tbBoosterPrePass1stage4.Visible = False
            tbBoosterPrePass1stage5.Visible = False
            tbBoosterPrePass1stage6.Visible = False

            tbBoosterPrePass1stage4.Value = 0.0
            tbBoosterPrePass1stage5.Value = 0.0
            tbBoosterPrePass1stage6.Value = 0.0

        ElseIf nudStagesPass1.Value = 4 Then

            tbBoosterPrePass1stage2.Visible = True
            tbBoosterPrePass1stage3.Visible = True
            tbBoosterPrePass1stage4.Visible = True
            tbBoosterPrePass1stage5.Visible = False
            tbBoosterPrePass1stage6.Visible = False

            tbBoosterPrePass1stage5.Value = 0.0
            tbBoosterPrePass1stage6.Value = 0.0

        ElseIf nudStagesPass1.Value = 5 Then

            tbBoosterPrePass1stage2.Visible = True
            tbBoosterPrePass1stage3.Visible = True
            tbBoosterPrePass1stage4.Visible = True
            tbBoosterPrePass1stage5.Visible = True
            tbBoosterPrePass1stage6.Visible = False

            tbBoosterPrePass1stage6.Value = 0.0
        ElseIf nudStagesPass1.Value = 6 Then

            tbBoosterPrePass1stage2.Visible = True
            tbBoosterPrePass1stage3.Visible = True
            tbBoosterPrePass1stage4.Visible = True
            tbBoosterPrePass1stage5.Visible = True
            tbBoosterPrePass1stage6.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' A stage count changed in manual booster mode shows the booster fields of the stages in use.
    ''' </summary>
    Private Sub nudStagesPass1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudStagesPass1.ValueChanged
        ' Outside manual mode a stage change leaves the booster boxes as PumpEnableDisable last
        ' set them.
        If rbManual.Checked Then PumpForPass1()
    End Sub

    ''' <summary>
    ''' Switches the booster section between manual entry and the turbo-boost layout, depending on
    ''' rbManual.
    ''' </summary>
    Public Sub PumpEnableDisable()
        lblBoosterPumpNotRequired.Visible = False
        If rbManual.Checked = True Then

            ' All five booster boxes are enabled even if PumpForPass1 then hides some, so a later
            ' rise in stage count only needs to make them visible.
            tbBoosterPrePass1stage2.Enabled = True
            tbBoosterPrePass1stage3.Enabled = True
            tbBoosterPrePass1stage4.Enabled = True
            tbBoosterPrePass1stage5.Enabled = True
            tbBoosterPrePass1stage6.Enabled = True

            If bBoosterPressureUnitChanged = False Then
                lblBoosterPreUnit1.Text = gSysdata.GetData("PRESSURE_UNITS", "")
            End If
            ' Both branches make the same calls. PumpForPass1 runs after PumpVisiblePass1, so its
            ' per-stage visibility for a count of 2 to 6 is applied last.
            If (gPassCount.PassCount = 1) Then
                PumpVisiblePass1()
                PumpForPass1()
            Else
                PumpVisiblePass1()
                PumpForPass1()
            End If
        Else
            ' Outside manual mode, the turbo boost layout is shown, the booster label and unit are
            ' hidden, booster values go through BoosterPressureValueZero, and tbERDBoostPump is
            ' set to 0.
            PumpWithTurboBoostVisible()


            lblBoosterPressurePass1.Visible = False
            lblBoosterPreUnit1.Visible = False
            BoosterPressureValueZero()

            lblBoosterPumpNotRequired.Visible = False
            tbERDBoostPump.Value = 0


            ' When gShowInterStagePipeLossOnDesign is set, the inter-stage pipe loss field is
            ' shown and takes m_Design.PressureDropDifference if a design exists and that value is
            ' nonzero. With no design or a zero difference, the box keeps its current value.
            If gShowInterStagePipeLossOnDesign Then
                Me.InterStagePipeLossVisibility(True)
                If Not m_Design Is Nothing Then
                    If Not m_Design.PressureDropDifference = 0 Then
                        tbInterStagePipeLossDesign.Value = m_Design.PressureDropDifference
                    End If
                End If

            End If

        End If
    End Sub

#End Region

End Class
