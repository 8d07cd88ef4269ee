' Fills the report viewer's local report with named parameters before it renders. Most values are
' captions translated through gLanguage for LangSelected, and a few are values read from the
' design, the pass count and the main form. CommonParameter sets the shared header, footer and
' column captions; when its flag is true it also sets the page, water, limit-warning, two-pass and
' defaults-changed parameters. ChemicalReqSubReportParameter adds the chemical-cost captions and
' the pass count. Every parameter is pushed one at a time through SetParameters on
' ReportViewer1.LocalReport, so each name must be declared by the report definition loaded at that
' moment, and closing the form releases the report's sandbox domain.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports DrawObjects
Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the parameters for the chemical cost section. Call it only while a report that declares
    ''' these five names is loaded, since LocalReport rejects parameter names it does not define.
    ''' </summary>
    Public Sub ChemicalReqSubReportParameter()
        Dim paramname As New Microsoft.Reporting.WinForms.ReportParameter
        paramname.Name = "CostCalculationTitle"
        ' The title is taken as is from refDesForm and is not translated, unlike the two section
        ' headings below.
        paramname.Values.Add(refDesForm.Title)
        Me.ReportViewer1.LocalReport.SetParameters(paramname)

        Dim paramname15 As New Microsoft.Reporting.WinForms.ReportParameter()
        paramname15.Name = "CalculationChemCost"
        paramname15.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION OF CHEMICAL COST"))
        Me.ReportViewer1.LocalReport.SetParameters(paramname15)

        Dim paramname16 As New Microsoft.Reporting.WinForms.ReportParameter()
        paramname16.Name = "SummaryChemCost"
        paramname16.Values.Add(gLanguage.GetValue(LangSelected, "SUMMARY FOR CHEMICAL COST"))
        Me.ReportViewer1.LocalReport.SetParameters(paramname16)

        Dim paramname17 As New Microsoft.Reporting.WinForms.ReportParameter()
        paramname17.Name = "PassCount"
        ' ReportParameter.Values holds strings, so the numeric pass count reaches the report as
        ' text and any comparison on it happens inside the report.
        paramname17.Values.Add(gPassCount.PassCount)
        Me.ReportViewer1.LocalReport.SetParameters(paramname17)

        Dim paramname18 As New Microsoft.Reporting.WinForms.ReportParameter()
        paramname18.Name = "Pass2PermeateVisibility"
        ' Receives the same pass count as PassCount. The report, not this code, must turn the
        ' count into a show or hide decision for the second-pass permeate.
        paramname18.Values.Add(gPassCount.PassCount)
        Me.ReportViewer1.LocalReport.SetParameters(paramname18)

    End Sub
    ''' <summary>
    ''' Returns the number of rows a per-element table needs across all passes of m_Design. Each
    ''' stage adds the membranes in its first tube plus one extra row for the stage total. Example:
    ''' pass 1 has two stages of 6 and 4 elements and pass 2 has one stage of 7, giving
    ''' (6+1)+(4+1)+(7+1)=20. Only TubesList(0) is read, so every tube in a stage is counted as
    ''' holding that first tube's element count.
    ''' </summary>
    Public Function elementCount() As Integer
        Dim count As Integer = 0
        ' The loops run from 1, but Passes and StagesList are indexed from 0, hence the i - 1 and
        ' j - 1. A PassCount of 0 skips the loops and returns 0.
        For i = 1 To m_Design.PassCount
            For j = 1 To m_Design.Passes(i - 1).StagesList.Count
                count = count + m_Design.Passes(i - 1).StagesList(j - 1).TubesList(0).MembraneList.Count
                count = count + 1 'double loop as total row is used for total pressure
            Next
        Next
        Return count
    End Function
    ''' <summary>
    ''' Sets the captions shared by the design reports. The optional flag defaults to True; pass
    ''' False to skip everything from "Page" onward, because a loaded report that does not declare
    ''' those names would make SetParameters fail.
    ''' </summary>
    Public Sub CommonParameter(Optional ByVal bflag As Boolean = True)
        Dim param As New Microsoft.Reporting.WinForms.ReportParameter
        param.Name = "PRHeader"
        ' The English text is the lookup key. gLanguage.GetValue maps it to the caption for
        ' LangSelected, as it does for every translated parameter below.
        param.Values.Add(gLanguage.GetValue(LangSelected, "Integrated Membranes Solutions Design Software"))
        Me.ReportViewer1.LocalReport.SetParameters(param)

        Dim param2 As New Microsoft.Reporting.WinForms.ReportParameter
        param2.Name = "PRFooter"
        ' The whole disclaimer paragraph is the lookup key, so any edit to its wording changes the
        ' key searched for in gLanguage.
        param2.Values.Add(gLanguage.GetValue(LangSelected, "Product performance calculations are based on nominal element performance when operated on a feed water of acceptable quality. The results shown on the printouts produced by this program are estimates of product performance. No guarantee of product or system performance is expressed or implied unless provided in a separate warranty statement signed by an authorized Pelderix representative. Calculations for chemical consumption are provided for convenience and are based on various assumptions concerning water quality and composition. As the actual amount of chemical needed for pH adjustment is feedwater dependent and not membrane dependent, Pelderix does not warrant chemical consumption. If a product or system warranty is required, please contact your Pelderix representative. Non-standard or extended warranties may result in different pricing than previously quoted."))
        Me.ReportViewer1.LocalReport.SetParameters(param2)

        Dim param3 As New Microsoft.Reporting.WinForms.ReportParameter
        param3.Name = "ProjectName"
        param3.Values.Add(gLanguage.GetValue(LangSelected, "Project name"))
        Me.ReportViewer1.LocalReport.SetParameters(param3)

        Dim param4 As New Microsoft.Reporting.WinForms.ReportParameter
        param4.Name = "FlowVessels"
        param4.Values.Add(gLanguage.GetValue(LangSelected, "Flow / Vessel"))
        Me.ReportViewer1.LocalReport.SetParameters(param4)

        Dim param5 As New Microsoft.Reporting.WinForms.ReportParameter
        param5.Name = "Pass"
        param5.Values.Add(gLanguage.GetValue(LangSelected, "Pass -"))
        Me.ReportViewer1.LocalReport.SetParameters(param5)

        Dim param7 As New Microsoft.Reporting.WinForms.ReportParameter
        param7.Name = "Perm"
        param7.Values.Add(gLanguage.GetValue(LangSelected, "Perm."))
        Me.ReportViewer1.LocalReport.SetParameters(param7)

        Dim param8 As New Microsoft.Reporting.WinForms.ReportParameter
        param8.Name = "Flux"
        param8.Values.Add(gLanguage.GetValue(LangSelected, "Flux"))
        Me.ReportViewer1.LocalReport.SetParameters(param8)

        Dim param9 As New Microsoft.Reporting.WinForms.ReportParameter
        param9.Name = "Beta"
        param9.Values.Add(gLanguage.GetValue(LangSelected, "Beta"))
        Me.ReportViewer1.LocalReport.SetParameters(param9)

        Dim param10 As New Microsoft.Reporting.WinForms.ReportParameter
        param10.Name = "Pressure"
        param10.Values.Add(gLanguage.GetValue(LangSelected, "Pressure"))
        Me.ReportViewer1.LocalReport.SetParameters(param10)

        Dim param16 As New Microsoft.Reporting.WinForms.ReportParameter
        param16.Name = "StagePressure"
        param16.Values.Add(gLanguage.GetValue(LangSelected, "Stagewise Pressure"))
        Me.ReportViewer1.LocalReport.SetParameters(param16)

        Dim param11 As New Microsoft.Reporting.WinForms.ReportParameter
        param11.Name = "Element"
        param11.Values.Add(gLanguage.GetValue(LangSelected, "Element"))
        Me.ReportViewer1.LocalReport.SetParameters(param11)

        Dim param15 As New Microsoft.Reporting.WinForms.ReportParameter
        param15.Name = "Stage"
        param15.Values.Add(gLanguage.GetValue(LangSelected, "Stage"))
        Me.ReportViewer1.LocalReport.SetParameters(param15)

        Dim param14 As New Microsoft.Reporting.WinForms.ReportParameter
        param14.Name = "Flow"
        param14.Values.Add(gLanguage.GetValue(LangSelected, "Flow"))
        Me.ReportViewer1.LocalReport.SetParameters(param14)

        Dim param12 As New Microsoft.Reporting.WinForms.ReportParameter
        param12.Name = "Feed"
        param12.Values.Add(gLanguage.GetValue(LangSelected, "Feed"))
        Me.ReportViewer1.LocalReport.SetParameters(param12)

        Dim param13 As New Microsoft.Reporting.WinForms.ReportParameter
        param13.Name = "Conc"
        param13.Values.Add(gLanguage.GetValue(LangSelected, "Conc"))
        Me.ReportViewer1.LocalReport.SetParameters(param13)

        Dim param17 As New Microsoft.Reporting.WinForms.ReportParameter
        param17.Name = "Permeate"
        param17.Values.Add(gLanguage.GetValue(LangSelected, "Permeate Water"))
        Me.ReportViewer1.LocalReport.SetParameters(param17)

        Dim param18 As New Microsoft.Reporting.WinForms.ReportParameter
        param18.Name = "Boost"
        param18.Values.Add(gLanguage.GetValue(LangSelected, "Boost"))
        Me.ReportViewer1.LocalReport.SetParameters(param18)

        Dim param19 As New Microsoft.Reporting.WinForms.ReportParameter
        param19.Name = "Type"
        param19.Values.Add(gLanguage.GetValue(LangSelected, "Type"))
        Me.ReportViewer1.LocalReport.SetParameters(param19)

        Dim param20 As New Microsoft.Reporting.WinForms.ReportParameter
        param20.Name = "Qty"
        param20.Values.Add(gLanguage.GetValue(LangSelected, "Quantity"))
        Me.ReportViewer1.LocalReport.SetParameters(param20)

        Dim param21 As New Microsoft.Reporting.WinForms.ReportParameter
        param21.Name = "FeedType"
        param21.Values.Add(gLanguage.GetValue(LangSelected, "Feed type"))
        Me.ReportViewer1.LocalReport.SetParameters(param21)

        Dim param22 As New Microsoft.Reporting.WinForms.ReportParameter
        param22.Name = "LicensedTo"
        param22.Values.Add(gLanguage.GetValue(LangSelected, "Licensed to"))
        Me.ReportViewer1.LocalReport.SetParameters(param22)

        Dim param23 As New Microsoft.Reporting.WinForms.ReportParameter
        param23.Name = "Max"
        param23.Values.Add(gLanguage.GetValue(LangSelected, "Max"))
        Me.ReportViewer1.LocalReport.SetParameters(param23)

        Dim param24 As New Microsoft.Reporting.WinForms.ReportParameter
        param24.Name = "DP"
        param24.Values.Add(gLanguage.GetValue(LangSelected, "DP"))
        Me.ReportViewer1.LocalReport.SetParameters(param24)

        ' Uses the same "Beta" key as the Beta parameter above, so both report parameters carry
        ' the same caption.
        Dim param32 As New Microsoft.Reporting.WinForms.ReportParameter
        param32.Name = "BetaLang"
        param32.Values.Add(gLanguage.GetValue(LangSelected, "Beta"))
        Me.ReportViewer1.LocalReport.SetParameters(param32)

        If bflag = True Then
            Dim param25 As New Microsoft.Reporting.WinForms.ReportParameter
            param25.Name = "Page"
            param25.Values.Add(gLanguage.GetValue(LangSelected, "Page"))
            Me.ReportViewer1.LocalReport.SetParameters(param25)

            Dim param26 As New Microsoft.Reporting.WinForms.ReportParameter
            param26.Name = "Osmo"
            param26.Values.Add(gLanguage.GetValue(LangSelected, "Osmo."))
            Me.ReportViewer1.LocalReport.SetParameters(param26)

            ' The pass captions and RowCountElement are set only for exactly two passes. For any
            ' other count they are left unset here, so a layout that needs them only works for
            ' two-pass designs.
            If gPassCount.PassCount = 2 Then
                Dim param30 As New Microsoft.Reporting.WinForms.ReportParameter
                param30.Name = "PassNo1"
                param30.Values.Add(gLanguage.GetValue(LangSelected, "Pass 1"))
                Me.ReportViewer1.LocalReport.SetParameters(param30)

                Dim param31 As New Microsoft.Reporting.WinForms.ReportParameter
                param31.Name = "PassNo2"
                param31.Values.Add(gLanguage.GetValue(LangSelected, "Pass 2"))
                Me.ReportViewer1.LocalReport.SetParameters(param31)

                Dim param33 As New Microsoft.Reporting.WinForms.ReportParameter
                param33.Name = "RowCountElement"
                ' The branch tests gPassCount, but elementCount walks m_Design.Passes. Both must
                ' describe the same design for the row count to match the rows the report actually
                ' shows.
                param33.Values.Add(elementCount())
                Me.ReportViewer1.LocalReport.SetParameters(param33)
            End If

            Dim param27 As New Microsoft.Reporting.WinForms.ReportParameter
            param27.Name = "Drop"
            param27.Values.Add(gLanguage.GetValue(LangSelected, "Drop"))
            Me.ReportViewer1.LocalReport.SetParameters(param27)

            Dim param29 As New Microsoft.Reporting.WinForms.ReportParameter
            param29.Name = "Saturations"
            param29.Values.Add(gLanguage.GetValue(LangSelected, "Saturations"))
            Me.ReportViewer1.LocalReport.SetParameters(param29)

            Dim param28 As New Microsoft.Reporting.WinForms.ReportParameter
            param28.Name = "RawWater"
            param28.Values.Add(gLanguage.GetValue(LangSelected, "Raw Water"))
            Me.ReportViewer1.LocalReport.SetParameters(param28)

            Dim param34 As New Microsoft.Reporting.WinForms.ReportParameter
            param34.Name = "FeedWater"
            param34.Values.Add(gLanguage.GetValue(LangSelected, "Feed Water"))
            Me.ReportViewer1.LocalReport.SetParameters(param34)

            Dim param35 As New Microsoft.Reporting.WinForms.ReportParameter
            param35.Name = "Concentrate"
            param35.Values.Add(gLanguage.GetValue(LangSelected, "Concentrate"))
            Me.ReportViewer1.LocalReport.SetParameters(param35)

            Dim param36 As New Microsoft.Reporting.WinForms.ReportParameter
            param36.Name = "Limits"
            param36.Values.Add(gLanguage.GetValue(LangSelected, "Limits"))
            Me.ReportViewer1.LocalReport.SetParameters(param36)

            Dim param37 As New Microsoft.Reporting.WinForms.ReportParameter
            param37.Name = "Ion"
            param37.Values.Add(gLanguage.GetValue(LangSelected, "Ion"))
            Me.ReportViewer1.LocalReport.SetParameters(param37)

            Dim param38 As New Microsoft.Reporting.WinForms.ReportParameter
            param38.Name = "WarningHeader"
            param38.Values.Add(gLanguage.GetValue(LangSelected, "THE FOLLOWING PARAMETERS EXCEED RECOMMENDED DESIGN LIMITS"))
            Me.ReportViewer1.LocalReport.SetParameters(param38)

            Dim param39 As New Microsoft.Reporting.WinForms.ReportParameter
            ' These three values are read from gMainForm at call time and go in as text. Call this
            ' method only after the power, cost and chemical defaults are final, or the report
            ' will show stale change flags.
            param39.Name = "PowerDefaultsChange"
            param39.Values.Add(gMainForm.bPowerDefaultsChange)
            Me.ReportViewer1.LocalReport.SetParameters(param39)

            Dim param40 As New Microsoft.Reporting.WinForms.ReportParameter
            param40.Name = "CostDefaultChange"
            param40.Values.Add(gMainForm.bCostDefaultsChange)
            Me.ReportViewer1.LocalReport.SetParameters(param40)

            Dim param41 As New Microsoft.Reporting.WinForms.ReportParameter
            param41.Name = "ChemicalDefaultsChange"
            param41.Values.Add(gMainForm.bChemicalReqDefaultsChange)
            Me.ReportViewer1.LocalReport.SetParameters(param41)
        End If
    End Sub
    ''' <summary>
    ''' Releases the sandbox application domain that LocalReport uses to evaluate report
    ''' expressions, so it does not outlive the form.
    ''' </summary>
    Private Sub frmDesignReport_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.ReportViewer1.LocalReport.ReleaseSandboxAppDomain()
    End Sub

End Class
