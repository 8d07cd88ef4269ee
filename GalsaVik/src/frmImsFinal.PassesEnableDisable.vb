' Switches the design form between one-pass and two-pass layouts, controls when the stage 2 bypass
' flow input is offered, and saves the design to a .desx file. PassesEnableDisable writes the pass
' count into gPassCount, then shows and primes the pass 2 controls, or hides them and resets them
' to defaults. It then calls ApplyStage2BypassFlow and ApplySplitPartialandPartialPass2, which
' read that new count. SaveAxDxFiles checks the header fields and design data in a fixed order and
' stops at the first failure. It then picks a target file name from DesxFileName and
' setSafeDesxFileName, shows a save dialog when one is needed, and records the result in those
' same fields.
Imports Microsoft.VisualBasic.FileIO
Imports ImsdObjects
Imports ZenneTia
Imports IMSD2
Imports TorroNex
Imports ImsdDatabase
Imports DrawObjects
Imports lsBaseForms

Partial Public Class frmImsFinal
    Inherits frmBaseForms

    ''' <summary>
    ''' Design path with its extension removed. After a Save As it is DesxFileName minus ".desx".
    ''' For a legacy ".des" design, "C:\d\plant.des" is stored as "C:\d\plant" before the dialog
    ''' opens. It seeds the dialog name on later saves.
    ''' </summary>
    Public setSafeDesxFileName As String

    ''' <summary>
    ''' Snapshot of tbRecFlow2 taken when the form switches to two passes. The code here only
    ''' assigns it.
    ''' </summary>
    Dim SetPrevValRecFlowPass2 As Single

    ''' <summary>
    ''' Suggested dialog file name. It is read right after DefaultFileName() runs, when the design
    ''' has no file name yet.
    ''' </summary>
    Public DefaultFileNameWhenSave As String

    ''' <summary>
    ''' Reset to 0 whenever raw water flow input is turned off or the form reverts to one pass.
    ''' </summary>
    Public SetPrevIRWFlow As Single
    ''' <summary>
    ''' These three values are zeroed together when the form reverts to one pass.
    ''' </summary>
    Public ppm2 As Single
    Public lbhr2 As Single
    Public kghr2 As Single

#Region "Two Pass"

    ''' <summary>
    ''' A count of 2 selects the two-pass layout. Any other value takes the one-pass branch. Both
    ''' branches end by re-evaluating the bypass and split or partial options, which depend on
    ''' gPassCount.
    ''' </summary>
    Public Sub PassesEnableDisable(ByVal bPassNo As Integer)
        gPassCount.PassCount = bPassNo
        If gPassCount.PassCount = 2 Then
            pbSeperatorSystemSpecs.Visible = True
            rbTwoPass.Image = My.Resources.IMSD_Design_Two_pass
            ' Split partial and partial pass 2 designs also run with a pass count of 2. The
            ' two-pass radio stays unchecked so that only one design mode is selected.
            If rbSplitPartial.Checked = True Or rbPartialPass2.Checked = True Then
                rbTwoPass.Checked = False
            Else
                rbTwoPass.Checked = True
            End If
            lblInputPass2.Visible = True
            lblOutputPass2.Visible = True
            tbDesPh2.Visible = True

            tbPermeateRecoveryPass2.Visible = True
            tbPermeateFlowPass2.Visible = True
            tbAverageFluxRate2.Visible = True
            tbFeedFlow2.Visible = True
            tbRejectFlow2.Visible = True
            cmbChemType2.Visible = True
            tbChemDose2.Visible = True
            nudChemConc2.Visible = True
            tbElementAge2.Visible = True
            ' A fouling factor can be edited only for aged elements. At an age of 0 the field is
            ' read-only.
            If tbElementAge1.Value = 0 Then
                tbFoulingFactor1.ReadOnly = True
            Else
                tbFoulingFactor1.ReadOnly = False
            End If

            If tbElementAge2.Value = 0 Then
                tbFoulingFactor2.ReadOnly = True
            Else
                tbFoulingFactor2.ReadOnly = False
            End If

            tbFluxDecline2.Visible = True
            tbFoulingFactor2.Visible = True
            ' The pass 2 fouling factor is derived from the pass 2 flux decline and element age
            ' through GetFluxLoss, with pass index 2.
            tbFoulingFactor2.Value = GetFluxLoss(tbFluxDecline2.Value, tbElementAge2.Value, 2, False)
            tbSPincrease2.Visible = True
            tbElementTypeStg1Pass2.Visible = True
            tbElementTypeStg2Pass2.Visible = True
            tbElementTypeStg3Pass2.Visible = True
            tbElementTypeStg4Pass2.Visible = True

            tbElementpVesselsPass2Stg1.Visible = True
            tbElementpVesselsPass2Stg2.Visible = True
            tbElementpVesselsPass2Stg3.Visible = True
            tbElementpVesselsPass2Stg4.Visible = True

            lblElementTypePass2.Visible = True
            lblElementVesselsPass2.Visible = True
            lblVesselsPass2.Visible = True

            tbVesselsPass2Stg1.Visible = True
            tbVesselsPass2Stg2.Visible = True
            tbVesselsPass2Stg3.Visible = True
            tbVesselsPass2Stg4.Visible = True

            lblStages2.Visible = True
            lblStagesPass2.Visible = True
            nudStagesPass2.Visible = True
            btnRecalcArray2.Visible = True
            btnRecalcArray2.Enabled = True

            pnlPass2Stage1.Visible = True
            For Each pnl As Panel In {pnlPass2Stage2, pnlPass2Stage3, pnlPass2Stage4, pnlPass2Stage5, pnlPass2Stage6} : pnl.Visible = True : Next

            ' The total product unit label follows the permeate flow unit selection.
            lblTotProUnit.Text = cmbPermeateFlow.Text

            SetPrevValRecFlowPass2 = tbRecFlow2.Value

            ' With concentrate recirculation, the pass 1 and pass 2 recirculation boxes and the
            ' pass 2 to pass 1 fields are all shown. Otherwise only the pass 2 to pass 1
            ' recirculation fields appear.
            If rbConcRec.Checked Then
                lblRecFlow.Visible = True
                lblRecirculationFlowUnit.Visible = True
                lblRecirculationFlowUnit.Text = cmbPermeateFlow.Text
                lblRecirculationFlowUnitToPass1.Text = cmbPermeateFlow.Text

                tbRecFlow1.Visible = True
                tbRecFlowPass2.Visible = True
                lblRecFlowtoPass1.Visible = True
                lblRecirculationFlowUnitToPass1.Visible = True

                tbRecFlow2.Visible = True
            Else
                lblRecFlowtoPass1.Visible = True
                lblRecirculationFlowUnitToPass1.Visible = True
                lblRecirculationFlowUnitToPass1.Text = cmbPermeateFlow.Text

                tbRecFlow2.Visible = True
            End If

            ' Permeate blending is not offered with two passes, so it is unchecked, disabled and
            ' its flow zeroed.
            rbPerBlend.Checked = False
            rbPerBlend.Enabled = False

            lblBlendingFlow.Visible = False
            tbBlendingFlow.Value = 0
            tbBlendingFlow.Visible = False
            cmbBlendingFlowUnit.Visible = False


            lblTotProUnit.Visible = True

            ' Permeate to service keeps its value only while its checkbox is ticked. Otherwise the
            ' value is zeroed before the field is hidden.
            If chkPermeateToService.Checked = True Then
                PermeateToServiceVisibility(True)
            Else
                tbPass1PermeateToService.Value = 0
                PermeateToServiceVisibility(False)
            End If

            ' Total raw water flow and its remembered previous value are zeroed when raw water
            ' input is not selected.
            If chkInputRawWaterFlow.Checked = True Then
                InputRawWaterFlow(True)
            Else
                tbTotalRawWaterFlow.Value = 0
                SetPrevIRWFlow = 0
                InputRawWaterFlow(False)
            End If

            ' Flows are recalculated for an unsaved design and in every other case except one.
            ' When OpenFile is set, the file ends in ".des" and total product is nonzero, the
            ' loaded flows are left as they are.
            If DesxFileName Is Nothing Then
                FlowCalculationforTwoPass(False)
            Else
                If OpenFile = True And DesxFileName.EndsWith(".des") = True And tbTotalProduct.Value <> 0 Then
                Else
                    FlowCalculationforTwoPass(False)
                End If
            End If


            ' An empty pass 2 chemical type defaults to "None" with zero dose and the chemical
            ' controls disabled.
            If cmbChemType2.Text = "" Then
                tbChemDose2.Value = 0
                cmbChemType2.Text = "None"
                cmbChemType2.Enabled = False
                nudChemConc2.Enabled = False
            End If
            ' Called after all pass 2 fields are visible and flows are calculated.
            FlowEnableTrue()
        Else
            rbTwoPass.Checked = False


            ' Split partial and partial pass 2 need two passes, so both are cleared and disabled.
            rbSplitPartial.Checked = False
            rbPartialPass2.Checked = False
            rbSplitPartial.Enabled = False
            rbPartialPass2.Enabled = False

            rbTwoPass.Image = My.Resources.IMSD_Design_Onepass
            pbSeperatorSystemSpecs.Visible = False


            ' In one pass, pass 1 permeate flow becomes the only primary input and is made
            ' editable.
            tbPermeateFlowPass1.IsPrimary = True
            tbPermeateFlowPass2.IsPrimary = False
            tbTotalProduct.IsPrimary = False
            tbTotalRawWaterFlow.IsPrimary = False
            If tbPermeateFlowPass1.Enabled = False Then
                tbPermeateFlowPass1.Enabled = True
            End If
            ' Train counts return to 1 and total product to 0.
            tbTrainsCountPass1.Value = 1
            tbTrainsCountPass2.Value = 1
            tbTotalProduct.Value = 0

            rbSplitPartial.Checked = False
            rbPartialPass2.Checked = False
            rbSplitPartial.Enabled = False
            rbPartialPass2.Enabled = False
            ' Hides the controls that belong to the split partial and partial pass 2 modes.
            SplitPartialANDPartialPass2VisibilityFalse()

            lblInputPass2.Visible = False
            lblOutputPass2.Visible = False
            tbDesPh2.Visible = False

            tbPermeateRecoveryPass2.Visible = False
            tbPermeateFlowPass2.Visible = False
            tbAverageFluxRate2.Visible = False
            tbFeedFlow2.Visible = False
            tbRejectFlow2.Visible = False
            cmbChemType2.Visible = False
            tbChemDose2.Visible = False
            nudChemConc2.Visible = False
            tbElementAge2.Visible = False

            tbFluxDecline2.Visible = False
            tbFoulingFactor2.Visible = False
            tbSPincrease2.Visible = False
            tbElementTypeStg1Pass2.Visible = False
            tbElementTypeStg2Pass2.Visible = False
            tbElementTypeStg3Pass2.Visible = False
            tbElementTypeStg4Pass2.Visible = False

            tbElementpVesselsPass2Stg1.Visible = False
            tbElementpVesselsPass2Stg2.Visible = False
            tbElementpVesselsPass2Stg3.Visible = False
            tbElementpVesselsPass2Stg4.Visible = False

            lblElementTypePass2.Visible = False
            lblElementVesselsPass2.Visible = False
            lblVesselsPass2.Visible = False

            tbVesselsPass2Stg1.Visible = False
            tbVesselsPass2Stg2.Visible = False
            tbVesselsPass2Stg3.Visible = False
            tbVesselsPass2Stg4.Visible = False

            lblStages2.Visible = False
            lblStagesPass2.Visible = False
            nudStagesPass2.Visible = False
            btnRecalcArray2.Visible = False

            SystemGroupBoxVisibility()
            pnlPass2Stage1.Visible = False
            For Each pnl As Panel In {pnlPass2Stage2, pnlPass2Stage3, pnlPass2Stage4, pnlPass2Stage5, pnlPass2Stage6} : pnl.Visible = False : Next

            lblTotProUnit.Visible = False
            lblPass1SerUnit.Visible = False

            ' Pass 2 permeate pressures are hidden and zeroed for all six stages.
            lblPermeatePressPass2.Visible = False
            lblPermeatePressUnitPass2.Visible = False

            tbPermeatePressPass2Stg1.Visible = False
            tbPermeatePressPass2Stg2.Visible = False
            tbPermeatePressPass2Stg3.Visible = False
            tbPermeatePressPass2Stg4.Visible = False
            tbPermeatePressPass2Stg5.Visible = False
            tbPermeatePressPass2Stg6.Visible = False

            tbPermeatePressPass2Stg1.Value = 0
            tbPermeatePressPass2Stg2.Value = 0
            tbPermeatePressPass2Stg3.Value = 0
            tbPermeatePressPass2Stg4.Value = 0
            tbPermeatePressPass2Stg5.Value = 0
            tbPermeatePressPass2Stg6.Value = 0

            ' Unticking these options keeps two-pass-only inputs from carrying over into the
            ' one-pass design.
            chkInputRawWaterFlow.Checked = False
            chkPermeateToService.Checked = False

            ' Pass 2 defaults: one stage, 90 recovery, and zero flows and flux.
            nudStagesPass2.Value = 1
            tbPermeateRecoveryPass2.Value = 90
            rbPerBlend.Enabled = True
            tbFeedFlow2.Value = 0
            tbRejectFlow2.Value = 0
            tbRecFlow2.Value = 0
            tbRecFlowPass2.Value = 0
            tbAverageFluxRate2.Value = 0

            ' Flux decline and salt passage limits come from gLimits for the "RO Permeate" water
            ' type. Max uses the current gLevel, Max2 uses the custom validation level, and the
            ' starting value uses level 4.
            Dim WaterTypeObj2 As clsWaterTypes
            WaterTypeObj2 = New clsWaterTypes
            WaterTypeObj2.SetWaterTypeValue("RO Permeate")
            tbFluxDecline2.Max = gLimits.GetValue("Flux_Decline_%", WaterTypeObj2.WaterType, gLevel, "")
            tbFluxDecline2.Max2 = gLimits.GetValue("Flux_Decline_%", WaterTypeObj2.WaterType, enmValidation.eCustom, "")
            tbFluxDecline2.Value = gLimits.GetValue("Flux_Decline_%", WaterTypeObj2.WaterType, 4, "")
            tbSPincrease2.Max = gLimits.GetValue("Salt_Passage_Increase", WaterTypeObj2.WaterType, gLevel, "")
            tbSPincrease2.Max2 = gLimits.GetValue("Salt_Passage_Increase", WaterTypeObj2.WaterType, enmValidation.eCustom, "")
            tbSPincrease2.Value = gLimits.GetValue("Salt_Passage_Increase", WaterTypeObj2.WaterType, 4, "")
            ppm2 = 0
            lbhr2 = 0
            kghr2 = 0
            nudStagesPass2.Value = 1

            tbDesPh2.Text = ""
            tbChemDose2.Value = 0
            cmbChemType2.Text = "None"
            cmbChemType2.Enabled = False
            nudChemConc2.Enabled = False

            ' Element selections are cleared for all six pass 2 stages, and array recalculation is
            ' disabled until elements are chosen again.
            bRecalcArrayFirstTimePass2 = False
            tbElementTypeStg1Pass2.Text = ""
            tbElementTypeStg1Pass2.ElementsList.Clear()
            tbElementTypeStg2Pass2.ElementsList.Clear()
            tbElementTypeStg3Pass2.ElementsList.Clear()
            tbElementTypeStg4Pass2.ElementsList.Clear()
            tbElementTypeStg5Pass2.ElementsList.Clear()
            tbElementTypeStg6Pass2.ElementsList.Clear()
            btnRecalcArray2.Enabled = False

            ' Stage 1 text was just cleared, so this block zeroes the element type, elements per
            ' vessel and vessel count of every pass 2 stage.
            If tbElementTypeStg1Pass2.Text = "" Then
                tbElementpVesselsPass2Stg1.Value = 0
                tbVesselsPass2Stg1.Value = 0
                tbElementTypeStg2Pass2.Text = ""
                tbElementpVesselsPass2Stg2.Value = 0
                tbVesselsPass2Stg2.Value = 0
                tbElementTypeStg3Pass2.Text = ""
                tbElementpVesselsPass2Stg3.Value = 0
                tbVesselsPass2Stg3.Value = 0
                tbElementTypeStg4Pass2.Text = ""
                tbElementpVesselsPass2Stg4.Value = 0
                tbVesselsPass2Stg4.Value = 0
                tbElementTypeStg5Pass2.Text = ""
                tbElementpVesselsPass2Stg5.Value = 0
                tbVesselsPass2Stg5.Value = 0
                tbElementTypeStg6Pass2.Text = ""
                tbElementpVesselsPass2Stg6.Value = 0
                tbVesselsPass2Stg6.Value = 0
            End If

            ' In one pass with concentrate recirculation, only the pass 1 recirculation flow
            ' remains visible. Without recirculation, every recirculation field is hidden.
            If rbConcRec.Checked = True Then
                lblRecFlow.Visible = True
                lblRecirculationFlowUnit.Visible = True
                lblRecirculationFlowUnit.Text = cmbPermeateFlow.Text
                lblRecirculationFlowUnitToPass1.Text = cmbPermeateFlow.Text

                tbRecFlow1.Visible = True
                tbRecFlow2.Visible = False

                lblRecirculationFlowUnitToPass1.Visible = False '(By Default)
                lblRecFlowtoPass1.Visible = False
                tbRecFlowPass2.Visible = False
            Else
                lblRecFlow.Visible = False
                lblRecirculationFlowUnit.Visible = False

                tbRecFlow1.Visible = False
                tbRecFlow2.Visible = False
                lblRecFlowtoPass1.Visible = False
                lblRecirculationFlowUnitToPass1.Visible = False
                tbRecFlowPass2.Visible = False
            End If

            ' Service and raw water flows are zeroed before pass 1 total product is recomputed, so
            ' the total reflects a plain single pass.
            tbPass1PermeateToService.Value = 0
            PermeateToServiceVisibility(False)
            tbTotalRawWaterFlow.Value = 0
            SetPrevIRWFlow = 0
            InputRawWaterFlow(False)
            CalculatePass1TotalProductFlow()
        End If
        ' Both run after either branch, because each reads the pass count just set.
        ApplyStage2BypassFlow()
        ApplySplitPartialandPartialPass2()
    End Sub
#End Region

    '------------------------------------------------------------------------------------
    Public Sub ApplyStage2BypassFlow()
        ' Exits without change when the water type label or tmpwatertype1 is not set yet, since
        ' StartsWith below needs a value.
        If lblWaterType Is Nothing Then Exit Sub
        If tmpwatertype1 Is Nothing Then Exit Sub
        ' The bypass is considered only when customization is allowed, there is one pass, pass 1
        ' has exactly two stages and the water type starts with "Sea ". For example, a two-pass
        ' design always hides the field and zeroes it.
        If gAllowStage2BypassFlow_Custmization = True And gPassCount.PassCount = 1 And nudStagesPass1.Value = 2 And tmpwatertype1.StartsWith("Sea ") = True Then
            ' Only gLevel 1 or 5 shows the bypass input. Every other level hides it and clears its
            ' value.
            If gLevel = 1 Then
                'Bug ID : 2803
                Stage2BypassFlowVisibility(True)

            ElseIf gLevel = 5 Then
                'Bug ID : 2803
                Stage2BypassFlowVisibility(True)
            Else
                Stage2BypassFlowVisibility(False)
                tbStage2BypassFlow.Value = 0
            End If
        Else
            ' Clearing the value keeps a hidden bypass flow from affecting the design.
            Stage2BypassFlowVisibility(False)
            tbStage2BypassFlow.Value = 0
        End If

    End Sub


#Region "Save AX and DX files"
    ''' <summary>
    ''' Checks run in this order: project name, calculated-by, AddAnalysis, center port, then pass 1
    ''' and pass 2 design data. The first failure exits with no file written. bSaveAs always opens
    ''' the dialog. Otherwise a dialog appears only for an unsaved or legacy ".des" design.
    ''' </summary>
    Public Sub SaveAxDxFiles(ByVal bSaveAs As Boolean)
        Try


            ' bProjectNameBlank records the result for other code. On the calculation or
            ' post-treatment tab, the design screen is selected first so that the name box can
            ' take focus.
            If tbProjectName2.Text = "" Then
                bProjectNameBlank = True
                ShowErrorMessage("Please enter Project name.", MsgBoxStyle.Critical, "Project name")
                If rbtCalculation.Checked = True Or rbtPostTreatment.Checked = True Then
                    DesignScreenTabSelection()
                    HeaderEnable()
                End If
                tbProjectName2.Focus()
                Exit Sub
            Else
                bProjectNameBlank = False
            End If

            ' bCalculatedByBlank follows the same pattern as the project name check.
            If tbCalculatedby2.Text = "" Then
                bCalculatedByBlank = True
                ShowErrorMessage("Please enter Calculated by.", MsgBoxStyle.Critical, "Calculated by")
                If rbtCalculation.Checked = True Or rbtPostTreatment.Checked = True Then
                    DesignScreenTabSelection()
                    HeaderEnable()
                End If
                tbCalculatedby2.Focus()
                Exit Sub
            Else
                bCalculatedByBlank = False
            End If
            ' A False return from AddAnalysis aborts the save.
            If Not AddAnalysis() Then
                Exit Sub
            End If

            ''Checking the center port check and elements/vessels count
            If chkCenterPort.Checked = True Then
                ' The center port even check applies only to single-pass designs and covers pass 1
                ' stages 1 to 4.
                If gPassCount.PassCount = 1 Then

                    ' An even count passes, for example 6 Mod 2 = 0, and so does an empty stage
                    ' with 0. A count of 7 gives 1, shows the message, focuses the field and stops
                    ' the save.
                    If (tbElementpVesselsPass1Stg1.Value Mod 2) = 0 Then

                    Else
                        ShowErrorMessage("Only EVEN values are allowed in Element / vessels when Center Port option selected.", MsgBoxStyle.Information, "Center Port")
                        tbElementpVesselsPass1Stg1.Focus()
                        Exit Sub
                    End If


                    If (tbElementpVesselsPass1Stg2.Value Mod 2) = 0 Then

                    Else
                        ShowErrorMessage("Only EVEN values are allowed in Element / vessels when Center Port option selected.", MsgBoxStyle.Information, "Center Port")
                        tbElementpVesselsPass1Stg2.Focus()
                        Exit Sub
                    End If

                    If (tbElementpVesselsPass1Stg3.Value Mod 2) = 0 Then

                    Else
                        ShowErrorMessage("Only EVEN values are allowed in Element / vessels when Center Port option selected.", MsgBoxStyle.Information, "Center Port")
                        tbElementpVesselsPass1Stg3.Focus()
                        Exit Sub
                    End If

                    If (tbElementpVesselsPass1Stg4.Value Mod 2) = 0 Then

                    Else
                        ShowErrorMessage("Only EVEN values are allowed in Element / vessels when Center Port option selected.", MsgBoxStyle.Information, "Center Port")
                        tbElementpVesselsPass1Stg4.Focus()
                        Exit Sub
                    End If

                End If

            End If

            If Me.CheckDesignDatapass1 = False Then
                Exit Sub
            End If

            ' Pass 2 data is validated for every mode that uses a second pass: two pass, split
            ' partial and partial pass 2.
            If rbTwoPass.Checked = True Or rbSplitPartial.Checked = True Or rbPartialPass2.Checked = True Then
                If Me.CheckDesignDatapass2 = False Then
                    Exit Sub
                End If
            End If

            ''First time DefaultFilename method should not be called if bSaveAs is True.

            If bSaveAs = True Then

                ' The dialog is prefilled from the default name when the design has none yet.
                ' Otherwise it uses setSafeDesxFileName, or DesxFileName minus ".desx" when
                ' setSafeDesxFileName is empty.
                If DesxFileName = "" Then
                    DefaultFileName()
                    SaveFileDialog1.FileName = DefaultFileNameWhenSave

                Else
                    If setSafeDesxFileName = "" Then
                        SaveFileDialog1.FileName = DesxFileName.Replace(".desx", "")

                    Else
                        ' A name already ending in ".desx" is used as is. Otherwise ".des" is
                        ' removed, so "C:\d\plant.des" becomes "C:\d\plant".
                        If setSafeDesxFileName.EndsWith(".desx") = True Then
                            SaveFileDialog1.FileName = setSafeDesxFileName
                        Else
                            SaveFileDialog1.FileName = setSafeDesxFileName.Replace(".des", "")

                        End If
                    End If
                End If
                ' The filter limits the dialog to .desx design files.
                SaveFileDialog1.Filter = "Design File|*.desx"
                ' Cancelling the dialog leaves DesxFileName and the file on disk unchanged.
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    DesxFileName = SaveFileDialog1.FileName
                    ''If above file name goes to AX then extension is not set. So for safe side remove extension and assign it to setsafedesxfilename variable or this variable will be process for to make AX file
                    setSafeDesxFileName = DesxFileName.Replace(".desx", "")
                    SaveDesxFile(DesxFileName)
                    ' The status strip shows the file name, and its tooltip shows the full path.
                    Dim tempDesxFileNamewithPath = System.IO.Path.GetFullPath(DesxFileName)
                    Dim tempDesxFileName = System.IO.Path.GetFileName(DesxFileName)
                    Dim tempDesxFileNameWithoutExt = System.IO.Path.GetFileNameWithoutExtension(DesxFileName)
                    tsslDesignFilename.Text = "Design : " & tempDesxFileName & " | "
                    tsslDesignFilename.ToolTipText = tempDesxFileNamewithPath
                End If
            Else

                ' Without Save As, an unsaved design still needs a dialog to get a file name.
                If DesxFileName = "" Then

                    DefaultFileName()

                    SaveFileDialog1.FileName = DefaultFileNameWhenSave

                    SaveFileDialog1.Filter = "Design File|*.desx"
                    If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        DesxFileName = SaveFileDialog1.FileName
                        SaveDesxFile(DesxFileName)
                        Dim tempDesxFileNamewithPath = System.IO.Path.GetFullPath(DesxFileName)
                        Dim tempDesxFileName = System.IO.Path.GetFileName(DesxFileName)
                        Dim tempDesxFileNameWithoutExt = System.IO.Path.GetFileNameWithoutExtension(DesxFileName)
                        tsslDesignFilename.Text = "Design : " & tempDesxFileName & " | "
                        tsslDesignFilename.ToolTipText = tempDesxFileNamewithPath
                    End If
                Else
                    ' A design opened from a legacy ".des" file is always saved through the dialog
                    ' as .desx and never overwritten in the old format.
                    If DesxFileName.EndsWith(".des") = True Then
                        SaveFileDialog1.Filter = "Design File|*.desx"
                        ''setSafeDesxFileName cantains dx file path + filename. so remove ".des" from that as well
                        setSafeDesxFileName = setSafeDesxFileName.Replace(".des", "")
                        SaveFileDialog1.FileName = setSafeDesxFileName

                        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            DesxFileName = SaveFileDialog1.FileName
                            SaveDesxFile(DesxFileName)
                            Dim tempDesxFileNamewithPath = System.IO.Path.GetFullPath(DesxFileName)
                            Dim tempDesxFileName = System.IO.Path.GetFileName(DesxFileName)
                            Dim tempDesxFileNameWithoutExt = System.IO.Path.GetFileNameWithoutExtension(DesxFileName)
                            tsslDesignFilename.Text = "Design : " & tempDesxFileName & " | "
                            tsslDesignFilename.ToolTipText = tempDesxFileNamewithPath
                        End If
                    Else
                        ' An existing .desx design is saved in place without a dialog.
                        SaveDesxFile(DesxFileName)
                    End If
                End If
            End If

            ' Reached on every path that passes validation, including one where the dialog was
            ' cancelled.
            bflag_Saved = True

        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
