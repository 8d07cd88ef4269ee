Partial Public Class frmElementSelection
    Inherits GalsaVik.frmBaseForms

    Public Sub SetLanguage()

        ' Each button caption is looked up by a fixed key, and three captions get a space in front
        ' of the translated text.
        btnEleOK.Text = gLanguage.GetValue(LangSelected, " OK")
        btnEleCancel.Text = gLanguage.GetValue(LangSelected, " Cancel")
        btnReset.Text = " " + gLanguage.GetValue(LangSelected, "Reset")
        btnSelectAll.Text = " " + gLanguage.GetValue(LangSelected, "Show All")
        btnWaterAll.Text = " " + gLanguage.GetValue(LangSelected, "Water Type")
        lblWarningMembraneCurrently.Text = gLanguage.GetValue(LangSelected, "Warning :")
        lblEleSpecification.Text = gLanguage.GetValue(LangSelected, "Element specification sheet")
        ' Every grid header is translated using its current header text as the key, except columns
        ' 6 and 10, which are rebuilt from fixed keys with a unit suffix appended; column 10 takes
        ' its unit from tmpFPUnit.
        For i As Integer = 0 To dgv.ColumnCount - 1
            If i = 6 Then
                dgv.Columns(i).HeaderText = gLanguage.GetValue(LangSelected, "Size") & "      (in x in)"
            ElseIf i = 10 Then
                dgv.Columns(i).HeaderText = gLanguage.GetValue(LangSelected, "Feed pressure") & " (" & tmpFPUnit & ")"
            Else
                dgv.Columns(i).HeaderText = gLanguage.GetValue(LangSelected, dgv.Columns(i).HeaderText)
            End If

        Next i

        For i As Integer = 0 To dgvSel.ColumnCount - 1
            dgvSel.Columns(i).HeaderText = gLanguage.GetValue(LangSelected, dgvSel.Columns(i).HeaderText)
        Next i

    End Sub

    Public Sub CurrentlyNotProductionMembrane(ByVal Rowindex As Integer)
        ' A row whose selection colour is DarkGreen is treated as a custom element: it gets the
        ' custom tooltip, and the notice panel shows the translated custom text in green.
        If dgv.Rows(Rowindex).DefaultCellStyle.SelectionBackColor = Color.DarkGreen Then
            Me.dgv.Rows(Rowindex).Cells("colNotSel").ToolTipText = CustomElementText
            pnlMembraneNotInProduction.Visible = True
            lblNotInProductionMembrane.ForeColor = Color.DarkGreen
            lblHNBullet.ForeColor = Color.DarkGreen
            lblNotInProductionMembrane.Text = gLanguage.GetValue(LangSelected, CustomElementText)
        Else
            ' Rows marked "*" return early, so whatever the panel currently shows stays as it is;
            ' only other rows hide it.
            If dgv.Rows(Rowindex).Cells("colNotSel").Value = "*" Then
                Exit Sub
            End If
            pnlMembraneNotInProduction.Visible = False
        End If
    End Sub

    Private Sub dgv_RowEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv.RowEnter
        ' When H_click is False, an element id above 100000 in the row's Tag shows the custom
        ' notice and returns early, which skips the H_click reset below. Errors reading the Tag
        ' are swallowed, and the method then falls through to the colour check.
        If H_click = False Then
            Try
                Dim Obj As ImsdDatabase.clsElements = dgv.Rows(e.RowIndex).Tag
                If (Obj.id > 100000) Then

                    pnlMembraneNotInProduction.Visible = True
                    lblNotInProductionMembrane.ForeColor = Color.DarkGreen
                    lblHNBullet.ForeColor = Color.DarkGreen
                    lblNotInProductionMembrane.Text = gLanguage.GetValue(LangSelected, CustomElementText)
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
        End If
        ' Rows not handled above are judged by their selection colour, and H_click is then cleared
        ' so the next row entry runs the id check again.
        CurrentlyNotProductionMembrane(e.RowIndex) 'here selection of row1, becoz during the form loading code with designed membrane list is not applicable

        H_click = False
    End Sub

    Private Sub dgv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dgv.KeyPress

        Try
            ' The search starts at the row after the current one, or at the current row when it is
            ' the last; for example, with 5 rows and row 2 current, it starts at row 3.
            RwIndex = Val(dgv.CurrentRow.Index).ToString("#0")
            If RwIndex <> dgv.RowCount - 1 Then
                RwIndex = RwIndex + 1
            End If
            dgv.Columns(0).ReadOnly = True
            Dim Flg As Integer = 0
            ' Only letter keys start a search; other keys leave the selection unchanged.
            If Char.IsLetter(e.KeyChar) Then
Abc:
                For i As Integer = RwIndex To dgv.RowCount - 1
                    ' If the last row's first cell is selected, the search restarts once from row
                    ' 0; Flg set to -1 stops the jump from repeating.
                    If dgv.Rows(dgv.RowCount - 1).Cells(0).Selected = True And Flg = 0 Then
                        RwIndex = 0
                        Flg = -1
                        GoTo Abc
                    End If
                    ' The model text is compared with the upper-cased key, so typing "a" selects
                    ' the next model starting with "A". Exceptions, such as an empty model cell,
                    ' are swallowed.
                    If dgv.Rows(i).Cells("colModel").Value.ToString.StartsWith(e.KeyChar.ToString.ToUpper) Then

                        dgv.Rows(i).Cells(0).Selected = True
                        Exit Sub
                    End If
                Next i
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        If dgvSel.RowCount > 0 Then
            ' Rows are removed from the end so that the indexes still to be removed do not shift.
            For i As Integer = dgvSel.Rows.Count - 1 To 0 Step -1
                dgvSel.Rows.RemoveAt(i)
            Next i
            txtMembraneValue.ElementsList.Clear()
            For i As Integer = 0 To dgv.RowCount - 1
                ' Per-element counts in the main grid return to zero, so the counter label
                ' afterwards reads "(0/" followed by MaxMembranesAllowed.
                dgv.Rows(i).Cells("colCount").Value = 0
            Next i
            btnClearAll.Visible = False
            btnEleOK.Enabled = False
            lblSelectedMembranesMessage.Text = gLanguage.GetValue(LangSelected, "Membranes selected") & vbCrLf & "(" & dgvSel.RowCount & "/" & MaxMembranesAllowed & ")"
        End If
    End Sub

    Public Sub linkonlabel(ByVal lbl As Label, ByVal font As Integer)

        ' font is the point size. lblchng picks between the hover style (white, bold and
        ' underlined, hand cursor) and the normal style (dark blue, bold).
        Dim oldFont As Font = lbl.Font
        If lblchng Then
            '' next line creates a Font object, usable for MessageBoxes,Labels,etc. '
            Dim myMsgBoxFont As Font = New Font("Verdana", font, FontStyle.Underline Or FontStyle.Bold) ' this is good one bold and underline
            lbl.Cursor = Cursors.Hand
            lbl.ForeColor = Color.White
            lbl.Font = myMsgBoxFont
        Else
            Dim myMsgBoxFont As Font = New Font("Verdana", font, FontStyle.Bold)
            lbl.Font = myMsgBoxFont
            lbl.ForeColor = Color.FromArgb(2, 70, 110)
        End If
        ' The old font is disposed only when it has been replaced and is not the parent's font,
        ' which the label may be inheriting; disposing that font would affect the parent control.
        If oldFont IsNot Nothing AndAlso oldFont IsNot lbl.Font AndAlso (lbl.Parent Is Nothing OrElse oldFont IsNot lbl.Parent.Font) Then
            oldFont.Dispose()
        End If

    End Sub

    Private Sub lblEleSpecification_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblEleSpecification.Click
        ' The page is opened through the system's default handler for the address, and any failure
        ' is shown in a critical message box.
        Using prs As New Process()
        Try
            With prs
                .StartInfo.FileName = "http://vendor.example/knowledge-center/element-specification-sheets/" ' this is from where file is taking
                .Start()
            End With
        Catch err As Exception
            MsgBox("Error :" & err.Message, MsgBoxStyle.Critical, "Site")
        End Try
        End Using

    End Sub

    Private Sub lblEleSpecification_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEleSpecification.MouseHover
        ' lblchng must be set before linkonlabel is called, because that method reads it to choose
        ' the style.
        lblchng = True
        linkonlabel(sender, 8)
    End Sub

    Private Sub lblEleSpecification_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEleSpecification.MouseLeave
        lblchng = False
        linkonlabel(sender, 8)
    End Sub

End Class
