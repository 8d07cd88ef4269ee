' Saves the summary form's option checkboxes, ion-grid ticks, range controls and unit captions
' into gSysdata, then calls SummaryCalc and exports the shared Csv table as a comma-separated file
' or as a spreadsheet through clsXLSReader. All settings are written and saved before SummaryCalc
' is called, and a False result ends the method with no file written. Both exports read Csv from
' row 1 to ArrayCtr - 1 and from column 1 to CsvColumns, and both delete any existing file at the
' target path first. The spreadsheet puts Csv row 1 on sheet row 4, under a two-row project
' header. It then hides columns by setting their width to 0: parameter columns whose checkbox on
' tpRODesign is cleared, and ion columns whose grid row is unticked, with the Pass2 ion blocks
' handled only for a two-pass design.
Imports System.IO

Partial Public Class frmSummaryCalc
    Inherits frmBaseForms

    ''' <summary>
    ''' filename is the output path, and an empty string picks a default file. The kind of output
    ''' depends on the form flags bOpeninCSV, bSaveinCSV, bOpeninExcel and bSaveinExcel, which this
    ''' method reads but never changes.
    ''' </summary>
    Public Sub SummaryCalculation(ByVal filename As String)

        ' Each checkbox is stored under its own key as the lowercase text "true" or "false". Every
        ' key is written on each call, so a cleared box replaces an earlier "true".
        If chkFeedTemp.Checked = False Then
            gSysdata.SetData("FEED_TEMP", "false")
        Else
            gSysdata.SetData("FEED_TEMP", "true")
        End If
        If chkPerRec.Checked = False Then
            gSysdata.SetData("PERMEATE_REC", "false")
        Else
            gSysdata.SetData("PERMEATE_REC", "true")
        End If
        If chkMembraneAge.Checked = False Then
            gSysdata.SetData("MEMBRANE_AGE", "false")
        Else
            gSysdata.SetData("MEMBRANE_AGE", "true")
        End If
        If chkFeedpH1.Checked = False Then
            gSysdata.SetData("FEED_PH_1", "false")
        Else
            gSysdata.SetData("FEED_PH_1", "true")
        End If
        If chkFeedpH2.Checked = False Then
            gSysdata.SetData("FEED_PH_2", "false")
        Else
            gSysdata.SetData("FEED_PH_2", "true")
        End If
        If chkFeedPressure.Checked = False Then
            gSysdata.SetData("FEED_PRESSURE", "false")
        Else
            gSysdata.SetData("FEED_PRESSURE", "true")
        End If
        If chkFeedFlow.Checked = False Then
            gSysdata.SetData("FEED_FLOW", "false")
        Else
            gSysdata.SetData("FEED_FLOW", "true")
        End If
        If chkFeedTDS.Checked = False Then
            gSysdata.SetData("FEED_TDS", "false")
        Else
            gSysdata.SetData("FEED_TDS", "true")
        End If
        If chkPumpSpeEnergy.Checked = False Then
            gSysdata.SetData("PUMP_SPECIFIC_ENERGY", "false")
        Else
            gSysdata.SetData("PUMP_SPECIFIC_ENERGY", "true")
        End If
        If chkPerFlow.Checked = False Then
            gSysdata.SetData("PERMEATE_FLOW", "false")
        Else
            gSysdata.SetData("PERMEATE_FLOW", "true")
        End If
        If chkPerTDS.Checked = False Then
            gSysdata.SetData("PERMEATE_TDS", "false")
        Else
            gSysdata.SetData("PERMEATE_TDS", "true")
        End If
        If chkBrinePressure.Checked = False Then
            gSysdata.SetData("BRINE_PRESSURE", "false")
        Else
            gSysdata.SetData("BRINE_PRESSURE", "true")
        End If
        If chkBrineFlow.Checked = False Then
            gSysdata.SetData("BRINE_FLOW", "false")
        Else
            gSysdata.SetData("BRINE_FLOW", "true")
        End If
        If chkBrineTDS.Checked = False Then
            gSysdata.SetData("BRINE_TDS", "false")
        Else
            gSysdata.SetData("BRINE_TDS", "true")
        End If
        If chkSumBrineLSI.Checked = False Then
            gSysdata.SetData("BRINE_LSI", "false")
        Else
            gSysdata.SetData("BRINE_LSI", "true")
        End If
        If chkSumBrineSDSI.Checked = False Then
            gSysdata.SetData("BRINE_SDSI", "false")
        Else
            gSysdata.SetData("BRINE_SDSI", "true")
        End If
        If chkPass1.Checked = False Then
            gSysdata.SetData("PASS1_PERMEATE", "false")
        Else
            gSysdata.SetData("PASS1_PERMEATE", "true")
        End If
        If chkPass2.Checked = False Then
            gSysdata.SetData("PASS2_PERMEATE", "false")
        Else
            gSysdata.SetData("PASS2_PERMEATE", "true")
        End If
        If chkBlendedProduct.Checked = False Then
            gSysdata.SetData("BLENDED_PRODUCT", "false")
        Else
            gSysdata.SetData("BLENDED_PRODUCT", "true")
        End If
        If chkBlendedStream.Checked = False Then
            gSysdata.SetData("BLENDED_STREAM", "false")
        Else
            gSysdata.SetData("BLENDED_STREAM", "true")
        End If

        ' Grid ticks are stored by row position and numbered from 1, so row 0 of dgvCationList
        ' becomes GRID_CAT_VALUE_1. A ticked row is stored as "True" with a capital T, unlike the
        ' checkbox keys above. Only keys 1 to RowCount are written, so a higher-numbered key left
        ' from a longer grid keeps its old text.
        Dim i As Integer = 1
        For j = 0 To dgvCationList.RowCount - 1
            If dgvCationList.Rows(j).Cells(0).Value = True Then
                gSysdata.SetData("GRID_CAT_VALUE_" + CStr(i), "True")
            Else
                gSysdata.SetData("GRID_CAT_VALUE_" + CStr(i), "false")
            End If
            i = i + 1
        Next
        ' The anion grid is stored the same way under GRID_AN_VALUE_. Its counter j1 starts at 1
        ' while j2 walks the rows from 0.
        Dim j1 As Integer = 1
        For j2 = 0 To dgvAnionList.RowCount - 1
            If dgvAnionList.Rows(j2).Cells(0).Value = True Then
                gSysdata.SetData("GRID_AN_VALUE_" + CStr(j1), "True")
            Else
                gSysdata.SetData("GRID_AN_VALUE_" + CStr(j1), "false")
            End If
            j1 = j1 + 1
        Next

        ' Range bounds come from the track bars, and the range steps come from the numeric
        ' up-downs. CStr formats them with the current culture, so a Decimal step of 0.5 is stored
        ' as "0,5" under a culture that uses a comma as its decimal separator.
        gSysdata.SetData("TEMPERATURE_LOW", CStr(tbTemperatureLow.Value))
        gSysdata.SetData("TEMPERATURE_HIGH", CStr(tbTemperatureHigh.Value))
        gSysdata.SetData("AGE_LOW", CStr(tbAgeLow.Value))
        gSysdata.SetData("AGE_HIGH", CStr(tbAgeHigh.Value))
        gSysdata.SetData("RECOVERY_LOW", CStr(tbRecoveryLow.Value))
        gSysdata.SetData("RECOVERY_HIGH", CStr(tbRecoveryHigh.Value))
        gSysdata.SetData("FEED_PH_1_LOW", CStr(tbFeedpHPass1Low.Value))
        gSysdata.SetData("FEED_PH_1_HIGH", CStr(tbFeedpHPass1High.Value))
        gSysdata.SetData("FEED_PH_2_LOW", CStr(tbFeedpHPass2Low.Value))
        gSysdata.SetData("FEED_PH_2_HIGH", CStr(tbFeedpHPass2High.Value))
        gSysdata.SetData("TEMPERATURE_RANGE", CStr(nudTemp.Value))
        gSysdata.SetData("AGE_RANGE", CStr(nudAge.Value))
        gSysdata.SetData("RECOVERY_RANGE", CStr(nudRecovery.Value))
        gSysdata.SetData("FEED_PH_1_RANGE", CStr(nudFeedphPass1.Value))
        gSysdata.SetData("FEED_PH_2_RANGE", CStr(nudFeedphPass2.Value))

        ' Unit captions are copied as the displayed text, so the stored settings carry the units
        ' the ranges were shown in.
        gSysdata.SetData("TEMP_UNIT", lblTempUnit2.Text)
        gSysdata.SetData("AGE_UNIT", lblAgeUnit2.Text)
        gSysdata.SetData("RECOVERY_UNIT", lblRecoveryUnit2.Text)
        ' The settings are saved before SummaryCalc runs, so they persist even when it returns
        ' False and the method leaves without writing a file.
        gSysdata.Save("")
        If SummaryCalc() = True Then
            'Proceed for Excel file creation or CSV file creation
        Else
            'Exit the function
            Exit Sub
        End If

        ' The CSV branch is taken when either CSV flag is set, and the spreadsheet is built only
        ' otherwise, so a CSV flag wins over an Excel flag.
        If bOpeninCSV = True Or bSaveinCSV = True Then
            'Proceed for CSV generation
            lblCalculationStatus.Text = "Generating CSV file....."
            If filename = "" Then
                ' The "\.." step moves one folder above Application.CommonAppDataPath, which ends
                ' in the product version folder, so the default file does not sit inside a
                ' version-specific folder.
                filename = Application.CommonAppDataPath & "\..\ROSummary.csv"
            End If
            ' Deleting first turns a locked file, such as one still open in a spreadsheet, into a
            ' message and an early exit before any writing starts, with the status left empty so
            ' the export does not count as done.
            Try
                If System.IO.File.Exists(filename) Then
                    System.IO.File.Delete(filename)
                End If
            Catch ex As Exception
                ' False converts to 0 in this sum, so the style is OkOnly with the critical icon.
                MsgBox("Error in File generation" + vbCrLf + ex.Message, False + MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Summary Calc")
                lblCalculationStatus.Text = ""
                Exit Sub
            End Try

            ' The StreamWriter uses its default UTF-8 encoding and keeps the file open until Close
            ' below.
            Dim tw As New StreamWriter(filename)
            Dim strLine As String = ""
            ' ArrayCtr is one past the last filled row, and Csv is indexed from 1. For example,
            ' ArrayCtr = 5 writes rows 1 to 4. Each line takes every column, as the sheet below.
            For i1 = 1 To ArrayCtr - 1
                strLine = ""
                For j1 = 1 To CsvColumns
                    ' A field with a comma (the header "Feed water pH, pass 2") is quoted, so it
                    ' stays one column.
                    Dim field As String = If(InStr(Csv(i1, j1), ",") > 0, """" & Csv(i1, j1) & """", Csv(i1, j1))
                    ' The first field starts the line so that no leading comma is written. For
                    ' example, fields a, b and c give "a,b,c".
                    If j1 = 1 Then
                        strLine = field
                    Else
                        strLine = strLine + "," + field
                    End If
                Next
                ' WriteLine ends each row with the platform newline, which is CRLF on Windows.
                tw.WriteLine(strLine)
            Next
            ' Close flushes the buffered text, so the rows are complete on disk only after this
            ' call.
            tw.Close()
        Else
            'Proceed for Excel generation
            ' The same default rule applies as for the CSV file, using ROSummary.xls in the same
            ' folder, and an earlier file is deleted first in the same way, so the sheet starts
            ' empty rather than under the rows of the earlier summary.
            If filename = "" Then
                filename = Application.CommonAppDataPath & "\..\ROSummary.xls"
            End If
            Try
                If System.IO.File.Exists(filename) Then
                    System.IO.File.Delete(filename)
                End If
            Catch ex As Exception
                MsgBox("Error in File generation" + vbCrLf + ex.Message, False + MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Summary Calc")
                lblCalculationStatus.Text = ""
                Exit Sub
            End Try
            ' The wait cursor covers the sheet build and all the column hiding, and it is restored
            ' just before the sheet is shown or saved.
            Me.Cursor = Cursors.WaitCursor
            ' The status text follows the first flag that is set, checked in this order. If none
            ' is set, the label keeps its earlier text.
            If bOpeninExcel = True Then
                lblCalculationStatus.Text = "Generating Excel sheet....."
            ElseIf bOpeninCSV Then
                lblCalculationStatus.Text = "Generating CSV file....."
            ElseIf bSaveinCSV Then
                lblCalculationStatus.Text = "Saving CSV file....."
            ElseIf bSaveinExcel Then
                lblCalculationStatus.Text = "Saving Excel sheet....."
            End If
            Dim XlsObj As New clsXLSReader
            XlsObj.OpenFile(filename, "", "", True)

            ' The bar runs from 0 to ArrayCtr, starts at 1 and steps once per Csv row. With
            ' ArrayCtr = 5, four rows move it from 1 to 5, so it is full when the loop ends.
            pbSumCalc.Value = 1
            pbSumCalc.Minimum = 0
            pbSumCalc.Maximum = ArrayCtr
            ' Rows 1 and 2 hold the project name and date, and row 3 is left blank. Columns A and
            ' B are widened so these labels fit.
            XlsObj.ColumnWidth("A") = 17
            XlsObj("A1") = "Project Name"
            XlsObj("A2") = "Project Date"
            XlsObj.ColumnWidth("B") = 17
            ' refImsFinalForm must be set when this runs, because its controls are read directly.
            XlsObj("B1") = refImsFinalForm.tbProjectName2.Text
            XlsObj("B2") = refImsFinalForm.lblDateActual.Text

            ' Csv row 1 lands on sheet row 4, which is why every header lookup below reads row 4.
            Dim RowCtr As Integer = 4
            For i = 1 To ArrayCtr - 1
                For j = 1 To CsvColumns
                    ' Column letters come from the 1-based index j. Up to 26 the name is one
                    ' letter (1 is A, 26 is Z). Above 26 there is a prefix from j / 26 and a
                    ' second letter from j Mod 26, so 28 gives A then B, which is AB.
                    If j > 26 Then
                        ' A multiple of 26 would give a second letter from Mod 0, so it is written
                        ' as a prefix plus Z, with the prefix taken from (j - 26) / 26. For
                        ' example, 52 gives A and then Z, which is AZ.
                        If (j Mod 26) = 0 Then
                            XlsObj(Chr(Int((j - 26) / 26) + 64) & "Z" & CStr(RowCtr)) = Csv(i, j)
                        Else
                            XlsObj(Chr(Int(((j) / 26)) + 64) & Chr((j Mod 26) + 64) & CStr(RowCtr)) = Csv(i, j)
                        End If
                    Else
                        XlsObj(Chr(j + 64) & CStr(RowCtr)) = Csv(i, j)
                    End If
                Next
                ' RowCtr stays three ahead of i, so Csv row i goes on sheet row i + 3.
                RowCtr = RowCtr + 1
                pbSumCalc.Increment(1)
                ' DoEvents lets the progress bar repaint and the form respond between rows, and
                ' other events on this form can also run while the sheet is built.
                Application.DoEvents()
            Next

            Dim bCheck As Boolean = False
            Dim strCheckbox As String = ""
            ' Each checkbox on tpRODesign is matched against the header row. A header matches when
            ' it contains the checkbox caption, ignoring case, and also contains "Pass1" or
            ' "Pass2" exactly as written. A cleared checkbox hides the matching columns by setting
            ' their width to 0.
            For Each c In tpRODesign.Controls

                If TypeOf c Is CheckBox Then
                    ' Here i1 counts from 0 for single letters, so Chr(i1 + 65) makes 0 column A
                    ' and 25 column Z. Above 26 the two-letter form matches the write loop, so 27
                    ' is AA.
                    For i1 = 0 To 99
                        If (i1 > 26) Then
                            If (i1 Mod 26) = 0 Then
                                If UCase(XlsObj(Chr(Int((i1 - 26) / 26) + 65) & CStr(4))).Contains(UCase(CType(c, CheckBox).Text)) = True And XlsObj(Chr(Int((i1 - 26) / 26) + 65) & CStr(4)).Contains("Pass1") Then
                                    bCheck = True
                                    strCheckbox = Chr(i1 + 65)
                                ElseIf UCase(XlsObj(Chr(Int((i1 - 26) / 26) + 65) & CStr(4))).Contains(UCase(CType(c, CheckBox).Text)) = True And XlsObj(Chr(Int((i1 - 26) / 26) + 65) & CStr(4)).Contains("Pass2") Then
                                    bCheck = True
                                    strCheckbox = Chr(i1 + 65)
                                    Exit For
                                End If
                            Else
                                If UCase(XlsObj(Chr((Int(i1 / 26)) + 64) & Chr((i1 Mod 26) + 64) & CStr(4))).Contains(UCase(CType(c, CheckBox).Text)) = True And XlsObj(Chr(Int(i1 / 26) + 64) & Chr((i1 Mod 26) + 64) & CStr(4)).Contains("Pass1") Then
                                    bCheck = True
                                    strCheckbox = Chr(Int(i1 / 26) + 64) & Chr((i1 Mod 26) + 64)
                                    If CType(c, CheckBox).CheckState = CheckState.Unchecked And bCheck = True Then
                                        XlsObj.ColumnWidth(strCheckbox) = 0
                                    End If
                                ElseIf UCase(XlsObj(Chr((Int(i1 / 26)) + 64) & Chr((i1 Mod 26) + 64) & CStr(4))).Contains(UCase(CType(c, CheckBox).Text)) = True And XlsObj(Chr(Int(i1 / 26) + 64) & Chr(i1 Mod 26 + 64) & CStr(4)).Contains("Pass2") Then
                                    bCheck = True
                                    strCheckbox = Chr(Int(i1 / 26) + 64) & Chr((i1 Mod 26) + 64)
                                    If CType(c, CheckBox).CheckState = CheckState.Unchecked And bCheck = True Then
                                        XlsObj.ColumnWidth(strCheckbox) = 0
                                    End If
                                    Exit For
                                End If
                            End If

                        Else
                            ' This Pass1 branch does not leave the loop, so every Pass1 header
                            ' containing the caption is hidden while the box is cleared. The scan
                            ' then goes on and can also reach the Pass2 column.
                            If UCase(XlsObj(Chr(i1 + 65) & CStr(4))).Contains(UCase(CType(c, CheckBox).Text)) = True And XlsObj(Chr(i1 + 65) & CStr(4)).Contains("Pass1") Then
                                bCheck = True
                                strCheckbox = Chr(i1 + 65)
                                If CType(c, CheckBox).CheckState = CheckState.Unchecked And bCheck = True Then
                                    XlsObj.ColumnWidth(strCheckbox) = 0
                                End If
                            ElseIf UCase(XlsObj(Chr(i1 + 65) & CStr(4))).Contains(UCase(CType(c, CheckBox).Text)) = True And XlsObj(Chr(i1 + 65) & CStr(4)).Contains("Pass2") Then
                                ' A Pass2 match ends the scan for this checkbox, so at most one
                                ' Pass2 column is handled for each checkbox.
                                bCheck = True
                                strCheckbox = Chr(i1 + 65)
                                ' Only the checkbox's own header is hidden here: the pass 2 pH header
                                ' also holds the pass 1 pH caption, and has a checkbox of its own.
                                If CType(c, CheckBox).CheckState = CheckState.Unchecked And XlsObj(strCheckbox & CStr(4)) = CType(c, CheckBox).Text & " (Pass2)" Then
                                    XlsObj.ColumnWidth(strCheckbox) = 0
                                End If
                                Exit For
                            End If
                        End If
                    Next
                End If
            Next

            ' Finds the first header, from index 1 upward, that contains "Ca" and "Pass1". Index 1
            ' is column B under the Chr(i + 65) form, so column A is not examined. If no header
            ' matches, colStartCation stays 0.
            Dim colStartCation As Integer = 0
            For i = 1 To 100
                If i > 26 Then
                    If (i Mod 26) = 0 Then
                        If (XlsObj(Chr(i + 65) & CStr(4)).Contains("Ca")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass1")) Then
                            colStartCation = i
                            Exit For
                        End If

                    Else
                        If (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("Ca")) And (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("Pass1")) Then
                            colStartCation = i
                            Exit For
                        End If
                    End If
                Else
                    If (XlsObj(Chr(i + 65) & CStr(4)).Contains("Ca")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass1")) Then
                        colStartCation = i
                        Exit For
                    End If
                End If
            Next
            Dim bCheckCation As Boolean = False
            Dim strCationCheckbox As String = ""
            ' Checks one index for each grid row, and index 26, which names no column (up to 26 an
            ' index i is column Chr(i + 65), above it AA is 27). A column stays visible only when
            ' its header equals a grid ion name, trimmed, plus " (Pass1)", and that grid row is
            ' ticked. A column that matches no grid row is hidden as well.
            For i = colStartCation To colStartCation + dgvCationList.RowCount
                bCheckCation = False
                For j = 0 To dgvCationList.RowCount - 1
                    ' Grid ion names are trimmed before the compare, so padding in the grid cell
                    ' does not stop a match, while the header text is compared as stored.
                    Dim strCation As String = dgvCationList.Rows(j).Cells("colIonList").Value
                    If (i > 26) Then
                        ' Above 26 the column name is a prefix from Int(i / 26) and a second
                        ' letter from i - 26, so 27 gives AA and 28 gives AB.
                        If (XlsObj(Chr(Int(i / 26) + 64) & Chr(i - 26 + 64) & CStr(4)).Equals(strCation.Trim & " (Pass1)")) And (XlsObj(Chr(Int(i / 26) + 64) & Chr(i - 26 + 64) & CStr(4)).Contains("Pass1")) Then
                            If dgvCationList.Rows(j).Cells(0).Value Then
                                ' Reassigning colStartCation does not move the loop, because the
                                ' bounds of a VB For loop are evaluated once, before the first
                                ' pass.
                                colStartCation = i
                                bCheckCation = True
                                Exit For
                            Else
                                ' An unticked row whose name matches hides the column at once. The
                                ' check after the inner loop then hides it again, because
                                ' bCheckCation stays False unless some ticked row also matches.
                                strCationCheckbox = Chr(Int(i / 26) + 64) & Chr(i - 26 + 64) & CStr(4)
                                XlsObj.ColumnWidth(strCationCheckbox) = 0
                            End If
                        End If
                    Else
                        If (XlsObj(Chr(i + 65) & CStr(4)).Equals(strCation.Trim & " (Pass1)")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass1")) Then
                            If dgvCationList.Rows(j).Cells(0).Value Then
                                colStartCation = i
                                bCheckCation = True
                                Exit For
                            Else
                                strCationCheckbox = Chr(i + 65)
                                XlsObj.ColumnWidth(strCationCheckbox) = 0
                            End If
                        End If
                    End If
                Next
                If bCheckCation = False Then
                    If (i > 26) Then
                        strCationCheckbox = Chr(Int(i / 26) + 64) & Chr(i - 26 + 64)
                    Else
                        strCationCheckbox = Chr(i + 65)
                    End If
                    XlsObj.ColumnWidth(strCationCheckbox) = 0
                End If
            Next

            ' The Pass2 cation and anion scans run only when the pass count is 2, and they are
            ' skipped for any other count.
            If gPassCount.PassCount = 2 Then
                Dim colStartCation1 As Integer = 0
                ' This is the same search as for Pass1 but for "Pass2", and here a multiple of 26
                ' is read as a prefix plus Z, so 52 gives AZ. If nothing matches, colStartCation1
                ' stays 0.
                For i = 1 To 100
                    If (i > 26) Then
                        If (i Mod 26) = 0 Then
                            If (XlsObj(Chr(Int((i - 26) / 26) + 64) & "Z" & CStr(4)).Contains("Ca")) And (XlsObj(Chr(Int((i - 26) / 26) + 64) & "Z" & CStr(4)).Contains("Pass2")) Then
                                colStartCation1 = i
                                Exit For
                            End If
                        Else

                            If (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("Ca")) And (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("Pass2")) Then
                                colStartCation1 = i
                                Exit For
                            End If
                        End If
                    Else
                        If (XlsObj(Chr(i + 65) & CStr(4)).Contains("Ca")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass2")) Then
                            colStartCation1 = i
                            Exit For
                        End If
                    End If
                Next
                bCheckCation = False
                strCationCheckbox = ""
                ' The Pass2 cation block lies past Z, so it is checked over one column for each
                ' grid row.
                For i = colStartCation1 To colStartCation1 + dgvCationList.RowCount - 1
                    bCheckCation = False
                    For j = 0 To dgvCationList.RowCount - 1
                        Dim strCation As String = dgvCationList.Rows(j).Cells("colIonList").Value
                        If (i > 26) Then
                            If (i Mod 26) = 0 Then
                                ' For a multiple of 26 the column is a prefix from (i - 26) / 26
                                ' plus Z, so 78 gives B then Z, which is BZ.
                                If (XlsObj(Chr(Int((i - 26) / 26) + 64) & "Z" & CStr(4)).Equals(strCation.Trim & " (Pass2)")) And (XlsObj(Chr(Int((i - 26) / 26) + 64) & "Z" & CStr(4)).Contains("Pass2")) Then
                                    If dgvCationList.Rows(j).Cells(0).Value Then
                                        colStartCation1 = i
                                        bCheckCation = True
                                        Exit For
                                    Else
                                        strCationCheckbox = Chr(Int((i - 26) / 26) + 64) & "Z"
                                        XlsObj.ColumnWidth(strCationCheckbox) = 0
                                    End If
                                End If
                            Else
                                If (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Equals(strCation.Trim & " (Pass2)")) And (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("Pass2")) Then
                                    If dgvCationList.Rows(j).Cells(0).Value Then
                                        colStartCation1 = i
                                        bCheckCation = True
                                        Exit For
                                    Else
                                        strCationCheckbox = Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)
                                        XlsObj.ColumnWidth(strCationCheckbox) = 0
                                    End If
                                End If
                            End If
                        Else
                            If (XlsObj(Chr(i + 65) & CStr(4)).Equals(strCation.Trim & " (Pass2)")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass2")) Then
                                If dgvCationList.Rows(j).Cells(0).Value Then
                                    colStartCation1 = i
                                    bCheckCation = True
                                    Exit For
                                Else
                                    strCationCheckbox = Chr(i + 65)
                                    XlsObj.ColumnWidth(strCationCheckbox) = 0
                                End If
                            End If
                        End If
                    Next
                    If bCheckCation = False Then
                        If (i > 26) Then
                            ' The hidden column uses the same letter form as the header read. For
                            ' example, i = 28 gives A then Chr(2 + 64), which is AB, and i = 78
                            ' gives BZ.
                            If (i Mod 26) = 0 Then
                                strCationCheckbox = Chr(Int((i - 26) / 26) + 64) & "Z"
                            Else
                                strCationCheckbox = Chr(Int(i / 26) + 64) & Chr(i Mod 26 + 64)
                            End If
                        Else
                            strCationCheckbox = Chr(65 + i)
                        End If
                        XlsObj.ColumnWidth(strCationCheckbox) = 0
                    End If
                Next
            End If

            ' iRowCol is an Integer left unassigned, so it starts at 0. If no header from index 1
            ' to 81 contains both "CO3" and "Pass1", the anion scan starts from index 0.
            Dim iRowCol As Integer
            Dim colStartAnion As Integer = 0
            For i = 1 To 81
                If i > 26 Then
                    If (i Mod 26) = 0 Then
                        If (XlsObj(Chr(i + 65) & CStr(4)).Contains("CO3")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass1")) Then
                            iRowCol = i
                            Exit For
                        End If
                    Else
                        If (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("CO3")) And (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("Pass1")) Then
                            iRowCol = i
                            Exit For
                        End If
                    End If
                Else
                    If (XlsObj(Chr(i + 65) & CStr(4)).Contains("CO3")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass1")) Then
                        iRowCol = i
                        Exit For
                    End If
                End If
            Next

            colStartAnion = iRowCol
            Dim bCheckAnion As Boolean = False
            Dim strAnionCheckbox As String = ""
            ' Same keep-or-hide rule as the cation block, over one column for each grid row
            ' starting at the first "CO3" Pass1 header.
            For i = colStartAnion To colStartAnion + dgvAnionList.RowCount - 1
                bCheckAnion = False
                For j = 0 To dgvAnionList.RowCount - 1
                    ' Anion names come from the colAnionList cell and are trimmed the same way as
                    ' the cation names.
                    Dim strAnion As String = dgvAnionList.Rows(j).Cells("colAnionList").Value
                    ' Two-letter anion columns are built from i - 1. For i = 27, Int(26 / 26) = 1
                    ' and 26 Mod 26 = 0, giving A then A, which is AA; i = 52 gives AZ and i = 53
                    ' gives BA.
                    If (i > 26) Then
                        If (XlsObj(Chr(Int((i - 1) / 26) + 64) & Chr((i - 1) Mod 26 + 65) & CStr(4)).Equals(strAnion.Trim & " (Pass1)")) And (XlsObj(Chr(Int((i - 1) / 26) + 64) & Chr((i - 1) Mod 26 + 65) & CStr(4)).Contains("Pass1")) Then
                            If dgvAnionList.Rows(j).Cells(0).Value Then
                                ' As in the cation loop, changing colStartAnion here leaves the
                                ' loop range unchanged.
                                colStartAnion = i
                                bCheckAnion = True
                                strAnionCheckbox = Chr(Int((i - 1) / 26) + 64) & Chr((i - 1) Mod 26 + 65)
                                Exit For
                            Else
                                strAnionCheckbox = Chr(Int((i - 1) / 26) + 64) & Chr((i - 1) Mod 26 + 65) & CStr(4)
                                XlsObj.ColumnWidth(strAnionCheckbox) = 0
                            End If
                        End If
                    Else
                        If (XlsObj(Chr(i + 65) & CStr(4)).Equals(strAnion.Trim & " (Pass1)")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass1")) Then
                            If dgvAnionList.Rows(j).Cells(0).Value Then
                                colStartAnion = i
                                bCheckAnion = True
                                strAnionCheckbox = Chr(i + 65)
                                Exit For
                            Else
                                strAnionCheckbox = Chr(i + 65)
                                XlsObj.ColumnWidth(strAnionCheckbox) = 0
                            End If
                        End If
                    End If
                Next
                If bCheckAnion = False Then
                    If (i > 26) Then
                        strAnionCheckbox = Chr(Int((i - 1) / 26) + 64) & Chr((i - 1) Mod 26 + 65)
                    Else
                        strAnionCheckbox = Chr(i + 65)
                    End If
                    XlsObj.ColumnWidth(strAnionCheckbox) = 0
                End If
            Next

            If gPassCount.PassCount = 2 Then
                Dim colStartAnion1 As Integer = 0
                ' This finds the first header that contains both "CO3" and "Pass2", using the same
                ' letter forms as the Pass2 cation search. If none matches, colStartAnion1 stays
                ' 0.
                For i = 1 To 100
                    If i > 26 Then
                        If (i Mod 26) = 0 Then
                            If (XlsObj(Chr(Int((i - 26) / 26) + 64) & "Z" & CStr(4)).Contains("CO3")) And (XlsObj(Chr(Int((i - 26) / 26) + 64) & "Z" & CStr(4)).Contains("Pass2")) Then
                                colStartAnion1 = i
                                Exit For
                            End If
                        Else
                            If (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("CO3")) And (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("Pass2")) Then
                                colStartAnion1 = i
                                Exit For
                            End If
                        End If
                    Else
                        If (XlsObj(Chr(i + 65) & CStr(4)).Contains("CO3")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass2")) Then
                            colStartAnion1 = i
                            Exit For
                        End If
                    End If
                Next

                bCheckAnion = False
                strAnionCheckbox = ""
                ' The scan covers one column for each anion grid row, starting at the Pass2 "CO3"
                ' header. It follows the same keep-or-hide rule as the Pass1 anion block.
                For i = colStartAnion1 To colStartAnion1 + dgvAnionList.RowCount - 1
                    bCheckAnion = False

                    For j = 0 To dgvAnionList.RowCount - 1
                        Dim strAnion As String = dgvAnionList.Rows(j).Cells("colAnionList").Value
                        If (i > 26) Then
                            If (i Mod 26) = 0 Then
                                If (XlsObj(Chr(Int((i - 26) / 26) + 64) & "Z" & CStr(4)).Equals(strAnion.Trim & " (Pass2)")) And (XlsObj(Chr(Int((i - 26) / 26) + 64) & "Z" & CStr(4)).Contains("Pass2")) Then
                                    If dgvAnionList.Rows(j).Cells(0).Value Then
                                        colStartAnion1 = i
                                        bCheckAnion = True
                                        Exit For
                                    Else
                                        strAnionCheckbox = Chr(Int(i / 26) + 64) & Chr(i - 26 + 64) & CStr(4)
                                        XlsObj.ColumnWidth(strAnionCheckbox) = 0
                                    End If
                                End If
                            Else
                                If (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Equals(strAnion.Trim & " (Pass2)")) And (XlsObj(Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64) & CStr(4)).Contains("Pass2")) Then
                                    If dgvAnionList.Rows(j).Cells(0).Value Then
                                        colStartAnion1 = i
                                        bCheckAnion = True
                                        strAnionCheckbox = Chr(Int(i / 26) + 64) & Chr((i Mod 26) + 64)
                                        Exit For
                                    Else
                                        strAnionCheckbox = Chr(Int(i / 26) + 64) & Chr(i - 26 + 64) & CStr(4)
                                        XlsObj.ColumnWidth(strAnionCheckbox) = 0
                                    End If
                                End If
                            End If
                        Else
                            If (XlsObj(Chr(i + 65) & CStr(4)).Equals(strAnion.Trim & " (Pass2)")) And (XlsObj(Chr(i + 65) & CStr(4)).Contains("Pass2")) Then
                                If dgvAnionList.Rows(j).Cells(0).Value Then
                                    colStartAnion1 = i
                                    bCheckAnion = True
                                    Exit For
                                Else
                                    strAnionCheckbox = Chr(i + 65)
                                    XlsObj.ColumnWidth(strAnionCheckbox) = 0
                                End If
                            End If
                        End If
                    Next
                    If bCheckAnion = False Then
                        If (i > 26) Then
                            ' A multiple of 26 again takes the prefix-plus-Z name, so 52 hides AZ,
                            ' matching the header read above.
                            If (i Mod 26) = 0 Then
                                strAnionCheckbox = Chr(Int((i - 26) / 26) + 64) & "Z"
                            Else
                                strAnionCheckbox = Chr(Int(i / 26) + 64) & Chr(i Mod 26 + 64)
                            End If
                        Else
                            strAnionCheckbox = Chr(65 + i)
                        End If

                        XlsObj.ColumnWidth(strAnionCheckbox) = 0
                    End If
                Next
            End If
            ' The cursor is restored before the workbook is shown or saved, so the user is not
            ' left with the wait cursor over the spreadsheet.
            Me.Cursor = Cursors.Default
            ' In open mode the workbook is shown and left open. In save mode it is written to the
            ' path held by SaveFileDialog1, not to the filename argument, and then closed. With
            ' neither Excel flag set, the built sheet is neither shown nor saved.
            If bOpeninExcel = True Then
                XlsObj.Show()
            ElseIf bSaveinExcel = True Then
                XlsObj.SaveFile(SaveFileDialog1.FileName)
                ' Only the save path calls CloseFile and then releases XlsObj.
                XlsObj.CloseFile()
                XlsObj = Nothing
            End If
        End If
    End Sub

End Class
