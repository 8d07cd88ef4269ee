' Fills the form's grid dgv with membrane elements, one row per element that has a non-empty
' water_type_app. FilteredMembranesAsPerDesign shows the recommended list lstSelMem.
' ForAllWaterType first rebuilds lstAllMem for the current wtype, filtered by the SanRO flags, and
' then shows it. Both methods clear the grid and then write the same columns in the same way.
' Rejection is rounded by user level, size text depends on diameter and length, and each row's Tag
' holds its clsElements object. Elements with id above 100000 are marked as custom. Other elements
' get a one-letter code taken from the last digit of program_level.
Imports ImsdDatabase
Partial Public Class frmElementSelection
    Inherits frmBaseForms

    ''' <summary>
    ''' Rebuilds the grid from lstSelMem, sets the custom-membrane note panel, and titles the grid
    ''' as recommended membranes.
    ''' </summary>
    Public Sub FilteredMembranesAsPerDesign()
        dgv.Rows.Clear()
        For Each objE As clsElements In lstSelMem
            ' Elements whose water_type_app is empty get no row, so row indexes need not match
            ' positions in lstSelMem.
            If objE.water_type_app <> "" Then
                Dim index As Integer = dgv.Rows.Add()
                ' Every new row starts with cell 1 set to False.
                dgv.Rows(index).Cells(1).Value = False
                dgv.Rows(index).Cells("colModel").Value = objE.Ename
                dgv.Rows(index).Cells("colNomProd").Value = Val(objE.nprod.ToString).ToString("#0")
                ' nrej is formatted to two decimals and the string is converted back to Single.
                ' For example, 99.753 becomes "99.75" and then 99.75, so n holds at most two
                ' decimals.
                Dim n As Single = Val(objE.nrej).ToString("#0.00")
                ' For levels 3 and 4, a value with more than four characters loses its last digit:
                ' 99.75 becomes "99.7" and is shown as "99.70". 99.8 has only four characters and
                ' is shown as "99.80".
                If gLevel = 3 Or gLevel = 4 Then
                    If n.ToString.Length > 4 Then
                        Dim f As Single = n.ToString().Substring(0, n.ToString().Length - 1)
                        dgv.Rows(index).Cells("colRejection").Value = f.ToString("#0.00")
                    Else
                        dgv.Rows(index).Cells("colRejection").Value = n.ToString("#0.00")
                    End If
                Else
                    ' For other levels, 99.75 keeps two decimals, while short values such as 99.8
                    ' are shown with one decimal as "99.8".
                    If n.ToString.Length > 4 Then
                        dgv.Rows(index).Cells("colRejection").Value = n.ToString("#0.00")
                    Else
                        dgv.Rows(index).Cells("colRejection").Value = n.ToString("#0.0")
                    End If
                End If
                dgv.Rows(index).Cells("colElementType").Value = objE.description
                ' Size text by case: a 2.5 diameter keeps its decimal ("2.5 X 40"), a 40.9 length
                ' keeps its decimal ("8 X 40.9"), and everything else is whole numbers ("8 X 40").
                If objE.diam = 2.5 Then
                    dgv.Rows(index).Cells("colSize").Value = Val(objE.diam.ToString()).ToString("#0.0") + " X " + Val(objE.length.ToString()).ToString("#0")
                ElseIf objE.length = 40.9 Then
                    dgv.Rows(index).Cells("colSize").Value = Val(objE.diam.ToString()).ToString("#0") + " X " + Val(objE.length.ToString()).ToString("#0.0")
                Else
                    dgv.Rows(index).Cells("colSize").Value = Val(objE.diam.ToString()).ToString("#0") + " X " + Val(objE.length.ToString()).ToString("#0")
                End If
                dgv.Rows(index).Cells("colSqFt").Value = objE.area
                dgv.Rows(index).Cells("colSpacerThickness").Value = objE.mil
                dgv.Rows(index).Cells("colTestPressure").Value = objE.fpres
                ' The row's Tag carries the element object itself, not just the displayed values.
                dgv.Rows(index).Tag = objE

                'Custom elements
                If objE.id > 100000 Then
                    dgv.Rows(index).Cells("colNotSel").Value = "*"
                    CurrentlyNotProductionMembrane(index)
                    dgv.Rows(index).DefaultCellStyle.SelectionBackColor = Color.DarkGreen
                    dgv.Rows(index).Cells("colNotSel").ToolTipText = CustomElementText
                    lblNotInProductionMembrane.Text = gLanguage.GetValue(LangSelected, CustomElementText)
                    'Display note indicating that custom membranes are not available in production levels.
                    pnlMembraneNotInProduction.Visible = True
                Else
                    Dim strProgramLevel As String
                    ' Commas are removed and only the final digit counts: "1,2,3" becomes "123",
                    ' whose last character "3" gives code "S". Any final character other than 1 to
                    ' 4 leaves cell 0 and the tooltip unset.
                    strProgramLevel = objE.program_level.Replace(",", "")
                    Select Case strProgramLevel.Last
                        Case "4"
                            dgv.Rows(index).Cells(0).Value = "C" 'Customer
                            dgv.Rows(index).Cells("colNotSel").ToolTipText = "Customer"
                        Case "3"
                            dgv.Rows(index).Cells(0).Value = "S" 'Sales
                            dgv.Rows(index).Cells("colNotSel").ToolTipText = "Sales"
                        Case "2"
                            dgv.Rows(index).Cells(0).Value = "T" 'Technician
                            dgv.Rows(index).Cells("colNotSel").ToolTipText = "Technical"
                        Case "1"
                            dgv.Rows(index).Cells(0).Value = "D" 'Developer
                            dgv.Rows(index).Cells("colNotSel").ToolTipText = "Developer"
                    End Select

                    ' colCount is written only when the grid has that column, and it is reset to 0
                    ' for non-custom rows only.
                    If dgv.Columns.Contains("colCount") Then
                        dgv.Rows(index).Cells("colCount").Value = 0
                    End If
                End If
            End If
        Next

        ' The note panel is hidden only when lstSelMem is empty. Otherwise it keeps whatever
        ' visibility it already had, and is shown when a custom element is listed.
        If lstSelMem.Count = 0 Then
            pnlMembraneNotInProduction.Visible = False
        End If
        Label4.Text = gLanguage.GetValue(LangSelected, "Recommended Membranes")
    End Sub

    ''' <summary>
    ''' Reloads lstAllMem for wtype according to the SanRO flags, applies
    ''' AdditionalFilterForCPA6_SWC6, fills the grid, and titles it with the water type.
    ''' </summary>
    Public Sub ForAllWaterType()
        gElementListShowAll = False
        ' The flags are checked in order, so gSanROExcluding wins if more than one is set.
        If gSanROExcluding = True Then
            ' Sorting uses cus_identifier, then Family = 8 (False sorts before True, so family 8
            ' comes last within each identifier), then diameter, name and nominal product.
            lstAllMem = ImsdData.ElementList.ElementDataByWaterType(wtype).OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8).ThenBy(Function(x) x.diam).ThenBy(Function(x) x.Ename).ThenBy(Function(x) x.nprod).ToList()
            ' The loop walks backwards so that RemoveAt does not shift elements that have not yet
            ' been checked.
            For i As Integer = lstAllMem.Count - 1 To 0 Step -1
                If lstAllMem.Item(i).Family = 8 Then
                    lstAllMem.RemoveAt(i)
                End If
            Next
        ElseIf gSanROOnly = True Then
            lstAllMem = ImsdData.ElementList.ElementDataByWaterType(wtype).OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8).ThenBy(Function(x) x.diam).ThenBy(Function(x) x.Ename).ThenBy(Function(x) x.nprod).ToList()
            For i As Integer = lstAllMem.Count - 1 To 0 Step -1
                If lstAllMem.Item(i).Family <> 8 Then
                    lstAllMem.RemoveAt(i)
                End If
            Next
            ' With no family 8 elements, the method exits before the grid is cleared, so the grid
            ' and Label4 keep their previous content. btnWaterAll stays disabled until a later
            ' call finds some.
            If lstAllMem.Count = 0 Then
                MsgBox("There is no SanRO membranes available for Water source selected for the projection.", MsgBoxStyle.Information, "Element selection")
                btnWaterAll.Enabled = False
                Exit Sub
            Else
                btnWaterAll.Enabled = True

            End If
        ElseIf gSanROAll Then
            ' The gSanROAll branch and the final Else branch build the same unfiltered list.
            lstAllMem = ImsdData.ElementList.ElementDataByWaterType(wtype).OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8).ThenBy(Function(x) x.diam).ThenBy(Function(x) x.Ename).ThenBy(Function(x) x.nprod).ToList()
        Else
            lstAllMem = ImsdData.ElementList.ElementDataByWaterType(wtype).OrderBy(Function(x) x.cus_identifier).ThenBy(Function(x) x.Family = 8).ThenBy(Function(x) x.diam).ThenBy(Function(x) x.Ename).ThenBy(Function(x) x.nprod).ToList()
        End If
        ' This runs on whichever list the branches built, and runs before the grid is cleared and
        ' refilled from lstAllMem.
        AdditionalFilterForCPA6_SWC6()
        dgv.Rows.Clear()
        For Each objE As clsElements In lstAllMem
            If objE.water_type_app <> "" Then

                Dim index As Integer = dgv.Rows.Add()
                dgv.Rows(index).Cells(1).Value = False
                dgv.Rows(index).Cells("colModel").Value = objE.Ename
                dgv.Rows(index).Cells("colNomProd").Value = Val(objE.nprod.ToString).ToString("#0")
                ' Unlike FilteredMembranesAsPerDesign, nrej is formatted directly without Val. The
                ' rounding rules that follow are the same.
                Dim n As Single = objE.nrej.ToString("#0.00")
                If gLevel = 3 Or gLevel = 4 Then
                    If n.ToString.Length > 4 Then
                        Dim f As Single = n.ToString().Substring(0, n.ToString().Length - 1)
                        dgv.Rows(index).Cells("colRejection").Value = f.ToString("#0.00")
                    Else
                        dgv.Rows(index).Cells("colRejection").Value = n.ToString("#0.00")
                    End If
                Else
                    If n.ToString.Length > 4 Then
                        dgv.Rows(index).Cells("colRejection").Value = n.ToString("#0.00")
                    Else
                        dgv.Rows(index).Cells("colRejection").Value = n.ToString("#0.0")
                    End If
                End If

                dgv.Rows(index).Cells("colElementType").Value = objE.description
                If objE.diam = 2.5 Then
                    dgv.Rows(index).Cells("colSize").Value = Val(objE.diam.ToString()).ToString("#0.0") + " X " + Val(objE.length.ToString()).ToString("#0")
                ElseIf objE.length = 40.9 Then
                    dgv.Rows(index).Cells("colSize").Value = Val(objE.diam.ToString()).ToString("#0") + " X " + Val(objE.length.ToString()).ToString("#0.0")
                Else
                    dgv.Rows(index).Cells("colSize").Value = Val(objE.diam.ToString()).ToString("#0") + " X " + Val(objE.length.ToString()).ToString("#0")
                End If
                dgv.Rows(index).Cells("colSqFt").Value = objE.area
                dgv.Rows(index).Cells("colSpacerThickness").Value = objE.mil
                dgv.Rows(index).Cells("colTestPressure").Value = objE.fpres
                dgv.Rows(index).Tag = objE


                ' Custom rows here get the same marking, but unlike FilteredMembranesAsPerDesign
                ' this does not set lblNotInProductionMembrane or show the note panel.
                If objE.id > 100000 Then
                    dgv.Rows(index).Cells("colNotSel").Value = "*"
                    CurrentlyNotProductionMembrane(index)
                    dgv.Rows(index).DefaultCellStyle.SelectionBackColor = Color.DarkGreen
                    dgv.Rows(index).Cells("colNotSel").ToolTipText = CustomElementText
                Else
                    Dim strProgramLevel As String
                    strProgramLevel = objE.program_level.Replace(",", "")
                    Select Case strProgramLevel.Last
                        Case "4"
                            dgv.Rows(index).Cells(0).Value = "C" 'Customer
                            dgv.Rows(index).Cells("colNotSel").ToolTipText = "Customer"
                        Case "3"
                            dgv.Rows(index).Cells(0).Value = "S" 'Sales
                            dgv.Rows(index).Cells("colNotSel").ToolTipText = "Sales"
                        Case "2"
                            dgv.Rows(index).Cells(0).Value = "T" 'Technician
                            dgv.Rows(index).Cells("colNotSel").ToolTipText = "Technical"
                        Case "1"
                            dgv.Rows(index).Cells(0).Value = "D" 'Developer
                            dgv.Rows(index).Cells("colNotSel").ToolTipText = "Developer"
                    End Select
                End If
            End If
        Next
        Label4.Text = gLanguage.GetValue(LangSelected, "All Membranes For") + " ( " + gMainForm.lblWaterType + " )"
        ' In a two-pass projection with pass 2 and WaterType 10, the title reads "RO Permeate".
        ' Every other case keeps the main form's water type label.
        If gPassCount.PassCount = 2 Then
            If txtMembraneValue.PassNo = 2 Then
                If txtMembraneValue.WaterType = 10 Then
                    Label4.Text = gLanguage.GetValue(LangSelected, "All Membranes For") + " ( RO Permeate )"
                Else
                    Label4.Text = gLanguage.GetValue(LangSelected, "All Membranes For") + " ( " + gMainForm.lblWaterType + " )"
                End If
            End If
        End If
    End Sub
End Class
