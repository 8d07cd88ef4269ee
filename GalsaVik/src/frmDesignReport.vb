' Builds the small DataTables that a print-preview form hosting a ReportViewer and a clipboard
' button feeds to its report. Values are copied from the design form (refDesForm) and from the
' design, input and power objects, formatted as strings with their units. FlowFormat sets
' strFormatFlow from the permeate-flow unit, and FirstPagePassDataLeftSideOnePass calls it before
' using that format. Each fill method adds its columns only while its table has none, then clears
' and refills the rows, so calling it again rebuilds the table instead of appending. The caller
' must assign refDesForm, m_Design, m_inputs and m_PowerCalculation before any fill method runs.
Imports System.Resources
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Data
Imports ImsdObjects
Imports ImsdDatabase
Imports GalsaVik.modReports
Imports lsBaseForms
Imports System.Drawing.Drawing2D
Imports ErrMsg
Imports TorroNex.modBaseControls
Imports Microsoft.reporting.WinForms.reportExportEventArgs

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents btnClipboard As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' References the caller sets after construction; the fill methods below read refDesForm,
    ''' m_Design, m_inputs and m_PowerCalculation directly, so these must be assigned first.
    ''' </summary>
    Public frmAnaReport As frmAnalysisPrintReport
    Public refDesForm As frmImsFinal
    Public refLangSelction As frmlangSel
    Public m_inputs As clsSegment
    Public m_Design As clsDesign
    Public m_imsddata As clsDatabase
    Public m_PlantData As clsPlantData
    Public m_CostCalculation As clsCost
    Public m_PowerCalculation As clsPowerCalculation
    Public PermeateQuality As Integer

    Public refFlowDiagram As frmFlowDiagram
    Public lstIonsPrinting As String
    Private feature As Boolean
    ''' <summary>
    ''' Field initializers run when the form is constructed, so these labels use the language
    ''' selected at that moment and do not follow a later language change.
    ''' </summary>
    Dim HardnessText As String = gLanguage.GetValue(LangSelected, "Hardness, as CaCO3")
    Dim AlkalinityText As String = gLanguage.GetValue(LangSelected, "Alkalinity, as CaCO3")
    ''' <summary>
    ''' Written only by FlowFormat; if the permeate unit matches none of its cases, the field keeps
    ''' its previous value, or Nothing on first use.
    ''' </summary>
    Private strFormatFlow As String


    Private tmpChemDoseText As String
    ''' <summary>
    ''' The value passes through Val, is formatted with "#0" as a rounded whole-number string, and
    ''' is converted back to Single; for example, 2.6 becomes "3" and then 3.
    ''' </summary>
    Dim nooftrain As Single = Val(gMainForm.tbNumberTrainsCommonForPass.Value).ToString("#0")

    Private LeadElementFluxFlag As Boolean = False

    Private tmpRwCntWar As Object = 0


    ''' <summary>
    ''' VB array bounds are upper bounds, so this holds six names, indices 0 through 5.
    ''' </summary>
    Dim ionNamesToPrint(5) As String


    Private tmpHierarchy As String
    Private tmpLevel As Integer
    Private tmpRepCtrl As Control

    Private E1 As Microsoft.Reporting.WinForms.ReportExportEventArgs

    Private WithEvents tmr As New System.Windows.Forms.Timer

    Public m_PostTreatment As clsSegment
    ''' <summary>
    ''' Each table is created once per form instance with a fixed table name, so the same objects
    ''' are reused across refills for the form's lifetime.
    ''' </summary>
    Dim dtPTHeader1 As New DataTable("Header1")
    Dim dtPTHeader2 As New DataTable("Header2")
    Dim dtPTHeader3 As New DataTable("Header3")
    Dim dtSaturations As New DataTable("Saturations")
    Dim dtHeader5 As New DataTable("Header5")
    Dim dtTreatmentData As New DataTable("TreatmentDataset")
    Dim dtPTChemicalData As New DataTable("ChemicalCalculationForPT")
    Dim dtFirstPageHeader As New DataTable("FirstPageHeader1")

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class dispose run even if disposing the component
        ' container throws.
        Try
            ' When disposing is False (finalizer path), managed components are left alone and only
            ' the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDesignReport))
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.btnClipboard = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.AutoScroll = True
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ShowBackButton = False
        Me.ReportViewer1.ShowFindControls = False
        Me.ReportViewer1.ShowRefreshButton = False
        Me.ReportViewer1.ShowStopButton = False
        Me.ReportViewer1.Size = New System.Drawing.Size(1008, 730)
        Me.ReportViewer1.TabIndex = 0
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
        '
        'btnClipboard
        '
        Me.btnClipboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClipboard.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClipboard.ForeColor = System.Drawing.Color.White
        Me.btnClipboard.Image = My.Resources.Resources.Clipboard_button
        Me.btnClipboard.Location = New System.Drawing.Point(390, 1)
        Me.btnClipboard.Name = "btnClipboard"
        Me.btnClipboard.Size = New System.Drawing.Size(102, 22)
        Me.btnClipboard.TabIndex = 1
        Me.btnClipboard.Text = " Clipboard"
        Me.btnClipboard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClipboard.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 400
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.ToolTip1.IsBalloon = True
        '
        'frmDesignReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 730)
        Me.Controls.Add(Me.btnClipboard)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDesignReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Preview"
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Picks decimal places by the size of the flow unit: units per day in millions get three
    ''' decimals, per-minute and per-hour units get two, and per-day units get one. The match is
    ''' exact and case-sensitive text comparison.
    ''' </summary>
    Public Sub FlowFormat()
        If refDesForm.cmbPermeateFlow.Text = "mld" Or refDesForm.cmbPermeateFlow.Text = "mgd" Or refDesForm.cmbPermeateFlow.Text = "migd" Then
            strFormatFlow = "#0.000"
        ElseIf refDesForm.cmbPermeateFlow.Text = "gpm" Or refDesForm.cmbPermeateFlow.Text = "m3/h" Then
            strFormatFlow = "#0.00"
        ElseIf refDesForm.cmbPermeateFlow.Text = "gpd" Or refDesForm.cmbPermeateFlow.Text = "m3/d" Then
            strFormatFlow = "#0.0"
        End If

    End Sub

    ''' <summary>
    ''' Produces a one-row table of label, value and unit for the temperature shown on the flow
    ''' diagram.
    ''' </summary>
    Public Sub Flowdiagramtemp()
        With dtFlowDiagramTemp.Columns
            ' Columns are added only when the table has none, so a second call does not try to add
            ' duplicate column names.
            If .Count <= 0 Then
                .Add("fldName", System.Type.GetType("System.String"))
                .Add("fldPass1Value", System.Type.GetType("System.String"))
                .Add("fldUnit", System.Type.GetType("System.String"))
            End If
        End With

        ' Clearing first guarantees that Item(0) below is the single row this call adds.
        dtFlowDiagramTemp.Rows.Clear()

        With dtFlowDiagramTemp.Rows
            .Add()

            .Item(0)("fldName") = gLanguage.GetValue(LangSelected, "Temperature") & " : "
            ' The value is rounded to one decimal, for example 25.04 becomes "25.0". The unit
            ' comes from the design form's label, so number and unit always share the unit
            ' currently displayed there.
            .Item(0)("fldPass1Value") = Val(refDesForm.tbTemp.Value).ToString("#0.0")
            .Item(0)("fldUnit") = refDesForm.lblTempUnits.Text
        End With
    End Sub

    ''' <summary>
    ''' Produces a one-row table with element age, combining both passes into one value when the
    ''' design has more than one pass.
    ''' </summary>
    Public Sub FlowDiagramElementAge()
        With dtFlowDiagramElementAge.Columns
            If .Count <= 0 Then
                .Add("fldName", System.Type.GetType("System.String"))
                .Add("fldPass1Value", System.Type.GetType("System.String"))
                .Add("fldUnit", System.Type.GetType("System.String"))
            End If
        End With

        dtFlowDiagramElementAge.Rows.Clear()

        With dtFlowDiagramElementAge.Rows
            .Add()

            ' A single pass shows only the pass 1 age. Otherwise the value reads like "3.0/1.5"
            ' for pass 1 and pass 2, under one shared unit label.
            If gPassCount.PassCount = 1 Then
                .Item(0)("fldName") = gLanguage.GetValue(LangSelected, "Element age") & ", P1 : "
                .Item(0)("fldPass1Value") = Val(refDesForm.tbElementAge1.Value).ToString("#0.0")
            Else
                .Item(0)("fldName") = gLanguage.GetValue(LangSelected, "Element age") & ", P1/P2 : "
                .Item(0)("fldPass1Value") = Val(refDesForm.tbElementAge1.Value).ToString("#0.0") & "/" & Val(refDesForm.tbElementAge2.Value).ToString("#0.0")
            End If
            .Item(0)("fldUnit") = refDesForm.lblYearsDays.Text
        End With
    End Sub
    ''' <summary>
    ''' Fills the first-page left-side table with pass 1 operating data and attaches the
    ''' average-flux limit for the pass's water type.
    ''' </summary>
    Public Sub FirstPagePassDataLeftSideOnePass()
        Dim watertypePasslimt As New clsWaterTypes
        ' Nine string columns; the fldPass2Value column holds the displayed figure even for pass
        ' 1, and LimitFlag/LimitVal carry the flux limit.
        With dtHeader1.Columns
            If .Count <= 0 Then
                .Add("fldName", System.Type.GetType("System.String"))
                .Add("fldPass1Value", System.Type.GetType("System.String"))
                .Add("fldPass2Value", System.Type.GetType("System.String"))
                .Add("fldPass2ValueActual", System.Type.GetType("System.String"))
                .Add("fldUnit", System.Type.GetType("System.String"))
                .Add("LimitFlag", System.Type.GetType("System.String"))
                .Add("LimitVal", System.Type.GetType("System.String"))
                .Add("LimitFlag2", System.Type.GetType("System.String"))
                .Add("LimitVal2", System.Type.GetType("System.String"))
            End If
        End With
        Dim strPressureUnit As String
        Dim strFlowUnit As String


        ' Flow and pressure units follow the permeate unit family: any of the four gallon-based
        ' units selects gpm and psi, and every other unit selects m3/h and bar.
        If refDesForm.cmbPermeateFlow.Text = "gpd" Or refDesForm.cmbPermeateFlow.Text = "gpm" Or refDesForm.cmbPermeateFlow.Text = "mgd" Or refDesForm.cmbPermeateFlow.Text = "migd" Then
            strFlowUnit = "gpm"
            strPressureUnit = "psi"

        Else
            strFlowUnit = "m3/h"
            strPressureUnit = "bar"

        End If
        ' The limit lookup depends on the pass 1 water type and on gLevel, and is returned in gfd.
        watertypePasslimt.SetWaterTypeValue(refDesForm.tmpwatertype1)
        Dim LimitAvgflux As Single = gLimits.GetValue("system_avg_flux", watertypePasslimt.WaterType, gLevel, "gfd")
        ' If the display shows another flux unit, the limit is loaded into a clsFlux in gfd and
        ' read back in the displayed unit, so LimitVal matches the number beside it.
        If refDesForm.lblAvgFluxUnit.Text <> "gfd" Then
            Dim ft As New clsFlux
            ft.ValueInUnits("gfd") = gLimits.GetValue("system_avg_flux", watertypePasslimt.WaterType, gLevel, "gfd")
            LimitAvgflux = ft.ValueinUnits(refDesForm.lblAvgFluxUnit.Text)
        End If

        With dtHeader1.Rows
            .Clear()
            ' FlowFormat must run before the recirculation row below, which formats with
            ' strFormatFlow.
            FlowFormat()
            ' Only the iPass = 1 branch adds rows, so a multi-pass design still yields just the
            ' pass 1 rows here.
            For iPass As Integer = 1 To m_Design.PassCount
                If iPass = 1 Then
                    .Add()
                    ' The table was just cleared, so the first four rows have fixed indices 0 to
                    ' 3.
                    .Item(0)("fldName") = gLanguage.GetValue(LangSelected, "Calculated by")
                    .Item(0)("fldPass1Value") = refDesForm.tbCalculatedby2.Text
                    .Item(0)("LimitFlag") = False


                    .Add()
                    .Item(1)("fldName") = gLanguage.GetValue(LangSelected, "HP Pump flow")
                    .Item(1)("fldPass2Value") = ROStreams(5).Flow.ValueInUnits(strFlowUnit).ToString("#0.00")
                    .Item(1)("fldUnit") = strFlowUnit
                    .Item(1)("LimitFlag") = False

                    .Add()
                    .Item(2)("fldName") = gLanguage.GetValue(LangSelected, "Feed pressure")
                    ' Passes is zero-based, hence iPass - 1.
                    .Item(2)("fldPass2Value") = m_Design.Passes(iPass - 1).FeedPressure.ValueInUnits(strPressureUnit).ToString("#0.0")
                    .Item(2)("fldUnit") = strPressureUnit
                    .Item(2)("LimitFlag") = False

                    .Add()
                    .Item(3)("fldName") = gLanguage.GetValue(LangSelected, "Feed temperature")
                    .Item(3)("fldPass2Value") = m_inputs.Temperature.Celsius.ToString("#0.0")
                    ' The value column holds Celsius and the unit column carries the Fahrenheit
                    ' equivalent, for example 25.0 and "°C(77.0°F)".
                    .Item(3)("fldUnit") = "°C(" & m_inputs.Temperature.Farenheit.ToString("#0.0") & "°F)"
                    .Item(3)("LimitFlag") = False

                    Dim i As Integer
                    ' From here on, rows are optional, so i starts at the current row count (4)
                    ' and is incremented after every Add to stay equal to the index of the next
                    ' row.
                    i = dtHeader1.Rows.Count

                    If refDesForm.rbConcRec.Checked Then
                        .Add()
                        .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Concentrate recirculation")
                        ' Recirculation is shown in the permeate flow unit with that unit's
                        ' decimal format, unlike the pump flow, which uses the gpm or m3/h pair.
                        .Item(i)("fldPass2Value") = m_Design.Passes(iPass - 1).RecirculationFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                        .Item(i)("fldUnit") = refDesForm.cmbPermeateFlow.Text
                        .Item(i)("LimitFlag") = False
                        i += 1
                    End If

                    .Add()
                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Feed water pH")
                    .Item(i)("fldPass2Value") = m_Design.Passes(iPass - 1).PH.ToString("#0.00")
                    .Item(i)("fldUnit") = ""
                    .Item(i)("LimitFlag") = False
                    i += 1


                    .Add()
                    ' A zero dose prints "-" in the label and puts the chemical type in the value
                    ' column. A nonzero dose shows the dose with one decimal, puts the
                    ' concentration percent in the label, and moves the chemical type to the unit
                    ' column.
                    If refDesForm.tbChemDose1.Value = 0 Then

                        .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Chem dose, ") & refDesForm.cmbChemicalDoseRateUnit.Text & ", -"
                        .Item(i)("fldPass2Value") = m_Design.Passes(iPass - 1).ChemicalType
                        .Item(i)("LimitFlag") = False

                    Else
                        .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Chem dose, ") & refDesForm.cmbChemicalDoseRateUnit.Text & ", " & refDesForm.nudChemConc1.Value & " %"
                        .Item(i)("fldPass2Value") = refDesForm.tbChemDose1.Value.ToString("#0.0")
                        .Item(i)("fldUnit") = m_Design.Passes(iPass - 1).ChemicalType
                        .Item(i)("LimitFlag") = False
                    End If

                    i += 1

                    ' Energy-recovery rows appear only when ERD is selected. A single-stage pass 1
                    ' chooses rows by ERD type, and any other stage count always adds the two
                    ' turbo rows.
                    If refDesForm.rbERD.Checked Then
                        If refDesForm.nudStagesPass1.Value = 1 Then  'only condition is 1
                            ' The label text is compared with the form's ERDTypePx and
                            ' ERDTypeTurbo values; if it matches neither, no ERD rows are added
                            ' and i is unchanged.
                            Select Case refDesForm.lblERDType.Text
                                Case refDesForm.ERDTypePx
                                    .Add()
                                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Leakage")
                                    .Item(i)("fldPass2Value") = m_Design.ERDPressureWorkExchanger.Leakage
                                    .Item(i)("fldUnit") = "%"
                                    .Item(i)("LimitFlag") = False
                                    i += 1

                                    .Add()
                                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Volumetric mixing")
                                    .Item(i)("fldPass2Value") = m_Design.ERDPressureWorkExchanger.VolumetricMixing
                                    .Item(i)("fldUnit") = "%"
                                    .Item(i)("LimitFlag") = False
                                    i += 1

                                    .Add()
                                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "H.P. differential")
                                    ' Both pressure-exchanger pressures are shown in the unit of
                                    ' the H.P. differential label.
                                    .Item(i)("fldPass2Value") = (m_Design.ERDPressureWorkExchanger.HPDifferential.ValueInUnits((refDesForm.lblERDHpDiffUnit.Text))).ToString("0.00")
                                    .Item(i)("fldUnit") = (refDesForm.lblERDHpDiffUnit.Text)
                                    .Item(i)("LimitFlag") = False
                                    i += 1

                                    .Add()
                                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Boost pressure")
                                    .Item(i)("fldPass2Value") = (m_Design.ERDPressureWorkExchanger.BoostPressure.ValueInUnits((refDesForm.lblERDHpDiffUnit.Text))).ToString("0.00")
                                    .Item(i)("fldUnit") = (refDesForm.lblERDHpDiffUnit.Text)
                                    .Item(i)("LimitFlag") = False
                                    i += 1
                                Case refDesForm.ERDTypeTurbo
                                    .Add()
                                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Turbine exhaust pressure")
                                    .Item(i)("fldPass2Value") = (m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits((refDesForm.lblERDTurbineExaustPreUnit.Text))).ToString("0.00")
                                    .Item(i)("fldUnit") = (refDesForm.lblERDTurbineExaustPreUnit.Text)
                                    .Item(i)("LimitFlag") = False
                                    i += 1

                                    .Add()
                                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Turbo boost pressure")
                                    .Item(i)("fldPass2Value") = (m_Design.ERDTurbo.BoostProvidedByTurbo.ValueInUnits((refDesForm.lblERDBoostProByTurboUnit.Text))).ToString("0.00")
                                    .Item(i)("fldUnit") = (refDesForm.lblERDBoostProByTurboUnit.Text)
                                    .Item(i)("LimitFlag") = False
                                    i += 1
                            End Select
                        Else
                            .Add()
                            .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Turbine exhaust pressure")
                            .Item(i)("fldPass2Value") = (m_Design.ERDTurbo.TurbineExaustPressure.ValueInUnits((refDesForm.lblERDTurbineExaustPreUnit.Text))).ToString("0.00")
                            .Item(i)("fldUnit") = (refDesForm.lblERDTurbineExaustPreUnit.Text)
                            .Item(i)("LimitFlag") = False
                            i += 1

                            .Add()
                            .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Turbo boost pressure")
                            .Item(i)("fldPass2Value") = (m_Design.ERDTurbo.BoostProvidedByTurbo.ValueInUnits((refDesForm.lblERDBoostProByTurboUnit.Text))).ToString("0.00")
                            .Item(i)("fldUnit") = (refDesForm.lblERDBoostProByTurboUnit.Text)
                            .Item(i)("LimitFlag") = False
                            i += 1

                        End If
                    End If

                    .Add()
                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Specific energy")
                    ' Specific energy is shown in the unit of the design form's power label rather
                    ' than in the strPressureUnit/strFlowUnit pair chosen above.
                    .Item(i)("fldPass2Value") = Val(m_PowerCalculation.pwrPumpingSpecificEnergy.ValueInUnits(refDesForm.lblPwrSpecificEnergyUnit.Text)).ToString("#0.00")
                    .Item(i)("fldUnit") = (refDesForm.lblPwrSpecificEnergyUnit.Text)
                    .Item(i)("LimitFlag") = False
                    i += 1

                    .Add()
                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Pass NDP")
                    ' NDP uses the psi-or-bar unit chosen from the permeate unit family, the same
                    ' as feed pressure.
                    .Item(i)("fldPass2Value") = m_Design.Passes(iPass - 1).NDP.ValueInUnits(strPressureUnit).ToString("#0.0")
                    .Item(i)("fldUnit") = strPressureUnit
                    .Item(i)("LimitFlag") = False
                    i += 1

                    .Add()
                    .Item(i)("fldName") = gLanguage.GetValue(LangSelected, "Average flux rate")
                    ' The displayed text and the raw numeric Value are stored in separate columns,
                    ' so the figure can be checked against LimitVal without re-parsing formatted
                    ' text.
                    .Item(i)("fldPass2Value") = refDesForm.tbAverageFluxRate1.Text
                    .Item(i)("fldPass2ValueActual") = refDesForm.tbAverageFluxRate1.Value
                    .Item(i)("fldUnit") = (refDesForm.lblAvgFluxUnit.Text)
                    ' The limit flag is False at gLevel 3 or above and True below it. LimitVal is
                    ' written in both cases.
                    If gLevel >= 3 Then
                        .Item(i)("LimitFlag") = False
                    Else
                        .Item(i)("LimitFlag") = True
                    End If
                    ' The Single limit goes into a string column, so it is stored as text in the
                    ' current culture's number format.
                    .Item(i)("LimitVal") = LimitAvgflux
                    i += 1
                End If
            Next

        End With


    End Sub


End Class
