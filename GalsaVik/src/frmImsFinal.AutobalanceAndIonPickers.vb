' Drives the analysis tab of the form: it checks whether cation and anion totals balance, shows
' the matching warnings, recalculates the segment in m_Inputs and writes its results back to the
' textboxes. Autobalance computes the imbalance flags and passes them to AnalysisWarningBoxStatus.
' It then runs a back or normal balance calculation before CalculateSaturations. ComboSel keeps
' the custom cation and anion pickers from offering an ion already chosen in a sibling picker.
' OpenAnaxFile refills those pickers with InitializeCustomCations and InitializeCustomAnion before
' it loads a file or blanks the analysis.
Imports ImsdObjects
Imports Microsoft.Reporting.WinForms
Imports DrawObjects.cTCL
Partial Public Class frmImsFinal
    Inherits frmBaseForms

    'Handles of this form will loop with handles of frmanalysis
    Dim mnu As String
    ''' <summary>
    ''' The segment that Autobalance and ComboSel read and write. It must be assigned before
    ''' Autobalance runs, because that method uses it directly.
    ''' </summary>
    Public m_Inputs As clsSegment
    ''' <summary>
    ''' Autobalance returns at once while this or ValAnions is Nothing.
    ''' </summary>
    Dim ValCations As clsBaseCations
    Dim ValAnions As clsBaseAnions

    '--------------------------------------------------------------------------------
    '   Name:           AnalysisWarningBoxStatus
    '   Description:    This procedure is used for to trap the warning messages of 
    '                   analysis tab controls and show on Analysis warning message 
    '                   box.
    '--------------------------------------------------------------------------------
    Public Sub AnalysisWarningBoxStatus(ByVal bFlagAutobalance As Boolean)
        ' True only when the project name or the calculated-by box is blank and bNotShow_Control
        ' is set.
        Dim bGetResult As Boolean = False
        Dim bPHInput As Boolean = False
        ' Embeds the current pH with two decimals, so 9 shows as "9.00".
        Dim sPHInputMessage As String = "• If inputted pH (" & _
                                         Val(tbAnaPH.Value).ToString("#0.00") & ") is beyond the limits <= 4.3 and >= 8.3, you cannot " & vbCrLf & _
                                         "change the HCO3 level input again until you input a pH level within limit."

        If tbProjectName2.Text.Trim = "" Or tbCalculatedby2.Text.Trim = "" Then
            If bNotShow_Control = True Then
                bGetResult = True
            End If
        Else
            bGetResult = False
        End If
        ' The pH range flag is raised only while the pH box has focus. Both limits are inclusive,
        ' so 8.3 passes and 8.31 raises the flag.
        If tbAnaPH.Focused = True Then
            If tbAnaPH.Value >= 4.3 And tbAnaPH.Value <= 8.3 Then
                bPHInput = False
            Else
                bPHInput = True
            End If
        Else
            bPHInput = False
        End If

        ' The chain covers all eight combinations of the three flags, from all three set down to
        ' none. Each branch shows exactly the labels whose flag is set and hides the rest. The
        ' combined cases must come before the single-flag cases, or a single-flag branch would
        ' hide a label that should show.
        If bFlagAutobalance = True And bGetResult = True And bPHInput = True Then
            Me.pnlAnalysisWarningMessageBox.Visible = True
            lblNotCompleteDataset.Visible = True
            lblAutobalanceErrmsg.Visible = True
            lblPHInputMessage.Visible = True
            ' The pH message text is rewritten only in branches that show it.
            lblPHInputMessage.Text = sPHInputMessage
        ElseIf bFlagAutobalance = True And bGetResult = True Then
            Me.pnlAnalysisWarningMessageBox.Visible = True
            lblNotCompleteDataset.Visible = True
            lblAutobalanceErrmsg.Visible = True
            lblPHInputMessage.Visible = False
        ElseIf bPHInput = True And bGetResult = True Then
            Me.pnlAnalysisWarningMessageBox.Visible = True
            lblNotCompleteDataset.Visible = True
            lblPHInputMessage.Visible = True
            lblPHInputMessage.Text = sPHInputMessage
            lblAutobalanceErrmsg.Visible = False
        ElseIf bFlagAutobalance = True And bPHInput = True Then
            Me.pnlAnalysisWarningMessageBox.Visible = True
            lblAutobalanceErrmsg.Visible = True
            lblPHInputMessage.Visible = True
            lblPHInputMessage.Text = sPHInputMessage
            lblNotCompleteDataset.Visible = False
        ElseIf bGetResult = True Then
            Me.pnlAnalysisWarningMessageBox.Visible = True
            lblNotCompleteDataset.Visible = True
            lblAutobalanceErrmsg.Visible = False
            lblPHInputMessage.Visible = False
        ElseIf bFlagAutobalance = True Then
            Me.pnlAnalysisWarningMessageBox.Visible = True
            lblAutobalanceErrmsg.Visible = True
            lblNotCompleteDataset.Visible = False
            lblPHInputMessage.Visible = False
        ElseIf bPHInput = True Then
            Me.pnlAnalysisWarningMessageBox.Visible = True
            lblPHInputMessage.Visible = True
            lblPHInputMessage.Text = sPHInputMessage
            lblAutobalanceErrmsg.Visible = False
            lblNotCompleteDataset.Visible = False
        Else
            Me.pnlAnalysisWarningMessageBox.Visible = False
            lblNotCompleteDataset.Visible = False
            lblAutobalanceErrmsg.Visible = False
            lblPHInputMessage.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Balances the entered ions, recalculates the segment and copies every computed value back
    ''' onto the analysis tab.
    ''' </summary>
    Public Sub Autobalance()
        Dim bFlagAutobalance As Boolean = False

        If ValCations Is Nothing Then Exit Sub
        If ValAnions Is Nothing Then Exit Sub

        ' Both calls compare the same cation and anion totals, once against 10 and once against
        ' 25. The 10 result drives the warning here; the 25 result is kept in bOver25Autobalace
        ' for use elsewhere.
        bFlagAutobalance = IsDifference(ValCations.Totals, ValAnions.Totals, 10)
        bOver25Autobalace = IsDifference(ValCations.Totals, ValAnions.Totals, 25)

        ' When not flagged, the label keeps its old text, but AnalysisWarningBoxStatus hides it in
        ' every branch that lacks this flag.
        If bFlagAutobalance Then
            Dim sTempMsg As String = ""
            sTempMsg = "Ions out of balance by over 10%.Adjust concentration or Autobalance by clicking underlined ions."
            ' The prefix and the message are each translated for the selected language. DiffValue
            ' is shown with no decimals, so 12.6 becomes "13%".
            lblAutobalanceErrmsg.Text = "• " & gLanguage.GetValue(LangSelected, "Diff: ") & DiffValue.ToString("#0") & "% " & gLanguage.GetValue(LangSelected, sTempMsg)
        End If

        'Error Message Panel ======================================================
        AnalysisWarningBoxStatus(bFlagAutobalance)

        ''Added to check ph calculation is happened  during autobalance.
        If bInputInTDSTextBox = True Then
            ' Input last typed into the TDS or the conductivity box takes the back-calculation
            ' path; any other input takes the normal path.
            BackCalculationBalance()
        ElseIf bInputInEcondTextBox = True Then
            BackCalculationBalance()
        Else
            NormalCalculationAutobalance()
        End If

        ' pH and temperature are copied after balancing and before CalculateSaturations, so the
        ' saturations use the values now on screen.
        m_Inputs.PH = CSng(tbAnaPH.Value)
        ' A label of "°F" contains no "C", so it takes the Fahrenheit branch.
        If lblTempUnits.Text.Contains("C") Then
            m_Inputs.Temperature.Celsius = CSng(tbTemp.Value)
        Else
            m_Inputs.Temperature.Farenheit = CSng(tbTemp.Value)
        End If

        'Set the output from the calculations
        m_Inputs.CalculateSaturations()


        ' This is an IMSD exception. In his case CaCO3 should not be equal to the NH3 (in terms of N)
        ' It should also be unchanged, it is what it is.
        m_Inputs.NH3asNH3 = m_Inputs.NH3
        '-----------
        tbNH3.Value = CDbl(m_Inputs.NH3)
        ' The results below are read from m_Inputs after CalculateSaturations has run.
        tbCalculatedTDS.Value = m_Inputs.Tds
        tbCaSO4Sat.Value = CDbl(m_Inputs.Saturations.CaSO4)
        tbBaSO4Sat.Value = CDbl(m_Inputs.Saturations.BaSO4)
        tbSrSO4Sat.Value = CDbl(m_Inputs.Saturations.SrSO4)
        tbCaF2Sat.Value = CDbl(m_Inputs.Saturations.CaF2)
        tbSilicaSat.Value = CDbl(m_Inputs.Saturations.SiO2)
        tbIonicStrength.Value = Val(m_Inputs.IonicStrength)
        ' Conductivity passes through ShowInUniversalValueFormat before display, unlike the other
        ' values.
        tbEcond.Value = ShowInUniversalValueFormat(m_Inputs.EConductivity)
        tbCaPO4Sat.Value = CDbl(m_Inputs.Saturations.Ca_PO4)

        ' Runs between the saturation calculation and the reads of Langelier and CCPP below, so
        ' those reads see whatever it sets.
        ConditionForLangelierAndCCPP()

        tbAnaLangelier.Value = CDbl(m_Inputs.Saturations.Langlier)
        tbAnaCCPP.Value = CDbl(m_Inputs.Saturations.CCPP)
        ' Osmotic pressure is converted into the unit shown in its label.
        tbOsmoticPressure.Value = CDbl(m_Inputs.OsmoticPressure.ValueInUnits(lblOsmoPressureUnit.Text))

        ' Marks the analysis as changed once the results are written.
        bChangeInAnalysis = True
        saved = True
    End Sub


    ''' <summary>
    ''' Translates the item's text and appends it to mnu. Chinese text is joined with no space;
    ''' every other language gets a leading space, so "File" then "Open" gives " File Open" if the
    ''' text passes through untranslated.
    ''' </summary>
    Public Sub mnuitem(ByVal mn As ToolStripItem)
        Dim text As String
        text = mn.Text

        If LangSelected.ToLower = "chinese" Then
            mnu &= gLanguage.GetValue(LangSelected, text)
        Else
            mnu &= " " & gLanguage.GetValue(LangSelected, text)
        End If
    End Sub

    'This methods is used to remove the selected segment from the 1st combo box.
    Public Sub ComboSel(ByVal cmb As System.Windows.Forms.ComboBox)
        ' Every picker follows one pattern, with PreviousText holding its last selection. A first
        ' pick removes the ion from the sibling pickers and enables its ppm and CaCO3 boxes and
        ' the next picker. Changing the pick zeroes the old ion's boxes and its value in m_Inputs,
        ' returns the old ion to the siblings and removes the new one. Clearing the pick only
        ' returns the old ion.
        If cmb.Name = "cmbCation1" Then
            If cmbCation1.PreviousText = "" Then
                If cmbCation1.Text <> "" Then
                    cmbCation2.RemoveTextFromCombo(cmb.SelectedItem)
                    cmbCation3.RemoveTextFromCombo(cmb.SelectedItem)

                    tbCIon1Ppm.Enabled = True
                    tbCIon1PpmCaCO3.Enabled = True
                    cmbCation2.Enabled = True
                Else
                End If
            Else
                If cmbCation1.Text <> "" Then
                    ' When bSkipComboChecking is set, the old ion keeps its values and is not
                    ' returned to the siblings, but the new ion is still removed from them.
                    If bSkipComboChecking = False Then

                        'clearing the value from Input Object and textboxes
                        Me.tbCIon1Ppm.Value = 0
                        Me.tbCIon1PpmCaCO3.Value = 0

                        ' Any failure of the ion lookup or the assignment is swallowed, so the
                        ' picker swap still completes.
                        Try
                            Me.m_Inputs.Ion(FindDynamicIon(cmbCation1.PreviousText)) = 0
                        Catch ex As Exception

                        End Try
                        cmbCation2.AddTextToCombo(cmbCation1.PreviousText)
                        cmbCation3.AddTextToCombo(cmbCation1.PreviousText)
                    End If

                    cmbCation2.RemoveTextFromCombo(cmb.SelectedItem)
                    cmbCation3.RemoveTextFromCombo(cmb.SelectedItem)

                    tbCIon1Ppm.Enabled = True
                    tbCIon1PpmCaCO3.Enabled = True
                    cmbCation2.Enabled = True
                Else
                    ' Clearing the picker returns the old ion to the siblings but leaves its boxes
                    ' enabled and their values unchanged.
                    cmbCation2.AddTextToCombo(cmbCation1.PreviousText)
                    cmbCation3.AddTextToCombo(cmbCation1.PreviousText)
                End If
            End If
            ' Runs on every path, so the next call sees this selection as the previous one.
            cmbCation1.PreviousText = CStr(cmb.SelectedItem)
        ElseIf cmb.Name = "cmbCation2" Then
            If cmbCation2.PreviousText = "" Then
                If cmbCation2.Text <> "" Then
                    cmbCation1.RemoveTextFromCombo(cmb.SelectedItem)
                    cmbCation3.RemoveTextFromCombo(cmb.SelectedItem)

                    tbCIon2Ppm.Enabled = True
                    tbCIon2PpmCaCO3.Enabled = True
                    cmbCation3.Enabled = True
                Else
                End If
            Else
                If cmbCation2.Text <> "" Then
                    If bSkipComboChecking = False Then

                        'clearing the value from Input Object and textboxes
                        Me.tbCIon2Ppm.Value = 0
                        Me.tbCIon2PpmCaCO3.Value = 0

                        Try
                            Me.m_Inputs.Ion(FindDynamicIon(cmbCation2.PreviousText)) = 0
                        Catch ex As Exception

                        End Try
                        cmbCation1.AddTextToCombo(cmbCation2.PreviousText)
                        cmbCation3.AddTextToCombo(cmbCation2.PreviousText)
                    End If

                    cmbCation1.RemoveTextFromCombo(cmb.SelectedItem)
                    cmbCation3.RemoveTextFromCombo(cmb.SelectedItem)

                    tbCIon2Ppm.Enabled = True
                    tbCIon2PpmCaCO3.Enabled = True
                    cmbCation3.Enabled = True
                Else
                    cmbCation1.AddTextToCombo(cmbCation2.PreviousText)
                    cmbCation3.AddTextToCombo(cmbCation2.PreviousText)
                End If
            End If
            cmbCation2.PreviousText = CStr(cmb.SelectedItem)
        ElseIf cmb.Name = "cmbCation3" Then
            ' The third cation picker is the last, so it enables no further picker.
            If cmbCation3.PreviousText = "" Then
                If cmbCation3.Text <> "" Then
                    cmbCation1.RemoveTextFromCombo(cmb.SelectedItem)
                    cmbCation2.RemoveTextFromCombo(cmb.SelectedItem)

                    tbCIon3Ppm.Enabled = True
                    tbCIon3PpmCaCO3.Enabled = True
                Else
                End If
            Else
                If cmbCation3.Text <> "" Then
                    If bSkipComboChecking = False Then

                        'clearing the value from Input Object and textboxes
                        Me.tbCIon3Ppm.Value = 0
                        Me.tbCIon3PpmCaCO3.Value = 0

                        Try
                            Me.m_Inputs.Ion(FindDynamicIon(cmbCation3.PreviousText)) = 0
                        Catch ex As Exception

                        End Try
                        cmbCation1.AddTextToCombo(cmbCation3.PreviousText)
                        cmbCation2.AddTextToCombo(cmbCation3.PreviousText)
                    End If

                    cmbCation1.RemoveTextFromCombo(cmb.SelectedItem)
                    cmbCation2.RemoveTextFromCombo(cmb.SelectedItem)

                    tbCIon3Ppm.Enabled = True
                    tbCIon3PpmCaCO3.Enabled = True
                Else
                    cmbCation1.AddTextToCombo(cmbCation3.PreviousText)
                    cmbCation2.AddTextToCombo(cmbCation3.PreviousText)
                End If
            End If
            cmbCation3.PreviousText = CStr(cmb.SelectedItem)

        ElseIf cmb.Name = "cmbAnion1" Then
            ' Only two anion pickers exist, so each one adds and removes ions only in the other;
            ' cmbAnion1 enables cmbAnion2.
            If cmbAnion1.PreviousText = "" Then
                If cmbAnion1.Text <> "" Then
                    cmbAnion2.RemoveTextFromCombo(cmb.SelectedItem)
                    tbAnCIon1Ppm.Enabled = True
                    tbAnCIon1PpmCaCO3.Enabled = True
                    cmbAnion2.Enabled = True

                Else
                End If
            Else
                If cmbAnion1.Text <> "" Then
                    If bSkipComboChecking = False Then

                        'clearing the value from Input Object and textboxes
                        Me.tbAnCIon1Ppm.Value = 0
                        Me.tbAnCIon1PpmCaCO3.Value = 0
                        Try
                            Me.m_Inputs.Ion(FindDynamicIon(cmbAnion1.PreviousText)) = 0
                        Catch ex As Exception

                        End Try
                        cmbAnion2.AddTextToCombo(cmbAnion1.PreviousText)
                    End If
                    cmbAnion2.RemoveTextFromCombo(cmb.SelectedItem)

                    tbAnCIon1Ppm.Enabled = True
                    tbAnCIon1PpmCaCO3.Enabled = True
                    cmbAnion2.Enabled = True

                Else
                    cmbAnion2.AddTextToCombo(cmbAnion1.PreviousText)
                End If
            End If
            cmbAnion1.PreviousText = CStr(cmb.SelectedItem)
        ElseIf cmb.Name = "cmbAnion2" Then
            If cmbAnion2.PreviousText = "" Then
                If cmbAnion2.Text <> "" Then
                    cmbAnion1.RemoveTextFromCombo(cmb.SelectedItem)
                    tbAnCIon2Ppm.Enabled = True
                    tbAnCIon2PpmCaCO3.Enabled = True

                Else
                End If
            Else
                If cmbAnion2.Text <> "" Then
                    If bSkipComboChecking = False Then

                        'clearing the value from Input Object and textboxes
                        Me.tbAnCIon2Ppm.Value = 0
                        Me.tbAnCIon2PpmCaCO3.Value = 0

                        Try
                            Me.m_Inputs.Ion(FindDynamicIon(cmbAnion2.PreviousText)) = 0
                        Catch ex As Exception

                        End Try
                        cmbAnion1.AddTextToCombo(cmbAnion2.PreviousText)
                    End If
                    cmbAnion1.RemoveTextFromCombo(cmb.SelectedItem)
                    tbAnCIon2Ppm.Enabled = True
                    tbAnCIon2PpmCaCO3.Enabled = True
                Else
                    cmbAnion1.AddTextToCombo(cmbAnion2.PreviousText)
                End If
            End If
            cmbAnion2.PreviousText = CStr(cmb.SelectedItem)
        End If
    End Sub
    'This function check the limit for the temperaraure entered.
    Public Function CheckTemp(ByVal tempvalCheck As Double, ByVal unitIndex As String) As String
        ' The limits depend on gLevel: 0–90 °C or 32–194 °F when gLevel is 2 or less, otherwise
        ' 0–45 °C or 32–113 °F. The function sets tbTemp's Min and Max for the unit and returns ""
        ' when the value is in range. For example, 50 with "°C" and gLevel 3 returns "Temperature
        ' must be >= 0°C and <= 45°C".
        Dim mintemp, Maxtemp As Single
        Dim Mintempf, maxtempf As Single

        CheckTemp = ""
        mintemp = 0
        Maxtemp = IIf(gLevel <= 2, 90, 45)

        Mintempf = 32
        maxtempf = IIf(gLevel <= 2, 194, 113)
        ' Any unit string other than "°C" is treated as Fahrenheit. The inner unit checks repeat
        ' this test, so each branch builds only its own unit's message.
        If unitIndex = "°C" Then
            Me.tbTemp.Min = mintemp
            Me.tbTemp.Max = Maxtemp
            If tempvalCheck < mintemp Or tempvalCheck > Maxtemp Then
                If unitIndex = "°C" Then
                    CheckTemp = "Temperature must be >= " & mintemp & "°C and <= " & Maxtemp & "°C"
                Else
                    CheckTemp = "Temperature must be >= " & Mintempf & "°F and <= " & maxtempf & "°F"
                End If

            End If
        Else
            Me.tbTemp.Min = Mintempf
            Me.tbTemp.Max = maxtempf
            If tempvalCheck < Mintempf Or tempvalCheck > maxtempf Then
                If unitIndex = "°C" Then
                    CheckTemp = "Temperature must be >= " & mintemp & "°C and <= " & Maxtemp & "°C"
                Else
                    CheckTemp = "Temperature must be >= " & Mintempf & "°F and <= " & maxtempf & "°F"
                End If
            End If
        End If
        Return CheckTemp
    End Function


    ''' <summary>
    ''' The pickers are refilled before loading, so the loaded analysis can select from the full ion
    ''' lists. When bFlag is True, the form's analysis data is blanked instead and fna is not read.
    ''' </summary>
    Sub OpenAnaxFile(ByVal fna As String, Optional ByVal bFlag As Boolean = False)
        Dim analfile As ImsdObjects.clsAnalysis
        Dim FileAnalOpen As ImsdObjects.clsAnalysisFile

        InitializeCustomCations(cmbCation1)
        InitializeCustomCations(cmbCation2)
        InitializeCustomCations(cmbCation3)
        InitializeCustomAnion(cmbAnion1)
        InitializeCustomAnion(cmbAnion2)

        ' When a file is loaded, this object is replaced by the analysis that FileAnalOpen reads.
        analfile = New ImsdObjects.clsAnalysis(ImsdData)
        FileAnalOpen = New ImsdObjects.clsAnalysisFile(ImsdData)

        If bFlag = False Then
            FileAnalOpen.LoadFile(fna)
            analfile = FileAnalOpen.Analysis
            Me.MultipleAnaxFiles(analfile)
        Else
            Call MakeAnalysisDataBlank()
        End If
    End Sub

    Sub InitializeCustomCations(ByRef cmbCat As System.Windows.Forms.ComboBox)
        Dim i As Integer
        cmbCat.Items.Clear()
        ' The blank first entry lets a picker be cleared, which ComboSel treats as a deselection.
        cmbCat.Items.Add("")
        ' Adds IonsDataName entries 10 through 23, fourteen cations after the blank entry.
        For i = 10 To 23
            cmbCat.Items.Add(ImsdData.IonsDataName(i))
        Next
    End Sub

    Sub InitializeCustomAnion(ByRef cmbAni As System.Windows.Forms.ComboBox)
        Dim i As Integer
        cmbAni.Items.Clear()
        cmbAni.Items.Add("")
        ' Adds IonsDataName entries 42 through 44, three anions after the blank entry.
        For i = 42 To 44
            cmbAni.Items.Add(ImsdData.IonsDataName(i))
        Next
    End Sub

End Class
