Imports System.IO

Partial Public Class frmSummaryCalc
    Inherits frmBaseForms

    ''' <summary>
    ''' The settings SummaryCalculation saves for the result fields, in the order of SelectionBoxes.
    ''' </summary>
    Private ReadOnly SelectionKeys() As String = {"FEED_TEMP", "PERMEATE_REC", "MEMBRANE_AGE", "FEED_PH_1", "FEED_PH_2", "FEED_PRESSURE", "FEED_FLOW", "FEED_TDS", "PUMP_SPECIFIC_ENERGY", "PERMEATE_FLOW", "PERMEATE_TDS", "BRINE_PRESSURE", "BRINE_FLOW", "BRINE_TDS", "BRINE_LSI", "BRINE_SDSI", "PASS1_PERMEATE", "PASS2_PERMEATE", "BLENDED_PRODUCT", "BLENDED_STREAM"}

    Private Function SelectionBoxes() As CheckBox()
        Return {chkFeedTemp, chkPerRec, chkMembraneAge, chkFeedpH1, chkFeedpH2, chkFeedPressure, chkFeedFlow, chkFeedTDS, chkPumpSpeEnergy, chkPerFlow, chkPerTDS, chkBrinePressure, chkBrineFlow, chkBrineTDS, chkSumBrineLSI, chkSumBrineSDSI, chkPass1, chkPass2, chkBlendedProduct, chkBlendedStream}
    End Function

    ''' <summary>
    ''' The ranges start at the design's own values; the result fields, permeate ions and steps as
    ''' the last summary left them. Cations are the ions before CO3, anions the rest.
    ''' </summary>
    Private Sub frmSummaryCalc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim boxes() As CheckBox = SelectionBoxes()
        For k As Integer = 0 To SelectionKeys.Length - 1
            boxes(k).Checked = gSysdata.GetData(SelectionKeys(k), CStr(boxes(k).Checked)).ToLower = "true"
        Next
        dgvCationList.Rows.Clear()
        dgvAnionList.Rows.Clear()
        For i As Integer = 0 To ION_CONST_B
            Dim IonName As String = ImsdData.IonsDataName(i)
            If IonName.Trim = "" Then Continue For
            Dim dgv As DataGridView = If(i < ION_CONST_CO3, dgvCationList, dgvAnionList)
            Dim key As String = If(i < ION_CONST_CO3, "GRID_CAT_VALUE_", "GRID_AN_VALUE_") & CStr(dgv.RowCount + 1)
            dgv.Rows.Add(gSysdata.GetData(key, "True").ToLower = "true", IonName)
        Next
        nudTemp.Value = CDec(gSysdata.GetData("TEMPERATURE_RANGE", CStr(nudTemp.Value)))
        nudAge.Value = CDec(gSysdata.GetData("AGE_RANGE", CStr(nudAge.Value)))
        nudRecovery.Value = CDec(gSysdata.GetData("RECOVERY_RANGE", CStr(nudRecovery.Value)))
        nudFeedphPass1.Value = CDec(gSysdata.GetData("FEED_PH_1_RANGE", CStr(nudFeedphPass1.Value)))
        nudFeedphPass2.Value = CDec(gSysdata.GetData("FEED_PH_2_RANGE", CStr(nudFeedphPass2.Value)))

        With refImsFinalForm
            lblTempUnit2.Text = .lblTempUnits.Text
            lblAgeUnit2.Text = .lblYearsDays.Text
            tbTemperatureLow.Value = .tbTemp.Value
            tbTemperatureHigh.Value = .tbTemp.Value
            tbAgeLow.Value = .tbElementAge1.Value
            tbAgeHigh.Value = .tbElementAge1.Value
            tbRecoveryLow.Value = .tbPermeateRecoveryPass1.Value
            tbRecoveryHigh.Value = .tbPermeateRecoveryPass1.Value
            tbFeedpHPass1Low.Value = .tbDesPh1.Value
            tbFeedpHPass1High.Value = .tbDesPh1.Value
        End With
        If gPassCount.PassCount = 2 Then
            tbFeedpHPass2Low.Value = refImsFinalForm.tbDesPh2.Value
            tbFeedpHPass2High.Value = refImsFinalForm.tbDesPh2.Value
            tbRecoveryPass2.Value = refImsFinalForm.tbPermeateRecoveryPass2.Value
        End If
        lblCalculationStatus.Text = ""
    End Sub

#Region "Moving the form"
    Private Sub frmSummaryCalc_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            mouseOffset = New Point(-e.X, -e.Y)
            isMouseDown = True
        End If
    End Sub

    Private Sub frmSummaryCalc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown Then
            Dim mousePos As Point = Control.MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    Private Sub frmSummaryCalc_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then isMouseDown = False
    End Sub
#End Region

#Region "Ranges"
    ''' <summary>
    ''' A lower limit above its upper limit is refused with the program's message, and the box
    ''' entered takes the other limit's value.
    ''' </summary>
    Private Sub tbRangeLimit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbRecoveryLow.Validating, tbRecoveryHigh.Validating, tbFeedpHPass1Low.Validating, tbFeedpHPass1High.Validating, tbFeedpHPass2Low.Validating, tbFeedpHPass2High.Validating
        Dim pairs As TorroNex.imsTextBox(,) = {{tbRecoveryLow, tbRecoveryHigh}, {tbFeedpHPass1Low, tbFeedpHPass1High}, {tbFeedpHPass2Low, tbFeedpHPass2High}}
        For p As Integer = 0 To 2
            If (sender Is pairs(p, 0) Or sender Is pairs(p, 1)) AndAlso pairs(p, 1).Value < pairs(p, 0).Value Then
                ShowErrorMessage("Upper Limit must be greater than Lower Limit", MsgBoxStyle.Information, Me.Text)
                CType(sender, TorroNex.imsTextBox).Value = If(sender Is pairs(p, 0), pairs(p, 1).Value, pairs(p, 0).Value)
            End If
        Next
    End Sub

    ''' <summary>
    ''' A step wider than its range would leave only the lower limit; it is brought down to the
    ''' range where the step allows.
    ''' </summary>
    Private Sub nudStep_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudTemp.Click, nudAge.Click, nudRecovery.Click, nudFeedphPass1.Click, nudFeedphPass2.Click
        Dim nud As NumericUpDown = CType(sender, NumericUpDown)
        Dim range As Decimal
        If nud Is nudTemp Then range = CDec(tbTemperatureHigh.Value - tbTemperatureLow.Value)
        If nud Is nudAge Then range = CDec(tbAgeHigh.Value - tbAgeLow.Value)
        If nud Is nudRecovery Then range = CDec(tbRecoveryHigh.Value - tbRecoveryLow.Value)
        If nud Is nudFeedphPass1 Then range = CDec(tbFeedpHPass1High.Value - tbFeedpHPass1Low.Value)
        If nud Is nudFeedphPass2 Then range = CDec(tbFeedpHPass2High.Value - tbFeedpHPass2Low.Value)
        If nud.Value > range And range >= nud.Minimum Then nud.Value = range
    End Sub

    ''' <summary>
    ''' The pump efficiencies count only for the pump specific energy.
    ''' </summary>
    Private Sub chkPumpSpeEnergy_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPumpSpeEnergy.CheckedChanged
        For Each c As Control In tpPowerParameters.Controls
            c.Enabled = chkPumpSpeEnergy.Checked
        Next
    End Sub
#End Region

#Region "Files"
    ''' <summary>
    ''' Runs the summary and writes it as CSV or as a spreadsheet, to open it or to save it at
    ''' filename ("" the default ROSummary file). True when the file was written.
    ''' </summary>
    Friend Function ExportSummary(ByVal filename As String, ByVal bCSV As Boolean, ByVal bOpen As Boolean) As Boolean
        bOpeninCSV = bCSV And bOpen
        bSaveinCSV = bCSV And Not bOpen
        bOpeninExcel = Not bCSV And bOpen
        bSaveinExcel = Not bCSV And Not bOpen
        lblCalculationStatus.Text = ""
        Me.Cursor = Cursors.WaitCursor
        SummaryCalculation(filename)
        Me.Cursor = Cursors.Default
        ' The status is set only once the calculation ran and the file is being written.
        If lblCalculationStatus.Text = "" Then Return False
        lblCalculationStatus.Text = gLanguage.GetValue(LangSelected, "Completed")
        Return True
    End Function

    ''' <summary>
    ''' The save dialog for the file type; "" when cancelled.
    ''' </summary>
    Private Function SaveFileName(ByVal Filter As String, ByVal DefaultName As String) As String
        SaveFileDialog1.Filter = Filter
        SaveFileDialog1.FileName = DefaultName
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return ""
        Return SaveFileDialog1.FileName
    End Function

    Private Sub btnOpenInCSV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenInCSV.Click
        If Not ExportSummary("", True, True) Then Exit Sub
        Try
            Process.Start(Path.GetFullPath(FILE_NAME.Replace("\", Path.DirectorySeparatorChar)))
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Summary Calc")
        End Try
    End Sub

    Private Sub btnSaveInCSV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveInCSV.Click
        Dim filename As String = SaveFileName("CSV File|*.csv", "ROSummary.csv")
        If filename <> "" Then ExportSummary(filename, True, False)
    End Sub

    Private Sub btnOpenInExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenInExcel.Click
        ExportSummary("", False, True)
    End Sub

    Private Sub btnSaveInExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveInExcel.Click
        Dim filename As String = SaveFileName("Excel Workbook|*.xls", "ROSummary.xls")
        If filename <> "" Then ExportSummary(filename, False, False)
    End Sub

    ''' <summary>
    ''' Stops a summary under way; otherwise closes the form.
    ''' </summary>
    Private Sub btnSumCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSumCancel.Click
        If bCalcProgress Then
            bStopCalc = True
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub
#End Region

End Class
