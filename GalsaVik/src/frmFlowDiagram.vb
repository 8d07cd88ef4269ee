Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices.Marshal
Imports ImsdObjects
Imports DrawObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFlowDiagram
    Inherits frmBaseForms

    ''' <summary>
    ''' Public and never assigned by the constructor or InitializeComponent, so it stays Nothing
    ''' until something outside this class sets it.
    ''' </summary>
    Public refImsForm As frmImsFinal
    Public m_inputs As clsSegment
    Public m_Design As clsDesign
    Public m_imsddata As ImsdDatabase.clsDatabase
    Public m_ROstreams As clsStream
    ''' <summary>
    ''' Starts at 1, not 0; code that takes its value before any increment gets 1.
    ''' </summary>
    Public cntNumbers As Integer = 1
    ''' <summary>
    ''' Built as a field initializer, so every frmFlowDiagram instance creates its own
    ''' frmToolsOptions before InitializeComponent runs.
    ''' </summary>
    Private frmTools As New frmToolsOptions
    ''' <summary>
    ''' This and the six row-text fields after it start as Nothing; reading one before it is
    ''' assigned yields Nothing, not an empty string.
    ''' </summary>
    Private FirstRowtxt As String
    Private SecondRowtxt As String
    Private ThirdRowtxt As String
    Private FourthRowtxt As String
    Private FifthRowtxt As String
    Private SixthRowtxt As String
    Private SeventhRowtxt As String
    ''' <summary>
    ''' Private counter that also starts at 1, separate from the public cntNumbers.
    ''' </summary>
    Private cnt As Integer = 1
    Private final_Permeate_EndPoint As Integer
    ''' <summary>
    ''' Both names on this line are String, and both stay Nothing until assigned.
    ''' </summary>
    Private f_FlowUnit, f_PressureUnit As String
    ''' <summary>
    ''' Not created with the components container, so the Dispose override below does not release
    ''' either bitmap.
    ''' </summary>
    Public imgOrg As Bitmap
    Public imgCompanyLogo As Bitmap
    ''' <summary>
    ''' Both device-context handles are IntPtr so the declaration works in 32- and 64-bit processes;
    ''' BitBlt returns zero when the copy fails.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (ByVal hDestDC As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As IntPtr, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal dwRop As Integer) As Integer
    ''' <summary>
    ''' Raster operation that copies the source pixels onto the destination unchanged.
    ''' </summary>
    Private Const SRCCOPY As Integer = &HCC0020
    Public refDesPrint As frmDesignReport
    Public lstFlowIonsPrinting As String
    ''' <summary>
    ''' This and the eleven flags after it are set to False explicitly, which matches the Boolean
    ''' default.
    ''' </summary>
    Public bERDChecked As Boolean = False
    Public bPermeateBlendingChecked As Boolean = False
    Public bChemicalDosePass1Checked As Boolean = False
    Public bChemicalDosePass2Checked As Boolean = False
    Public bSplitPartialChecked As Boolean = False
    Public bPartialPass2Checked As Boolean = False
    Public bPumpChecked As Boolean = False
    Public bPermeateToServiceChecked As Boolean = False
    Public bConcRecirculationPass1Checked As Boolean = False
    Public bConcReccirculationPass2Checked As Boolean = False
    Public bInterPassPumpPass2 As Boolean = False
    Public bPostTreatmentNew As Boolean = False
    ''' <summary>
    ''' A class-level Dim declares a Private field, so these three integers are hidden from other
    ''' classes and start at 0.
    ''' </summary>
    Dim FinalPermeateConnector As Integer
    Dim FinalConnectorLeft As Integer
    Dim FinalConnectorWidth As Integer
    ''' <summary>
    ''' These four hold one left, width, top and height together, and all four start at 0.
    ''' </summary>
    Dim ControlId1Left As Integer = 0
    Dim ControlId1Width As Integer = 0
    Dim ControlId1Top As Integer = 0
    Dim ControlId1Height As Integer = 0
    Dim pos_Conc_2_3 As Integer = 0
    ''' <summary>
    ''' Created with the form instance, before the constructor body and InitializeComponent run.
    ''' </summary>
    Dim P2_ConnectorControl205 As New ConnectorControl
    ''' <summary>
    ''' Like P2_ConnectorControl205, it is created with each instance, but InitializeComponent never
    ''' adds it to any Controls collection.
    ''' </summary>
    Dim P2_Number202 As New DrawObjects.Number
    Dim LastRejectConPointPass1 As Integer = 0
    Dim LastRejectConPointPass2 As Integer = 0
    Dim Pass1FilterHeight As Integer
    Dim Pass1FilterWidth As Integer
    Dim P1_S1_FilterLeft As Integer
    Dim P1_S1_FilterTop As Integer
    ''' <summary>
    ''' Both stage counts start at 1 rather than 0.
    ''' </summary>
    Dim Pass1StageCount As Integer = 1
    Dim Pass2StageCount As Integer = 1
    ''' <summary>
    ''' The 0.0 literal is a Double and is narrowed to Single when the field is initialized.
    ''' </summary>
    Dim Stream39Ph As Single = 0.0
    Dim Pass2Ph As Single = 0.0
    Dim FirstConYLocation As Single = 0.0
    Dim ERDPxFinalConPoint As Single = 0.0
    Dim ERDTurboFinalConPoint As Single = 0.0
    ''' <summary>
    ''' Integer, unlike the Single positions above it, so any value stored here is whole pixels.
    ''' </summary>
    Dim pass1finalnumberctrl_top As Integer = 0
    ''' <summary>
    ''' VB arrays take the upper bound, so this holds four names, indexes 0 to 3.
    ''' </summary>
    Dim FlowNamesToGrid(3) As String

    ''' <summary>
    ''' Field initializers have already run here; the controls exist only after InitializeComponent
    ''' returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is Nothing when the designer added no component, and it must only be released
        ' on an explicit Dispose, not from the finalizer.
        If disposing AndAlso components IsNot Nothing Then
            ' The container holds ToolTip2 and ToolTip3, because InitializeComponent constructs
            ' both with Me.components.
            components.Dispose()
        End If
        ' Always reached, so the base form releases its own handle in both the disposing and the
        ' finalizer path.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnFlDgPrint = New GalsaVik.lsButton(Me.components)
        Me.btnFlDgClipboard = New GalsaVik.lsButton(Me.components)
        Me.btnFlDgClose = New GalsaVik.lsButton(Me.components)
        Me.dgvCalculationResult = New System.Windows.Forms.DataGridView()
        Me.dgvArray = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblFlowDiagramTitle = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip2 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblFDProjectName = New GalsaVik.lsLabel(Me.components)
        Me.lblFDCalulatedBy = New GalsaVik.lsLabel(Me.components)
        Me.lblFDDate = New GalsaVik.lsLabel(Me.components)
        Me.lblFDVersion = New GalsaVik.lsLabel(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblFDTemperature = New GalsaVik.lsLabel(Me.components)
        Me.lblFDMembraneAge = New GalsaVik.lsLabel(Me.components)
        Me.ToolTip3 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        CType(Me.dgvCalculationResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1000
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.ToolTip1.InitialDelay = 400
        Me.ToolTip1.ReshowDelay = 200
        '
        'btnFlDgPrint
        '
        Me.btnFlDgPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFlDgPrint.BackgroundImage = My.Resources.Resources.PrintButton
        Me.btnFlDgPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFlDgPrint.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlDgPrint.ForeColor = System.Drawing.Color.White
        Me.btnFlDgPrint.Location = New System.Drawing.Point(775, 733)
        Me.btnFlDgPrint.Name = "btnFlDgPrint"
        Me.btnFlDgPrint.Size = New System.Drawing.Size(72, 22)
        Me.btnFlDgPrint.TabIndex = 5
        Me.btnFlDgPrint.Text = " Print"
        Me.btnFlDgPrint.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFlDgPrint.UseVisualStyleBackColor = True
        '
        'btnFlDgClipboard
        '
        Me.btnFlDgClipboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFlDgClipboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFlDgClipboard.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlDgClipboard.ForeColor = System.Drawing.Color.White
        Me.btnFlDgClipboard.Image = My.Resources.Resources.Clipboard_button
        Me.btnFlDgClipboard.Location = New System.Drawing.Point(662, 733)
        Me.btnFlDgClipboard.Name = "btnFlDgClipboard"
        Me.btnFlDgClipboard.Size = New System.Drawing.Size(102, 22)
        Me.btnFlDgClipboard.TabIndex = 4
        Me.btnFlDgClipboard.Text = " Clipboard"
        Me.btnFlDgClipboard.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFlDgClipboard.UseVisualStyleBackColor = True
        '
        'btnFlDgClose
        '
        Me.btnFlDgClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFlDgClose.BackgroundImage = My.Resources.Resources.cancel_orange
        Me.btnFlDgClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnFlDgClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFlDgClose.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlDgClose.ForeColor = System.Drawing.Color.White
        Me.btnFlDgClose.Location = New System.Drawing.Point(858, 733)
        Me.btnFlDgClose.Name = "btnFlDgClose"
        Me.btnFlDgClose.Size = New System.Drawing.Size(84, 22)
        Me.btnFlDgClose.TabIndex = 3
        Me.btnFlDgClose.Text = " Cancel"
        Me.btnFlDgClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFlDgClose.UseVisualStyleBackColor = True
        '
        'dgvCalculationResult
        '
        Me.dgvCalculationResult.AllowUserToAddRows = False
        Me.dgvCalculationResult.AllowUserToDeleteRows = False
        Me.dgvCalculationResult.AllowUserToResizeRows = False
        Me.dgvCalculationResult.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCalculationResult.BackgroundColor = System.Drawing.Color.White
        Me.dgvCalculationResult.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCalculationResult.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCalculationResult.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCalculationResult.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.dgvArray})
        Me.dgvCalculationResult.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.dgvCalculationResult.Location = New System.Drawing.Point(12, 552)
        Me.dgvCalculationResult.Name = "dgvCalculationResult"
        Me.dgvCalculationResult.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCalculationResult.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCalculationResult.RowHeadersVisible = False
        Me.dgvCalculationResult.RowHeadersWidth = 20
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.LightGray
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvCalculationResult.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCalculationResult.RowTemplate.Height = 16
        Me.dgvCalculationResult.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvCalculationResult.Size = New System.Drawing.Size(930, 162)
        Me.dgvCalculationResult.TabIndex = 6
        '
        'dgvArray
        '
        Me.dgvArray.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.AppWorkspace
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.NullValue = Nothing
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.dgvArray.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvArray.HeaderText = ""
        Me.dgvArray.Name = "dgvArray"
        Me.dgvArray.ReadOnly = True
        Me.dgvArray.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgvArray.Width = 5
        '
        'lblFlowDiagramTitle
        '
        Me.lblFlowDiagramTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFlowDiagramTitle.BackColor = System.Drawing.Color.White
        Me.lblFlowDiagramTitle.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlowDiagramTitle.ForeColor = System.Drawing.Color.Black
        Me.lblFlowDiagramTitle.Location = New System.Drawing.Point(0, 61)
        Me.lblFlowDiagramTitle.Name = "lblFlowDiagramTitle"
        Me.lblFlowDiagramTitle.Size = New System.Drawing.Size(954, 31)
        Me.lblFlowDiagramTitle.TabIndex = 0
        Me.lblFlowDiagramTitle.Text = "One Pass System"
        Me.lblFlowDiagramTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(12, 91)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(930, 455)
        Me.Panel1.TabIndex = 7
        '
        'ToolTip2
        '
        Me.ToolTip2.AutomaticDelay = 1000
        Me.ToolTip2.AutoPopDelay = 10000
        Me.ToolTip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.ToolTip2.InitialDelay = 400
        Me.ToolTip2.IsBalloon = True
        Me.ToolTip2.ReshowDelay = 200
        '
        'lblFDProjectName
        '
        Me.lblFDProjectName.AutoSize = True
        Me.lblFDProjectName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFDProjectName.Location = New System.Drawing.Point(9, 11)
        Me.lblFDProjectName.Name = "lblFDProjectName"
        Me.lblFDProjectName.Size = New System.Drawing.Size(104, 14)
        Me.lblFDProjectName.TabIndex = 8
        Me.lblFDProjectName.Text = "Project name :"
        '
        'lblFDCalulatedBy
        '
        Me.lblFDCalulatedBy.AutoSize = True
        Me.lblFDCalulatedBy.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFDCalulatedBy.Location = New System.Drawing.Point(9, 35)
        Me.lblFDCalulatedBy.Name = "lblFDCalulatedBy"
        Me.lblFDCalulatedBy.Size = New System.Drawing.Size(105, 14)
        Me.lblFDCalulatedBy.TabIndex = 9
        Me.lblFDCalulatedBy.Text = "Calculated by :"
        '
        'lblFDDate
        '
        Me.lblFDDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFDDate.AutoSize = True
        Me.lblFDDate.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFDDate.Location = New System.Drawing.Point(754, 11)
        Me.lblFDDate.Name = "lblFDDate"
        Me.lblFDDate.Size = New System.Drawing.Size(47, 14)
        Me.lblFDDate.TabIndex = 10
        Me.lblFDDate.Text = "Date :"
        '
        'lblFDVersion
        '
        Me.lblFDVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFDVersion.AutoSize = True
        Me.lblFDVersion.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFDVersion.Location = New System.Drawing.Point(753, 35)
        Me.lblFDVersion.Name = "lblFDVersion"
        Me.lblFDVersion.Size = New System.Drawing.Size(66, 14)
        Me.lblFDVersion.TabIndex = 12
        Me.lblFDVersion.Text = "Version :"
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Panel2.Controls.Add(Me.lblFDTemperature)
        Me.Panel2.Controls.Add(Me.lblFDMembraneAge)
        Me.Panel2.Controls.Add(Me.lblFDVersion)
        Me.Panel2.Controls.Add(Me.lblFDProjectName)
        Me.Panel2.Controls.Add(Me.lblFDDate)
        Me.Panel2.Controls.Add(Me.lblFDCalulatedBy)
        Me.Panel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.ForeColor = System.Drawing.Color.White
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(954, 60)
        Me.Panel2.TabIndex = 8
        '
        'lblFDTemperature
        '
        Me.lblFDTemperature.AutoSize = True
        Me.lblFDTemperature.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFDTemperature.Location = New System.Drawing.Point(372, 11)
        Me.lblFDTemperature.Name = "lblFDTemperature"
        Me.lblFDTemperature.Size = New System.Drawing.Size(101, 14)
        Me.lblFDTemperature.TabIndex = 13
        Me.lblFDTemperature.Text = "Temperature :"
        '
        'lblFDMembraneAge
        '
        Me.lblFDMembraneAge.AutoSize = True
        Me.lblFDMembraneAge.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFDMembraneAge.Location = New System.Drawing.Point(372, 35)
        Me.lblFDMembraneAge.Name = "lblFDMembraneAge"
        Me.lblFDMembraneAge.Size = New System.Drawing.Size(97, 14)
        Me.lblFDMembraneAge.TabIndex = 14
        Me.lblFDMembraneAge.Text = "Element age :"
        '
        'ToolTip3
        '
        Me.ToolTip3.AutomaticDelay = 1000
        Me.ToolTip3.AutoPopDelay = 10000
        Me.ToolTip3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(166, Byte), Integer))
        Me.ToolTip3.InitialDelay = 400
        Me.ToolTip3.IsBalloon = True
        Me.ToolTip3.ReshowDelay = 200
        '
        'frmFlowDiagram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(954, 763)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblFlowDiagramTitle)
        Me.Controls.Add(Me.dgvCalculationResult)
        Me.Controls.Add(Me.btnFlDgPrint)
        Me.Controls.Add(Me.btnFlDgClipboard)
        Me.Controls.Add(Me.btnFlDgClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MinimizeBox = False
        Me.Name = "frmFlowDiagram"
        Me.ShowInTaskbar = False
        Me.Text = "Flow Diagram"
        CType(Me.dgvCalculationResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnFlDgClose As GalsaVik.lsButton
    Friend WithEvents btnFlDgClipboard As GalsaVik.lsButton
    Friend WithEvents btnFlDgPrint As GalsaVik.lsButton
    ''' <summary>
    ''' Read-only, with row headers hidden and a single column, dgvArray, that cannot be sorted.
    ''' </summary>
    Friend WithEvents dgvCalculationResult As System.Windows.Forms.DataGridView
    Friend WithEvents lblFlowDiagramTitle As System.Windows.Forms.Label
    Friend WithEvents dgvArray As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Has no child controls once InitializeComponent returns; it is the bordered 930 by 455 area
    ''' between the title and the grid.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblFDProjectName As GalsaVik.lsLabel
    Friend WithEvents lblFDCalulatedBy As GalsaVik.lsLabel
    Friend WithEvents lblFDDate As GalsaVik.lsLabel
    Friend WithEvents lblFDVersion As GalsaVik.lsLabel
    ''' <summary>
    ''' Header strip at the top of the form, parent of the six lblFD labels.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Private, unlike the Friend controls around it; both tooltips show as balloons.
    ''' </summary>
    Private WithEvents ToolTip2 As System.Windows.Forms.ToolTip
    Private WithEvents ToolTip3 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' Constructed in InitializeComponent without the components container.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents lblFDTemperature As GalsaVik.lsLabel
    Friend WithEvents lblFDMembraneAge As GalsaVik.lsLabel
End Class
