' Scales the main form to the screen and moves between its Analysis, Design, Calculation, Post
' Treatment and Help screens. At load time the screen size gives two scaling ratios, and the
' form's controls are collected into CtlArray. The five ScreenTabSelection routines only set the
' two tab controls and the ribbon button colours and check states. The Analysis, Design and
' Calculation click handlers call those routines and add validation, field enabling and
' floating-diagram handling around them. Form-level flags such as bAnaPHEqualToDesingPH,
' bFlag_setPh_focus, tabFloatDiagram and FirstTimeLoadFloatDiagram carry state from one handler to
' the next.
Imports ImsdDatabase
Imports ZenneTia
Imports ImsdObjects.c50
Imports ImsdObjects
Imports System.Configuration

Partial Public Class frmImsFinal
    Inherits frmBaseForms


    Friend WithEvents lblPTNH3 As lsLabel
#Region "Declarations"

    Public Event RefreshFloatingDiagram As RefreshFloatingDiagramEventHandler

    Public Property AnaxFileName() As String
    ''' <summary>
    ''' When this is non-empty, rbtAnalysis_Click disables the Open Analysis button, just as it does
    ''' when multiple analysis is selected.
    ''' </summary>
    Public Property DesxFileName() As String

    ' Disable Input in TDS Textbox, the calculation results will take care of the values.


    Dim intX As Integer
    ''' <summary>
    ''' intX and intY hold the primary screen width and height in pixels, as read by
    ''' LoadResolutionCode.
    ''' </summary>
    Dim intY As Integer
    ''' <summary>
    ''' Xratio and Yratio compare the screen to a 1012 by 742 reference size.
    ''' </summary>
    Dim Xratio As Single
    Dim Yratio As Single
    'Check if design pH during change to another water type from analysis
    'This flag is to show cursor during the setting of design pH in change water type
#End Region
#Region "Form Resolution Code"

    ''' <summary>
    ''' When the screen height is exactly 768, nothing is computed or collected. Any other height
    ''' sets the ratios, then fills CtlArray first with the form's direct children and then, through
    ''' GetTheChildren, with nested controls.
    ''' </summary>
    Sub LoadResolutionCode()

        intX = Screen.PrimaryScreen.Bounds.Width
        intY = Screen.PrimaryScreen.Bounds.Height

        ' ... test each resolution and set appropriately below
        If intY = 768 Then
        ElseIf intY <> 768 Then

            ' For example, a 1280 by 1024 screen gives Xratio ≈ 1280/1012 ≈ 1.265 and Yratio ≈
            ' 1024/742 ≈ 1.380.
            Xratio = CSng(intX / 1012)
            Yratio = CSng(intY / 742)
            For Each ctl As Control In Me.Controls
                CtlArray.Add(ctl)
            Next
            GetTheChildren()
        End If

    End Sub

    ''' <summary>
    ''' The integer width becomes text on return, so a 1920-pixel-wide screen yields "1920". The
    ''' local intX shadows the field of the same name, so the field is left unchanged.
    ''' </summary>
    Function ScreenResolution() As String

        Dim intX As Integer
        intX = Screen.PrimaryScreen.Bounds.Width
        Return intX

    End Function

    ''' <summary>
    ''' Adds nested controls to CtlArray and skips direct children of the form, because
    ''' LoadResolutionCode has already added them. Controls inside a TabPage are added. A TabPage
    ''' itself is skipped when its parent is neither the form nor a TabPage, which is normally the
    ''' case when it sits in a TabControl.
    ''' </summary>
    Private Sub GetTheChildren()
        Dim ctl As Control

        For Each ctl In GetAllControls(Me)
            If ctl.Parent Is Me Then
            ElseIf TypeOf ctl.Parent Is System.Windows.Forms.TabPage Then
                If ctl.Name = "" Then
                    CtlArray.Add(ctl)
                Else
                    CtlArray.Add(ctl)
                End If
            ElseIf Not TypeOf ctl Is System.Windows.Forms.TabPage Then
                If ctl.Name = "" Then
                    CtlArray.Add(ctl)
                Else
                    CtlArray.Add(ctl)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns every descendant of container in depth-first pre-order, without container itself.
    ''' For form → TabControl → TabPage → TextBox, the result is [TabControl, TabPage, TextBox].
    ''' </summary>
    Function GetAllControls(ByVal container As Control) As Control()
        Dim al As New ArrayList
        Dim child As Control
        For Each child In container.Controls

            GetControlsWithChildren(child, al)

        Next

        Dim result As Control() = DirectCast(al.ToArray( _
        GetType(Control)), Control())

        Return result
    End Function

    ''' <summary>
    ''' Adds container before recursing into its children, so each parent comes before its own
    ''' descendants in al.
    ''' </summary>
    Sub GetControlsWithChildren(ByVal container As Control, _
     ByVal al As ArrayList)
        al.Add(container)
        Dim child As Control
        For Each child In container.Controls

            GetControlsWithChildren(child, al)

        Next
    End Sub

#End Region
#Region "Tab selection"
    ''' <summary>
    ''' Only this screen shows the water types menu item. Each selection routine colours its own
    ''' ribbon button with RGB(70,183,240), sets the other four to white and checks only its own
    ''' button.
    ''' </summary>
    Sub AnalysisScreenTabSelection()

        Me.TabControl1.SelectedTab = tpAnalysis
        Me.TabControl2.SelectedTab = tpAnalysisRibbon
        WaterTypesToolStripMenuItem.Visible = True
        rbtAnalysis.ForeColor = Color.FromArgb(70, 183, 240)
        rbtDesign.ForeColor = Color.White
        rbtCalculation.ForeColor = Color.White
        rbtPostTreatment.ForeColor = Color.White
        rbtHelp.ForeColor = Color.White
        rbtAnalysis.Checked = True
        rbtDesign.Checked = False
        rbtCalculation.Checked = False
        rbtPostTreatment.Checked = False
        rbtHelp.Checked = False


    End Sub

    Sub DesignScreenTabSelection()
        Me.TabControl1.SelectedTab = tpDesign
        Me.TabControl2.SelectedTab = tpDesignRibbon
        WaterTypesToolStripMenuItem.Visible = False
        lblPTROPermeate.Visible = True
        ' If any of these analysis-screen radio buttons is checked, the label's current text is
        ' stored in lblWaterType. Otherwise the stored name is written to the label.
        If rdbASPermeate_1.Checked _
            Or rdbASRaw_2.Checked _
            Or rdbASFeed_2.Checked _
            Or rdbASPermeate_2.Checked _
            Or rdbASConcentrate1_2.Checked _
            Or rdbASConcentrate2_2.Checked _
            Or rdbASConcentrate3_2.Checked _
            Or rdbASConcentrate4_2.Checked Then
            lblWaterType = Me.lblPTROPermeate.Text
        Else
            lblPTROPermeate.Text = lblWaterType
        End If


        ' Whichever branch ran, the label ends up showing lblWaterType.
        lblPTROPermeate.Text = lblWaterType

        rbtDesign.ForeColor = Color.FromArgb(70, 183, 240)
        rbtAnalysis.ForeColor = Color.White
        rbtCalculation.ForeColor = Color.White
        rbtPostTreatment.ForeColor = Color.White
        rbtHelp.ForeColor = Color.White
        rbtAnalysis.Checked = False
        rbtDesign.Checked = True
        rbtCalculation.Checked = False
        rbtPostTreatment.Checked = False
        rbtHelp.Checked = False

    End Sub

    ''' <summary>
    ''' TabControl1 is left as it was. rbtCalculation_Click chooses the power, cost or chemical page
    ''' itself.
    ''' </summary>
    Sub CalculationScreenTabSelection()
        Me.TabControl2.SelectedTab = tpCalculationRibbon
        WaterTypesToolStripMenuItem.Visible = False
        rbtCalculation.ForeColor = Color.FromArgb(70, 183, 240)
        rbtAnalysis.ForeColor = Color.White
        rbtDesign.ForeColor = Color.White
        rbtPostTreatment.ForeColor = Color.White
        rbtHelp.ForeColor = Color.White
        rbtAnalysis.Checked = False
        rbtDesign.Checked = False
        rbtCalculation.Checked = True
        rbtPostTreatment.Checked = False
        rbtHelp.Checked = False


    End Sub

    Sub PostTreatmentScreenTabSelection()
        Me.TabControl1.SelectedTab = tpPostTreatment
        Me.TabControl2.SelectedTab = tpPostTreatmentRibbon
        WaterTypesToolStripMenuItem.Visible = False
        rbtPostTreatment.ForeColor = Color.FromArgb(70, 183, 240)
        rbtAnalysis.ForeColor = Color.White
        rbtDesign.ForeColor = Color.White
        rbtCalculation.ForeColor = Color.White
        rbtHelp.ForeColor = Color.White
        rbtAnalysis.Checked = False
        rbtDesign.Checked = False
        rbtCalculation.Checked = False
        rbtPostTreatment.Checked = True
        rbtHelp.Checked = False

    End Sub

    Sub HelpScreenTabSelection()
        Me.TabControl1.SelectedTab = tpClosePage
        Me.TabControl2.SelectedTab = tpHelpRibbon
        WaterTypesToolStripMenuItem.Visible = False
        rbtHelp.ForeColor = Color.FromArgb(70, 183, 240)
        rbtAnalysis.ForeColor = Color.White
        rbtDesign.ForeColor = Color.White
        rbtCalculation.ForeColor = Color.White
        rbtPostTreatment.ForeColor = Color.White
        rbtAnalysis.Checked = False
        rbtDesign.Checked = False
        rbtCalculation.Checked = False
        rbtPostTreatment.Checked = False
        rbtHelp.Checked = True
    End Sub


    ''' <summary>
    ''' While a run is in progress (gProgramrun), the click goes back to the Design screen and calls
    ''' ShowFloatDiagram(False) instead of opening Analysis.
    ''' </summary>
    Private Sub rbtAnalysis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtAnalysis.Click
        'Refinement Design Screens 17/01/08
        If gProgramrun Then
            DesignScreenTabSelection()
            ShowFloatDiagram(False)
            Return
        End If


        ' The custom ion names and ppm values are captured before the tab switch.
        Dim sCation1, sCation2, sCation3, sAnion1, sAnion2 As String
        Dim dCat1, dCat2, dCat3, dAni1, dAni2 As Single
        sCation1 = cmbCation1.Text
        sCation2 = cmbCation2.Text
        sCation3 = cmbCation3.Text
        sAnion1 = cmbAnion1.Text
        sAnion2 = cmbAnion2.Text

        dCat1 = CSng(tbCIon1Ppm.Value)
        dCat2 = CSng(tbCIon2Ppm.Value)
        dCat3 = CSng(tbCIon3Ppm.Value)
        dAni1 = CSng(tbAnCIon1Ppm.Value)
        dAni2 = CSng(tbAnCIon2Ppm.Value)


        AnalysisScreenTabSelection()

        ' With custom ions, the captured names and values are written back, so any change made to
        ' them during the tab switch is undone.
        If rbCustomIon.Checked Then
            cmbCation1.Text = sCation1
            cmbCation2.Text = sCation2
            cmbCation3.Text = sCation3
            cmbAnion1.Text = sAnion1
            cmbAnion2.Text = sAnion2

            tbCIon1Ppm.Value = dCat1
            tbCIon2Ppm.Value = dCat2
            tbCIon3Ppm.Value = dCat3
            tbAnCIon1Ppm.Value = dAni1
            tbAnCIon2Ppm.Value = dAni2


        End If

        HeaderEnable()
        If bChangeInDesign Then
            gbASEnterAnalysis.Visible = False

        End If


        ' Multiple analysis locks the ion, TDS, temperature and pH inputs. Single analysis unlocks
        ' them, and TDSEnableDisable decides whether TDS is enabled.
        If rbMultipleAnalysis.Checked Then

            CationsAnionsDisable()

            tbNaPpm.Enabled = False
            tbNaPpmCaCO3.Enabled = False
            tbClPpm.Enabled = False
            tbClPpmCaCO3.Enabled = False

            tbCalculatedTDS.Enabled = False

            ' Both TDS and conductivity input flags are cleared, so neither box counts as
            ' user-entered.
            bInputInTDSTextBox = False
            bInputInEcondTextBox = False

            tbTemp.Enabled = False
            tbAnaPH.Enabled = False

        Else

            CationsAnionsEnable()

            tbNaPpm.Enabled = True
            tbNaPpmCaCO3.Enabled = True
            tbClPpm.Enabled = True
            tbClPpmCaCO3.Enabled = True

            TDSEnableDisable()

            tbTemp.Enabled = True
            tbAnaPH.Enabled = True

        End If

        ' Once the design pH differs from the analysis pH, this flag stops rbtDesign_Click from
        ' copying the analysis pH over the design pH.
        If tbDesPh1.Value <> tbAnaPH.Value Then
            bAnaPHEqualToDesingPH = True
        End If


        ' Exactly one of the permeate label and the water types menu item ends up visible. The
        ' label is shown only when the enter-analysis group is visible and one of its water-type
        ' radio buttons is checked.
        If gbASEnterAnalysis.Visible = True Then
            If Me.rdbASRaw_1.Checked Or Me.rdbASFeed_1.Checked Or Me.rdbASPermeate_1.Checked _
            Or Me.rdbASConcentrate1_1.Checked Or Me.rdbASConcentrate2_1.Checked _
            Or Me.rdbASConcentrate3_1.Checked Or Me.rdbASConcentrate4_1.Checked _
            Or Me.rdbASRaw_2.Checked Or Me.rdbASFeed_2.Checked Or Me.rdbASPermeate_2.Checked _
            Or Me.rdbASConcentrate1_2.Checked Or Me.rdbASConcentrate2_2.Checked _
            Or Me.rdbASConcentrate3_2.Checked Or Me.rdbASConcentrate4_2.Checked Then
                lblPTROPermeate.Visible = True
                WaterTypesToolStripMenuItem.Visible = False

            Else
                lblPTROPermeate.Visible = False
                WaterTypesToolStripMenuItem.Visible = True

            End If

        Else
            lblPTROPermeate.Visible = False
            WaterTypesToolStripMenuItem.Visible = True

        End If


        ' Open Analysis is disabled here. The Design and Calculation handlers enable it again.
        If rbMultipleAnalysis.Checked Or DesxFileName <> "" Then

            If rbOpenAnalysis.Enabled = True Then
                rbOpenAnalysis.Enabled = False

            End If

        End If
        ' Records that the floating diagram was open before it is hidden, so rbtDesign_Click can
        ' reopen it on return.
        If gFloatDiagram.Visible = True Then
            tabFloatDiagram = True
        End If
        If gFloatDiagram.Visible = True Then
            HideFloatDiagram()
        End If

        ' Marks that tbProjectName2 should get focus when Design is next shown.
        ' rbtCalculation_Click clears this flag.
        bFlag_setPh_focus = True
        tbProjectName2.Focus()

        ' Keeps the menu caption in step with the stored water type, unless the stored name is
        ' empty.
        If lblWaterType <> "" AndAlso WaterTypesToolStripMenuItem.Text <> lblWaterType Then
            WaterTypesToolStripMenuItem.Text = lblWaterType
        End If

    End Sub

    ''' <summary>
    ''' As with Analysis, a running projection sends the user to Design. Otherwise the analysis must
    ''' pass AddAnalysis and the multiple-analysis file check before the screen changes.
    ''' </summary>
    Private Sub rbtDesign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtDesign.Click
        'Refinement Design Screens 17/01/08
        If gProgramrun Then
            DesignScreenTabSelection()
            ShowFloatDiagram(False)
            Return
        End If


        'Check if any wterTypes has been created
        If Not AddAnalysis() Then Exit Sub
        If Not MultipleAnalysisNotSelectedFile() Then Exit Sub


        DesignScreenTabSelection()
        HeaderEnable()

        ' Design pH follows analysis pH until the two have been seen to differ (see
        ' rbtAnalysis_Click).
        If bAnaPHEqualToDesingPH = False Then
            tbDesPh1.Value = tbAnaPH.Value
        End If

        NormalCalculationAutobalance()

        If rbOpenAnalysis.Enabled = False Then
            rbOpenAnalysis.Enabled = True

        End If

        ' At level 5 the floating-diagram setup is skipped. FirstTimeLoadFloatDiagram is set True
        ' at the end of this handler, so the setup block runs only until one Design click has
        ' completed.
        If gLevel <> 5 Then

            If FirstTimeLoadFloatDiagram = False Then

                ' Three cases: no floating diagram at all hides both the diagram and its button.
                ' Floating allowed without auto-show leaves the button visible but unchecked. Both
                ' allowed opens the diagram automatically.
                If Not gAllowFloatingDiagram And Not gAllowShowAutoFloatDiagram Then
                    ' float diagram is not required
                    HideFloatDiagram()
                    Me.rbFloatDiagram.Checked = False
                    rbFloatDiagram.Visible = False

                ElseIf gAllowFloatingDiagram And Not gAllowShowAutoFloatDiagram Then
                    ' float diagram is not required to popup but users wants to see the floating diagram

                    Try

                        ' For a new project, a disposed diagram form is replaced by a fresh one
                        ' owned by this form before it is shown. The diagram is then hidden and
                        ' unchecked below regardless.
                        If gAllowFloatingDiagram And Not gAllowShowAutoFloatDiagram Then
                            If IsNewProject Then
                                If gFloatDiagram IsNot Nothing Then
                                    If gFloatDiagram.IsDisposed = True Then
                                        gFloatDiagram = Nothing
                                        gFloatDiagram = New frmFloatingDiagram
                                        Me.AddOwnedForm(gFloatDiagram)
                                    End If
                                End If
                                FloatDiagramShow(False, False)
                            End If
                        End If


                    Catch ex As Exception

                    End Try

                    HideFloatDiagram()
                    Me.rbFloatDiagram.Checked = False
                    rbFloatDiagram.Visible = True

                ElseIf gAllowFloatingDiagram And gAllowShowAutoFloatDiagram Then
                    ' Auto-show happens only while the Run button still reads Run, meaning no
                    ' projection result is being displayed.
                    If rbtDesign.Checked = True And rbRun.Text = gLanguage.GetValue(LangSelected, "Run") Then
                        If gFloatDiagram IsNot Nothing Then
                            If gFloatDiagram.IsDisposed = True Then
                                gFloatDiagram = Nothing
                                gFloatDiagram = New frmFloatingDiagram
                                Me.AddOwnedForm(gFloatDiagram)
                            End If
                        End If

                        tmrRefreshFloatDia.Enabled = True
                        gFloatDiagram.Show()
                        ' Lets the diagram finish showing and painting before SavePanel(False) is
                        ' called.
                        Application.DoEvents()
                        gFloatDiagram.SavePanel(False)
                        rbFloatDiagram.Checked = True
                        rbFloatDiagram.Visible = True
                    End If


                End If

            End If

        End If

        ' Reopens a diagram that was open when the user left for Analysis, provided the Run
        ' caption shows and bFDCheckStatus is set.
        If tabFloatDiagram And rbRun.Text = gLanguage.GetValue(LangSelected, "Run") And bFDCheckStatus Then
            rbFloatDiagram.Checked = True
            FloatDiagramShow(False, False)
        End If

        If gFloatDiagram.Visible = True Then
            tabFloatDiagram = True
        End If

        tbFluxDecline1.Refresh()

        If bFlag_setPh_focus = True Then
            tbProjectName2.Focus()
        End If

        'If user change FD or SPI value, recalculate Limit
        If (tbFluxDecline1.IsEdited = True) Or _
            (tbSPincrease1.IsEdited = True) Or _
                (tbFluxDecline2.IsEdited = True) Or _
                    (tbSPincrease2.IsEdited = True) Then
            SetFluxDeclineAndSPIncreaseLimit()
        End If

        FirstTimeLoadFloatDiagram = True
        ' With two passes, pass 2 chemical dose is reset to zero on every Design visit.
        If gPassCount.PassCount = 2 Then
            tbChemDose2.Value = 0.0
        End If

    End Sub

    ''' <summary>
    ''' At level 5 this opens the tools options dialog modally instead, with references to this form
    ''' and m_Design. The dialog is closed and disposed whatever the result, and the user returns to
    ''' Design.
    ''' </summary>
    Private Sub rbtCalculation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtCalculation.Click

        'Refinement Design Screens 17/01/08
        If gProgramrun Then
            DesignScreenTabSelection()
            ShowFloatDiagram(False)
            Return
        End If

        If Not AddAnalysis() Then Exit Sub
        If Not MultipleAnalysisNotSelectedFile() Then Exit Sub
        If gLevel = 5 Then
            frmTools = New frmToolsOptions
            With frmTools
                .refImsFinal = Me
                .m_design = m_Design
                If frmTools.ShowDialog = Windows.Forms.DialogResult.OK Then
                    frmTools.Close()
                Else
                    frmTools.Close()
                End If
            End With
            frmTools.Dispose()
            DesignScreenTabSelection()
        Else
            bFlag_setPh_focus = False
            ' Calculation results need a current projection. Missing streams, a failed run or
            ' unapplied analysis or design changes show an error and reset a Return button back to
            ' Run. The GoTo then skips the rest of the handler.
            If ROStreams Is Nothing _
            Or bRunReturn = False _
            Or bAnaSaveApply _
            Or bChangeInAnalysis _
            Or bChangeInDesign Then
                ShowErrorMessage("Please Run the projection", vbCritical, _
                     modMain.gLanguage.GetValue(LangSelected, "MelriTix"))
                DesignScreenTabSelection()
                ShowFloatDiagram(False)
                If rbRun.Text = modMain.gLanguage.GetValue(LangSelected, "Return") Then
                    rbRun.Text = modMain.gLanguage.GetValue(LangSelected, "Run")
                    rbRun.Image = My.Resources.IMSD_Design_Run
                    gbCalculationResult.Visible = False
                End If
                GoTo ExitCode
            End If


            CalculationScreenTabSelection()

            ' Power requirement is the default page. The cost and chemical branches below replace
            ' it with their own page.
            TabControl1.SelectedTab = tpPowerRequirement

            ' If none of the three calculation options is chosen, power requirement is selected.
            If rbPwrReq.Checked = False And rbCost.Checked = False And rbChemicalRequirement.Checked = False Then
                rbPwrReq.Checked = True
            End If

            If rbPwrReq.Checked = True Then
                rbPwrReq.Checked = True
                plPwrReq.Visible = True
                rbCalculationPrint.Enabled = True
                rbDefaultValues.Enabled = True
                PowerRequirementChecked()
                SetPowerReqFlowsMaxMin()
            ElseIf rbCost.Checked = True Then
                TabControl1.SelectedTab = tpCost
                rbCost.Checked = True
                pnlCost.Visible = True
                pnlCostCalculationResuls.Visible = True

                rbCalculationPrint.Enabled = True
                rbDefaultValues.Enabled = True

            ElseIf rbChemicalRequirement.Checked = True Then
                TabControl1.SelectedTab = tpChemicalReq
                rbChemicalRequirement.Checked = True
                pnlChemReq.Visible = True
                tbChemSolutionConcSMBSPass1.Focus()
            End If

            ' The header is disabled on this screen, whereas the Analysis and Design handlers
            ' enable it.
            HeaderDisable()

            If tbDesPh1.Value <> tbAnaPH.Value Then
                bAnaPHEqualToDesingPH = True
            End If

            lblPTROPermeate.Visible = True
            lblPTROPermeate.Text = lblWaterType

            If rbOpenAnalysis.Enabled = False Then
                rbOpenAnalysis.Enabled = True
            End If

            If gFloatDiagram.Visible = True Then
                tabFloatDiagram = True
            End If

            ' The floating diagram is hidden only while Run shows, meaning no projection result is
            ' being displayed.
            If rbRun.Text = gLanguage.GetValue(LangSelected, "Run") Then
                If gFloatDiagram.Visible = True Then
                    HideFloatDiagram()
                End If
            End If

            tbProjectName2.Focus()

        End If
ExitCode:

    End Sub
#End Region
End Class
