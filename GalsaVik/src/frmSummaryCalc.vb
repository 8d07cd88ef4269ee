' Declares, as one part of the partial frmSummaryCalc class derived from frmBaseForms, the form's
' designer-managed controls and its form-level state. The controls are all Friend WithEvents
' fields: a tab control with its pages, two grids with their columns, check boxes, text boxes
' grouped on panels, labels and buttons. The remaining fields are class-level Dim variables, which
' are private by default, plus a few Public and Protected Friend fields that code outside the form
' can set. This part holds state only and contains no logic.
Imports System.Object
Imports VB = Microsoft.VisualBasic
Imports IMSD2.IonExchange
Imports IMSD2.ClsUserInterface
Imports IMSD2.ClsCalc
Imports System.Threading
Imports IMSD2.ClsDatabase
Imports IMSD2.modMathFunction
Imports IMSD2.clsConstant
Imports MOD_V5.clsUnitConvert
Imports ImsdObjects

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSummaryCalc
    Inherits frmBaseForms

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods with a Handles clause on these fields receive their events.
    ''' Assigning a different control to a field moves those handlers to the new instance, and
    ''' setting the field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents tbFeedpHPass2High As TorroNex.imsTextBox
    Friend WithEvents Label3 As lsLabel
    Friend WithEvents Label5 As lsLabel
    Friend WithEvents nudFeedphPass2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblLoopPHPass1Value As lsLabel
    Friend WithEvents Label13 As lsLabel
    Friend WithEvents lblLoopRecoveryValue As lsLabel
    Friend WithEvents Label11 As lsLabel
    Friend WithEvents lblLoopAgeValue As lsLabel
    Friend WithEvents Label8 As lsLabel
    Friend WithEvents lblLoopTempValue As lsLabel
    Friend WithEvents Label6 As lsLabel
    ''' <summary>
    ''' Both grids are typed as plain DataGridView. The check-box and text columns declared further
    ''' down are separate fields, and these declarations alone do not attach them to either grid.
    ''' </summary>
    Friend WithEvents dgvAnionList As System.Windows.Forms.DataGridView
    Friend WithEvents dgvCationList As System.Windows.Forms.DataGridView
    Friend WithEvents btnSaveInExcel As lsButton
    Friend WithEvents Label9 As lsLabel
    Friend WithEvents Label7 As lsLabel
    Friend WithEvents lblCalculationStatus As lsLabel
    Friend WithEvents pnlCalculationStatus As System.Windows.Forms.Panel
    Friend WithEvents btnOpenInExcel As lsButton
    Friend WithEvents btnOpenInCSV As lsButton
    Friend WithEvents pnlSumBooster2 As System.Windows.Forms.Panel
    Friend WithEvents tbSumPumpEfficiencyBoosterStg2 As TorroNex.imsTextBox
    Friend WithEvents tbVFDEfficiencyBoosterStg2 As TorroNex.imsTextBox
    Friend WithEvents tbSumMotorEfficiencyBoosterStg2 As TorroNex.imsTextBox
    Friend WithEvents LsLabel2 As lsLabel
    Friend WithEvents pnlSumERDBoost As System.Windows.Forms.Panel
    Friend WithEvents ImsTextBox1 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox2 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox3 As TorroNex.imsTextBox
    Friend WithEvents LsLabel1 As lsLabel
    Friend WithEvents pnlSumPass2 As System.Windows.Forms.Panel
    Friend WithEvents LsLabel3 As lsLabel
    Friend WithEvents pnlSumBooster4 As System.Windows.Forms.Panel
    Friend WithEvents LsLabel7 As lsLabel
    Friend WithEvents tbSumPumpEfficiencyBoosterStg4 As TorroNex.imsTextBox
    Friend WithEvents tbVFDEfficiencyBoosterStg4 As TorroNex.imsTextBox
    Friend WithEvents tbSumMotorEfficiencyBoosterStg4 As TorroNex.imsTextBox
    Friend WithEvents LsLabel8 As lsLabel
    Friend WithEvents pnlSumBooster3 As System.Windows.Forms.Panel
    Friend WithEvents LsLabel5 As lsLabel
    Friend WithEvents tbSumPumpEfficiencyBoosterStg3 As TorroNex.imsTextBox
    Friend WithEvents tbVFDEfficiencyBoosterStg3 As TorroNex.imsTextBox
    Friend WithEvents tbSumMotorEfficiencyBoosterStg3 As TorroNex.imsTextBox
    Friend WithEvents LsLabel6 As lsLabel
    Friend WithEvents LsLabel4 As lsLabel
    Friend WithEvents chkSumBrineSDSI As lsCheckBox
    Friend WithEvents chkSumBrineLSI As lsCheckBox
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colAnionList As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colNotSel As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colIonList As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbInputFields As System.Windows.Forms.Panel
    Friend WithEvents gbExportFields As System.Windows.Forms.Panel
    Friend WithEvents LsLabel9 As lsLabel
    Friend WithEvents LsLabel11 As lsLabel
    Friend WithEvents LsLabel10 As lsLabel
    Friend WithEvents pnlExcel As System.Windows.Forms.Panel
    Friend WithEvents LsLabel12 As lsLabel
    Friend WithEvents pnlCSV As System.Windows.Forms.Panel
    Friend WithEvents LsLabel13 As lsLabel
    Friend WithEvents tpPowerParameters As System.Windows.Forms.TabPage
    Friend WithEvents tpSummary As System.Windows.Forms.TabPage
    Friend WithEvents tcSum As System.Windows.Forms.TabControl
    Friend WithEvents tpStreamSelection As System.Windows.Forms.TabPage
    Friend WithEvents chkPass1 As lsCheckBox
    Friend WithEvents chkBlendedStream As lsCheckBox
    Friend WithEvents chkBlendedProduct As lsCheckBox
    Friend WithEvents chkPass2 As lsCheckBox

    ''' <summary>
    ''' Class-level Dim fields are private to the form and hold one shared value for every method
    ''' that uses them. A method that reuses i, c or the counters below changes what any other
    ''' method then reads from them.
    ''' </summary>
    Dim i As Integer
    Dim c As Control

    Dim cnt1 As Integer
    Dim cnt2 As Integer
    Dim cnt3 As Integer

    ''' <summary>
    ''' Boolean fields start as False until they are assigned.
    ''' </summary>
    Dim cmbStatus1 As Boolean
    Dim cmbStatus2 As Boolean
    Dim cmbStatus3 As Boolean

    ''' <summary>
    ''' String fields start as Nothing, not as an empty string. VB's = operator treats Nothing like
    ''' an empty string, but calling a String method on an unassigned field throws.
    ''' </summary>
    Dim txt1 As String
    Dim txt2 As String
    Dim txt3 As String

    Dim cmb As System.Windows.Forms.ComboBox

    Dim str As String

    Dim prvSelectedText1 As String
    Dim m_PowerCalc As clsPowerCalculation

    Dim prvSelectedText2 As String
    Dim prvSelectedText3 As String
    ''' <summary>
    ''' Any code holding a reference to the form can assign these public fields. The reference-type
    ''' fields stay Nothing until a caller sets them.
    ''' </summary>
    Public WaterType As String
    Public refImsFinalForm As frmImsFinal
    Public Sum_Design As clsDesign

    Public Sum_Inputs As clsSegment

    Dim ArrayCtr As Integer
    Dim bCalcProgress As Boolean
    Dim bStopCalc As Boolean
    ''' <summary>
    ''' Point is a structure, so this field starts at (0, 0) rather than Nothing.
    ''' </summary>
    Dim mouseOffset As Point
    ''' <summary>
    ''' This field is declared As Object, so member calls on it are resolved at run time when late
    ''' binding is allowed. Protected Friend exposes it to derived forms and to the rest of the
    ''' assembly.
    ''' </summary>
    Protected Friend xls As Object
    ''' <summary>
    ''' The message starts as Nothing and the number as 0 until they are set.
    ''' </summary>
    Dim m_ErrorMessage As String
    Dim m_ErrorNo As Integer
    Dim ClsCalcObj As IMSD2.ClsCalc
End Class
