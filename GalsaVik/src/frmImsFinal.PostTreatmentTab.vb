' Handles the ribbon clicks that move the main form to the post-treatment, options and help
' screens. It also holds helpers that build a default save-file name, switch the energy-recovery
' device panels, toggle pass-2 summary controls and send design validation to the check for each
' stage count. The post-treatment and help handlers first check the shared gProgramrun flag; while
' it is set, they fall back to the design tab. Post-treatment also needs a current projection,
' read from form-level state (ROStreams, bRunReturn and the pending-change flags) set elsewhere.
' Once it opens, it binds the ion text boxes to clsPostTreatmentCations and
' clsPostTreatmentAnions.
Option Strict Off

Imports ImsdObjects
Imports System.Math
Imports System.Deployment.Application
Imports Microsoft.Win32
Partial Public Class frmImsFinal
	Inherits frmBaseForms

#Region " Post Treatment Screen Control"

	''' <summary>
	''' Opens only if AddAnalysis and MultipleAnalysisNotSelectedFile both pass and a valid run
	''' exists. ROStreams must be set, bRunReturn must be True, and no save/apply or analysis/design
	''' change may be pending. Otherwise the user is sent back to the design tab, and a run button
	''' left reading "Return" is reset to "Run" with its results group hidden.
	''' </summary>
	Private Sub rbtPostTreatment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtPostTreatment.Click
		If gProgramrun = True Then
			DesignScreenTabSelection()
			Call ShowFloatDiagram(False)
			Exit Sub
		End If
		bFlag_setPh_focus = False

		If AddAnalysis() = False Then Exit Sub
		If MultipleAnalysisNotSelectedFile() = False Then Exit Sub

		' Any single flag blocks entry. Or evaluates every operand, which is harmless here because
		' they are all plain fields.
		If ROStreams Is Nothing Or bRunReturn = False Or bAnaSaveApply = True Or bChangeInAnalysis = True Or bChangeInDesign = True Then
			Call ShowErrorMessage("Please Run the projection", MsgBoxStyle.Critical, gLanguage.GetValue(LangSelected, "MelriTix 2018"))
			Call DesignScreenTabSelection()
			Call ShowFloatDiagram(False)
			If rbRun.Text = gLanguage.GetValue(LangSelected, "Return") Then
				rbRun.Text = gLanguage.GetValue(LangSelected, "Run")
				rbRun.Image = My.Resources.IMSD_Design_Run
				gbCalculationResult.Visible = False
			End If
			Exit Sub
		End If
		Call PostTreatmentScreenTabSelection()
		Call HeaderDisable()

		' The flag is only ever set True here, when design and analysis pH differ. This handler
		' never clears it.
		If tbDesPh1.Value <> tbAnaPH.Value Then bAnaPHEqualToDesingPH = True
		Call nudNaOH_1.Focus()

		' With custom ions, each of the three cation slots and two anion slots is shown only when
		' its combo has text. The member names come from FindCustomIon's trimmed result plus a
		' suffix. For example, a result of "X " becomes the members "Xppm" and "XAsCaCO3".
		If rbCustomIon.Checked = True Then
			If cmbCation1.Text <> "" Then
				lblPTCation1.Visible = True
				lblPTCation1.Text = cmbCation1.Text
				tbPTCIon1Ppm.Visible = True
				tbPTCIon1PpmCaCO3.Visible = True

				' Old bindings are removed first because this handler runs on every tab click.
				' WinForms refuses a second binding on the same "text" property. Any error while
				' clearing is ignored.
				Try
					tbPTCIon1Ppm.DataBindings.Clear()
					tbPTCIon1PpmCaCO3.DataBindings.Clear()
				Catch ex As Exception

				End Try

				Dim sBindCaPpmMember As String = FindCustomIon(lblPTCation1.Text, "+").Trim + "ppm"
				Dim sBindCaCaCO3mMember As String = FindCustomIon(lblPTCation1.Text, "+").Trim + "AsCaCO3"

				' Formatting is on, so values show in the given pattern. OnPropertyChanged writes
				' each edit straight back to clsPostTreatmentCations rather than on validation.
				tbPTCIon1Ppm.DataBindings.Add("text", clsPostTreatmentCations, sBindCaPpmMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.000")
				tbPTCIon1PpmCaCO3.DataBindings.Add("text", clsPostTreatmentCations, sBindCaCaCO3mMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.000")

				tbPTCIon1Ppm.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
				tbPTCIon1PpmCaCO3.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged

			Else
				' An empty slot is hidden and its label is blanked. Both boxes are zeroed so no
				' amount from an earlier ion stays behind.
				lblPTCation1.Visible = False
				lblPTCation1.Text = ""
				tbPTCIon1Ppm.Visible = False
				tbPTCIon1Ppm.Value = 0
				tbPTCIon1PpmCaCO3.Visible = False
				tbPTCIon1PpmCaCO3.Value = 0
			End If

			If cmbCation2.Text <> "" Then
				lblPTCation2.Visible = True
				lblPTCation2.Text = cmbCation2.Text
				tbPTCIon2Ppm.Visible = True
				tbPTCIon2PpmCaCO3.Visible = True

				Try
					tbPTCIon2Ppm.DataBindings.Clear()
					tbPTCIon2PpmCaCO3.DataBindings.Clear()
				Catch ex As Exception

				End Try

				Dim sBindCaPpmMember As String = FindCustomIon(lblPTCation2.Text, "+").Trim + "ppm"
				Dim sBindCaCaCO3mMember As String = FindCustomIon(lblPTCation2.Text, "+").Trim + "AsCaCO3"

				tbPTCIon2Ppm.DataBindings.Add("text", clsPostTreatmentCations, sBindCaPpmMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.000")
				tbPTCIon2PpmCaCO3.DataBindings.Add("text", clsPostTreatmentCations, sBindCaCaCO3mMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00")

				tbPTCIon2Ppm.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
				tbPTCIon2PpmCaCO3.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged

			Else
				lblPTCation2.Visible = False
				lblPTCation2.Text = ""
				tbPTCIon2Ppm.Visible = False
				tbPTCIon2Ppm.Value = 0
				tbPTCIon2PpmCaCO3.Visible = False
				tbPTCIon2PpmCaCO3.Value = 0
			End If

			If cmbCation3.Text <> "" Then
				lblPTCation3.Visible = True
				lblPTCation3.Text = cmbCation3.Text
				tbPTCIon3Ppm.Visible = True
				tbPTCIon3PpmCaCO3.Visible = True

				Try
					tbPTCIon3Ppm.DataBindings.Clear()
					tbPTCIon3PpmCaCO3.DataBindings.Clear()
				Catch ex As Exception

				End Try

				Dim sBindCaPpmMember As String = FindCustomIon(lblPTCation3.Text, "+").Trim + "ppm"
				Dim sBindCaCaCO3mMember As String = FindCustomIon(lblPTCation3.Text, "+").Trim + "AsCaCO3"

				tbPTCIon3Ppm.DataBindings.Add("text", clsPostTreatmentCations, sBindCaPpmMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.000")
				tbPTCIon3PpmCaCO3.DataBindings.Add("text", clsPostTreatmentCations, sBindCaCaCO3mMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00")

				tbPTCIon3Ppm.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
				tbPTCIon3PpmCaCO3.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
			Else
				lblPTCation3.Visible = False
				lblPTCation3.Text = ""
				tbPTCIon3Ppm.Visible = False
				tbPTCIon3Ppm.Value = 0
				tbPTCIon3PpmCaCO3.Visible = False
				tbPTCIon3PpmCaCO3.Value = 0
			End If

			If cmbAnion1.Text <> "" Then
				lblPTAnion1.Visible = True
				lblPTAnion1.Text = cmbAnion1.Text
				tbPTAnCIon1Ppm.Visible = True
				tbPTAnCIon1PpmCaCO3.Visible = True

				Try
					tbPTAnCIon1Ppm.DataBindings.Clear()
					tbPTAnCIon1PpmCaCO3.DataBindings.Clear()
				Catch ex As Exception

				End Try

				' Anions pass "-" to FindCustomIon where cations pass "+". They bind to
				' clsPostTreatmentAnions instead.
				Dim sBindCaPpmMember As String = FindCustomIon(lblPTAnion1.Text, "-").Trim + "ppm"
				Dim sBindCaCaCO3mMember As String = FindCustomIon(lblPTAnion1.Text, "-").Trim + "AsCaCO3"

				tbPTAnCIon1Ppm.DataBindings.Add("text", clsPostTreatmentAnions, sBindCaPpmMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.000")
				tbPTAnCIon1PpmCaCO3.DataBindings.Add("text", clsPostTreatmentAnions, sBindCaCaCO3mMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00")

				tbPTAnCIon1Ppm.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
				tbPTAnCIon1PpmCaCO3.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
			Else
				lblPTAnion1.Visible = False
				lblPTAnion1.Text = ""
				tbPTAnCIon1Ppm.Visible = False
				tbPTAnCIon1Ppm.Value = 0
				tbPTAnCIon1PpmCaCO3.Visible = False
				tbPTAnCIon1PpmCaCO3.Value = 0
			End If

			If cmbAnion2.Text <> "" Then
				lblPTAnion2.Visible = True
				lblPTAnion2.Text = cmbAnion2.Text
				tbPTAnCIon2Ppm.Visible = True
				tbPTAnCIon2PpmCaCO3.Visible = True

				Try
					tbPTAnCIon2Ppm.DataBindings.Clear()
					tbPTAnCIon2PpmCaCO3.DataBindings.Clear()
				Catch ex As Exception

				End Try

				Dim sBindCaPpmMember As String = FindCustomIon(lblPTAnion2.Text, "-").Trim + "ppm"
				Dim sBindCaCaCO3mMember As String = FindCustomIon(lblPTAnion2.Text, "-").Trim + "AsCaCO3"

				tbPTAnCIon2Ppm.DataBindings.Add("text", clsPostTreatmentAnions, sBindCaPpmMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.000")
				tbPTAnCIon2PpmCaCO3.DataBindings.Add("text", clsPostTreatmentAnions, sBindCaCaCO3mMember, True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00")

				tbPTAnCIon2Ppm.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
				tbPTAnCIon2PpmCaCO3.DataBindings.DefaultDataSourceUpdateMode = DataSourceUpdateMode.OnPropertyChanged
			Else
				lblPTAnion2.Visible = False
				lblPTAnion2.Text = ""
				tbPTAnCIon2Ppm.Visible = False
				tbPTAnCIon2Ppm.Value = 0
				tbPTAnCIon2PpmCaCO3.Visible = False
				tbPTAnCIon2PpmCaCO3.Value = 0
			End If

		Else
			' Without custom ions, every ion row is only hidden. Unlike the empty-slot branch
			' above, values and bindings are left as they were.
			lblPTCation1.Visible = False
			lblPTCation2.Visible = False
			lblPTCation3.Visible = False

			tbPTCIon1Ppm.Visible = False
			tbPTCIon2Ppm.Visible = False
			tbPTCIon3Ppm.Visible = False

			tbPTCIon1PpmCaCO3.Visible = False
			tbPTCIon2PpmCaCO3.Visible = False
			tbPTCIon3PpmCaCO3.Visible = False

			lblPTAnion1.Visible = False
			lblPTAnion2.Visible = False

			tbPTAnCIon1Ppm.Visible = False
			tbPTAnCIon2Ppm.Visible = False

			tbPTAnCIon1PpmCaCO3.Visible = False
			tbPTAnCIon2PpmCaCO3.Visible = False

		End If

		lblPTROPermeate.Visible = True
		lblPTROPermeate.Text = gLanguage.GetValue(LangSelected, "RO Permeate")
		' tabFloatDiagram records that the diagram was showing before this tab hid it.
		If gFloatDiagram.Visible = True Then tabFloatDiagram = True
		If gFloatDiagram.Visible = True Then Call HideFloatDiagram()

		' With HCO3 below 1 the user is warned that H2SO4/HCl dosing is unavailable. The screen
		' still opens. With HCO3 again (another run, doses undone) the two can be dosed again.
		If PostTreatmentInputs.Ion(eDesignIon.IonHCO3) < 1 Then
			Call Message_PostTreatmentH2SO4_HCL_Disabled_WhenHC3_LessThanOne()
		Else
			nudH2SO4_5.Enabled = True
			nudHCl_6.Enabled = True
		End If

	End Sub
	''' <summary>
	''' Serves both options buttons. The dialog is modal, and the float diagram is hidden before it
	''' and shown again whatever the result. ReloadInLanguage runs after OK and after Cancel alike.
	''' </summary>
	Private Sub rbtOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtOptions.Click, rbIMSDOptions.Click

		If gFloatDiagram.Visible = True Then Call HideFloatDiagram()

		Dim fOptions As New frmOptions
		Dim dr As DialogResult

		dr = fOptions.ShowDialog()
		If dr = Windows.Forms.DialogResult.OK Then
			fOptions.Close()
			Call ShowFloatDiagram(False)
		Else
			Call ShowFloatDiagram(False)
			fOptions.Close()
		End If
		' A language changed in the options' setup reloads the design in that language.
		Call ReloadInLanguage()
	End Sub
	''' <summary>
	''' Uses the same gProgramrun guard as post-treatment. It then unchecks and hides the power,
	''' cost and chemical-requirement panels and disables the default-values and print buttons.
	''' Finally it opens the online help page.
	''' </summary>
	Private Sub rbtHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rbtHelp.Click
		If gProgramrun = True Then
			DesignScreenTabSelection()
			Call ShowFloatDiagram(False)
			Exit Sub
		End If
		bFlag_setPh_focus = False
		Call HelpScreenTabSelection()
		Call HeaderDisable()

		lblPTROPermeate.Visible = True
		lblPTROPermeate.Text = lblWaterType

		If rbOpenAnalysis.Enabled = False Then rbOpenAnalysis.Enabled = True

		If rbPwrReq.Checked = True Then
			rbPwrReq.Checked = False
			plPwrReq.Visible = False
		End If

		If rbCost.Checked = True Then
			rbCost.Checked = False
			pnlCost.Visible = False
			pnlCostCalculationResuls.Visible = False
		End If

		If rbChemicalRequirement.Checked = True Then
			rbChemicalRequirement.Checked = False
			pnlChemReq.Visible = False
		End If

		rbDefaultValues.Enabled = False
		rbCalculationPrint.Enabled = False

		If gFloatDiagram.Visible = True Then tabFloatDiagram = True
		If gFloatDiagram.Visible = True Then Call HideFloatDiagram()

		' Process.Start on a .htm path goes through the shell, so the page opens in whatever
		' program is registered for that file type. Any failure is shown as an error box instead
		' of being raised.
		Dim p As System.Diagnostics.Process = New System.Diagnostics.Process()
		Try

			With p
				' WebhelpPath is joined directly to the page name, so it must already end with a
				' path separator.
				.StartInfo.FileName = WebhelpPath + "IMSD_OnlineHelp.htm"
				.Start()
			End With

		Catch exp As Exception
			Call ShowErrorMessage("Error: " & exp.Message, MsgBoxStyle.Critical, gLanguage.GetValue(LangSelected, "Site"))
		End Try

	End Sub

#End Region
	''' <summary>
	''' Builds DefaultFileNameWhenSave from the project name up to its first space, then
	''' temperature, element age and pass-1 recovery (each to one decimal with a unit letter), then
	''' the date label's text. For example, project "Plant A" at "25" with C units, 3 years and
	''' recovery "75" gives "Plant_25.0C_3.0Y_75.0R_" followed by the date text. An empty project
	''' name gives just "_".
	''' </summary>
	Public Sub DefaultFileName()
		If Me.tbProjectName2.Text.IndexOf(" ") < 0 Then
			DefaultFileNameWhenSave = Me.tbProjectName2.Text + "_"
		Else
			DefaultFileNameWhenSave = Me.tbProjectName2.Text.Substring(0, Me.tbProjectName2.Text.IndexOf(" ")) + "_"
		End If
		' The check is a case-sensitive search for "C" anywhere in the unit label. Any other label
		' text yields "F".
		If Me.lblTempUnits.Text.Contains("C") Then

			' Val reads the leading number from the text and gives 0 when there is none, so a
			' blank temperature becomes "0.0".
			DefaultFileNameWhenSave = DefaultFileNameWhenSave + Val(tbTemp.Text).ToString("#0.0") + "C_"
		Else
			DefaultFileNameWhenSave = DefaultFileNameWhenSave + Val(tbTemp.Text).ToString("#0.0") + "F_"
		End If
		If Me.lblYearsDays.Text = gLanguage.GetValue(LangSelected, "years") Then
			DefaultFileNameWhenSave = DefaultFileNameWhenSave + Val((tbElementAge1.Value)).ToString("#0.0") + "Y_"
		Else
			DefaultFileNameWhenSave = DefaultFileNameWhenSave + Val((tbElementAge1.Value)).ToString("#0.0") + "Days_"
		End If
		DefaultFileNameWhenSave = DefaultFileNameWhenSave + Val(tbPermeateRecoveryPass1.Text).ToString("#0.0") + "R_"
		DefaultFileNameWhenSave = DefaultFileNameWhenSave + Me.lblDateActual.Text
		' "/" is swapped for "-" because it cannot appear in a file name. Every CR/LF pair, and
		' any lone CR or LF, is removed so the name stays on one line.
		DefaultFileNameWhenSave = DefaultFileNameWhenSave.Replace("/", "-").Replace(Chr(13) & Chr(10), "").Replace(Chr(13), "").Replace(Chr(10), "")

	End Sub
	''' <summary>
	''' Unchecks and disables the ERD option before ERDEnableDisable refreshes the controls that
	''' depend on it. The checkbox must be set first.
	''' </summary>
	Public Sub ERDUnchecked()
		Me.rbERD.Checked = False
		Me.rbERD.Enabled = False
		Call ERDEnableDisable()
	End Sub
	''' <summary>
	''' Selects the pressure work exchanger and hides the turbo group. The type label becomes
	''' clickable with a hand cursor and ERDFont.
	''' </summary>
	Public Sub ERDpressureWorkVisible()
		Me.rdbERDPressureWorkExchanger.Enabled = True
		rdbERDPressureWorkExchanger.Checked = True
		gbPressureWorkExchanger.Visible = True
		rdbERDTurbo.Checked = False
		gbTurbo.Visible = False
		Me.lblERDType.Cursor = Cursors.Hand
		lblERDType.Font = ERDFont
	End Sub
	''' <summary>
	''' When True, the turbo text is used and the pressure work exchanger stays selectable. When
	''' False, the interstage turbo text is used and that choice is disabled.
	''' </summary>
	Public Sub ERDTurboVisible(ByVal bflag_P1S1_turbo As Boolean)
		rdbERDPressureWorkExchanger.Checked = False
		gbPressureWorkExchanger.Visible = False
		If bflag_P1S1_turbo = True Then
			Me.rdbERDPressureWorkExchanger.Enabled = True
			lblERDType.Text = gLanguage.GetValue(LangSelected, ERDTypeTurbo)
			rdbERDTurbo.Text = gLanguage.GetValue(LangSelected, ERDTypeTurbo)
		Else
			Me.rdbERDPressureWorkExchanger.Enabled = False
			lblERDType.Text = gLanguage.GetValue(LangSelected, ERDInterStageTurbo)
			rdbERDTurbo.Text = gLanguage.GetValue(LangSelected, ERDInterStageTurbo)
		End If

		rdbERDTurbo.Checked = True
		gbTurbo.Visible = True
		' This compares the label with ERDTypeTurbo itself, not with its translated text. The
		' label gets the clickable font and hand cursor only on that match and when pass 1 has
		' exactly one stage. Every other case gets ERDFont1 and the default cursor.
		If lblERDType.Text = ERDTypeTurbo Then
			If Me.nudStagesPass1.Value = 1 Then
				lblERDType.Font = Me.ERDFont
				Me.lblERDType.Cursor = Cursors.Hand
			Else
				lblERDType.Font = Me.ERDFont1
				Me.lblERDType.Cursor = Cursors.Default
			End If
		Else
			lblERDType.Font = ERDFont1
			Me.lblERDType.Cursor = Cursors.Default
		End If
	End Sub
	Public Sub PumpVisiblePass1()
		Me.lblBoosterPressurePass1.Visible = True
		Me.lblBoosterPreUnit1.Visible = True
	End Sub
	''' <summary>
	''' Shows or hides all three pass-2 recovery controls on f1 together, so they never get out of
	''' step.
	''' </summary>
	Public Sub SummaryRecoveryPass2Visibility(ByVal bVisible As Boolean)
		f1.lblSum_RecoveyPass2.Visible = bVisible
		f1.lblRecoveryPass2Unit.Visible = bVisible
		f1.tbRecoveryPass2.Visible = bVisible
	End Sub
	''' <summary>
	''' Shows or hides all six pass-2 feed pH controls on f1 as one group, including the two unnamed
	''' labels.
	''' </summary>
	Public Sub SummaryFeedPHPass2Visibility(ByVal bVisible As Boolean)
		f1.lblSum_FeedPhPass2.Visible = bVisible
		f1.tbFeedpHPass2Low.Visible = bVisible
		f1.tbFeedpHPass2High.Visible = bVisible
		f1.Label3.Visible = bVisible
		f1.nudFeedphPass2.Visible = bVisible
		f1.Label5.Visible = bVisible

	End Sub
	''' <summary>
	''' Sends the check to the validator for the pass-1 stage count; three stages, for example,
	''' calls CheckPass1Stage3. A count outside 1–6 returns True and is passed unchecked. Any
	''' exception from a validator is turned into False.
	''' </summary>
	Private Function CheckDesignDatapass1() As Boolean
		Try
			Select Case nudStagesPass1.Value
				Case 1
					CheckDesignDatapass1 = CheckPass1Stage1()
				Case 2
					CheckDesignDatapass1 = CheckPass1Stage2()
				Case 3
					CheckDesignDatapass1 = CheckPass1Stage3()
				Case 4
					CheckDesignDatapass1 = CheckPass1Stage4()
				Case 5
					CheckDesignDatapass1 = CheckPass1Stage5()
				Case 6
					CheckDesignDatapass1 = CheckPass1Stage6()
				Case Else
					'not possible
					CheckDesignDatapass1 = True
			End Select
		Catch ex As Exception
			CheckDesignDatapass1 = False
		End Try
	End Function
	''' <summary>
	''' Does the same for pass 2 with the CheckPass2Stage validators: an unknown count gives True
	''' and an exception gives False.
	''' </summary>
	Private Function CheckDesignDatapass2() As Boolean
		Try
			Select Case nudStagesPass2.Value
				Case 1
					CheckDesignDatapass2 = CheckPass2Stage1()
				Case 2
					CheckDesignDatapass2 = CheckPass2Stage2()
				Case 3
					CheckDesignDatapass2 = CheckPass2Stage3()
				Case 4
					CheckDesignDatapass2 = CheckPass2Stage4()
				Case 5
					CheckDesignDatapass2 = CheckPass2Stage5()
				Case 6
					CheckDesignDatapass2 = CheckPass2Stage6()
				Case Else
					'not possible
					CheckDesignDatapass2 = True
			End Select
		Catch ex As Exception
			CheckDesignDatapass2 = False
		End Try
	End Function
End Class
