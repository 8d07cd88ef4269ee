' Sets the main form's captions in the selected language and toggles the blending and per-stage
' permeate pressure inputs. SetLanguage labels every ribbon button, menu item, grid header and
' label by passing an English key and modMain.LangSelected to gLanguage.GetValue. Most keys are
' literals, but a few are the control's current text or the ERDTypePx and ERDTypeTurbo members.
' PermeateBlendingEnableDisable reads rbPerBlend.Checked and gPassCount.PassCount to show or hide
' the blending inputs, edit the form Title and, for one pass, recalculate the pass 1 product flow.
' The two stage methods open pressure inputs for stages 1 up to nudStagesPass1.Value.
Imports ZenneTia
Imports IMSD2
Imports ImsdDatabase
Imports lsBaseForms
Imports TorroNex
Imports Microsoft.Reporting
Imports Microsoft.Reporting.WinForms
Imports DrawObjects
Partial Public Class frmImsFinal : Inherits frmBaseForms

    ''' <summary>
    ''' Each assignment is independent, so their order does not matter. Keys are passed exactly as
    ''' written, with their spaces, case and punctuation, so "  Open" and "Open" are separate
    ''' lookups. Controls that show the same word, such as the several "Pass 1" labels, each get
    ''' their own assignment.
    ''' </summary>
    Public Sub SetLanguage()
        rbtAnalysis.Text = gLanguage.GetValue(modMain.LangSelected, "Analysis")
        rbtDesign.Text = gLanguage.GetValue(modMain.LangSelected, "Design")
        rbtCalculation.Text = gLanguage.GetValue(modMain.LangSelected, "Calculation")
        rbtPostTreatment.Text = gLanguage.GetValue(modMain.LangSelected, "Post Treatment")
        rbtHelp.Text = gLanguage.GetValue(modMain.LangSelected, "Help")
        ' The two leading spaces are part of the key, not added afterwards. Compare rbmiSave just
        ' below, whose key has none.
        rbmiNew.Text = gLanguage.GetValue(modMain.LangSelected, "  New")
        rbmiOpen.Text = gLanguage.GetValue(modMain.LangSelected, "  Open")
        rbmiSave.Text = gLanguage.GetValue(modMain.LangSelected, "Save")
        ' Here the padding is added around the translated result, so the key "Save As" itself has
        ' no spaces. rbAnalysisSaveAs_anx below puts the spaces inside the key instead.
        rbmiSaveAs.Text = " " + gLanguage.GetValue(modMain.LangSelected, "Save As") + " "
        rbRODesign2.Text = gLanguage.GetValue(modMain.LangSelected, "RO Design")
        ' The bullet is prefixed outside the lookup, so the translated text never carries it. The
        ' other notice labels below follow the same pattern.
        lblNotCompleteDataset.Text = "• " + gLanguage.GetValue(modMain.LangSelected, "Not a complete dataset.")
        rbOpenAnalysis.Text = gLanguage.GetValue(modMain.LangSelected, "  Open")
        rbAnalysisSave_anx.Text = gLanguage.GetValue(modMain.LangSelected, "  Save")
        rbAnalysisSaveAs_anx.Text = gLanguage.GetValue(modMain.LangSelected, "  Save As  ")
        rbAnaPrint.Text = gLanguage.GetValue(modMain.LangSelected, "Print")
        rbCustomIon.Text = gLanguage.GetValue(modMain.LangSelected, "Custom Ions")
        rbMultipleAnalysis.Text = gLanguage.GetValue(modMain.LangSelected, "Multiple Analysis")
        rbPlantData.Text = gLanguage.GetValue(modMain.LangSelected, "Plant Data")
        rbASApply.Text = gLanguage.GetValue(modMain.LangSelected, "Apply")
        rbAS_Save.Text = gLanguage.GetValue(modMain.LangSelected, "Save")
        rbAS_Print.Text = gLanguage.GetValue(modMain.LangSelected, "Print")
        rbpAnaOptions.Text = gLanguage.GetValue(modMain.LangSelected, "Option-Pick One Only")
        rbResetAnalysis.Text = gLanguage.GetValue(modMain.LangSelected, "Reset")
        rbpAnalysisSave.Text = gLanguage.GetValue(modMain.LangSelected, "Analysis Save")
        rbAna_StandardCalculator.Text = gLanguage.GetValue(modMain.LangSelected, "Standard Calculator")
        lblAnaLangelier.Text = gLanguage.GetValue(modMain.LangSelected, "Langlier SI")
        BrackishToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "Brackish")
        WellToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "Well")
        ' Menu items with numeric suffixes are separate controls that share one key. Each must be
        ' set on its own line or it keeps its designer text.
        WellToolStripMenuItem1.Text = gLanguage.GetValue(modMain.LangSelected, "Well")
        SoftendToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "Non-Fouling")
        NotSoftendToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "High Fouling")
        SurfaceToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "Surface")
        SurfaceToolStripMenuItem2.Text = gLanguage.GetValue(modMain.LangSelected, "Surface")
        ConventionalToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "Conventional")
        ConventionalToolStripMenuItem1.Text = gLanguage.GetValue(modMain.LangSelected, "Conventional")
        ConventionalToolStripMenuItem2.Text = gLanguage.GetValue(modMain.LangSelected, "Conventional")
        ConventionalToolStripMenuItem3.Text = gLanguage.GetValue(modMain.LangSelected, "Conventional")
        MFUFToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "MF/UF")
        MFUFToolStripMenuItem1.Text = gLanguage.GetValue(modMain.LangSelected, "MF/UF")
        SeaToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "Sea")
        WasteToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "Waste")
        RoPermeateToolStripMenuItem.Text = gLanguage.GetValue(modMain.LangSelected, "RO Permeate")

        ' Header indexes 1 to 4 are fixed, and column 0 is left untouched.
        ' DataGridViewColumnCollection throws ArgumentOutOfRangeException if the grid has fewer
        ' than five columns when this runs.
        DataGridView1.Columns(1).HeaderText = gLanguage.GetValue(modMain.LangSelected, "Analysis file name")
        DataGridView1.Columns(2).HeaderText = gLanguage.GetValue(modMain.LangSelected, "Flow")
        DataGridView1.Columns(3).HeaderText = gLanguage.GetValue(modMain.LangSelected, "Flow unit")
        DataGridView1.Columns(4).HeaderText = gLanguage.GetValue(modMain.LangSelected, "Percentage")
        lblMATotalFlow.Text = gLanguage.GetValue(modMain.LangSelected, "Total Flow:")


        ' The "Perm." abbreviations are the keys themselves. PermeateBlendingEnableDisable later
        ' appends rbPerBlend's translated Text to the form Title.
        rbPerBlend.Text = gLanguage.GetValue(modMain.LangSelected, "Perm. Blending")
        rbPerThrott.Text = gLanguage.GetValue(modMain.LangSelected, "Perm. Pressure")
        rbConcRec.Text = gLanguage.GetValue(modMain.LangSelected, " Conc. Recirculation  ")
        rbHybrid.Text = gLanguage.GetValue(modMain.LangSelected, "Hybrid")
        rbSummaryCalc.Text = gLanguage.GetValue(modMain.LangSelected, "Summary Calc.")
        rbSplitPartial.Text = gLanguage.GetValue(modMain.LangSelected, "Split Partial")
        ' The key shown on rbTwoPass is "Basic", and rbpSplitPartial below gets "Two Pass". The
        ' caption comes from the key, not from the control name.
        rbTwoPass.Text = gLanguage.GetValue(modMain.LangSelected, "Basic")
        rbPartialPass2.Text = gLanguage.GetValue(modMain.LangSelected, "Partial")
        rbDesignPrint.Text = gLanguage.GetValue(modMain.LangSelected, "Print")
        rbFlowDiagram.Text = gLanguage.GetValue(modMain.LangSelected, "Flow Diagram")
        rbFloatDiagram.Text = gLanguage.GetValue(modMain.LangSelected, "FloatingDiagram")
        rbtTools.Text = gLanguage.GetValue(modMain.LangSelected, "Tools")
        rbStandardCalculator.Text = gLanguage.GetValue(modMain.LangSelected, "Standard Calculator")

        rbpDesignOptions.Text = gLanguage.GetValue(modMain.LangSelected, "Options")
        rbManual.Text = gLanguage.GetValue(modMain.LangSelected, "Booster Pump")

        rbpDesignActions.Text = gLanguage.GetValue(modMain.LangSelected, "Actions")
        rbpSplitPartial.Text = gLanguage.GetValue(modMain.LangSelected, "Two Pass")

        Tools.Text = gLanguage.GetValue(modMain.LangSelected, "Tools")
        chkCenterPort.Text = gLanguage.GetValue(modMain.LangSelected, "Center Port")
        chkStage2bypass.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 2 bypass")

        ' The key is whatever the label shows at call time, so the result depends on its earlier
        ' text. On a second call the already translated text becomes the lookup key.
        lblYearsDays.Text = gLanguage.GetValue(modMain.LangSelected, lblYearsDays.Text)
        ' These two keys come from the ERDTypePx and ERDTypeTurbo members rather than literals, so
        ' the radio captions follow whatever strings those members hold.
        rdbERDPressureWorkExchanger.Text = gLanguage.GetValue(modMain.LangSelected, ERDTypePx)
        rdbERDTurbo.Text = gLanguage.GetValue(modMain.LangSelected, ERDTypeTurbo)

        btnRecalcArray1.Text = " " + gLanguage.GetValue(modMain.LangSelected, "Recalc array")
        btnRecalcArray2.Text = " " + gLanguage.GetValue(modMain.LangSelected, "Recalc array")

        ' The trailing comma is appended after translation, so the key itself ends without one.
        ' lblFeedFlow, lblPermeateFlow and lblChemTotalProductFlow below do the same.
        lblBoosterPressurePass1.Text = gLanguage.GetValue(modMain.LangSelected, "Booster pressure") + ","
        Label3.Text = gLanguage.GetValue(modMain.LangSelected, "Volumetric mixing")
        Label4.Text = gLanguage.GetValue(modMain.LangSelected, "H.P. differential")
        Label5.Text = gLanguage.GetValue(modMain.LangSelected, "Boost pressure")

        ' End Region

        ' Begin Region "SetLanguageCalculations()"

        For Column As Integer = 0 To dgvCalculationResult.ColumnCount - 1
            ' Each header's current text serves as its own key, so columns need no fixed index
            ' list. With zero columns the range 0 To -1 runs no iterations. As with lblYearsDays,
            ' a repeat call looks up already translated headers.
            dgvCalculationResult.Columns(Column).HeaderText = gLanguage.GetValue(modMain.LangSelected, dgvCalculationResult.Columns(Column).HeaderText)
        Next Column

        ' The bullet is again added outside the key, matching lblNotCompleteDataset.
        lblAntiscalentRequired.Text = "• " + gLanguage.GetValue(modMain.LangSelected, "Anti Scalant required.")
        lblDesignLimitsExceeded.Text = "• " + gLanguage.GetValue(modMain.LangSelected, "Design limits exceeded.")
        lblInterPassPumpHasbeenDisabled.Text = "• " + gLanguage.GetValue(modMain.LangSelected, "Inter-pass pump has been disabled.")
        lblAntiscalentSupplier.Text = "• " + gLanguage.GetValue(modMain.LangSelected, "Saturation limit exceeded contact Anti Scalant supplier.")
        rbPwrReq.Text = gLanguage.GetValue(modMain.LangSelected, "PowerRequirement")
        rbChemicalRequirement.Text = gLanguage.GetValue(modMain.LangSelected, "Chemical Requirement")
        rbCost.Text = gLanguage.GetValue(modMain.LangSelected, "Cost")
        rbCalculationPrint.Text = gLanguage.GetValue(modMain.LangSelected, "Print")
        rbDefaultValues.Text = gLanguage.GetValue(modMain.LangSelected, "DefaultValues")
        Label1.Text = gLanguage.GetValue(modMain.LangSelected, "Calculations")
        RibbonPanel1.Text = gLanguage.GetValue(modMain.LangSelected, "Options")

        lblFeedFlow.Text = gLanguage.GetValue(modMain.LangSelected, "Feed flow") + ","

        lblPermeateFlow.Text = gLanguage.GetValue(modMain.LangSelected, "Permeate flow/train") + ","
        lblChemTotalProductFlow.Text = gLanguage.GetValue(modMain.LangSelected, "Total Product Flow") + ","

        ' Pass 1 and Pass 2 labels in different panes share just two keys. Adding a new pass label
        ' means adding a line here.
        LsLabel22.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        lblNumberOfTrainsPass1.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        LsLabel15.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")
        lblNumberOfTrainsPass2.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")

        Label190.Text = gLanguage.GetValue(modMain.LangSelected, "100% basis")
        lblInputPass1.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")

        lblOutputPass1.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        lblStagesPass1.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        lblMain.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        Label191.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        Label21.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        Label201.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        Label55.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        LsLabel21.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 1")
        lblInputPass2.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")
        lblStagesPass2.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")
        lblPASS2.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")
        Label204.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")
        Label54.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")
        Label135.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")
        Label206.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")
        lblChem_Sum_Pass2Text.Text = gLanguage.GetValue(modMain.LangSelected, "Pass 2")

        ' The unit "mg/l" is part of the key, so a translation can reorder or localise the unit
        ' along with the word.
        LsLabel7.Text = gLanguage.GetValue(modMain.LangSelected, "Dose, mg/l")
        Label188.Text = gLanguage.GetValue(modMain.LangSelected, "Dose, mg/l")
        LsLabel19.Text = gLanguage.GetValue(modMain.LangSelected, "Dose, mg/l")
        Label172.Text = gLanguage.GetValue(modMain.LangSelected, "Dose, mg/l")
        Label248.Text = gLanguage.GetValue(modMain.LangSelected, "Dose, mg/l")
        Label228.Text = gLanguage.GetValue(modMain.LangSelected, "Dose, mg/l")
        Label198.Text = gLanguage.GetValue(modMain.LangSelected, "Dose, mg/l")
        Label218.Text = gLanguage.GetValue(modMain.LangSelected, "Dose, mg/l")

        ' Pass 1 and pass 2 stage labels are interleaved but independent. Stage 6 is covered for
        ' both passes, matching the six stage inputs handled further down.
        lblStageDisplay1.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 1")
        lblStageDisplayPass21.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 1")
        lblStageDisplay2.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 2")
        lblStageDisplayPass22.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 2")
        lblStageDisplayPass23.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 3")
        lblStageDisplay3.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 3")
        lblStageDisplayPass24.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 4")
        lblStageDisplay4.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 4")
        lblStageDisplayPass25.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 5")
        lblStageDisplay5.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 5")
        lblStageDisplay6.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 6")
        lblStageDisplayPass26.Text = gLanguage.GetValue(modMain.LangSelected, "Stage 6")

        ' End Region


        ' Begin Region "Post Treatment Pane"

        rbTreatRestore.Text = gLanguage.GetValue(modMain.LangSelected, "Restore Dosing")
        ' The Post Treatment pane reuses the shared "Print", "Save" and "Options" keys also used
        ' in the Analysis, Design and Calculation panes.
        rbTreatPrint.Text = gLanguage.GetValue(modMain.LangSelected, "Print")
        rbSave_PostTreatment.Text = gLanguage.GetValue(modMain.LangSelected, "Save")
        rbpTreatmentOptions.Text = gLanguage.GetValue(modMain.LangSelected, "Options")
        LsLabel36.Text = gLanguage.GetValue(modMain.LangSelected, "Dosing Rate of Chemicals, mg/l (100% Concentration)")
        LsLabel24.Text = gLanguage.GetValue(modMain.LangSelected, "Solution cost")

        ' The lowercase "select analysis" is a distinct key from any capitalised form.
        lblEnterAnalysisHeader.Text = gLanguage.GetValue(modMain.LangSelected, "select analysis")
        LsLabel37.Text = gLanguage.GetValue(modMain.LangSelected, "Post treatment - Chemical consumption")
        ' End Region


        rbDegasser.Text = gLanguage.GetValue(modMain.LangSelected, "Degasser")

        ' Begin Region "SetLanguageHelp()"
        rbAbout.Text = gLanguage.GetValue(modMain.LangSelected, "About")
        ' This is rbHelp, a different control from rbtHelp set near the top, though both use the
        ' "Help" key.
        rbHelp.Text = gLanguage.GetValue(modMain.LangSelected, "Help")

        rbRegistration.Text = gLanguage.GetValue(modMain.LangSelected, "Registration")
        rbpHelpOptions.Text = gLanguage.GetValue(modMain.LangSelected, "Options")
        ' The singular "Option" is a separate key from the "Options" used on the line above.
        rbpHlpRegistration.Text = gLanguage.GetValue(modMain.LangSelected, "Option")

        rbWebsite.Text = gLanguage.GetValue(modMain.LangSelected, "Website")
        Label131.Text = gLanguage.GetValue(modMain.LangSelected, "Project file")
        chkInterPassPump.Text = gLanguage.GetValue(modMain.LangSelected, "Inter-pass Pump")
        rbHelpAbout.Text = gLanguage.GetValue(modMain.LangSelected, "About")
        rbOnlineHelp.Text = gLanguage.GetValue(modMain.LangSelected, "Online Help")
        rbDesignGuidelines.Text = gLanguage.GetValue(modMain.LangSelected, "Design Guidelines")
        rbIMSDOptions.Text = gLanguage.GetValue(modMain.LangSelected, "MelriTix Options")
        rbIMSDSetup.Text = gLanguage.GetValue(modMain.LangSelected, "Setup")
        ' End Region

        rbIMSDExit.Text = gLanguage.GetValue(modMain.LangSelected, "Exit MelriTix")

        ' Both conductivity labels share one key.
        lblEcond.Text = gLanguage.GetValue(modMain.LangSelected, "E Conductivity")
        LsLabel47.Text = gLanguage.GetValue(modMain.LangSelected, "E Conductivity")

    End Sub

    ''' <summary>
    ''' The checked state of rbPerBlend decides visibility. With one pass the blending flow, unit
    ''' and label are shown; with two passes, or when unchecked, they are hidden. Unchecking also
    ''' clears Title and zeroes the flow. In the one-pass case the pass 1 total product flow is
    ''' recalculated at the end, whatever the checked state.
    ''' </summary>
    Public Sub PermeateBlendingEnableDisable()
        If rbPerBlend.Checked Then
            ' The unit box is reset to the system flow unit only while bBlendingUnitChanged is
            ' False, so a unit already chosen is left alone.
            If Not bBlendingUnitChanged Then
                cmbBlendingFlowUnit.Text = gSysdata.GetData("FLOW_UNITS", "")
            End If
            If gPassCount.PassCount = 2 Then
                ' In the two-pass case PassesEnableDisable(0) and PerThrottlingZero() run before
                ' the inputs are hidden. tbBlendingFlow keeps its value here, unlike in the
                ' unchecked branch.
                PassesEnableDisable(0)
                PerThrottlingZero()
                lblBlendingFlow.Visible = False
                tbBlendingFlow.Visible = False
                cmbBlendingFlowUnit.Visible = False
            Else
                ' This appends to Title instead of setting it, once. Title goes back to empty only
                ' in the unchecked branch below, so later calls in the one-pass checked state leave
                ' the caption as it is.
                If Not (Me.Title & "").EndsWith(" " & rbPerBlend.Text, StringComparison.Ordinal) Then
                    ' Concatenating "" turns a Nothing Title into an empty string before EndsWith,
                    ' so a null caption cannot throw. For example, with Title empty and
                    ' rbPerBlend.Text "Perm. Blending", Title becomes " Perm. Blending". On the
                    ' next call EndsWith matches and nothing is added.
                    Me.Title &= " " & rbPerBlend.Text
                End If
                lblBlendingFlow.Visible = True
                tbBlendingFlow.Visible = True
                cmbBlendingFlowUnit.Visible = True
            End If
        Else
            ' The whole Title is cleared, not just the appended blending text, so any other
            ' caption text is lost too.
            Me.Title = ""
            lblBlendingFlow.Visible = False
            tbBlendingFlow.Visible = False
            cmbBlendingFlowUnit.Visible = False
            ' The hidden flow is set to 0, so no non-zero blending flow is left behind once the
            ' inputs disappear.
            tbBlendingFlow.Value = 0
        End If
        ' This runs last, after any visibility change and value reset above. With two passes
        ' nothing is recalculated here.
        If gPassCount.PassCount = 1 Then
            CalculatePass1TotalProductFlow()
        End If
    End Sub

    ''' <summary>
    ''' Only shows inputs and never hides them. For a stage count N from 1 to 6, stages 1 to N
    ''' become visible. For example, with 3 stages Stg1 to Stg3 are shown and Stg4 to Stg6 keep
    ''' whatever visibility they had. A value outside 1 to 6 changes nothing.
    ''' </summary>
    Public Sub PermeateThrottlingPass1()
        If nudStagesPass1.Value = 1 Then
            tbPermeatePressPass1Stg1.Visible = True
        ElseIf nudStagesPass1.Value = 2 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
        ElseIf nudStagesPass1.Value = 3 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
            tbPermeatePressPass1Stg3.Visible = True
        ElseIf nudStagesPass1.Value = 4 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
            tbPermeatePressPass1Stg3.Visible = True
            tbPermeatePressPass1Stg4.Visible = True
        ElseIf nudStagesPass1.Value = 5 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
            tbPermeatePressPass1Stg3.Visible = True
            tbPermeatePressPass1Stg4.Visible = True
            tbPermeatePressPass1Stg5.Visible = True
        ElseIf nudStagesPass1.Value = 6 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
            tbPermeatePressPass1Stg3.Visible = True
            tbPermeatePressPass1Stg4.Visible = True
            tbPermeatePressPass1Stg5.Visible = True
            tbPermeatePressPass1Stg6.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' For N stages, inputs 1 to N are made visible, enabled and writable. Nothing is hidden or
    ''' disabled here, so higher stages keep their earlier state.
    ''' </summary>
    Public Sub PermeateTPressureStagesOnePass()
        If nudStagesPass1.Value = 1 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg1.Enabled = True
            tbPermeatePressPass1Stg1.ReadOnly = False
            ' Zeroing covers only up to Stg4. N=1 clears Stg2 to Stg4, N=2 clears Stg3 and Stg4,
            ' N=3 clears Stg4, and N from 4 to 6 clears nothing. Stg5 and Stg6 are never zeroed by
            ' this method.
            tbPermeatePressPass1Stg2.Value = 0
            tbPermeatePressPass1Stg3.Value = 0
            tbPermeatePressPass1Stg4.Value = 0
        ElseIf nudStagesPass1.Value = 2 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
            tbPermeatePressPass1Stg1.ReadOnly = False
            tbPermeatePressPass1Stg2.ReadOnly = False
            tbPermeatePressPass1Stg1.Enabled = True
            tbPermeatePressPass1Stg2.Enabled = True
            tbPermeatePressPass1Stg3.Value = 0
            tbPermeatePressPass1Stg4.Value = 0
        ElseIf nudStagesPass1.Value = 3 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
            tbPermeatePressPass1Stg3.Visible = True
            tbPermeatePressPass1Stg1.Enabled = True
            tbPermeatePressPass1Stg2.Enabled = True
            tbPermeatePressPass1Stg3.Enabled = True
            tbPermeatePressPass1Stg1.ReadOnly = False
            tbPermeatePressPass1Stg2.ReadOnly = False
            tbPermeatePressPass1Stg3.ReadOnly = False
            tbPermeatePressPass1Stg4.Value = 0
        ElseIf nudStagesPass1.Value = 4 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
            tbPermeatePressPass1Stg3.Visible = True
            tbPermeatePressPass1Stg4.Visible = True
            tbPermeatePressPass1Stg1.Enabled = True
            tbPermeatePressPass1Stg2.Enabled = True
            tbPermeatePressPass1Stg3.Enabled = True
            tbPermeatePressPass1Stg4.Enabled = True
            tbPermeatePressPass1Stg1.ReadOnly = False
            tbPermeatePressPass1Stg2.ReadOnly = False
            tbPermeatePressPass1Stg3.ReadOnly = False
            tbPermeatePressPass1Stg4.ReadOnly = False
        ElseIf nudStagesPass1.Value = 5 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
            tbPermeatePressPass1Stg3.Visible = True
            tbPermeatePressPass1Stg4.Visible = True
            tbPermeatePressPass1Stg5.Visible = True
            tbPermeatePressPass1Stg1.Enabled = True
            tbPermeatePressPass1Stg2.Enabled = True
            tbPermeatePressPass1Stg3.Enabled = True
            tbPermeatePressPass1Stg4.Enabled = True
            tbPermeatePressPass1Stg5.Enabled = True
            tbPermeatePressPass1Stg1.ReadOnly = False
            tbPermeatePressPass1Stg2.ReadOnly = False
            tbPermeatePressPass1Stg3.ReadOnly = False
            tbPermeatePressPass1Stg4.ReadOnly = False
            tbPermeatePressPass1Stg5.ReadOnly = False
        ElseIf nudStagesPass1.Value = 6 Then
            tbPermeatePressPass1Stg1.Visible = True
            tbPermeatePressPass1Stg2.Visible = True
            tbPermeatePressPass1Stg3.Visible = True
            tbPermeatePressPass1Stg4.Visible = True
            tbPermeatePressPass1Stg5.Visible = True
            tbPermeatePressPass1Stg6.Visible = True
            tbPermeatePressPass1Stg1.Enabled = True
            tbPermeatePressPass1Stg2.Enabled = True
            tbPermeatePressPass1Stg3.Enabled = True
            tbPermeatePressPass1Stg4.Enabled = True
            tbPermeatePressPass1Stg5.Enabled = True
            tbPermeatePressPass1Stg6.Enabled = True
            tbPermeatePressPass1Stg1.ReadOnly = False
            tbPermeatePressPass1Stg2.ReadOnly = False
            tbPermeatePressPass1Stg3.ReadOnly = False
            tbPermeatePressPass1Stg4.ReadOnly = False
            tbPermeatePressPass1Stg5.ReadOnly = False
            tbPermeatePressPass1Stg6.ReadOnly = False
        End If
    End Sub

End Class
