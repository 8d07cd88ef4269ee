' An options dialog that loads feature flags and display settings from gSysdata into its controls
' on Load, lets the user change or reset them, and on OK writes them back, saves, copies them into
' global gAllow* variables and updates controls on gMainForm. Three side labels act as tabs:
' clicking one selects a tab page and turns that label orange, and OK stores which label is orange
' so Load can reopen that page. gLevel decides which controls Load shows, and OK can change the
' level within the range Load set on nudChangeLevel. Print setup, flow diagram, language and
' registration dialogs open modally from here, and their results are copied into gMainForm fields.
Imports System.Drawing.Drawing2D

Public Class frmOptions
    Dim bflag As Boolean = False
    Dim SPPanelStatus As Boolean = True
    ''' <summary>
    ''' Set to True only by OK when the inter-stage pipe loss option ends up hidden.
    ''' </summary>
    Dim bShowInterStagePipeLoss As Boolean = False

    ''' <summary>
    ''' The three public reset flags are set to True only when the user answers Yes to the matching
    ''' reset prompt, and nothing in this class sets them back to False.
    ''' </summary>
    Public bFlag_ResetGeneral As Boolean = False
    Public bFlag_ResetAnalysis As Boolean = False
    Public bFlag_ResetDesign As Boolean = False
    Dim bFlag_ResetGeneralMode As Boolean
    Dim bFlag_ResetAnalysisMode As Boolean
    Dim bFlag_ResetDesignMode As Boolean

    ''' <summary>
    ''' Paints a gradient over the whole area of sender. sender is late-bound, so it must have
    ''' Width, Height and CreateGraphics. The brush's gradient rectangle starts 550 pixels down and
    ''' takes this form's size, while the fill covers sender's own size. The drawing goes through
    ''' CreateGraphics, so the next repaint of sender overwrites it.
    ''' </summary>
    Private Sub DrawGradient(ByRef sender As Object, ByVal color1 As Color, ByVal color2 As Color, ByVal mode As System.Drawing.Drawing2D.LinearGradientMode)

        Dim myLgbr As New LinearGradientBrush(New RectangleF(0, 550, Me.Width, Me.Height), color1, color2, mode)
        Dim myg As Graphics = sender.CreateGraphics()

        myg.FillRectangle(myLgbr, New RectangleF(0, 0, sender.Width, sender.Height))
        myg.Dispose()
    End Sub
    ''' <summary>
    ''' Each label handler selects one tab page and turns only its own label orange. OK relies on
    ''' that single orange label to remember which page to reopen.
    ''' </summary>
    Private Sub lblGeneralSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblGeneralSetting.Click
        Me.TabControl1.SelectedTab = Me.tpGeneralSettings
        Me.lblGeneralSetting.BackColor = Color.Orange
        Me.lblAnalysisScreen.BackColor = Color.Transparent
        Me.lblDesignScreen.BackColor = Color.Transparent
    End Sub
    Private Sub lblAnalysisScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblAnalysisScreen.Click
        Me.TabControl1.SelectedTab = Me.tpAnalysisScreen
        Me.lblGeneralSetting.BackColor = Color.Transparent
        Me.lblAnalysisScreen.BackColor = Color.Orange
        Me.lblDesignScreen.BackColor = Color.Transparent
    End Sub
    Private Sub lblDesignScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDesignScreen.Click
        ' At level 5 the design label opens the tools page instead of the design page. OK still
        ' records DESIGN_OPTIONS, and Load reopens tpDesignScreen for that flag.
        If gLevel = 5 Then
            Me.TabControl1.SelectedTab = Me.tpToolsLevel5
            Me.lblGeneralSetting.BackColor = Color.Transparent
            Me.lblAnalysisScreen.BackColor = Color.Transparent
            Me.lblDesignScreen.BackColor = Color.Orange
        Else
            Me.TabControl1.SelectedTab = Me.tpDesignScreen
            Me.lblGeneralSetting.BackColor = Color.Transparent
            Me.lblAnalysisScreen.BackColor = Color.Transparent
            Me.lblDesignScreen.BackColor = Color.Orange
        End If
    End Sub

    '---- Variable to set the form's move
    Dim mouseOffset As Point
    ''' <summary>
    ''' True between a left-button press and its release on the form. While it is True, MouseMove
    ''' drags the window.
    ''' </summary>
    Dim isMouseDown As Boolean = False
    Dim bTotalSystemData As Boolean = False
    '--- Set form's movement using mouse
    Private Sub frmOptions_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim x_Offset As Integer = -e.X - SystemInformation.FrameBorderSize.Width
            Dim y_Offset As Integer = -e.Y - SystemInformation.CaptionHeight - SystemInformation.FrameBorderSize.Height
            mouseOffset = New Point(x_Offset, y_Offset)
            isMouseDown = True
        End If
    End Sub
    '--- Used to set the mouse movement on form
    Private Sub frmOptions_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown Then
            ' MousePosition is in screen coordinates, and Location is the window's top-left corner
            ' in screen coordinates, so adding the stored offset keeps the grab point under the
            ' cursor.
            Dim mousePos As Point = MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub
    '--- Used to set the mouse movement on form
    Private Sub frmOptions_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub
    '--- Set Language
    Public Sub SetLangauge()
        rbSI_StiffDavis.Text = gLanguage.GetValue(LangSelected, "Stiff and Davis")
        rbSI_Langelier.Text = gLanguage.GetValue(LangSelected, "Langelier")
        rbSI_None.Text = gLanguage.GetValue(LangSelected, "None")
        LsLabel1.Text = gLanguage.GetValue(LangSelected, "SanRO Elements")
        LsLabel2.Text = gLanguage.GetValue(LangSelected, "Saturation Index for Raw Water TDS > 10000 mg/l")
        Me.Text = gLanguage.GetValue(LangSelected, "MelriTix Options")
        lblOthers.Text = gLanguage.GetValue(LangSelected, " Others")
        chkShowSplitPartialMessage.Text = gLanguage.GetValue(LangSelected, "Show message for enable split partial and partial pass 2")
        btnResetGeneral.Text = gLanguage.GetValue(LangSelected, "Reset")
    End Sub
    '--- Show error message for register form
    Public Sub ShowErrorMessage(ByVal _ErrMsg As String, ByRef mbs As MsgBoxStyle, ByVal _ErrTitle As String)
        MsgBox(gLanguage.GetValue(LangSelected, _ErrMsg), mbs, gLanguage.GetValue(LangSelected, _ErrTitle))
    End Sub
    '---- Set advanced feature status on label and checkboxes
    Public Sub AdvancedFeatureStatus(ByVal bFlagAdvanced As Boolean)
        lblAdvanced.Visible = bFlagAdvanced
        chkAutomatePass1.Visible = bFlagAdvanced
        chkAutomatePass2.Visible = bFlagAdvanced
        chkAutomateSplitPartial.Visible = bFlagAdvanced
        chkCalculateMembraneReplacement.Visible = bFlagAdvanced
    End Sub

    ''' <summary>
    ''' Load passes True for levels 1 to 4 and False for level 5, so these panels and buttons are
    ''' hidden only at level 5. Load then sets pnlToolsOptions and pnlTotalSystemInput again
    ''' afterwards.
    ''' </summary>
    Public Sub Load_Unload_Level_5_Settings(ByVal bFlag As Boolean)
        chkCustomIons.Visible = bFlag
        chkMultipleAnalysis.Visible = bFlag
        pnlFeatures.Visible = bFlag
        pnlToolsOptions.Visible = bFlag
        pnlTotalSystemInput.Visible = bFlag
        btnFlowDiagramsetup.Visible = bFlag
        btnPrintsetup.Visible = bFlag
    End Sub

    ''' <summary>
    ''' The comparisons are strict. For example, with Min 0 and Max 100, a pass 1 value of 100 keeps
    ''' its current colors, while a pass 2 or total product value of 100 is set back to white and
    ''' black.
    ''' </summary>
    Public Sub PreventYellowBackColorForTextBox()
        ' Pass 1 is reset when its value is below Max and above Min. Pass 2 and total product are
        ' reset only when above Min.
        If gMainForm.tbPermeateFlowPass1.Value < gMainForm.tbPermeateFlowPass1.Max And gMainForm.tbPermeateFlowPass1.Value > gMainForm.tbPermeateFlowPass1.Min Then
            gMainForm.tbPermeateFlowPass1.BackColor = Color.White
            gMainForm.tbPermeateFlowPass1.ForeColor = Color.Black
        End If
        If gMainForm.tbPermeateFlowPass2.Value > gMainForm.tbPermeateFlowPass2.Min Then
            gMainForm.tbPermeateFlowPass2.BackColor = Color.White
            gMainForm.tbPermeateFlowPass2.ForeColor = Color.Black
        End If
        If gMainForm.tbTotalProduct.Value > gMainForm.tbTotalProduct.Min Then
            gMainForm.tbTotalProduct.BackColor = Color.White
            gMainForm.tbTotalProduct.ForeColor = Color.Black
        End If
    End Sub
    '--- cancel form opration
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptionsCancel.Click
        ' Close does not leave the handler, so the color reset and the repaint of gMainForm below
        ' still run after the dialog is closed.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
        PreventYellowBackColorForTextBox()
        gMainForm.Refresh()
    End Sub
    '---- Use to save form's variables in data file
    Private Sub btnOptionsOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOptionsOK.Click

        ' Exactly one label is orange after any label click, and the flag for that label is stored
        ' as True. Load checks these flags in the order general, analysis, design, so the first
        ' True flag wins.
        If Me.lblGeneralSetting.BackColor = Color.Orange Then
            gSysdata.SetData("GENERAL_OPTIONS", True) : Else : gSysdata.SetData("GENERAL_OPTIONS", False)
        End If
        If Me.lblAnalysisScreen.BackColor = Color.Orange Then
            gSysdata.SetData("ANALYSIS_OPTIONS", True) : Else : gSysdata.SetData("ANALYSIS_OPTIONS", False)
        End If
        If Me.lblDesignScreen.BackColor = Color.Orange Then
            gSysdata.SetData("DESIGN_OPTIONS", True) : Else : gSysdata.SetData("DESIGN_OPTIONS", False)
        End If

        'General options
        If Me.chkAutobalanceForcefully.Checked = True Then
            gSysdata.SetData("FORCED_AUTOBALANCE", True) : Else : gSysdata.SetData("FORCED_AUTOBALANCE", False)
        End If

        '---- Next time on start ask for balance or increase amount box 
        If chkAutoBalancePrompt.Checked = True Then
            ' gAutoBalancePrompt is set here and again further down from the same checkbox, so
            ' both assignments give the same value.
            gAutoBalancePrompt = True : gSysdata.SetData("AUTO_IONS_BALANCE_PROMPT", True)
        Else : gAutoBalancePrompt = False : gSysdata.SetData("AUTO_IONS_BALANCE_PROMPT", False)
        End If
        '--- Hide custom ion radio button
        If chkCustomIons.Checked = False And gMainForm.rbCustomIon.Checked = True Then
            gSysdata.SetData("CUSTOM_IONS", False)

        ElseIf chkCustomIons.Checked = False Then
            gMainForm.rbCustomIon.Visible = False
            gMainForm.rbCustomIon.Checked = False
            gSysdata.SetData("CUSTOM_IONS", False)
            gMainForm.CustomIonsEnableDisable()
        Else
            gMainForm.rbCustomIon.Visible = True : gSysdata.SetData("CUSTOM_IONS", True)
            ' Custom ions and multiple analysis disable each other: whichever one is selected on
            ' the main form leaves the other one visible but disabled.
            If gMainForm.rbMultipleAnalysis.Checked = True Then
                gMainForm.rbCustomIon.Enabled = False
            Else : gMainForm.rbCustomIon.Enabled = True
            End If

        End If
        '--- Hide Multiple Analysis Radio Button
        If chkMultipleAnalysis.Checked = False And gMainForm.rbMultipleAnalysis.Checked = True Then
            gSysdata.SetData("MULTIPLE_ANALYSIS", False)

        ElseIf chkMultipleAnalysis.Checked = False Then
            gMainForm.rbMultipleAnalysis.Visible = False
            gMainForm.rbMultipleAnalysis.Checked = False
            gSysdata.SetData("MULTIPLE_ANALYSIS", False)
            gMainForm.MultipleDataEnableDisable()
        Else
            gMainForm.rbMultipleAnalysis.Visible = True : gSysdata.SetData("MULTIPLE_ANALYSIS", True)
            If gMainForm.rbCustomIon.Checked = True Then
                gMainForm.rbMultipleAnalysis.Enabled = False
            Else : gMainForm.rbMultipleAnalysis.Enabled = True
            End If
        End If
        '--- Hide Plant Data Radio Button
        If chkPlantData.Checked = False And gMainForm.rbPlantData.Checked = True Then
            gSysdata.SetData("PLANT_DATA", False)

        ElseIf chkPlantData.Checked = False Then
            gMainForm.rbPlantData.Visible = False
            gMainForm.rbPlantData.Checked = False
            gSysdata.SetData("PLANT_DATA", False)
        Else
            gMainForm.rbPlantData.Visible = True
            gSysdata.SetData("PLANT_DATA", True)
            ' Whenever the plant data option is on, the radio button is shown but always left
            ' disabled here.
            gMainForm.rbPlantData.Enabled = False
        End If
        '--- Hide checkbox of summary calculation
        If chkSummaryCalculation.Checked = False Then
            gMainForm.rbSummaryCalc.Visible = False
            gSysdata.SetData("SUMMARY_CALCULATION", False)
        Else
            gSysdata.SetData("SUMMARY_CALCULATION", True)
            gMainForm.rbSummaryCalc.Visible = True
        End If
        '--- Hide checkbox of linear flux decline
        If chkLinearFluxDecline.Checked = False And gMainForm.lblFluxDeclineUnit.Text = "per year" Then
            gSysdata.SetData("LINEAR_FLUX_DECLINE", False)

        ElseIf chkLinearFluxDecline.Checked = False Then
            gSysdata.SetData("LINEAR_FLUX_DECLINE", False)

        Else
            gSysdata.SetData("LINEAR_FLUX_DECLINE", True)
        End If
        '--- Hide Hybrid radio button
        If chkHybrid.Checked = False And gMainForm.rbHybrid.Checked = True Then
            gSysdata.SetData("HYBRID", False)

        ElseIf chkHybrid.Checked = False Then
            gMainForm.rbHybrid.Visible = False : gMainForm.rbHybrid.Checked = False
            gSysdata.SetData("HYBRID", False)
            gMainForm.HybridEnableDisable()
        Else
            gMainForm.rbHybrid.Visible = True
            gSysdata.SetData("HYBRID", True)
            gMainForm.rbHybrid.Enabled = True
        End If
        '--- Hide permeate blending radio button
        If chkPermeateBlending.Checked = False And gMainForm.rbPerBlend.Checked = True Then
            gSysdata.SetData("PERMEATE_BLENDING", False)

        ElseIf chkPermeateBlending.Checked = False Then
            gMainForm.rbPerBlend.Visible = False : gMainForm.rbPerBlend.Checked = False
            gSysdata.SetData("PERMEATE_BLENDING", False)
            gMainForm.PermeateBlendingEnableDisable()
        Else
            gMainForm.rbPerBlend.Visible = True : gSysdata.SetData("PERMEATE_BLENDING", True)
            ' Permeate blending is enabled only with a single pass. With any other PassCount it is
            ' shown but disabled.
            If gPassCount.PassCount = 1 Then
                gMainForm.rbPerBlend.Enabled = True
            Else : gMainForm.rbPerBlend.Enabled = False
            End If

        End If
        '--- Hide concentrate recirculation radio button
        If chkConcRecirculation.Checked = False And gMainForm.rbConcRec.Checked = True Then
            gSysdata.SetData("CONCENTRATE_RECIRCULATION", False)

        ElseIf chkConcRecirculation.Checked = False Then
            gMainForm.rbConcRec.Visible = False : gMainForm.rbConcRec.Checked = False
            gSysdata.SetData("CONCENTRATE_RECIRCULATION", False)
            gMainForm.ConcentrateRecirculationEnableDisable()
        Else
            gMainForm.rbConcRec.Visible = True : gSysdata.SetData("CONCENTRATE_RECIRCULATION", True)
        End If
        '--- Hide Flow diagram 
        If chkFlowDiagram.Checked = False Then
            gMainForm.rbFlowDiagram.Visible = False
            gMainForm.btnFlowDiagramSetup.Visible = False
            gSysdata.SetData("FLOW_DIAGRAM", False)
        Else
            gMainForm.rbFlowDiagram.Visible = True : gMainForm.btnFlowDiagramSetup.Visible = True : gSysdata.SetData("FLOW_DIAGRAM", True)
        End If
        '--- Hide Flout block diagram radio button
        If chkFlotingBlockDiagram.Checked = False And gMainForm.bBeforeOptionsLoadFDStatus = True Then
            gSysdata.SetData("FLOATING_BLOCK_DIAGRAM", False)

        ElseIf chkFlotingBlockDiagram.Checked = False Then
            gMainForm.rbFloatDiagram.Visible = False : gMainForm.rbFloatDiagram.Checked = False
            ' Turning the option off also hides the floating diagram window.
            gSysdata.SetData("FLOATING_BLOCK_DIAGRAM", False) : gFloatDiagram.Hide()

        Else
            gMainForm.rbFloatDiagram.Visible = True : gSysdata.SetData("FLOATING_BLOCK_DIAGRAM", True)
        End If

        ' This option is stored directly from the checkbox. The floating block diagram checkbox
        ' handler has already forced it off whenever the floating diagram option is unchecked.
        If chkShowAutoFloatingDiagram.Checked = False Then gSysdata.SetData("SHOW_AUTO_FLOATING_BLOCK_DIAGRAM", False) Else gSysdata.SetData("SHOW_AUTO_FLOATING_BLOCK_DIAGRAM", True)

        '--- Features Changes
        If chkShowingElementsWaterType.Checked = False Then
            gSysdata.SetData("ELEMENTLIST_WATER_TYPE", False)
        Else : gSysdata.SetData("ELEMENTLIST_WATER_TYPE", True)
        End If
        '--- Hide erd radio button
        If chkERD.Checked = False And gMainForm.rbERD.Checked = True Then
            gSysdata.SetData("ERD", False)

        ElseIf chkERD.Checked = False Then
            gMainForm.rbERD.Visible = False
            gMainForm.rbERD.Checked = False
            gSysdata.SetData("ERD", False)
            gMainForm.ERDEnableDisable()
        Else : gMainForm.rbERD.Visible = True : gSysdata.SetData("ERD", True)
            ' ERD is disabled while concentrate recirculation is selected on the main form.
            If gMainForm.rbConcRec.Checked = True Then
                gMainForm.rbERD.Enabled = False
            Else : gMainForm.rbERD.Enabled = True
            End If

        End If

        If chkTotalSystemData.Checked = False Then gSysdata.SetData("TOTAL_SYSTEM_DATA", False) Else gSysdata.SetData("TOTAL_SYSTEM_DATA", True)

        '--- Hide checkbox of split partial
        If chkSplitPartial.Checked = False And gMainForm.rbSplitPartial.Checked = True Then
            gSysdata.SetData("SPLIT_PARTIAL", False)

        ElseIf chkSplitPartial.Checked = False Then
            gMainForm.rbSplitPartial.Visible = False
            gMainForm.rbSplitPartial.Checked = False
            gSysdata.SetData("SPLIT_PARTIAL", False)

        Else
            gMainForm.rbSplitPartial.Visible = True
            gSysdata.SetData("SPLIT_PARTIAL", True)

        End If
        '--- Hide checkbox of partial pass2
        If chkPartialPass2.Checked = False And gMainForm.rbPartialPass2.Checked = True Then
            gSysdata.SetData("PARTIAL_PASS2", False)

        ElseIf chkPartialPass2.Checked = False Then
            gMainForm.rbPartialPass2.Visible = False
            gMainForm.rbPartialPass2.Checked = False
            gSysdata.SetData("PARTIAL_PASS2", False)

        Else
            gMainForm.rbPartialPass2.Visible = True
            gSysdata.SetData("PARTIAL_PASS2", True)

        End If

        'If option changes occur to hide the Pass 1 permeate to service checkbox
        If chkPermeateToService.Checked = False And gMainForm.chkPermeateToService.Checked = True Then
            gSysdata.SetData("PASS1_PERMEATE_TO_SERVICE", False)

        ElseIf chkPermeateToService.Checked = False Then
            ' Hiding permeate-to-service also sets its amount to 0 and tells the main form to hide
            ' the related inputs, so no leftover value feeds the calculation.
            gMainForm.chkPermeateToService.Visible = False
            gMainForm.chkPermeateToService.Checked = False
            gSysdata.SetData("PASS1_PERMEATE_TO_SERVICE", False)
            gMainForm.tbPass1PermeateToService.Value = 0
            gMainForm.PermeateToServiceVisibility(False)
        Else
            gMainForm.chkPermeateToService.Visible = True
            gSysdata.SetData("PASS1_PERMEATE_TO_SERVICE", True)
        End If
        '--- Hide input raw water radio button
        If chkRawWaterFlowInput.Checked = False And gMainForm.chkInputRawWaterFlow.Checked = True Then
            gSysdata.SetData("RAW_WATER_FOW_INPUT", False)

        ElseIf chkRawWaterFlowInput.Checked = False Then
            ' Hiding the raw water flow input sets both the current flow and the stored previous
            ' flow to 0 before the main form hides the input.
            gMainForm.chkInputRawWaterFlow.Visible = False
            gMainForm.chkInputRawWaterFlow.Checked = False : gSysdata.SetData("RAW_WATER_FOW_INPUT", False)
            gMainForm.tbTotalRawWaterFlow.Value = 0
            gMainForm.SetPrevIRWFlow = 0
            gMainForm.InputRawWaterFlow(False)

        Else
            gMainForm.chkInputRawWaterFlow.Visible = True
            gSysdata.SetData("RAW_WATER_FOW_INPUT", True)
        End If
        '--- Hide Stage2bypass checkbox 
        If chkStage2BypassFlow.Checked = False And gMainForm.chkStage2bypass.Checked = True Then
            gSysdata.SetData("STAGE2_BYPASS_FLOW_CUSTMIZATION", False)

        ElseIf chkStage2BypassFlow.Checked = False Then
            gMainForm.chkStage2bypass.Visible = False
            gMainForm.chkStage2bypass.Checked = False
            gSysdata.SetData("STAGE2_BYPASS_FLOW_CUSTMIZATION", False)
        Else
            gMainForm.chkStage2bypass.Visible = True
            gSysdata.SetData("STAGE2_BYPASS_FLOW_CUSTMIZATION", True)
        End If

        '--- Center Port option CENTER_PORT_CUSTMIZATION
        If chkCenterPort.Checked = False And gMainForm.chkStage2bypass.Checked = True Then
            gSysdata.SetData("CENTER_PORT_CUSTMIZATION", False)

        ElseIf chkCenterPort.Checked = False Then
            gSysdata.SetData("CENTER_PORT_CUSTMIZATION", False)

        Else
            gSysdata.SetData("CENTER_PORT_CUSTMIZATION", True)
        End If

        '--- Hide Tooltip of actual value
        If chkTooltipForActualValue.Checked = False Then
            gSysdata.SetData("TOOL_TIP_ACTUAL_VALUE", False)

        Else
            gSysdata.SetData("TOOL_TIP_ACTUAL_VALUE", True)

        End If
        '--- Remove the pass1 and pass2 trains
        If chkUnequalPass1AndPass2Trains.Checked = False And (Not gMainForm.tbTrainsCountPass1.Value = 1 Or Not gMainForm.tbTrainsCountPass2.Value = 1) Then
            gSysdata.SetData("UNEQUAL_PASS1_PASS2_TRAINS", False)

        ElseIf chkUnequalPass1AndPass2Trains.Checked = False Then
            gSysdata.SetData("UNEQUAL_PASS1_PASS2_TRAINS", False)
            gMainForm.tbTrainsCountPass1.Visible = False
            gMainForm.tbTrainsCountPass2.Visible = False
            gMainForm.lblNumberOfTrains.Visible = False
            gMainForm.lblNumberOfTrainsPass1.Visible = False
            gMainForm.lblNumberOfTrainsPass2.Visible = False
            gMainForm.tbTrainsCountPass1.Value = 1
            gMainForm.tbTrainsCountPass2.Value = 1
        Else
            gSysdata.SetData("UNEQUAL_PASS1_PASS2_TRAINS", True)
            gMainForm.tbTrainsCountPass1.Visible = True
            gMainForm.tbTrainsCountPass2.Visible = True
            gMainForm.lblNumberOfTrains.Visible = True
            gMainForm.lblNumberOfTrainsPass1.Visible = True
            gMainForm.lblNumberOfTrainsPass2.Visible = True
        End If

        ' Runs after TOOL_TIP_ACTUAL_VALUE has been stored but before gAllowTooltipActualValue is
        ' updated further down.
        gMainForm.ShowHideTooltip()

        '---- Save Level 5 Option Changes
        If chkStage2PassFlowForLevel5.Checked = False Then
            gSysdata.SetData("STAGE2_BYPASS_FLOW_LEVEL_5", False)
        Else
            gSysdata.SetData("STAGE2_BYPASS_FLOW_LEVEL_5", True)
        End If

        If chkCenterFlowForLevel5.Checked = False Then
            gSysdata.SetData("CENTER_PORT_LEVEL_5", False)
        Else
            gSysdata.SetData("CENTER_PORT_LEVEL_5", True)
        End If

        ' The four automation flags stored here are the ones Load reads back by comparing them
        ' with the text True, so an unchecked box or a missing key reads back as unchecked.
        If chkAutomatePass2.Checked = False Then
            gSysdata.SetData("AUTOMATE_PASS_2_PH", False)
        Else
            gSysdata.SetData("AUTOMATE_PASS_2_PH", True)
        End If

        If chkAutomateSplitPartial.Checked = False Then
            gSysdata.SetData("AUTOMATE_SP_PP2", False)
        Else
            gSysdata.SetData("AUTOMATE_SP_PP2", True)
        End If

        If chkAutomatePass1.Checked = False Then
            gSysdata.SetData("AUTOMATE_PASS_1_PH", False)
        Else
            gSysdata.SetData("AUTOMATE_PASS_1_PH", True)
        End If

        If chkCalculateMembraneReplacement.Checked = False Then
            gSysdata.SetData("CALCULATE_MEMBRANE_REPLACEMENT", False)
        Else
            gSysdata.SetData("CALCULATE_MEMBRANE_REPLACEMENT", True)
        End If

        If tbPressureDifference.Value = 3 Then
            gSysdata.SetData("PRESSURE_DROP_DIFFERENCE", 3)
        Else
            gSysdata.SetData("PRESSURE_DROP_DIFFERENCE", tbPressureDifference.Value)
        End If

        ' Because the global is copied from the checkbox first, the first branch below runs
        ' exactly when the checkbox is unchecked.
        gShowInterStagePipeLossOnDesign = chkShowInterStagePipeLoss.Checked

        '--- Hide Inter-Stage Pipe loss 
        If chkShowInterStagePipeLoss.Checked = False And gShowInterStagePipeLossOnDesign = False Then
            gSysdata.SetData("SHOW_INTERSTAGE_PIPE_LOSS", False)
            gShowInterStagePipeLossOnDesign = False : gMainForm.InterStagePipeLossVisibility(False)
            ' Hiding the pipe loss sets the design value and m_Design.PressureDropDifference to 0.
            bShowInterStagePipeLoss = True : gMainForm.tbInterStagePipeLossDesign.Value = 0
            m_Design.PressureDropDifference = 0
        Else
            gSysdata.SetData("SHOW_INTERSTAGE_PIPE_LOSS", True)
            gMainForm.InterStagePipeLossVisibility(True)
            gMainForm.tbInterStagePipeLossDesign.Value = m_Design.PressureDropDifference
            ' The unit label is filled from PRESSURE_UNITS before the default check, so the
            ' default depends on it. For example, a zero loss with "bar" becomes 0.207 and with
            ' "psi" becomes 3, while any other unit text leaves it at 0.
            gMainForm.lblInterStagePipeLossUnitDesign.Text = gSysdata.GetData("PRESSURE_UNITS", "")

            If m_Design.PressureDropDifference = 0 And gMainForm.lblInterStagePipeLossUnitDesign.Text = "bar" Then
                m_Design.PressureDropDifference = 0.207
            ElseIf m_Design.PressureDropDifference = 0 And gMainForm.lblInterStagePipeLossUnitDesign.Text = "psi" Then
                m_Design.PressureDropDifference = 3
            End If
            ' The text box is written a second time so that it shows the default applied just
            ' above.
            gMainForm.tbInterStagePipeLossDesign.Value = m_Design.PressureDropDifference
        End If

        '----- SanRO Elements
        If rdbExcluding.Checked = True Then
            gSysdata.SetData("SANRO_EXCLUDING", True)
            gSysdata.SetData("SANRO_ONLY", False)
            gSysdata.SetData("SANRO_ALL", False)
        ElseIf rdbOnly.Checked = True Then
            gSysdata.SetData("SANRO_EXCLUDING", False)
            gSysdata.SetData("SANRO_ONLY", True)
            gSysdata.SetData("SANRO_ALL", False)
        ElseIf rdbAll.Checked = True Then
            gSysdata.SetData("SANRO_EXCLUDING", False)
            gSysdata.SetData("SANRO_ONLY", False)
            gSysdata.SetData("SANRO_ALL", True)
        Else
            gSysdata.SetData("SANRO_EXCLUDING", False)
            gSysdata.SetData("SANRO_ONLY", False)
            gSysdata.SetData("SANRO_ALL", True)
        End If
        '--- Print with Flow Diagram

        If chkPrintWithFlowDiagram.Checked = False Then
            gSysdata.SetData("PRINT_WITH_FLOW_DIAGRAM", False)
        Else
            gSysdata.SetData("PRINT_WITH_FLOW_DIAGRAM", True)
        End If

        '--- Saturation Index
        If rbSI_Langelier.Checked Then
            gSysdata.SetData("SAT_INDEX_SHOW", 2)

        ElseIf rbSI_StiffDavis.Checked Then
            gSysdata.SetData("SAT_INDEX_SHOW", 1)

        ElseIf rbSI_CCPP.Checked Then
            gSysdata.SetData("SAT_INDEX_SHOW", 3)

        Else
            gSysdata.SetData("SAT_INDEX_SHOW", 0)

        End If

        '--- Show message on split partial and partial pass 2
        If chkShowSplitPartialMessage.Checked = True Then
            gSysdata.SetData("SHOW_SPLITPARTIAL_PARTIALPASS2_MESSAGE", True)
        Else
            gSysdata.SetData("SHOW_SPLITPARTIAL_PARTIALPASS2_MESSAGE", False)
        End If

        '--- Changes level
        If bflag_Register = False Then
            gSysdata.SetData("SELECTED_LEVEL", nudChangeLevel.Value)
        End If

        ' Everything set before this call goes into this Save. G_LEVEL is set further down, after
        ' this call.
        gSysdata.Save("")

        '----- variables value set on new User's choice
        gAllowForcedAutobalance = chkAutobalanceForcefully.Checked

        gSanROExcluding = rdbExcluding.Checked
        gSanROOnly = rdbOnly.Checked
        gSanROAll = rdbAll.Checked

        gAutoBalancePrompt = chkAutoBalancePrompt.Checked
        gAllowCustomIons = chkCustomIons.Checked
        gAllowMultipleAnalysis = chkMultipleAnalysis.Checked
        gAllowPlantData = chkPlantData.Checked
        '----
        gAllowPermeateBlending = chkPermeateBlending.Checked
        gAllowHybid = chkHybrid.Checked
        gAllowSummaryCalCulation = chkSummaryCalculation.Checked

        gAllowERDPass1 = chkERD.Checked

        gAllowFlowDiagram = chkFlowDiagram.Checked
        gAllowFloatingDiagram = chkFlotingBlockDiagram.Checked
        gAllowShowAutoFloatDiagram = chkShowAutoFloatingDiagram.Checked
        gAllowLinearFluxDecline = chkLinearFluxDecline.Checked

        gAllowConcentrateRecirculation = chkConcRecirculation.Checked
        gAllowTwoPassTotalPlantData = chkTotalSystemData.Checked
        gAllowSplitPartial = chkSplitPartial.Checked
        gAllowPartialPass2 = chkPartialPass2.Checked
        gAllowUnequalPass1Pass2Trains = chkUnequalPass1AndPass2Trains.Checked
        gAllowShowingElementsWaterType = chkShowingElementsWaterType.Checked
        gAllowAutomatePass2pHAdjustment = chkAutomatePass2.Checked
        gAllowAutomateSPorPartialPass2PermeateQuality = chkAutomateSplitPartial.Checked
        gAllowAutomatePass1pHAdjustment = chkAutomatePass1.Checked
        gAllowCalculateMembraneReplacement = chkCalculateMembraneReplacement.Checked
        gAllowTooltipActualValue = chkTooltipForActualValue.Checked

        gAllowPrintWithFlowDiagram = chkPrintWithFlowDiagram.Checked
        gAllowCenterPort_Custmization = chkCenterPort.Checked
        gAllowStage2BypassFlow_Custmization = chkStage2BypassFlow.Checked
        gAllowPass1PermeateToService = chkPermeateToService.Checked
        gAllowRawWaterFlowInput = chkRawWaterFlowInput.Checked

        ' A level change is applied only when Original_gLevel is 2 or lower and the chosen level
        ' differs from gLevel. For example, with Original_gLevel 1, changing from 1 to 3 applies
        ' the change, while with Original_gLevel 3 nothing here runs.
        If Not Original_gLevel > 2 Then

            If gLevel <> nudChangeLevel.Value Then

                ' During registration gLevel is not changed from the spinner, but the registration
                ' flag is still cleared and the limits are recalculated.
                If Not bflag_Register Then
                    gLevel = CInt(nudChangeLevel.Value)
                End If

                bflag_Register = False
                gOgLevel = True
                gMainForm.ApplyWaterTypeLimits()
                gMainForm.SetFluxDeclineAndSPIncreaseLimit()
                gMainForm.ResultFalseOnAutobalancing(True)


                ' Each level 1 to 5 maps to one marker character in indicateLevel, which is set
                ' before the status bar is refreshed. Any other level leaves the marker unchanged.
                Select Case gLevel
                    Case 1
                        indicateLevel = "@"
                    Case 2
                        indicateLevel = "#"
                    Case 3
                        indicateLevel = "$"
                    Case 4
                        indicateLevel = "%"
                    Case 5
                        indicateLevel = "^"
                End Select

                gMainForm.ShowVersionInStatusBar()
            End If

        End If

        ' gSysData and gSysdata are the same identifier, since Visual Basic ignores case.
        gSysData.SetData("G_LEVEL", gLevel.ToString)
        ' The split partial, two-pass flow and flux decline routines run after all flags and the
        ' level are updated, so they work with the new settings.
        gMainForm.ApplySplitPartialandPartialPass2()
        gMainForm.FlowCalculationforTwoPass(False)

        gMainForm.LinearFluxDeclineEnableDisable()
        PreventYellowBackColorForTextBox()
        gMainForm.Refresh()
        ' DialogResult is set before Close, so the caller sees OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
    '--- Use to load form's variables values from data file
    Private Sub frmOptions_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Levels 1 to 4 show the extra settings and hide the advanced checkboxes. Plant data and
        ' the stage 2 bypass and center port options are visible only at level 1. Level 5 hides
        ' the extra settings and leaves the other visibilities unchanged.
        Select Case gLevel
            Case 1 : chkPlantData.Visible = True : AdvancedFeatureStatus(False) : Load_Unload_Level_5_Settings(True)
                chkStage2BypassFlow.Visible = True : chkCenterPort.Visible = True
            Case 2 : chkPlantData.Visible = False : Load_Unload_Level_5_Settings(True) : AdvancedFeatureStatus(False)
                chkStage2BypassFlow.Visible = False : chkCenterPort.Visible = False
            Case 3 : chkPlantData.Visible = False : Load_Unload_Level_5_Settings(True) : AdvancedFeatureStatus(False)
                chkStage2BypassFlow.Visible = False : chkCenterPort.Visible = False
            Case 4 : chkPlantData.Visible = False : Load_Unload_Level_5_Settings(True) : AdvancedFeatureStatus(False)
                chkStage2BypassFlow.Visible = False : chkCenterPort.Visible = False
            Case 5 : chkPlantData.Visible = False : Load_Unload_Level_5_Settings(False)
        End Select

        'General options
        chkAutobalanceForcefully.Checked = gSysdata.GetData("FORCED_AUTOBALANCE", False)
        ' The second arguments of these GetData calls match the values that the reset buttons
        ' apply. For example, general reset sets 3, False and False for these three settings.
        tbPressureDifference.Value = gSysdata.GetData("PRESSURE_DROP_DIFFERENCE", 3)
        chkShowInterStagePipeLoss.Checked = gSysdata.GetData("SHOW_INTERSTAGE_PIPE_LOSS", False)

        '--- SanRO Elements
        rdbExcluding.Checked = gSysdata.GetData("SANRO_EXCLUDING", False)
        rdbOnly.Checked = gSysdata.GetData("SANRO_ONLY", False)
        rdbAll.Checked = gSysdata.GetData("SANRO_ALL", True)


        '-- for analysis screen
        chkAutoBalancePrompt.Checked = gSysdata.GetData("AUTO_IONS_BALANCE_PROMPT", False)
        chkCustomIons.Checked = gSysdata.GetData("CUSTOM_IONS", True)
        chkMultipleAnalysis.Checked = gSysdata.GetData("MULTIPLE_ANALYSIS", True)
        chkPlantData.Checked = gSysdata.GetData("PLANT_DATA", True)


        '---- for Design Scree
        chkSummaryCalculation.Checked = gSysdata.GetData("SUMMARY_CALCULATION", True)
        chkHybrid.Checked = gSysdata.GetData("HYBRID", True)
        chkFlowDiagram.Checked = gSysdata.GetData("FLOW_DIAGRAM", True)
        ' Restoring this checkbox can fire its CheckedChanged handler, which forces the auto
        ' floating diagram checkbox on. The saved value for that checkbox is restored on the next
        ' line, so these two lines must keep this order.
        chkFlotingBlockDiagram.Checked = gSysdata.GetData("FLOATING_BLOCK_DIAGRAM", True)
        chkShowAutoFloatingDiagram.Checked = gSysdata.GetData("SHOW_AUTO_FLOATING_BLOCK_DIAGRAM", True)
        chkLinearFluxDecline.Checked = gSysdata.GetData("LINEAR_FLUX_DECLINE", True)

        chkPermeateBlending.Checked = gSysdata.GetData("PERMEATE_BLENDING", True)
        chkConcRecirculation.Checked = gSysdata.GetData("CONCENTRATE_RECIRCULATION", True)
        chkERD.Checked = gSysdata.GetData("ERD", True)
        chkTotalSystemData.Checked = gSysdata.GetData("TOTAL_SYSTEM_DATA", True)
        chkSplitPartial.Checked = gSysdata.GetData("SPLIT_PARTIAL", True)
        chkPartialPass2.Checked = gSysdata.GetData("PARTIAL_PASS2", True)
        chkPermeateToService.Checked = gSysdata.GetData("PASS1_PERMEATE_TO_SERVICE", True)
        chkRawWaterFlowInput.Checked = gSysdata.GetData("RAW_WATER_FOW_INPUT", True)
        chkStage2BypassFlow.Checked = gSysdata.GetData("STAGE2_BYPASS_FLOW_CUSTMIZATION", True)
        chkCenterPort.Checked = gSysdata.GetData("CENTER_PORT_CUSTMIZATION", True)
        chkUnequalPass1AndPass2Trains.Checked = gSysdata.GetData("UNEQUAL_PASS1_PASS2_TRAINS", False)
        chkShowingElementsWaterType.Checked = gSysdata.GetData("ELEMENTLIST_WATER_TYPE", True)
        chkStage2PassFlowForLevel5.Checked = gSysdata.GetData("STAGE2_BYPASS_FLOW_LEVEL_5", True)
        chkCenterFlowForLevel5.Checked = gSysdata.GetData("CENTER_PORT_LEVEL_5", True)
        chkTooltipForActualValue.Checked = gSysdata.GetData("TOOL_TIP_ACTUAL_VALUE", True)
        chkPrintWithFlowDiagram.Checked = gSysdata.GetData("PRINT_WITH_FLOW_DIAGRAM", True)

        If gSysdata.GetData("AUTOMATE_PASS_2_PH", "") = "True" Then chkAutomatePass2.Checked = True Else chkAutomatePass2.Checked = False
        If gSysdata.GetData("AUTOMATE_SP_PP2", "") = "True" Then chkAutomateSplitPartial.Checked = True Else chkAutomateSplitPartial.Checked = False
        If gSysdata.GetData("AUTOMATE_PASS_1_PH", "") = "True" Then chkAutomatePass1.Checked = True Else chkAutomatePass1.Checked = False
        If gSysdata.GetData("CALCULATE_MEMBRANE_REPLACEMENT", "") = "True" Then chkCalculateMembraneReplacement.Checked = True Else chkCalculateMembraneReplacement.Checked = False

        ' The page is restored only from the first label flag that reads as the text True.
        If gSysdata.GetData("GENERAL_OPTIONS", "") = "True" Then
            Me.lblGeneralSetting.BackColor = Color.Orange : TabControl1.SelectedTab = tpGeneralSettings
        ElseIf gSysdata.GetData("ANALYSIS_OPTIONS", "") = "True" Then
            Me.lblAnalysisScreen.BackColor = Color.Orange : TabControl1.SelectedTab = tpAnalysisScreen
        ElseIf gSysdata.GetData("DESIGN_OPTIONS", "") = "True" Then
            Me.lblDesignScreen.BackColor = Color.Orange : TabControl1.SelectedTab = tpDesignScreen
        End If

        ' If the first tab is still selected after this, the analysis label is turned orange as
        ' well.
        If TabControl1.SelectedIndex = 0 Then Me.lblAnalysisScreen.BackColor = Color.Orange

        '--- Show message on split partial and partial pass 2
        If gSysdata.GetData("SHOW_SPLITPARTIAL_PARTIALPASS2_MESSAGE", "") = "True" Then
            chkShowSplitPartialMessage.Checked = True
        Else
            chkShowSplitPartialMessage.Checked = False
        End If

        ' None is selected first, so any stored code other than 1, 2 or 3 leaves it selected.
        rbSI_None.Checked = True
        If gSysdata.GetData("SAT_INDEX_SHOW", "") = "2" Then
            rbSI_Langelier.Checked = True
        ElseIf gSysdata.GetData("SAT_INDEX_SHOW", "") = "1" Then
            rbSI_StiffDavis.Checked = True
        ElseIf gSysdata.GetData("SAT_INDEX_SHOW", "") = "3" Then
            rbSI_CCPP.Checked = True
        Else
            rbSI_None.Checked = True
        End If


        '-- restriction on change level
        nudChangeLevel.Value = gLevel
        ' The level panel is shown only for an original level of 1 or 2. The allowed range then
        ' runs from that level up to 4, and an original level of 4 fixes the spinner at 4.
        Select Case CInt(gSysdata.GetData("ORIGINAL_G_LEVEL", 4))
            Case 1
                pnlChangeLevel.Visible = True : nudChangeLevel.Minimum = 1 : nudChangeLevel.Maximum = 4
            Case 2
                pnlChangeLevel.Visible = True : nudChangeLevel.Minimum = 2 : nudChangeLevel.Maximum = 4
            Case 3
                pnlChangeLevel.Visible = False : nudChangeLevel.Minimum = 3 : nudChangeLevel.Maximum = 4
            Case 4
                pnlChangeLevel.Visible = False : nudChangeLevel.Minimum = 4 : nudChangeLevel.Maximum = 4 : nudChangeLevel.Value = 4
            Case 5
                pnlChangeLevel.Visible = False
        End Select
        ' This overrides what the level switch set earlier: the tools panel is visible only at
        ' level 1.
        If gLevel = 1 Then pnlToolsOptions.Visible = True Else pnlToolsOptions.Visible = False

        ' The total system panel is hidden only when all four of its checkboxes report Visible as
        ' False.
        If chkUnequalPass1AndPass2Trains.Visible = False And chkSplitPartial.Visible = False And chkTotalSystemData.Visible = False And chkPartialPass2.Visible = False Then
            pnlTotalSystemInput.Visible = False
        Else
            pnlTotalSystemInput.Visible = True
        End If

        '--- Set language on form
        SetLangauge()

    End Sub
    '--- Use to setup print screen options
    Private Sub btnPrintsetup_Click(sender As Object, e As EventArgs) Handles btnPrintsetup.Click
        ' The print dialog gets the main form, its inputs and the current ion list and quality
        ' setting before it opens modally.
        Dim frmPrintSetup As New frmPrintSetupForPermeateIon
        frmPrintSetup.refDesForm = gMainForm
        frmPrintSetup.p_inputs = gMainForm.m_Inputs
        frmPrintSetup.lstIonsPrinting = gMainForm.lstIonsPrinting
        frmPrintSetup.PermeateIonsQuality = gMainForm.permeateQuality
        If frmPrintSetup.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            frmPrintSetup.Close()
        Else
            ' The list is rebuilt from the checked grid rows as comma-separated names with a
            ' trailing comma. For example, with rows A and B checked the list becomes "A,B,".
            gMainForm.lstIonsPrinting = ""
            For i As Integer = 0 To frmPrintSetup.dgvIonList.Rows.Count - 1
                If frmPrintSetup.dgvIonList.Rows(i).Cells(0).Value = True Then gMainForm.lstIonsPrinting = gMainForm.lstIonsPrinting & frmPrintSetup.dgvIonList.Rows(i).Cells(1).Value & ","

            Next
            ' Permeate quality codes: 0 for individual element, 1 for stagewise cumulative, 2 for
            ' any other choice.
            If frmPrintSetup.rdbIndividualElement.Checked = True Then
                gMainForm.permeateQuality = 0
            ElseIf frmPrintSetup.rdbStagewiseCumulative.Checked = True Then
                gMainForm.permeateQuality = 1
            Else
                gMainForm.permeateQuality = 2
            End If
            frmPrintSetup.Close()

        End If
        frmPrintSetup.Dispose()

    End Sub
    '--- Use to register IMSD
    Private Sub btnRegister_Click(sender As System.Object, e As System.EventArgs) Handles btnRegister.Click

        Dim frmRegisterform As New frmRegister

        ' The dialog is closed whatever result it returns.
        If frmRegisterform.ShowDialog() = Windows.Forms.DialogResult.OK Then frmRegisterform.Close() Else frmRegisterform.Close()
    End Sub
    '--- Use to setup liguage, currency and units
    Dim PrevLanguageSelected As String
    Private Sub btnSetup_Click(sender As System.Object, e As System.EventArgs) Handles btnSetup.Click
        Dim frmLanguageSetup As New frmlangSel

        ' The language is remembered before the dialog opens, so a change can be detected after it
        ' closes.
        PrevLanguageSelected = LangSelected

        If frmLanguageSetup.ShowDialog() = Windows.Forms.DialogResult.OK Then
            frmLanguageSetup.Close()

            If PrevLanguageSelected <> LangSelected Then
                ' When the language changed, the current design is saved to LanguageTransfer.desx
                ' in the common application data folder before this dialog closes.
                gLanaguageTranferFile = Application.CommonAppDataPath & "\LanguageTransfer.desx"
                gMainForm.SaveDesxFile(gLanaguageTranferFile)
                If gLanaguageTranferFile <> "" Then
                    Me.Close()
                End If
            End If
        End If

        ' This check repeats the close for the case where the language dialog returned a result
        ' other than OK.
        If PrevLanguageSelected <> LangSelected Then
            If gLanaguageTranferFile <> "" Then
                Me.Close()
            End If
        End If

        ' The currency is copied from the language dialog on every path, whether it returned OK or
        ' not.
        gMainForm.cmbCalculationSelectCurrency.Text = frmLanguageSetup.cmbSelectCurrency.Text
        gMainForm.SetCurrencyToCalculation(True)

    End Sub
    Private Sub chkFlotingBlockDiagram_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFlotingBlockDiagram.CheckedChanged


        ' The auto floating diagram option depends on the floating diagram option: it is turned on
        ' and enabled together with it, and turned off and disabled without it.
        If chkFlotingBlockDiagram.Checked = True Then
            chkShowAutoFloatingDiagram.Enabled = True
            chkShowAutoFloatingDiagram.Checked = True
        Else
            chkShowAutoFloatingDiagram.Checked = False
            chkShowAutoFloatingDiagram.Enabled = False
        End If

    End Sub

    Dim SPChecked As Boolean = False
    Private Sub chkSplitPartial_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkSplitPartial.CheckedChanged
        ' These flags keep the current checked state of the split partial and partial pass 2
        ' boxes.
        If chkSplitPartial.CheckState = CheckState.Checked Then SPChecked = True Else SPChecked = False

    End Sub
    Dim PP2Checked As Boolean = False
    Private Sub chkPartialPass2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkPartialPass2.CheckedChanged
        If chkPartialPass2.CheckState = CheckState.Checked Then PP2Checked = True Else PP2Checked = False
    End Sub

    '---- Apply Inter-stage pipe loss

    Private Sub btnPipeLossApply_Click(sender As Object, e As EventArgs) Handles btnPipeLossApply.Click

        ' The value is embedded in the text before translation, so the whole sentence, number
        ' included, is the lookup key.
        Dim ErrorMessage As String = "Inter-stage pipe loss " & tbPressureDifference.Value & " psi applied successfully."
        Dim mbs As MsgBoxStyle = MsgBoxStyle.Information
        ShowErrorMessage(ErrorMessage, mbs, "Apply inter-stage pipe loss")

        ' The new loss is applied to gPressureDropDifference only after the user closes the
        ' message box.
        gPressureDropDifference = CSng(tbPressureDifference.Value)

    End Sub
    '---- set Flow Diagram setup
    Private Sub btnFlowDiagramsetup_Click(sender As Object, e As EventArgs) Handles btnFlowDiagramsetup.Click


        ' The flow diagram dialog is given the main form, its inputs and the current flow ion
        ' list.
        Dim frmFlowDiagramOptions As New frmFlowDiagramOptions
        frmFlowDiagramOptions.refDesForm = gMainForm
        frmFlowDiagramOptions.f_Inputs = gMainForm.m_Inputs
        frmFlowDiagramOptions.lstFlowIonsPrinting = gMainForm.lstFlowIonsPrintingImsFinal

        ' Only a Cancel result returns early. Every other outcome goes on to rebuild the list from
        ' the dialog's grid.
        Try
            If frmFlowDiagramOptions.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                frmFlowDiagramOptions.Close()
                Exit Sub
            End If

        Catch ex As Exception

        End Try

        ' Same format as the print list: the names of the checked rows, each followed by a comma.
        gMainForm.lstFlowIonsPrintingImsFinal = ""
        For i As Integer = 0 To (frmFlowDiagramOptions.dgvFlowOptions.Rows.Count - 1)
            If frmFlowDiagramOptions.dgvFlowOptions.Rows(i).Cells(0).Value = True Then gMainForm.lstFlowIonsPrintingImsFinal = gMainForm.lstFlowIonsPrintingImsFinal & frmFlowDiagramOptions.dgvFlowOptions.Rows(i).Cells(1).Value & ","

        Next
        frmFlowDiagramOptions.Close()

    End Sub

    ''' <summary>
    ''' The analysis reset button is enabled only when custom ions, multiple analysis and plant data
    ''' are all unchecked.
    ''' </summary>
    Sub AnalysisResetMode()

        If chkCustomIons.Checked Or chkMultipleAnalysis.Checked Or chkPlantData.Checked Then
            bFlag_ResetAnalysisMode = True

        Else
            bFlag_ResetAnalysisMode = False

        End If

        If bFlag_ResetAnalysisMode Then
            btnResetAnalysis.Enabled = False
        Else
            btnResetAnalysis.Enabled = True
        End If

    End Sub

    Private Sub btnResetAnalysis_Click(sender As Object, e As EventArgs) Handles btnResetAnalysis.Click

        ' Confirming restores the analysis defaults: the three options on and the saturation index
        ' set to none. The changes are stored only if OK is pressed afterwards.
        If MessageBox.Show(gLanguage.GetValue(LangSelected, "Do you want to reset analysis screen setting to default ?"), "Reset analysis settings", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            chkCustomIons.Checked = True
            chkMultipleAnalysis.Checked = True
            chkPlantData.Checked = True
            bFlag_ResetAnalysis = True
            rbSI_None.Checked = True

        End If

    End Sub

    Private Sub btnResetDesign_Click(sender As Object, e As EventArgs) Handles btnResetDesign.Click

        ' Confirming turns every design option on. Setting the floating diagram first lets its
        ' handler run before the auto diagram box is set. Load's default for unequal trains is
        ' False, but this reset sets it to True.
        If MessageBox.Show(gLanguage.GetValue(LangSelected, "Do you want to reset design screen setting to default ?"), "Reset design settings", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            chkSummaryCalculation.Checked = True
            chkLinearFluxDecline.Checked = True

            chkPermeateBlending.Checked = True
            chkHybrid.Checked = True
            chkConcRecirculation.Checked = True
            chkFlowDiagram.Checked = True
            chkFlotingBlockDiagram.Checked = True
            chkShowAutoFloatingDiagram.Checked = True
            chkShowingElementsWaterType.Checked = True
            chkERD.Checked = True

            chkSplitPartial.Checked = True
            chkPartialPass2.Checked = True
            chkPermeateToService.Checked = True
            chkRawWaterFlowInput.Checked = True
            chkStage2BypassFlow.Checked = True
            chkCenterPort.Checked = True
            chkUnequalPass1AndPass2Trains.Checked = True

            bFlag_ResetDesign = True

        End If

    End Sub

    Private Sub btnResetGeneral_Click(sender As Object, e As EventArgs) Handles btnResetGeneral.Click

        ' Confirming restores the general defaults, which match the second arguments Load passes
        ' to GetData. Nothing is saved until OK.
        If MessageBox.Show(gLanguage.GetValue(LangSelected, "Do you want to reset general settings to default ?"), "Reset general settings", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            '---- Set Tooltip settings
            chkTooltipForActualValue.Checked = True

            chkAutobalanceForcefully.Checked = False
            tbPressureDifference.Value = 3
            chkShowInterStagePipeLoss.Checked = False

            bFlag_ResetGeneral = True

        End If

    End Sub

End Class
