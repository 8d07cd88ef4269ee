' Moves membrane elements between the available grid (dgv) and the selected grid (dgvSel) for
' hybrid designs. Each selected row carries its element in Tag, and the available row's colCount
' tracks how many copies of that element sit in dgvSel. MoveToSelected checks the limits and then
' calls AddMembraneInSelectedList to add the row. MoveToAvaliable removes a row and decrements the
' matching count. Both keep the move buttons and the "(n/max)" label in step with dgvSel's row
' count.
#Region " Imports "

Imports ImsdDatabase.clsElements.ModelTypeEnum

#End Region

Partial Public Class frmElementSelection
    Inherits Global.GalsaVik.frmBaseForms

#Region " Selection Functions "


    Private Sub MoveToSelected()
        If isHybrid Then

            ' Only stage 1, pass 1 of a hybrid design accepts additions; any other stage or pass
            ' returns without change.
            If txtMembraneValue.StageNo = 1 And txtMembraneValue.PassNo = 1 Then
                Dim elementList As ImsdDatabase.clsElements = dgv.SelectedRows(0).Tag
                ' Each element can be added at most 8 times; colCount of the highlighted available
                ' row is that element's copy count.
                If dgv.SelectedRows(0).Cells("colCount").Value >= 8 Then
                    MsgBox("Cannot add more such Elements", MsgBoxStyle.Information, "MelriTix")
                    Exit Sub
                Else
                    ' The count is raised before the checks below, so mbr_count includes this
                    ' element; each rejection path undoes the increment.
                    dgv.SelectedRows(0).Cells("colCount").Value = Val(dgv.SelectedRows(0).Cells("colCount").Value) + 1
                End If
                Dim mbr_count As Integer
                mbr_count = 0
                For x As Integer = 0 To dgv.RowCount - 1
                    ' Counts distinct element types in use. For example, with types A, B and C
                    ' already chosen, adding D gives 4, so the increment is undone.
                    If dgv.Rows(x).Cells("colCount").Value > 0 Then mbr_count = mbr_count + 1
                Next
                ' The grid cap is 8 rows in total, whatever the types; at 8 rows the increment is
                ' rolled back.
                If dgvSel.RowCount < 8 Then
                    If mbr_count > 3 Then
                        dgv.SelectedRows(0).Cells("colCount").Value = Val(dgv.SelectedRows(0).Cells("colCount").Value) - 1
                        MsgBox("Cannot Add more than 3 different types of Membranes.", MsgBoxStyle.Information, "MelriTix")
                        Exit Sub
                    Else
                        AddMembraneInSelectedList(elementList)
                    End If
                Else
                    dgv.SelectedRows(0).Cells("colCount").Value = Val(dgv.SelectedRows(0).Cells("colCount").Value) - 1
                    MsgBox("Cannot Add more than 8 membranes.", MsgBoxStyle.Information, "MelriTix")
                End If
            End If
        End If
    End Sub

    'Add the membrane into selectedlist datagridview_1
    Private Sub AddMembraneInSelectedList(ByVal tmpElement As ImsdDatabase.clsElements)
        With dgvSel
            Dim lngRow As Integer
            lngRow = .Rows.Add
            .Rows(lngRow).Cells("colModelHybrid").Value = tmpElement.Ename
            .Rows(lngRow).Tag = tmpElement
            ' An id above 100000 or a name ending in "S" is marked custom with "*" and a dark
            ' green selection colour. Otherwise the marker comes from the last character of
            ' program_level with commas removed: "1,2,4" becomes "124", so the last character is
            ' '4' and the marker is "C". Any other character leaves the cell blank.
            If tmpElement.id > 100000 Or tmpElement.Ename.EndsWith("S") Then
                .Rows(lngRow).Cells(0).Value = "*"
                .Rows(lngRow).DefaultCellStyle.SelectionBackColor = Color.DarkGreen
                .Rows(lngRow).Cells(0).ToolTipText = CustomElementText
            Else
                Select Case tmpElement.program_level.Replace(",", "").Last
                    Case "4" : .Rows(lngRow).Cells(0).Value = "C" : .Rows(lngRow).Cells(0).ToolTipText = "Customer"
                    Case "3" : .Rows(lngRow).Cells(0).Value = "S" : .Rows(lngRow).Cells(0).ToolTipText = "Sales"
                    Case "2" : .Rows(lngRow).Cells(0).Value = "T" : .Rows(lngRow).Cells(0).ToolTipText = "Technical"
                    Case "1" : .Rows(lngRow).Cells(0).Value = "D" : .Rows(lngRow).Cells(0).ToolTipText = "Developer"
                End Select
            End If

            ' At 8 rows the add button is disabled; removal is always possible once a row exists.
            If dgvSel.Rows.Count = 8 Then
                cmdMoveToSel.Enabled = False
                cmdMoveAvl.Enabled = True
            Else
                cmdMoveToSel.Enabled = True
                cmdMoveAvl.Enabled = True
            End If
            dgvSel.Rows(lngRow).Selected = True
            lblSelectedMembranesMessage.Text = gLanguage.GetValue(LangSelected, "Membranes selected") & vbCrLf & "(" & dgvSel.RowCount & "/" & MaxMembranesAllowed & ")"
        End With
    End Sub

    Private Sub AddMembraneInSelectedListDependOnElementPerVessels(ByVal tmpElement As ImsdDatabase.clsElements)
        Dim ElementPerVessels As Integer
        ' Replaces the whole selection with N copies of one element, where N is the
        ' elements-per-vessel value for pass 1, stage 1 on the main form. colCount in dgv is not
        ' touched here.
        dgvSel.Rows.Clear()
        Try
            ElementPerVessels = gMainForm.tbElementpVesselsPass1Stg1.Value - 1
            For lngRow As Integer = 0 To ElementPerVessels
                With dgvSel
                    ' After the Clear, Rows.Add returns 0, 1, 2… in order, so assigning it to the
                    ' loop variable leaves the count unchanged.
                    lngRow = .Rows.Add
                    .Rows(lngRow).Cells("colModelHybrid").Value = tmpElement.Ename
                    .Rows(lngRow).Tag = tmpElement
                    If tmpElement.id > 100000 Or tmpElement.Ename.EndsWith("S") Then
                        .Rows(lngRow).Cells(0).Value = "*"
                        .Rows(lngRow).DefaultCellStyle.SelectionBackColor = Color.DarkGreen
                        .Rows(lngRow).Cells(0).ToolTipText = CustomElementText
                    Else
                        Select Case tmpElement.program_level.Replace(",", "").Last
                            Case "4" : .Rows(lngRow).Cells(0).Value = "C" : .Rows(lngRow).Cells(0).ToolTipText = "Customer"
                            Case "3" : .Rows(lngRow).Cells(0).Value = "S" : .Rows(lngRow).Cells(0).ToolTipText = "Sales"
                            Case "2" : .Rows(lngRow).Cells(0).Value = "T" : .Rows(lngRow).Cells(0).ToolTipText = "Technical"
                            Case "1" : .Rows(lngRow).Cells(0).Value = "D" : .Rows(lngRow).Cells(0).ToolTipText = "Developer"
                        End Select
                    End If

                    If dgvSel.Rows.Count = 8 Then
                        cmdMoveToSel.Enabled = False
                        cmdMoveAvl.Enabled = True
                    Else
                        cmdMoveToSel.Enabled = True
                        cmdMoveAvl.Enabled = True
                    End If
                    dgvSel.Rows(lngRow).Selected = True
                    lblSelectedMembranesMessage.Text = gLanguage.GetValue(LangSelected, "Membranes selected") & vbCrLf & "(" & dgvSel.RowCount & "/" & MaxMembranesAllowed & ")"
                End With
            Next

        Catch ex As Exception

        End Try
    End Sub

    Private Sub MoveToAvaliable()
        ' With an empty selected grid nothing happens.
        If dgvSel.Rows.Count > 0 Then
            Dim TmpElement As ImsdDatabase.clsElements = dgvSel.SelectedRows(0).Tag
            Dim tmpIndex As Integer = dgvSel.SelectedRows(0).Index
            dgvSel.Rows.RemoveAt(dgvSel.SelectedRows(0).Index)
            ' Selection moves to the row above the removed one; when the first row is removed, no
            ' row is selected explicitly.
            If tmpIndex <> 0 Then dgvSel.Rows(tmpIndex - 1).Selected = True
            If dgvSel.Rows.Count = 0 Then
                cmdMoveAvl.Enabled = False
                cmdMoveToSel.Enabled = True
            Else
                cmdMoveAvl.Enabled = True
                cmdMoveToSel.Enabled = True
            End If
            For rowIndex As Integer = 0 To dgv.RowCount - 1
                ' Only the first available row with the same id is decremented, which undoes one
                ' increment made by MoveToSelected.
                If CType(dgv.Rows(rowIndex).Tag, ImsdDatabase.clsElements).id = TmpElement.id Then

                    dgv.Rows(rowIndex).Cells("colCount").Value = Val(dgv.Rows(rowIndex).Cells("colCount").Value) - 1
                    Exit For
                End If
            Next
            lblSelectedMembranesMessage.Text = gLanguage.GetValue(LangSelected, "Membranes selected") & vbCrLf & "(" & dgvSel.RowCount & "/" & MaxMembranesAllowed & ")"


        End If

    End Sub

#End Region

End Class
