' Shows the design-guidelines grid of a linked frmDesignGuidelines as a printable local report. On
' load it sets translated labels and a version string as report parameters. It then copies the
' grid cells into a string-typed DataTable and binds that table as the data source
' "DesignGuideLinesData". Finally it renders the report in print layout at page width. refDGForm
' must be assigned before the form loads, because both filling steps read it. Export is taken over
' so that the handler picks the target path and opens the written file, and closing releases the
' report's sandbox app domain.
Imports Microsoft.Reporting.WinForms

Public Class frmDesignGuidelinesPrintReport
    ''' <summary>
    ''' Read by SetParameter for unittype and by DeisgnGuidelinesData for dgvDesignGuidelines, so it
    ''' must refer to a live form when Load runs.
    ''' </summary>
    Public refDGForm As frmDesignGuidelines
    ''' <summary>
    ''' Its name matches the data source name used in the Load handler; it receives columns and rows
    ''' only through DeisgnGuidelinesData.
    ''' </summary>
    Dim dtDesignGuidelines As New DataTable("DesignGuideLinesData")
    Public Sub SetParameter()
        Dim FullVersion As String = System.Windows.Forms.Application.ProductVersion 'MOD 4.5.0
        Dim arrVersion() As String = FullVersion.Split(".")
        Dim MajorVersion As String = arrVersion(0) & "." & arrVersion(1)
        Dim parVersion As New ReportParameter
        parVersion.Name = "version"
        ' The value is the translated label, a space, MajorVersion, ".", ImsdData.GetVersion(), a
        ' space and indicateLevel, with + and & both joining strings here.
        parVersion.Values.Add(gLanguage.GetValue(LangSelected, " Version :") + " " & MajorVersion & "." & ImsdData.GetVersion() & " " & indicateLevel) 'MOD 4.6.12
        ' Each parameter is set in its own call, and its Name must match a parameter declared in
        ' the report definition.
        ReportViewer1.LocalReport.SetParameters(parVersion)

        Dim prTitle As New ReportParameter
        prTitle.Name = "PRHeader"
        prTitle.Values.Add(gLanguage.GetValue(LangSelected, "Integrated Membranes Solutions Design Software")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(prTitle)


        Dim rep As String
        rep = refDGForm.unittype
        
        Dim parTitle As New ReportParameter
        parTitle.Name = "ReportTitle"
        ' unittype is spliced into the English text before the lookup, so each unit value needs
        ' its own translation key; "SI" would give the key "Design guidelines in SI units".
        Dim reportTitle = "Design guidelines in " + rep + " units"
        parTitle.Values.Add(gLanguage.GetValue(LangSelected, reportTitle)) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parTitle)

        Dim parFooter As New ReportParameter
        parFooter.Name = "PRFooter"
        parFooter.Values.Add(gLanguage.GetValue(LangSelected, "Product performance calculations are based on nominal element performance when operated on a feed water of acceptable quality. The results shown on the printouts produced by this program are estimates of product performance. No guarantee of product or system performance is expressed or implied unless provided in a separate warranty statement signed by an authorized Pelderix representative. Calculations for chemical consumption are provided for convenience and are based on various assumptions concerning water quality and composition. As the actual amount of chemical needed for pH adjustment is feedwater dependent and not membrane dependent, Pelderix does not warrant chemical consumption. If a product or system warranty is required, please contact your Pelderix representative. Non-standard or extended warranties may result in different pricing than previously quoted.")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parFooter)

        Dim parPage As New ReportParameter
        parPage.Name = "Page"
        parPage.Values.Add(gLanguage.GetValue(LangSelected, "Page")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parPage)

        ' From here on the parameters carry the translated header texts for the table: the
        ' Parameter, Unit and Level columns, then one label per data column.
        Dim parParameter As New ReportParameter
        parParameter.Name = "LanParameter"
        parParameter.Values.Add(gLanguage.GetValue(LangSelected, "Parameter")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parParameter)

        Dim parUnit As New ReportParameter
        parUnit.Name = "LanUnit"
        parUnit.Values.Add(gLanguage.GetValue(LangSelected, "Unit")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parUnit)

        Dim parLevel As New ReportParameter
        parLevel.Name = "LanLevel"
        parLevel.Values.Add(gLanguage.GetValue(LangSelected, "Level")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parLevel)

        Dim parBWNF As New ReportParameter
        parBWNF.Name = "LanBWNF"
        parBWNF.Values.Add(gLanguage.GetValue(LangSelected, "Brackish Well Non-Fouling")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parBWNF)

        Dim parBWHF As New ReportParameter
        parBWHF.Name = "LanBWHF"
        parBWHF.Values.Add(gLanguage.GetValue(LangSelected, "Brackish Well High-Fouling")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parBWHF)

        Dim parBSC As New ReportParameter
        parBSC.Name = "LanBSC"
        parBSC.Values.Add(gLanguage.GetValue(LangSelected, "Brackish Surface Conv.")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parBSC)

        Dim parBSMFUF As New ReportParameter
        parBSMFUF.Name = "LanBSMFUF"
        parBSMFUF.Values.Add(gLanguage.GetValue(LangSelected, "Brackish Surface MF/UF")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parBSMFUF)

        Dim parSWC As New ReportParameter
        parSWC.Name = "LanSWC"
        parSWC.Values.Add(gLanguage.GetValue(LangSelected, "Sea Well Conv.")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parSWC)

        Dim parSSC As New ReportParameter
        parSSC.Name = "LanSSC"
        parSSC.Values.Add(gLanguage.GetValue(LangSelected, "Sea Surface Conv.")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parSSC)

        Dim parSSMFUF As New ReportParameter
        parSSMFUF.Name = "LanSSMFUF"
        parSSMFUF.Values.Add(gLanguage.GetValue(LangSelected, "Sea Surface MF/UF")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parSSMFUF)

        Dim parMTWC As New ReportParameter
        parMTWC.Name = "LanMTWC"
        parMTWC.Values.Add(gLanguage.GetValue(LangSelected, "Muni Teritary Waste Conv.")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parMTWC)

        Dim parMTWMFUF As New ReportParameter
        parMTWMFUF.Name = "LanMTWMFUF"
        parMTWMFUF.Values.Add(gLanguage.GetValue(LangSelected, "Muni Teritary Waste MF/UF")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parMTWMFUF)

        Dim parROP As New ReportParameter
        parROP.Name = "LanROP"
        parROP.Values.Add(gLanguage.GetValue(LangSelected, "RO Perm.")) 'MOD 4.0.9
        ReportViewer1.LocalReport.SetParameters(parROP)

    End Sub
    Public Sub DeisgnGuidelinesData()
        ' All thirteen columns are strings, and their names must match the fields the report's
        ' dataset expects, because the report binds by field name.
        With dtDesignGuidelines.Columns
            .Add("Particular", System.Type.GetType("System.String"))
            .Add("Level", System.Type.GetType("System.String"))
            .Add("Unit", System.Type.GetType("System.String"))
            .Add("BWNF", System.Type.GetType("System.String"))
            .Add("BWHF", System.Type.GetType("System.String"))
            .Add("BSC", System.Type.GetType("System.String"))
            .Add("BSMFUF", System.Type.GetType("System.String"))
            .Add("SWC", System.Type.GetType("System.String"))
            .Add("SSC", System.Type.GetType("System.String"))
            .Add("SSMFUF", System.Type.GetType("System.String"))
            .Add("MTWC", System.Type.GetType("System.String"))
            .Add("MTWMFUF", System.Type.GetType("System.String"))
            .Add("ROP", System.Type.GetType("System.String"))
        End With
        With dtDesignGuidelines.Rows
            ' Rows are copied in grid order, and the table starts empty with one row added per
            ' pass, so .Item(i) is always the row just added.
            For i As Integer = 0 To refDGForm.dgvDesignGuidelines.RowCount - 1
                .Add()
                .Item(i)("Particular") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(0).Value
                ' Grid cell 1 goes to Unit and cell 2 to Level, even though the table declares
                ' Level before Unit; assignment is by column name, so the declared order does not
                ' matter.
                .Item(i)("Unit") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(1).Value
                .Item(i)("Level") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(2).Value
                .Item(i)("BWNF") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(3).Value
                .Item(i)("BWHF") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(4).Value
                .Item(i)("BSC") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(5).Value
                .Item(i)("BSMFUF") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(6).Value
                .Item(i)("SWC") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(7).Value
                .Item(i)("SSC") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(8).Value
                .Item(i)("SSMFUF") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(9).Value
                .Item(i)("MTWC") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(10).Value
                .Item(i)("MTWMFUF") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(11).Value
                .Item(i)("ROP") = refDGForm.dgvDesignGuidelines.Rows(i).Cells(12).Value
            Next
        End With
    End Sub
    Private Sub frmDesignGuidelinesPrintReport_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Unloads the sandbox app domain the local report uses for processing, so that domain does
        ' not outlive this form.
        Me.ReportViewer1.LocalReport.ReleaseSandboxAppDomain()
    End Sub

    Private Sub frmDesignGuidelinesPrintReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Parameters are set first, and the table is filled before it is wrapped in a
        ' ReportDataSource; the first RefreshReport then renders both.
        SetParameter()
        DeisgnGuidelinesData()
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("DesignGuideLinesData", dtDesignGuidelines))
        ' Print layout shows the report paginated as it would print, and PageWidth scales each
        ' page to the viewer's width.
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
        ReportViewer1.RefreshReport()
        ' Sends a TAB keystroke to the active control between two refreshes, so the report is
        ' rendered again after focus moves.
        SendKeys.Send("{TAB}")
        ReportViewer1.RefreshReport()

    End Sub

    Private Sub ReportViewer1_ReportExport(ByVal sender As System.Object, ByVal e As Microsoft.Reporting.WinForms.ReportExportEventArgs) Handles ReportViewer1.ReportExport
        ' Cancelling stops the viewer's own export, so the dialog and ExportDialog call below do
        ' the work instead.
        e.Cancel = True

        Dim saveFileDlg As New SaveFileDialog
        ' Only the excel, pdf and word renderers get a filter; any other renderer leaves Filter
        ' unset, and FilterIndex 1 then has nothing to select.
        If (e.Extension.Name.ToLower() = "excel") Then
            saveFileDlg.Filter = "Excel Workbook (*.xls)|*.xls|All files (*.*)|*.*"
        ElseIf (e.Extension.Name.ToLower() = "pdf") Then
            saveFileDlg.Filter = "PDF files (*.pdf)|*.pdf|All files (*.*)|*.*"
        ElseIf (e.Extension.Name.ToLower() = "word") Then
            saveFileDlg.Filter = "Word Documents (*.doc)|*.doc|All files (*.*)|*.*"
        End If
        saveFileDlg.FilterIndex = 1
        If saveFileDlg.ShowDialog() = DialogResult.OK Then
            Dim stream As System.IO.Stream = Nothing
            ' Opening the chosen path creates the file or truncates an existing one, and closing
            ' it at once releases the handle before ExportDialog writes there.
            stream = saveFileDlg.OpenFile()
            stream.Close()

            ' Renders the report with the renderer and device info of the cancelled export,
            ' writing to the path picked in the dialog.
            ReportViewer1.ExportDialog(e.Extension, e.DeviceInfo, saveFileDlg.FileName)
            ' Opens the exported file with the program associated with its extension; where there
            ' is none (Mono then throws) the written file stands.
            Try
                System.Diagnostics.Process.Start(saveFileDlg.FileName)
            Catch ex As System.ComponentModel.Win32Exception
            End Try
        End If
        Return
    End Sub
End Class
