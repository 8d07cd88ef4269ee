' Holds the per-instance state of a partial form class built on frmBaseForms: Boolean flags,
' counters and cached values, helper objects, child forms and timers that the form's other members
' read and update. Several flags are noted as guards against TextChanged event loops, or as marks
' that a value was typed by the user rather than computed. The localized strings are fetched
' through gLanguage.GetValue(LangSelected, ...) in field initializers, which VB runs before the
' body of New, so the language state must be ready before an instance is created. New then builds
' the designer controls, and Dispose releases the component container before handing off to the
' base class.
Option Strict On
Option Explicit On

Imports ImsdObjects

Partial Public Class frmImsFinal
    Inherits frmBaseForms

#Region " Member Variables "

    ''' <summary>
    ''' Component container released in Dispose; while it is Nothing, Dispose skips it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Unlike the labels further down, these two texts are fixed literals and are not passed
    ''' through gLanguage.
    ''' </summary>
    Public CCPPText As String = "CCPP"
    Public LangelierText As String = "Langelier"
    ''' <summary>
    ''' These default-change flags are Public, so code outside this class can read or reset them;
    ''' each new form instance starts them at False.
    ''' </summary>
    Public bPowerDefaultsChange As Boolean = False
    Public bCostDefaultsChange As Boolean = False
    Public bChemicalReqDefaultsChange As Boolean = False
    Public bflag_FP_exceeded_oldPressureLimit As Boolean = False
    Public bAnaSaveApply As Boolean = False
    Public bSplitPartial As Boolean = False
    Public bPartialPass2 As Boolean = False
    ''' <summary>
    ''' Each form instance gets its own clsFlow object, created when the form is constructed.
    ''' </summary>
    Private tmpcalc As New clsFlow
    Public bFlag_FloatDiagramDisable As Boolean = False
    Public SetupFlowUnit As String = ""
    Private bFlag_Run As Boolean = False 'some time when an error occured in Run function during calculation then Treatment Problems will not be disable because exit sub will be executed. 
    Private bChangeInAnalysis As Boolean = False 'used for Anlast file re-analysis after changing the setup unit in stning design frm.
    Private bChangeInDesign As Boolean = False
    Public bFDCheckStatus As Boolean = False
    Public saved As Boolean = False
    Private newFile As Boolean = False
    ''' <summary>
    ''' The two Verdana 7-point fonts differ only in that one is underlined.
    ''' </summary>
    Dim docfont As New Font("Verdana", 7, FontStyle.Underline)
    Dim docfont1 As New Font("Verdana", 7, FontStyle.Regular)
    ''' <summary>
    ''' The explicit GraphicsUnit.Point gives the same 8-point size the shorter constructor on the
    ''' next line uses; the last argument is the GDI character set byte.
    ''' </summary>
    Dim ERDFont As Font = New Font("Verdana", 8, (FontStyle.Bold Or FontStyle.Underline), GraphicsUnit.Point, 0)
    Dim ERDFont1 As Font = New Font("Verdana", 8, FontStyle.Bold)
    Private LoadFile As Boolean = False
    Private m_SelectedBlend As Integer = 0
    Private TotalFlow As Double = 0
    ''' <summary>
    ''' Starts at 0.1 for every new instance.
    ''' </summary>
    Private tmpDefaultHco3ppm As Double = 0.1
    ''' <summary>
    ''' These localized texts are read once, at construction, so a later change of LangSelected does
    ''' not update them on an existing form.
    ''' </summary>
    Private FluxDeclineText As String = gLanguage.GetValue(LangSelected, "per year")
    Private FoulingFactorText As String = gLanguage.GetValue(LangSelected, "Fouling factor")
    Private FluxLossText As String = gLanguage.GetValue(LangSelected, "Flux loss, %")
    Public ERDTypePx As String = gLanguage.GetValue(LangSelected, "Pressure/Work Exchanger")
    Public ERDTypeTurbo As String = gLanguage.GetValue(LangSelected, "Turbo")
    Public ERDInterStageTurbo As String = gLanguage.GetValue(LangSelected, "I/Stage Turbo")
    ''' <summary>
    ''' The options, language and flow-diagram forms are all created together with this form, before
    ''' any of them is shown.
    ''' </summary>
    Private frmTools As New frmToolsOptions
    Private FirstTimeLoadFloatDiagram As Boolean = False
    Private calcost As New clsCost
    Private m_AnlysisOption As New clsAnalysisOptions
    Private tmpWaterTpe As New clsWaterTypes
    Private f_LangSel As New frmlangSel
    Private f_FlowDiagram As New frmFlowDiagram
    ''' <summary>
    ''' Declared without New, so it is Nothing until something assigns it, unlike f_FlowDiagram
    ''' above.
    ''' </summary>
    Private f As frmFlowDiagram
    Private m_lblWaterType As String = ""
    Private bSetDefaultValue As Boolean = False
    Private bSkipComboChecking As Boolean = False 'to hide message box of combocaution in FP when four ions are not present in tds
    Private bInputInTDSTextBox As Boolean = False
    Private bInputInEcondTextBox As Boolean = False
    Private bPlantInputInTDSTextBox As Boolean = False
    Private bBackCalculationEnableDisable As Boolean = False
    Private bRecalcArrayFirstTimePass1 As Boolean = False
    Private bRecalcArrayFirstTimePass2 As Boolean = False
    ''' <summary>
    ''' Despite the b prefix this is an Integer counter, starting at zero.
    ''' </summary>
    Public bWarningCount As Integer = 0
    Public bLoadNew As Boolean = False
    Public bLoadDesx As Boolean = False
    Public LoadDesxFileName As String = ""
    ''' <summary>
    ''' Both lists are held as single comma-separated strings; code that uses them must split them.
    ''' </summary>
    Public lstIonsPrinting As String = "Ca,Mg,Na,Cl"
    Public lstFlowIonsPrintingImsFinal As String = "pH,Econd (µs/cm)"

    Public permeateQuality As Integer = 1

    ''' <summary>
    ''' The stage values for both passes start at 1, not 0.
    ''' </summary>
    Private OldStageValuePass1 As Integer = 1
    Private OldStageValuePass2 As Integer = 1
    Private bPermeateRecoveryZero As Boolean = False
    Private bRecirculationFlowCalculation As Boolean = False
    Private bFlag_MA As Boolean = False
    Private bFlag_MADisable As Boolean = False
    Private bIsOptionFromOpen As Boolean = False    'When this variable is true it indicates that OpenOption Sub is call from OpenSub
    Private bBlendingUnitChanged As Boolean = False   'used to avoid/eliminate  unneccessary loading of flowdiagram when BlendUnit is changed
    Private bFlag_RecFlow1 As Boolean = False
    Private bFlag_RecFlowPass2 As Boolean = False
    Private bFlag_RecFlow2 As Boolean = False
    Private bFlag_RecFlow2ToPass1 As Boolean = False
    Private bFlag_ISPL As Boolean = False    'to control InitialSRLR value
    Private WebhelpPath As String = "http://help.example/imsd/webhelp/"
    ''' <summary>
    ''' An untyped ArrayList: its elements come back as Object and, under Option Strict, must be
    ''' cast explicitly before use.
    ''' </summary>
    Private CtlArray As New ArrayList
    Private bFlag_WarningForInterPassPump As Boolean = False
    Private bOver25Autobalace As Boolean = False
    Private bNotShow_Control As Boolean = False
    Private bFlag_OpenSPAndPP2 As Boolean = False
    Private bFlag_OpenSPAndPP2_Calculation As Boolean = False
    Private bflag_permflow As Boolean = False
    'to tackle the loop of TextChanged event in ERD HP Pump Differential pressure
    Private bERDHPDifferentialPressureChanged As Boolean = False
    'to tackle the loop of TextChanged event in ERD Turbine Exhaust pressure
    Private bERDTurbineExaustPressureChanged As Boolean = False
    'In Hybrid Case, After deselction of unneccessary element, value initialize with custom value and no recalculation happens.
    Public bFlag_HybridDeselectFromElementSelectionForm As Boolean = False
    Private bHybridClicked As Boolean = False
    Private bFlag_setPh_focus As Boolean = False
    Private tabFloatDiagram As Boolean = False
    'to show warning, no need to calculate Pass-1 when Pass-1 Age==Pass-2 Age
    Private bFlag_Pass1Age_Equals_Pass2Age As Boolean = False
    Private bInput_Flux_Loss_1 As Boolean = False
    Private bInput_Flux_Loss_2 As Boolean = False
    Private bInput_Flux_Decline_2 As Boolean = False
    Private bInput_Flux_Decline_1 As Boolean = False
    Private bInputElementAgePass1 As Boolean = False
    Private bInputElementAgePass2 As Boolean = False
    Private bFlag_SPIncrease1 As Boolean = False
    Private bFlag_SPIncrease2 As Boolean = False
    Private bRunReturn As Boolean = False
    Private bRoPermeate_Flag As Boolean = False        'true if user click on RoPermeate button
    ''' <summary>
    ''' Stays Nothing until a run assigns it, so any use must first check for Nothing.
    ''' </summary>
    Private RunStatus As frmCalculationCancel = Nothing
    Private bBasic As Boolean = False
    Private bFlag_AutoscrollStage As Boolean = False 'to avoid inter/after stage pump keep on changing iom run and after run
    Private bFlagIPP As Boolean = False
    Private bInput_Desph1 As Boolean = False
    Private bInput_Desph2 As Boolean = False
    Private TempChanged As Boolean = False 'for temperature conversion
    ''' <summary>
    ''' Empty until a currency code has been recorded.
    ''' </summary>
    Private PrevCurrencyCode As String = ""  'for currency changes

    Private bInputPEMain As Boolean = False
    Private bInputPEERDBoost As Boolean = False
    Private bInputPEBoost2 As Boolean = False
    Private bInputPEBoost3 As Boolean = False
    Private bInputPEBoost4 As Boolean = False
    Private bInputPEBoost5 As Boolean = False
    Private bInputPEBoost6 As Boolean = False
    Private bInputPEPass2 As Boolean = False

    Private bInputMEMain As Boolean = False
    Private bInputMEERDBoost As Boolean = False
    Private bInputMEBoost2 As Boolean = False
    Private bInputMEBoost3 As Boolean = False
    Private bInputMEBoost4 As Boolean = False
    Private bInputMEBoost5 As Boolean = False
    Private bInputMEBoost6 As Boolean = False
    Private bInputMEPass2 As Boolean = False

    Private bInputVFDMain As Boolean = False
    Private bInputVFDERDBoost As Boolean = False
    Private bInputVFDBoost2 As Boolean = False
    Private bInputVFDBoost3 As Boolean = False
    Private bInputVFDBoost4 As Boolean = False
    Private bInputVFDBoost5 As Boolean = False
    Private bInputVFDBoost6 As Boolean = False
    Private bInputVFDPass2 As Boolean = False

    Private IsPTCalcFlag As Boolean = False
    Public bPost_Treatment As Boolean = False
    Private bLockFluxDeclineUnit As Boolean = False
    Public Pass1SEWhenTwoPass As Single = 0
    Private Pass2SpecEnergy As New clsEnergyUnits
    Private bBoosterPressureUnitChanged As Boolean = False
    Private bInputInIons As Boolean = False
    Private bLoadLevelWisePlantData As Boolean = False
    Private bLoadLevel_5 As Boolean = False 'Added this flag to check whether data contains level 5 analysis or not.
    Private bLoadLevelWiseAutoFeature As Boolean = False
    Private bflag_Saved As Boolean = False
    Private bProjectNameBlank As Boolean = False
    Private bCalculatedByBlank As Boolean = False
    ''' <summary>
    ''' Created with the form but not started here; it does nothing until its interval, handler and
    ''' Enabled state are set.
    ''' </summary>
    Private tmrReportLoader As New Timer
    Private IsNewProject As Boolean = True
    Private bFlDHide As Boolean = False
    Private tmpListWaterType As New List(Of Integer)

    Private bTDS As Boolean = False
    Private bFlag_PF1 As Boolean = False
    Private bFlag_PF2 As Boolean = False
    Private bInputPermeateRecoveryPass1 As Boolean = False
    Private bInputPermeateRecoveryPass2 As Boolean = False
    ''' <summary>
    ''' Declared WithEvents, so handlers with a Handles clause bind to its Tick event automatically,
    ''' and assigning a new timer to this field moves that binding to the new object.
    ''' </summary>
    Private WithEvents tmrRefreshFloatDia As New System.Windows.Forms.Timer
    Private bValue_Invalid As Boolean = False

    Private pHChanged As Boolean = False
    Private bAcidity As Boolean = False
    Public As_Print_Clicked As Boolean = False     'identifies whether the analysis summary print button is clicked.
    Private AnalysisSaveFileName As String = ""
    ''' <summary>
    ''' Starts at 3.
    ''' </summary>
    Private cntVisibleRadiobutton As Integer = 3
    Private bFlag_AS_watertype As Boolean = False
    Private txtWaterType As String = ""
    Private bFlag_DefaultAS As Boolean = False
    Private bDeselectInterpasspump As Boolean = False
    Public bBeforeOptionsLoadFDStatus As Boolean = False
    Private bFlag_BoostPress2 As Boolean = False
    Private bFlag_BoostPress3 As Boolean = False
    Private bFlag_BoostPress4 As Boolean = False
    Private bFlag_BoostPress5 As Boolean = False
    Private bFlag_BoostPress6 As Boolean = False
    Private msgAppear As Boolean = False
    Private bPermeatePressureLabelChanged As Boolean = False
    ''' <summary>
    ''' Both alert texts state the same threshold, 10 bar or 145 psi, with the units in opposite
    ''' order; both are localized once at construction.
    ''' </summary>
    Private pbpSuitableAlertBAR As String = gLanguage.GetValue(LangSelected, "The permeate pressure > 10 bar (or 145 psi) is high and may require a suitable mechanical design review by the user.")
    Private pbpSuitableAlertPSI As String = gLanguage.GetValue(LangSelected, "The permeate pressure > 145 psi (or 10 bar) is high and may require a suitable mechanical design review by the user.")

    ''' <summary>
    ''' Twelve separate flags, one for each combination of the P1/P2 and S1–S6 suffixes, all
    ''' starting at False.
    ''' </summary>
    Private pbpP1S1 As Boolean = False
    Private pbpP1S2 As Boolean = False
    Private pbpP1S3 As Boolean = False
    Private pbpP1S4 As Boolean = False
    Private pbpP1S5 As Boolean = False
    Private pbpP1S6 As Boolean = False

    Private pbpP2S1 As Boolean = False
    Private pbpP2S2 As Boolean = False
    Private pbpP2S3 As Boolean = False
    Private pbpP2S4 As Boolean = False
    Private pbpP2S5 As Boolean = False
    Private pbpP2S6 As Boolean = False
    Private IsDrawingInProgress As Boolean = False
    Public bflag_HighPressTemp As Boolean = False
    Public bflag_SeaWaterHighPressTemp As Boolean = False
#End Region

    ''' <summary>
    ''' By this point the field initializers above have already run; InitializeComponent then
    ''' creates and lays out the designer controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; on the finalizer path it is False
        ' and the managed container is left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call is made on both paths, and even when components is Nothing, so
        ' frmBaseForms always gets to release its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
