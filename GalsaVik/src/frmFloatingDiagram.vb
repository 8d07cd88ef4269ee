Option Explicit On

Imports System.Windows.Forms.Control
Imports ImsdObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFloatingDiagram
    Inherits System.Windows.Forms.Form


#Region "Class Variables and objects"

    ''' <summary>
    ''' SetFlagsForFeatures reads its stage counts, radio buttons, pH values and chemical type from
    ''' this form, so it must be assigned before that call.
    ''' </summary>
    Public refImsFinalForm As frmImsFinal

    Public IsExit As Boolean
    Public bDontResize As Boolean

    ''' <summary>
    ''' SetFlagsForFeatures refreshes these flags from refImsFinalForm, mostly overwriting them on
    ''' each call. bPumpChecked is only written when the manual option is checked, so once it is
    ''' True there it stays True.
    ''' </summary>
    Public bERDChecked As Boolean
    Public bPermeateBlendingChecked As Boolean
    Public bChemicalDosePass1Checked As Boolean
    ''' <summary>
    ''' Written only when gPassCount.PassCount is 2, so a one-pass design keeps whatever value an
    ''' earlier call left.
    ''' </summary>
    Public bChemicalDosePass2Checked As Boolean
    Public bSplitPartialChecked As Boolean
    Public bPartialPass2Checked As Boolean
    Public bPumpChecked As Boolean
    Public bPermeateToServiceChecked As Boolean
    Public bConcRecirculationPass1Checked As Boolean
    ''' <summary>
    ''' Unlike its neighbours, SetFlagsForFeatures does not set this flag.
    ''' </summary>
    Public bConcReccirculationPass2Checked As Boolean
    ''' <summary>
    ''' SetFlagsForFeatures copies this from bInterPassPump.
    ''' </summary>
    Public bInterPassPumpPass2 As Boolean
    Public bPostTreatmentNew As Boolean
    Private FinalPermeateConnector As Integer
    Private FinalConnectorLeft As Integer
    Private FinalConnectorWidth As Integer
    Private ControlId1Left As Integer
    Private ControlId1Width As Integer
    Private ControlId1Top As Integer
    Private ControlId1Height As Integer
    Private pos_Conc_2_3 As Integer
    Dim P2_ConnectorControl205 As DrawObjects.ConnectorControl
    Dim P2_Number202 As DrawObjects.Number
    Private LastRejectConPointPass1 As Integer
    Private LastRejectConPointPass2 As Integer
    Private Pass1FilterHeight As Integer
    Private Pass1FilterWidth As Integer
    Private P1_S1_FilterLeft As Integer
    Private P1_S1_FilterTop As Integer

    ''' <summary>
    ''' Pass 2's count is read only for two-pass designs, so in a one-pass design it keeps its
    ''' earlier value.
    ''' </summary>
    Private Pass1StageCount As Integer
    Private Pass2StageCount As Integer

    ''' <summary>
    ''' Both are compared exactly to decide pass 2 dosing. Each keeps its old value when stream 39
    ''' is missing or the design does not have two passes. Val turns text that does not start with a
    ''' number into 0, so two such values compare equal and dosing reads as off.
    ''' </summary>
    Private Stream39Ph As Single
    Private Pass2Ph As Single

    Private FirstConYLocation As Single
    Private ERDPxFinalConPoint, ERDTurboFinalConPoint As Single
    ''' <summary>
    ''' SetFlagsForFeatures fills bPostTreatmentNew, not this field.
    ''' </summary>
    Public bPostTreatment As Boolean

#End Region

    ''' <summary>
    ''' SavePanel sets this to each new capture and also shows it in PictureBox1. On the next
    ''' SavePanel call, the picture box's previous image is disposed. A reference to an older imgOrg
    ''' that was placed there therefore ends up pointing at a disposed bitmap.
    ''' </summary>
    Public imgOrg As Bitmap
    Dim mouseOffset As Point
    Private isMouseDown As Boolean

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The Disposing check means the finalizer path does not touch the managed component
            ' list.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the form's own resources are released even if disposing the
            ' component list throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFloatingDiagram))
        Me.pnlDia = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nudStagesPass1 = New System.Windows.Forms.NumericUpDown()
        Me.chkPerBlend = New System.Windows.Forms.CheckBox()
        Me.chkconcRecir = New System.Windows.Forms.CheckBox()
        Me.chkChemicalDose = New System.Windows.Forms.CheckBox()
        Me.chkPostTreatment = New System.Windows.Forms.CheckBox()
        Me.chkPump = New System.Windows.Forms.CheckBox()
        Me.chkERD_Px = New System.Windows.Forms.CheckBox()
        Me.nudStagesPass2 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.nudPassNo = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkChemicalDosePass2 = New System.Windows.Forms.CheckBox()
        Me.chkInterpassPump = New System.Windows.Forms.CheckBox()
        Me.chkSplitPartial = New System.Windows.Forms.CheckBox()
        Me.chkPartialPass2 = New System.Windows.Forms.CheckBox()
        Me.chkConcRecirPass2 = New System.Windows.Forms.CheckBox()
        Me.chkPermeateToService = New System.Windows.Forms.CheckBox()
        Me.chkERDTurbo = New System.Windows.Forms.CheckBox()
        Me.txtConcRecirPass2 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.nudStagesPass1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudStagesPass2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudPassNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDia
        '
        Me.pnlDia.BackColor = System.Drawing.Color.White
        Me.pnlDia.Location = New System.Drawing.Point(0, 0)
        Me.pnlDia.Name = "pnlDia"
        Me.pnlDia.Size = New System.Drawing.Size(2000, 1200)
        Me.pnlDia.TabIndex = 1
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1283, 37)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Pass 1 Stages"
        Me.Label1.Visible = False
        '
        'nudStagesPass1
        '
        Me.nudStagesPass1.Location = New System.Drawing.Point(93, 37)
        Me.nudStagesPass1.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudStagesPass1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStagesPass1.Name = "nudStagesPass1"
        Me.nudStagesPass1.Size = New System.Drawing.Size(32, 20)
        Me.nudStagesPass1.TabIndex = 18
        Me.nudStagesPass1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStagesPass1.Visible = False
        '
        'chkPerBlend
        '
        Me.chkPerBlend.AutoSize = True
        Me.chkPerBlend.Location = New System.Drawing.Point(358, 10)
        Me.chkPerBlend.Name = "chkPerBlend"
        Me.chkPerBlend.Size = New System.Drawing.Size(114, 17)
        Me.chkPerBlend.TabIndex = 19
        Me.chkPerBlend.Text = "Permeate blending"
        Me.chkPerBlend.UseVisualStyleBackColor = True
        Me.chkPerBlend.Visible = False
        '
        'chkconcRecir
        '
        Me.chkconcRecir.AutoSize = True
        Me.chkconcRecir.Location = New System.Drawing.Point(492, 10)
        Me.chkconcRecir.Name = "chkconcRecir"
        Me.chkconcRecir.Size = New System.Drawing.Size(149, 17)
        Me.chkconcRecir.TabIndex = 20
        Me.chkconcRecir.Text = "Concentrate Recirculation"
        Me.chkconcRecir.UseVisualStyleBackColor = True
        Me.chkconcRecir.Visible = False
        '
        'chkChemicalDose
        '
        Me.chkChemicalDose.AutoSize = True
        Me.chkChemicalDose.Location = New System.Drawing.Point(697, 10)
        Me.chkChemicalDose.Name = "chkChemicalDose"
        Me.chkChemicalDose.Size = New System.Drawing.Size(132, 17)
        Me.chkChemicalDose.TabIndex = 21
        Me.chkChemicalDose.Text = "Chemical Dose Pass 1"
        Me.chkChemicalDose.UseVisualStyleBackColor = True
        Me.chkChemicalDose.Visible = False
        '
        'chkPostTreatment
        '
        Me.chkPostTreatment.AutoSize = True
        Me.chkPostTreatment.Location = New System.Drawing.Point(358, 39)
        Me.chkPostTreatment.Name = "chkPostTreatment"
        Me.chkPostTreatment.Size = New System.Drawing.Size(94, 17)
        Me.chkPostTreatment.TabIndex = 22
        Me.chkPostTreatment.Text = "Post treatment"
        Me.chkPostTreatment.UseVisualStyleBackColor = True
        Me.chkPostTreatment.Visible = False
        '
        'chkPump
        '
        Me.chkPump.AutoSize = True
        Me.chkPump.Location = New System.Drawing.Point(1025, 39)
        Me.chkPump.Name = "chkPump"
        Me.chkPump.Size = New System.Drawing.Size(53, 17)
        Me.chkPump.TabIndex = 23
        Me.chkPump.Text = "Pump"
        Me.chkPump.UseVisualStyleBackColor = True
        Me.chkPump.Visible = False
        '
        'chkERD_Px
        '
        Me.chkERD_Px.AutoSize = True
        Me.chkERD_Px.Location = New System.Drawing.Point(850, 40)
        Me.chkERD_Px.Name = "chkERD_Px"
        Me.chkERD_Px.Size = New System.Drawing.Size(70, 17)
        Me.chkERD_Px.TabIndex = 24
        Me.chkERD_Px.Text = "ERD - Px"
        Me.chkERD_Px.UseVisualStyleBackColor = True
        Me.chkERD_Px.Visible = False
        '
        'nudStagesPass2
        '
        Me.nudStagesPass2.Location = New System.Drawing.Point(231, 37)
        Me.nudStagesPass2.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudStagesPass2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudStagesPass2.Name = "nudStagesPass2"
        Me.nudStagesPass2.Size = New System.Drawing.Size(32, 20)
        Me.nudStagesPass2.TabIndex = 26
        Me.nudStagesPass2.Value = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudStagesPass2.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(150, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Pass 2 Stages"
        Me.Label2.Visible = False
        '
        'nudPassNo
        '
        Me.nudPassNo.Location = New System.Drawing.Point(157, 7)
        Me.nudPassNo.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudPassNo.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPassNo.Name = "nudPassNo"
        Me.nudPassNo.Size = New System.Drawing.Size(32, 20)
        Me.nudPassNo.TabIndex = 20
        Me.nudPassNo.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudPassNo.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(101, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Pass No."
        Me.Label3.Visible = False
        '
        'chkChemicalDosePass2
        '
        Me.chkChemicalDosePass2.AutoSize = True
        Me.chkChemicalDosePass2.Location = New System.Drawing.Point(697, 40)
        Me.chkChemicalDosePass2.Name = "chkChemicalDosePass2"
        Me.chkChemicalDosePass2.Size = New System.Drawing.Size(132, 17)
        Me.chkChemicalDosePass2.TabIndex = 27
        Me.chkChemicalDosePass2.Text = "Chemical Dose Pass 2"
        Me.chkChemicalDosePass2.UseVisualStyleBackColor = True
        Me.chkChemicalDosePass2.Visible = False
        '
        'chkInterpassPump
        '
        Me.chkInterpassPump.AutoSize = True
        Me.chkInterpassPump.Location = New System.Drawing.Point(850, 10)
        Me.chkInterpassPump.Name = "chkInterpassPump"
        Me.chkInterpassPump.Size = New System.Drawing.Size(103, 17)
        Me.chkInterpassPump.TabIndex = 28
        Me.chkInterpassPump.Text = "Inter-Pass Pump"
        Me.chkInterpassPump.UseVisualStyleBackColor = True
        Me.chkInterpassPump.Visible = False
        '
        'chkSplitPartial
        '
        Me.chkSplitPartial.AutoSize = True
        Me.chkSplitPartial.Location = New System.Drawing.Point(1143, 40)
        Me.chkSplitPartial.Name = "chkSplitPartial"
        Me.chkSplitPartial.Size = New System.Drawing.Size(78, 17)
        Me.chkSplitPartial.TabIndex = 29
        Me.chkSplitPartial.Text = "Spilt Partial"
        Me.chkSplitPartial.UseVisualStyleBackColor = True
        Me.chkSplitPartial.Visible = False
        '
        'chkPartialPass2
        '
        Me.chkPartialPass2.AutoSize = True
        Me.chkPartialPass2.Location = New System.Drawing.Point(1025, 10)
        Me.chkPartialPass2.Name = "chkPartialPass2"
        Me.chkPartialPass2.Size = New System.Drawing.Size(90, 17)
        Me.chkPartialPass2.TabIndex = 30
        Me.chkPartialPass2.Text = "Partial Pass 2"
        Me.chkPartialPass2.UseVisualStyleBackColor = True
        Me.chkPartialPass2.Visible = False
        '
        'chkConcRecirPass2
        '
        Me.chkConcRecirPass2.AutoSize = True
        Me.chkConcRecirPass2.Location = New System.Drawing.Point(492, 40)
        Me.chkConcRecirPass2.Name = "chkConcRecirPass2"
        Me.chkConcRecirPass2.Size = New System.Drawing.Size(184, 17)
        Me.chkConcRecirPass2.TabIndex = 31
        Me.chkConcRecirPass2.Text = "Concentrate Recirculation Pass 2"
        Me.chkConcRecirPass2.UseVisualStyleBackColor = True
        Me.chkConcRecirPass2.Visible = False
        '
        'chkPermeateToService
        '
        Me.chkPermeateToService.AutoSize = True
        Me.chkPermeateToService.Location = New System.Drawing.Point(1143, 10)
        Me.chkPermeateToService.Name = "chkPermeateToService"
        Me.chkPermeateToService.Size = New System.Drawing.Size(122, 17)
        Me.chkPermeateToService.TabIndex = 32
        Me.chkPermeateToService.Text = "Permeate to Service"
        Me.chkPermeateToService.UseVisualStyleBackColor = True
        Me.chkPermeateToService.Visible = False
        '
        'chkERDTurbo
        '
        Me.chkERDTurbo.AutoSize = True
        Me.chkERDTurbo.Location = New System.Drawing.Point(926, 39)
        Me.chkERDTurbo.Name = "chkERDTurbo"
        Me.chkERDTurbo.Size = New System.Drawing.Size(80, 17)
        Me.chkERDTurbo.TabIndex = 25
        Me.chkERDTurbo.Text = "ERD-Turbo"
        Me.chkERDTurbo.UseVisualStyleBackColor = True
        Me.chkERDTurbo.Visible = False
        '
        'txtConcRecirPass2
        '
        Me.txtConcRecirPass2.Location = New System.Drawing.Point(281, 36)
        Me.txtConcRecirPass2.Name = "txtConcRecirPass2"
        Me.txtConcRecirPass2.Size = New System.Drawing.Size(39, 20)
        Me.txtConcRecirPass2.TabIndex = 33
        Me.txtConcRecirPass2.Text = "0"
        Me.txtConcRecirPass2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(393, 202)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 34
        Me.PictureBox1.TabStop = False
        '
        'frmFloatingDiagram
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 202)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtConcRecirPass2)
        Me.Controls.Add(Me.chkERDTurbo)
        Me.Controls.Add(Me.chkPermeateToService)
        Me.Controls.Add(Me.chkConcRecirPass2)
        Me.Controls.Add(Me.chkPartialPass2)
        Me.Controls.Add(Me.chkSplitPartial)
        Me.Controls.Add(Me.chkInterpassPump)
        Me.Controls.Add(Me.chkChemicalDosePass2)
        Me.Controls.Add(Me.nudPassNo)
        Me.Controls.Add(Me.nudStagesPass2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkERD_Px)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkPump)
        Me.Controls.Add(Me.chkPostTreatment)
        Me.Controls.Add(Me.chkChemicalDose)
        Me.Controls.Add(Me.chkconcRecir)
        Me.Controls.Add(Me.chkPerBlend)
        Me.Controls.Add(Me.nudStagesPass1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.pnlDia)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmFloatingDiagram"
        Me.ShowInTaskbar = False
        Me.Text = "Floating Diagram"
        CType(Me.nudStagesPass1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudStagesPass2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudPassNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' Laid out at 2000 by 1200 against a 393 by 202 client area, and added last, so it sits behind
    ''' the picture box.
    ''' </summary>
    Friend WithEvents pnlDia As System.Windows.Forms.Panel
    ''' <summary>
    ''' Hidden when the form loads, like the option boxes and up-down controls below.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' The designer limits both stage counts to 1 to 4. Pass 1 starts at 1 and Pass 2 starts at 4.
    ''' </summary>
    Friend WithEvents nudStagesPass1 As System.Windows.Forms.NumericUpDown
    ''' <summary>
    ''' SetFlagsForFeatures reads the like-named options on refImsFinalForm, not these hidden check
    ''' boxes.
    ''' </summary>
    Friend WithEvents chkPerBlend As System.Windows.Forms.CheckBox
    Friend WithEvents chkconcRecir As System.Windows.Forms.CheckBox
    Friend WithEvents chkChemicalDose As System.Windows.Forms.CheckBox
    Friend WithEvents chkPostTreatment As System.Windows.Forms.CheckBox
    Friend WithEvents chkPump As System.Windows.Forms.CheckBox
    Friend WithEvents chkERD_Px As System.Windows.Forms.CheckBox
    Friend WithEvents nudStagesPass2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Limited to 1 or 2, so at most two passes can be chosen.
    ''' </summary>
    Friend WithEvents nudPassNo As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkChemicalDosePass2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkInterpassPump As System.Windows.Forms.CheckBox
    Friend WithEvents chkSplitPartial As System.Windows.Forms.CheckBox
    Friend WithEvents chkPartialPass2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkConcRecirPass2 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' SetFlagsForFeatures takes this flag from refImsFinalForm.chkPermeateToService instead.
    ''' </summary>
    Friend WithEvents chkPermeateToService As System.Windows.Forms.CheckBox
    Friend WithEvents chkERDTurbo As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Starts as "0" but accepts any text, with no range or numeric check of its own, unlike the
    ''' up-down controls.
    ''' </summary>
    Friend WithEvents txtConcRecirPass2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Docked to fill and set to StretchImage, so its image scales to the client area without
    ''' keeping its aspect ratio. It is added to Controls first, which puts it in front of every
    ''' other control.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
