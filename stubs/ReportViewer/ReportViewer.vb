' Stand-in for the report viewer control (Microsoft.Reporting.WinForms: ReportViewer and its
' LocalReport), which no package registry here serves. It renders no report definition: it shows
' plainly what the program handed it - the parameters and the rows of each data source,
' subreports included - in a read-only text box, and its export writes that text to the chosen
' file. Only the members that GalsaVik's report forms use are here.
Imports System.Collections.Specialized
Imports System.ComponentModel
Imports System.IO
Imports System.Text

Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
        Percent
    End Enum

    Public Class ReportParameter
        Public Property Name As String
        Public ReadOnly Property Values As New StringCollection()
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal dataSourceValue As DataTable)
            Me.Name = name
            Value = dataSourceValue
        End Sub
    End Class

    ''' <summary>
    ''' Raised once for each subreport when the report is shown; the handler adds the subreport's
    ''' data sources.
    ''' </summary>
    Public Class SubreportProcessingEventArgs
        Inherits EventArgs
        Public ReadOnly Property ReportPath As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)

        Friend Sub New(ByVal reportPath As String)
            Me.ReportPath = reportPath
        End Sub
    End Class

    Public NotInheritable Class RenderingExtension
        Public ReadOnly Property Name As String

        Friend Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>
    ''' Raised when the user picks an export format; a handler that sets Cancel does its own export.
    ''' </summary>
    Public Class ReportExportEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property Extension As RenderingExtension
        Public Property DeviceInfo As String = ""

        Friend Sub New(ByVal extension As RenderingExtension)
            Me.Extension = extension
        End Sub
    End Class

    Public Class LocalReport
        Private m_Resource As String = ""
        Private m_Loaded As Boolean
        Private ReadOnly m_Subreports As New List(Of String)
        Private ReadOnly m_Parameters As New Dictionary(Of String, ReportParameter)
        Public Property EnableExternalImages As Boolean
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Event SubreportProcessing(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)

        ''' <summary>
        ''' The name of a report definition embedded in one of the program's assemblies.
        ''' </summary>
        Public Property ReportEmbeddedResource As String
            Get
                Return m_Resource
            End Get
            Set(ByVal value As String)
                m_Resource = value
                m_Loaded = False
            End Set
        End Property

        Public Sub LoadReportDefinition(ByVal report As Stream)
            Call New StreamReader(report).ReadToEnd()
            m_Resource = ""
            m_Loaded = True
        End Sub

        Public Sub LoadSubreportDefinition(ByVal reportName As String, ByVal report As TextReader)
            report.ReadToEnd()
            If Not m_Subreports.Contains(reportName) Then m_Subreports.Add(reportName)
        End Sub

        ''' <summary>
        ''' A parameter set again replaces its earlier values.
        ''' </summary>
        Public Sub SetParameters(ByVal parameter As ReportParameter)
            m_Parameters(parameter.Name) = parameter
        End Sub

        Public Sub ReleaseSandboxAppDomain()
        End Sub

        Public Function ListRenderingExtensions() As RenderingExtension()
            Return {New RenderingExtension("Excel"), New RenderingExtension("PDF"), New RenderingExtension("Word")}
        End Function

        ''' <summary>
        ''' The text the viewer shows: the parameters, then each data source's columns and rows, then
        ''' each subreport's data sources. Of sources with the same name the first counts.
        ''' </summary>
        Friend Function Render() As String
            If Not m_Loaded AndAlso Not AppDomain.CurrentDomain.GetAssemblies().Any(Function(a) Not a.IsDynamic AndAlso a.GetManifestResourceNames().Contains(m_Resource)) Then
                Return "The report definition '" & m_Resource & "' has not been specified."
            End If
            Dim sb As New StringBuilder(m_Resource & vbCrLf & vbCrLf & "Parameters" & vbCrLf)
            For Each p As ReportParameter In m_Parameters.Values
                sb.AppendLine("  " & p.Name & ": " & String.Join(", ", p.Values.Cast(Of String)()))
            Next
            AppendData(sb, DataSources, "")
            For Each name As String In m_Subreports
                Dim e As New SubreportProcessingEventArgs(name)
                RaiseEvent SubreportProcessing(Me, e)
                sb.AppendLine().AppendLine("Subreport " & name)
                AppendData(sb, e.DataSources, "  ")
            Next
            Return sb.ToString()
        End Function

        Private Shared Sub AppendData(ByVal sb As StringBuilder, ByVal sources As List(Of ReportDataSource), ByVal indent As String)
            Dim shown As New HashSet(Of String)
            For Each ds As ReportDataSource In sources
                If Not shown.Add(ds.Name) Then Continue For
                Dim dt As DataTable = If(TryCast(ds.Value, DataTable), New DataTable())
                sb.AppendLine().AppendLine(indent & ds.Name & " (" & dt.Rows.Count & " rows)")
                sb.AppendLine(indent & "  " & String.Join(" | ", dt.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName)))
                For Each r As DataRow In dt.Rows
                    sb.AppendLine(indent & "  " & String.Join(" | ", r.ItemArray))
                Next
            Next
        End Sub
    End Class

    ''' <summary>
    ''' The viewer: an Export menu over the page, which shows the report as plain text.
    ''' </summary>
    Public Class ReportViewer
        Inherits UserControl
        Public ReadOnly Property LocalReport As New LocalReport()
        Public Property ShowBackButton As Boolean = True
        Public Property ShowFindControls As Boolean = True
        Public Property ShowRefreshButton As Boolean = True
        Public Property ShowStopButton As Boolean = True
        Public Property ZoomMode As ZoomMode = ZoomMode.Percent
        Public Event ReportExport(ByVal sender As Object, ByVal e As ReportExportEventArgs)
        Private ReadOnly m_Panel As New ReportPanel()
        Private m_DisplayMode As DisplayMode

        Public Sub New()
            Dim menu As New ToolStripDropDownButton("Export")
            For Each ext As RenderingExtension In LocalReport.ListRenderingExtensions()
                menu.DropDownItems.Add(ext.Name, Nothing, Sub() Export(ext))
            Next
            Dim bar As New ToolStrip()
            bar.Items.Add(menu)
            Controls.Add(m_Panel)
            Controls.Add(bar)
        End Sub

        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
            m_DisplayMode = mode
        End Sub

        Public Sub RefreshReport()
            m_Panel.Page.Text = LocalReport.Render()
        End Sub

        ''' <summary>
        ''' Writes the shown report to fileName as text, whatever the format.
        ''' </summary>
        Public Function ExportDialog(ByVal extension As RenderingExtension, ByVal deviceInfo As String, ByVal fileName As String) As DialogResult
            File.WriteAllText(fileName, m_Panel.Page.Text)
            Return DialogResult.OK
        End Function

        Private Sub Export(ByVal ext As RenderingExtension)
            Dim e As New ReportExportEventArgs(ext)
            RaiseEvent ReportExport(Me, e)
            If e.Cancel Then Return
            Using dlg As New SaveFileDialog()
                If dlg.ShowDialog(Me) = DialogResult.OK Then ExportDialog(ext, e.DeviceInfo, dlg.FileName)
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' The page area; the program finds RenderingPanel by its type name to copy the page.
    ''' </summary>
    Friend Class ReportPanel
        Inherits Panel
        Friend ReadOnly Page As New RenderingPanel()

        Public Sub New()
            Dock = DockStyle.Fill
            Controls.Add(Page)
        End Sub

        Friend Class RenderingPanel
            Inherits TextBox

            Public Sub New()
                Multiline = True
                [ReadOnly] = True
                WordWrap = False
                ScrollBars = ScrollBars.Both
                Dock = DockStyle.Fill
                BackColor = Color.White
                Font = New Font(FontFamily.GenericMonospace, 9)
            End Sub

            ''' <summary>
            ''' The page shows unselected when it takes the focus.
            ''' </summary>
            Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
                MyBase.OnGotFocus(e)
                SelectionLength = 0
            End Sub
        End Class
    End Class

End Namespace
