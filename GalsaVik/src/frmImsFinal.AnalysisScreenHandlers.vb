Imports ImsdObjects

Partial Public Class frmImsFinal
    Inherits frmBaseForms

    Private bInputInAlkalinity As Boolean = False
    Private bInComboSel As Boolean = False

#Region "Analysis files"
    Private Sub rbOpenAnalysis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOpenAnalysis.Click
        rbOpenAnalysis.Checked = False
        OpenFileDialog1.Filter = "Analysis File|*.anx"
        OpenFileDialog1.FileName = ""
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            OpenAnaxFile(OpenFileDialog1.FileName)
        Catch ex As Exception
            ShowErrorMessage("Error: Invalid file.", MsgBoxStyle.Critical, "Open Analysis")
            Exit Sub
        End Try
        AnaxFileName = OpenFileDialog1.FileName
        ShowAnalysisFileName()
        CheckTemp(tbTemp.Value, lblTempUnits.Text)
        RecalculateAnalysis(tbAnaPH)
    End Sub

    ''' <summary>
    ''' Save writes back to the analysis file in use; without one it asks for a name, as Save As.
    ''' </summary>
    Private Sub rbAnalysisSave_anx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAnalysisSave_anx.Click
        rbAnalysisSave_anx.Checked = False
        If AnaxFileName = "" Then
            SaveAnalysisAs()
        Else
            SaveAnalysis(AnaxFileName)
        End If
    End Sub

    Private Sub rbAnalysisSaveAs_anx_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAnalysisSaveAs_anx.Click
        rbAnalysisSaveAs_anx.Checked = False
        SaveAnalysisAs()
    End Sub

    Private Sub SaveAnalysisAs()
        SaveFileDialog1.Filter = "Analysis File|*.anx"
        SaveFileDialog1.FileName = If(AnaxFileName = "", tbProjectName2.Text.Trim, IO.Path.GetFileNameWithoutExtension(AnaxFileName))
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        SaveAnalysis(SaveFileDialog1.FileName)
    End Sub

    Private Sub SaveAnalysis(ByVal fname As String)
        Try
            SaveAnaxFile(fname, m_Inputs)
        Catch ex As Exception
            ShowErrorMessage("Error: " & ex.Message, MsgBoxStyle.Critical, "Save Analysis")
            Exit Sub
        End Try
        AnaxFileName = fname
        ShowAnalysisFileName()
    End Sub

    ''' <summary>
    ''' The status bar shows the file name, the tooltip the full path, as for the design file.
    ''' </summary>
    Private Sub ShowAnalysisFileName()
        tsslAnalysisFileName.Text = "Analysis : " & IO.Path.GetFileName(AnaxFileName) & " | "
        tsslAnalysisFileName.ToolTipText = IO.Path.GetFullPath(AnaxFileName)
    End Sub

    Private Sub rbResetAnalysis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbResetAnalysis.Click
        rbResetAnalysis.Checked = False
        MakeAnalysisDataBlank()
        RecalculateAnalysis(tbAnaPH)
    End Sub

    Private Sub rbStandardCalculator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbStandardCalculator.Click, rbAna_StandardCalculator.Click
        rbStandardCalculator.Checked = False
        rbAna_StandardCalculator.Checked = False
        Try
            Process.Start("calc.exe")
        Catch ex As Exception
            ShowErrorMessage("Error: " & ex.Message, MsgBoxStyle.Critical, "Standard Calculator")
        End Try
    End Sub
#End Region

#Region "Analysis inputs"
    ''' <summary>
    ''' Carbonate, alkalinity and the saturations follow the analysis as it now stands; the passes
    ''' repeat as in the ion boxes' Validating.
    ''' </summary>
    Private Sub RecalculateAnalysis(ByVal sender As Object)
        For icnt As Integer = 0 To 3
            CalculateAlklinityCO3HCO3(sender, 0)
            If bValue_Invalid = True Then Exit For
        Next
        EventTextChangedForIons()
    End Sub

    Private Sub tbAnaPH_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAnaPH.KeyPress
        pHChanged = True
    End Sub

    ''' <summary>
    ''' A pH outside the box's limits was refused by the box itself, with its message, and the
    ''' previous pH restored; the analysis takes that one back, as ion boxes redrawn behind the
    ''' message may have rebalanced it with the refused pH.
    ''' </summary>
    Private Sub tbAnaPH_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbAnaPH.Validating
        If Not pHChanged Then Exit Sub
        If e.Cancel Then
            Autobalance()
        Else
            RecalculateAnalysis(tbAnaPH)
        End If
        pHChanged = False
    End Sub

    Private Sub tbTemp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbTemp.KeyPress
        TempChanged = True
    End Sub

    ''' <summary>
    ''' The temperature limits depend on the level and the unit (CheckTemp); an entry beyond them
    ''' keeps the focus in the box.
    ''' </summary>
    Private Sub tbTemp_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbTemp.Validating
        If Not TempChanged Then Exit Sub
        Dim sMsg As String = CheckTemp(tbTemp.Value, lblTempUnits.Text)
        If sMsg <> "" Then
            ShowErrorMessage(sMsg, MsgBoxStyle.Critical, "Temperature")
            e.Cancel = True
            Exit Sub
        End If
        ' Autobalance takes the temperature into the analysis before the carbonate is worked out.
        Autobalance()
        RecalculateAnalysis(tbTemp)
        TempChanged = False
    End Sub

    ''' <summary>
    ''' Switches the temperature between °C and °F; the box shows the same water in the new unit.
    ''' </summary>
    Private Sub lblTempUnits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTempUnits.Click
        Dim temp As New clsTemperature
        If lblTempUnits.Text.Contains("C") Then
            temp.Celsius = CSng(tbTemp.Value)
            lblTempUnits.Text = "°F"
        Else
            temp.Farenheit = CSng(tbTemp.Value)
            lblTempUnits.Text = "°C"
        End If
        CheckTemp(0, lblTempUnits.Text)
        tbTemp.Value = If(lblTempUnits.Text.Contains("C"), temp.Celsius, temp.Farenheit)
        saved = True
    End Sub

    Private Sub tbHCO3Ppm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbHCO3Ppm.KeyPress, tbHCO3PpmCaCO3.KeyPress, tbCO3Ppm.KeyPress
        bInputInIons = True
    End Sub

    ''' <summary>
    ''' The HCO3 boxes write the analysis through their binding; CO3, alkalinity and the rest follow.
    ''' </summary>
    Private Sub tbHCO3Ppm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbHCO3Ppm.Validating, tbHCO3PpmCaCO3.Validating
        If e.Cancel Or Not bInputInIons Then Exit Sub
        RecalculateAnalysis(sender)
        bInputInIons = False
    End Sub

    ''' <summary>
    ''' At a given pH CO3 keeps its ratio to HCO3, so a typed CO3 sets the HCO3 it comes from.
    ''' </summary>
    Private Sub tbCO3Ppm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCO3Ppm.Validating
        If e.Cancel Or Not bInputInIons Then Exit Sub
        bInputInIons = False
        Dim co3 As Single = m_Inputs.Ion(ION_CONST_CO3)
        If co3 > 0 Then m_Inputs.Ion(ION_CONST_HCO3) = CSng(m_Inputs.Ion(ION_CONST_HCO3) * tbCO3Ppm.Value / co3)
        ClsBaseAnionsBindingSource.ResetBindings(False)
        RecalculateAnalysis(tbCO3Ppm)
    End Sub

    Private Sub tbAlknity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbAlknity.KeyPress
        bInputInAlkalinity = True
    End Sub

    ''' <summary>
    ''' Alkalinity (mg/l as CaCO3) is HCO3 and CO3 as CaCO3 plus OH less H. At a given pH only the
    ''' carbonate part moves, with HCO3 at 50/61 and its CO3 share at 50/30, so the HCO3 that
    ''' gives the typed alkalinity follows directly. An acidity is shown, not typed.
    ''' </summary>
    Private Sub tbAlknity_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbAlknity.Validating
        If e.Cancel Or Not bInputInAlkalinity Or bAcidity Then Exit Sub
        bInputInAlkalinity = False
        Dim hco3 As Single = m_Inputs.Ion(ION_CONST_HCO3)
        Dim rate As Double = 50 / 61 + If(hco3 > 0, m_Inputs.Ion(ION_CONST_CO3) / hco3 * 50 / 30, 0)
        m_Inputs.Ion(ION_CONST_HCO3) = CSng(Math.Max(0, hco3 + (tbAlknity.Value - m_Inputs.Alkalinity) / rate))
        ClsBaseAnionsBindingSource.ResetBindings(False)
        RecalculateAnalysis(tbAlknity)
    End Sub

    Private Sub tbCalculatedTDS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tbCalculatedTDS.KeyDown, tbEcond.KeyDown
        bTDS = True
    End Sub

    ''' <summary>
    ''' A typed TDS (or conductivity) makes the analysis NaCl of that TDS until an ion is typed
    ''' again; passing through the box without a change keeps the ions.
    ''' </summary>
    Private Sub tbCalculatedTDS_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCalculatedTDS.Validating
        If e.Cancel Or Not bTDS Then Exit Sub
        bTDS = False
        If Math.Abs(tbCalculatedTDS.Value - m_Inputs.Tds) < 0.001 Then Exit Sub
        bInputInTDSTextBox = True
        bInputInEcondTextBox = False
        Autobalance()
        RecalculateAnalysis(tbCalculatedTDS)
    End Sub

    Private Sub tbEcond_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbEcond.Validating
        If e.Cancel Or Not bTDS Then Exit Sub
        bTDS = False
        If Math.Abs(tbEcond.Value - m_Inputs.EConductivity) < 0.01 Then Exit Sub
        bInputInEcondTextBox = True
        bInputInTDSTextBox = False
        Autobalance()
        RecalculateAnalysis(tbEcond)
    End Sub

    ''' <summary>
    ''' A click on the analysis screen beside the boxes ends the entry in hand: the box loses the
    ''' focus, so its Validating recalculates.
    ''' </summary>
    Private Sub tpAnalysis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tpAnalysis.Click, gbCation.Click, gbAnion.Click, gbSaturation.Click, Panel15.Click, pnlMultipleAnalysis.Click
        tbProjectName2.Focus()
    End Sub
#End Region

#Region "Custom ions"
    Private Sub rbCustomIon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbCustomIon.Click
        If cmbCation1.Items.Count = 0 Then
            InitializeCustomCations(cmbCation1)
            InitializeCustomCations(cmbCation2)
            InitializeCustomCations(cmbCation3)
            InitializeCustomAnion(cmbAnion1)
            InitializeCustomAnion(cmbAnion2)
        End If
        m_AnlysisOption.CustomIons = rbCustomIon.Checked
        CustomIonsEnableDisable()
        CationsAnionsEnable()
        CalculationResultVisibleFalse()
    End Sub

    ''' <summary>
    ''' The picked ion leaves the other pickers (ComboSel) and its two boxes bind to that ion of
    ''' the analysis, as the post-treatment screen binds them.
    ''' </summary>
    Private Sub cmbCation1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCation1.SelectedIndexChanged, cmbCation2.SelectedIndexChanged, cmbCation3.SelectedIndexChanged, cmbAnion1.SelectedIndexChanged, cmbAnion2.SelectedIndexChanged
        ' Under Mono a picker that ComboSel takes an ion out of raises this too, mid-removal, with
        ' that ion as its pick: its own ion stays.
        If bInComboSel Then Exit Sub
        Dim cmb As TorroNex.imsCmbCustomIons = sender
        bInComboSel = True
        ComboSel(cmb)
        bInComboSel = False
        Dim bAnion As Boolean = cmb Is cmbAnion1 Or cmb Is cmbAnion2
        Dim boxes As TorroNex.imsTextBox() = {tbCIon1Ppm, tbCIon1PpmCaCO3}
        If cmb Is cmbCation2 Then boxes = {tbCIon2Ppm, tbCIon2PpmCaCO3}
        If cmb Is cmbCation3 Then boxes = {tbCIon3Ppm, tbCIon3PpmCaCO3}
        If cmb Is cmbAnion1 Then boxes = {tbAnCIon1Ppm, tbAnCIon1PpmCaCO3}
        If cmb Is cmbAnion2 Then boxes = {tbAnCIon2Ppm, tbAnCIon2PpmCaCO3}
        boxes(0).DataBindings.Clear()
        boxes(1).DataBindings.Clear()
        If cmb.Text = "" Then
            boxes(0).Value = 0
            boxes(1).Value = 0
        Else
            Dim source As BindingSource = If(bAnion, ClsBaseAnionsBindingSource, ClsBaseCationsBindingSource)
            Dim ion As String = FindCustomIon(cmb.Text, If(bAnion, "-", "+")).Trim
            boxes(0).DataBindings.Add("Text", source, ion & "Ppm", True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.000")
            ' What the binding shows in the CaCO3 box (two decimals) isn't written back, as on .NET.
            ShowOnlyWritesTyping(boxes(1).DataBindings.Add("Text", source, ion & "AsCaCo3", True, DataSourceUpdateMode.OnPropertyChanged, Nothing, "#0.00"))
        End If
        If m_Inputs IsNot Nothing Then EventTextChangedForIons()
    End Sub
#End Region

#Region "Multiple analysis"
    Private Sub rbMultipleAnalysis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMultipleAnalysis.Click
        m_AnlysisOption.MultipleAnalysis = rbMultipleAnalysis.Checked
        MultipleDataEnableDisable()
        ' Another analysis is opened only while a single one is shown.
        rbOpenAnalysis.Enabled = Not rbMultipleAnalysis.Checked
        If rbMultipleAnalysis.Checked Then AddAnalysis()
        AlkalinityOrAcidity(m_Inputs)
        CalculationResultVisibleFalse()
    End Sub

    ''' <summary>
    ''' Adds analysis files to the blend: ticked when the file holds a flow, else once the user
    ''' has typed one.
    ''' </summary>
    Private Sub pbMAAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbMAAdd.Click, lblMAAdd.Click
        OpenFileDialog1.Filter = "Analysis File|*.anx"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Multiselect = True
        Dim result As DialogResult = OpenFileDialog1.ShowDialog()
        OpenFileDialog1.Multiselect = False
        If result <> Windows.Forms.DialogResult.OK Then Exit Sub
        Dim unit As String = If(colUnit.Items.Contains(cmbPermeateFlow.Text), cmbPermeateFlow.Text, "gpm")
        For Each fname As String In OpenFileDialog1.FileNames
            Dim anax As New clsAnalysisFile(ImsdData)
            Try
                anax.LoadFile(fname)
            Catch ex As Exception
                ShowErrorMessage("Error: Invalid file.", MsgBoxStyle.Critical, "Multiple Analysis")
                Continue For
            End Try
            Dim flow As Single = anax.Analysis.Inputs.Flow.ValueInUnits(unit)
            ' The file column holds the full path: AddAnalysis reads the file from it. The tick
            ' comes last, once the row is complete.
            Dim row As Integer = DataGridView1.Rows.Add(False, fname, flow.ToString("#0.00"), unit, "")
            DataGridView1.Rows(row).Cells(0).Value = flow > 0
        Next
        MultipleAnalysisFlows()
        AddAnalysis()
    End Sub

    Private Sub pbMARemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbMARemove.Click, lblMARemove.Click
        RemoveAnalysisRow()
    End Sub

    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        RemoveAnalysisRow()
        e.Handled = True
    End Sub

    Private Sub RemoveAnalysisRow()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        DataGridView1.Rows.Remove(DataGridView1.CurrentRow)
        MultipleAnalysisFlows()
        AddAnalysis()
    End Sub

    ''' <summary>
    ''' A tick or a unit counts at once, a flow once its cell is left. Mono raises no dirty state
    ''' for a tick, only its content click.
    ''' </summary>
    Private Sub DataGridView1_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.CurrentCellDirtyStateChanged, DataGridView1.CellContentClick
        If DataGridView1.CurrentCell.ColumnIndex <> 2 Then DataGridView1.EndEdit()
    End Sub

    Private Sub DataGridView1_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellValueChanged
        ' The file and percentage columns are written here, not by the user.
        If e.RowIndex < 0 Or e.ColumnIndex = 1 Or e.ColumnIndex = 4 Then Exit Sub
        MultipleAnalysisFlows()
        AddAnalysis()
        CalculationResultVisibleFalse()
    End Sub

    ''' <summary>
    ''' Share of each ticked analysis in the blend and the total flow, in the unit of the first
    ''' ticked row.
    ''' </summary>
    Private Sub MultipleAnalysisFlows()
        Dim flows As New List(Of Single)
        Dim unit As String = ""
        For Each row As DataGridViewRow In DataGridView1.Rows
            Dim flow As New clsFlow
            If CBool(If(row.Cells(0).Value, False)) Then
                flow.ValueInUnits(CStr(row.Cells(3).Value)) = CSng(Val(row.Cells(2).Value))
                If unit = "" Then unit = CStr(row.Cells(3).Value)
            End If
            flows.Add(flow.Value(FlowUnits.GallonsPerDay))
        Next
        Dim total As New clsFlow
        total.Value(FlowUnits.GallonsPerDay) = flows.Sum
        For i As Integer = 0 To flows.Count - 1
            DataGridView1.Rows(i).Cells(4).Value = If(flows.Sum > 0, flows(i) / flows.Sum * 100, 0).ToString("#0.00")
        Next
        lblMATotalFlow.Text = gLanguage.GetValue(LangSelected, "Total Flow:") & If(unit = "", "", " " & total.ValueInUnits(unit).ToString("#0.00") & " " & unit)
    End Sub
#End Region

End Class
