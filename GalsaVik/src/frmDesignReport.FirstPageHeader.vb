' Builds the single header row for the report's first page in dtHeader3, taking licensee, project
' name, feed type and creation date from the design form.
Imports System.Data
Imports DrawObjects.clsDrawObjects


Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

    Public Sub FirstPageHeader1()

        With dtHeader3.Columns
            ' Columns are added only once, so repeated calls reuse the schema instead of adding
            ' duplicate names.
            If .Count = 0 Then
                .Add("ROProgramLicense", System.Type.GetType("System.String"))
                .Add("ProjectName", System.Type.GetType("System.String"))
                .Add("FeedType", System.Type.GetType("System.String"))
                .Add("DateTime", System.Type.GetType("System.String"))
            End If
        End With


        With dtHeader3.Rows
            ' Clearing first leaves exactly one row, so Item(0) is always the fresh row.
            .Clear()
            .Add()
            .Item(0).Item("ROProgramLicense") = LicenseeName.Trim
            ' CR and LF are removed so multi-line input prints on one line.
            .Item(0).Item("ProjectName") = refDesForm.tbProjectName2.Text.Trim.Replace(Chr(13), "").Replace(Chr(10), "")
            .Item(0).Item("FeedType") = refDesForm.lblWaterType.Trim().Replace(Chr(13), "").Replace(Chr(10), "")
            .Item(0).Item("DateTime") = gLanguage.GetValue(LangSelected, "Created on:") & " " & refDesForm.lblDateActual.Text.Trim.Replace(Chr(13), "").Replace(Chr(10), "")
        End With


    End Sub


End Class
