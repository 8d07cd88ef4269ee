Imports System.IO
Imports ImsdDatabase
Imports ImsdObjects

''' <summary>
''' The program's start and the state its forms share: settings, language texts, limits, the
''' element and ion data, the main window and the current design.
''' </summary>
Module modMain

#Region "Declarations"
    ' The files beside the program (Data folder) and the settings file in the user's folder.
    Public Const LANGUAGE_FILE As String = "Language.dat"
    Public Const LIMITS_FILE As String = "Limits.dat"
    Public Const SETTINGS_FOLDER As String = "Pelderix"
    Public Const SETTINGS_FILE As String = "Sysdata.hyd"

    Public gMainForm As frmImsFinal
    ''' <summary>
    ''' The message loop of the program, which ends with its main form; a new design replaces the
    ''' main window (frmImsFinal.ReplaceMainWindow).
    ''' </summary>
    Public gAppContext As ApplicationContext
    Public gFloatDiagram As frmFloatingDiagram
    Public gLanguage As clsListLanguages
    ''' <summary>
    ''' The spelling clsListLanguages and frmlangSel compare against: English, Spanish, Portugese,
    ''' French, Japanese, Chinese or Arabic.
    ''' </summary>
    Public LangSelected As String = "English"
    Public gLangNumber As Integer = 1
    Public gSysdata As clsSysdata
    Public gSysdataInstalledOn As clsSysdata
    Public ImsdData As clsDatabase
    Public gLimits As clsListLimits
    Public gPassCount As clsPassType
    Public m_Design As clsDesign
    ''' <summary>
    ''' Nothing until the first projection run fills streams 0 to 100.
    ''' </summary>
    Public ROStreams() As clsStream

    ''' <summary>
    ''' 1 to 5, from the G_LEVEL setting (4 unless set). Level 1-2 may use custom elements, level 5
    ''' opens no two-pass designs. Original_gLevel (ORIGINAL_G_LEVEL) bounds the level the options
    ''' dialog may change to.
    ''' </summary>
    Public gLevel As Integer = 4
    Public Original_gLevel As Integer = 4
    Public gOgLevel As Boolean = False
    ''' <summary>
    ''' The level's marker shown after the version: @ # $ % ^ for levels 1 to 5.
    ''' </summary>
    Public indicateLevel As String = ""

    Public gAppPath As String = ""
    Public gLanaguageTranferFile As String = ""
    Public SelectedCurrency As String = "USD - USA"
    Public SelectedCurrencyCode As String = "USD"
    Public txtOperator As String = ""
    Public LicenseeName As String = ""

    ''' <summary>
    ''' Recent projects for the start page: rows 1 to 6, columns 1 name, 2 date, 3 created by,
    ''' 4 title, 5 file path, 6 time, 7 water type. Kept in the RECENT_PROJECT_1..6 settings.
    ''' </summary>
    Public RecentProject(6, 7) As String
    Public ReportTitleOnStartupPage As String = ""
    Public OpenFile As Boolean = False
    Public gProgramrun As Boolean = False
    Public bInterPassPump As Boolean = False
    Public bflag_Register As Boolean = False
    Public wtype As Integer = 0
    Public gGTMembranesNumber As Integer
    Public gElementListShowAll As Boolean = False
    Public gElementListWaterType As Boolean = False
    Public gElementCellChecked As Boolean = False

    ' Settings-backed flags, read at start and set again by frmOptions.
    Public gSanROAll As Boolean
    Public gSanROExcluding As Boolean
    Public gSanROOnly As Boolean
    Public gAutoBalancePrompt As Boolean
    Public bAllowClipboardMessage As Boolean
    Public gShowInterStagePipeLossOnDesign As Boolean
    Public gPressureDropDifference As Single
    Public gAllowForcedAutobalance As Boolean
    Public gAllowCustomIons As Boolean
    Public gAllowMultipleAnalysis As Boolean
    Public gAllowPlantData As Boolean
    Public gAllowPermeateBlending As Boolean
    Public gAllowHybid As Boolean
    Public gAllowSummaryCalCulation As Boolean
    Public gAllowERDPass1 As Boolean
    Public gAllowFlowDiagram As Boolean
    Public gAllowFloatingDiagram As Boolean
    Public gAllowShowAutoFloatDiagram As Boolean
    Public gAllowLinearFluxDecline As Boolean
    Public gAllowConcentrateRecirculation As Boolean
    Public gAllowTwoPassTotalPlantData As Boolean
    Public gAllowSplitPartial As Boolean
    Public gAllowPartialPass2 As Boolean
    Public gAllowUnequalPass1Pass2Trains As Boolean
    Public gAllowShowingElementsWaterType As Boolean
    Public gAllowAutomatePass1pHAdjustment As Boolean
    Public gAllowAutomatePass2pHAdjustment As Boolean
    Public gAllowAutomateSPorPartialPass2PermeateQuality As Boolean
    Public gAllowCalculateMembraneReplacement As Boolean
    Public gAllowTooltipActualValue As Boolean
    Public gAllowPrintWithFlowDiagram As Boolean
    Public gAllowCenterPort_Custmization As Boolean
    Public gAllowStage2BypassFlow_Custmization As Boolean
    Public gAllowPass1PermeateToService As Boolean
    Public gAllowRawWaterFlowInput As Boolean
#End Region

    ''' <summary>
    ''' Splash while loading, the privacy statement on first run (Cancel ends the program), setup
    ''' unless SHOW_SETUP says not to, the start page (Exit ends the program), then the main window
    ''' with a new design or the file chosen on the start page.
    ''' </summary>
    <STAThread()>
    Public Sub Main()
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        Dim splash As New frmSplash
        splash.Show()
        Try
            LoadProgramData(splash)
        Catch ex As Exception
            splash.Close()
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "MelriTix")
            Exit Sub
        End Try
        splash.Close()

        If gSysdata.GetData("PRIVACY_AGREED", CStr(False)) <> CStr(True) Then
            If New frmPrivacy().ShowDialog() <> DialogResult.OK Then Exit Sub
            gSysdata.SetData("PRIVACY_AGREED", CStr(True))
        End If

        ' SHOW_SETUP holds the "Do not ask again" box: True means skip the setup.
        If gSysdata.GetData("SHOW_SETUP", CStr(False)) <> CStr(True) Then
            Call New frmlangSel().ShowDialog()
        End If

        Dim startPage As New frmBubbleStartPage
        If startPage.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' A recent project whose file has gone leaves its path behind, so only a file that exists
        ' is opened; anything else starts a new project.
        Dim fileName As String = startPage.DesxFileName
        If fileName = "" OrElse Not File.Exists(fileName) Then fileName = ""

        gAppContext = New ApplicationContext(CreateMainForm(fileName))
        Application.Run(gAppContext)
    End Sub

    ''' <summary>
    ''' Makes gMainForm, the main window, with a new design when fileName is "", else with the file,
    ''' which its Load opens.
    ''' </summary>
    Friend Function CreateMainForm(ByVal fileName As String) As frmImsFinal
        gMainForm = New frmImsFinal
        gFloatDiagram.refImsFinalForm = gMainForm
        gMainForm.bLoadNew = (fileName = "")
        gMainForm.bLoadDesx = (fileName <> "")
        gMainForm.LoadDesxFileName = fileName
        AddHandler gMainForm.FormClosed, Sub() AddRecentProject(gMainForm)
        Return gMainForm
    End Function

    ''' <summary>
    ''' The loading steps of the start: settings, language texts, limits, element and ion data,
    ''' and the empty design. splash may be Nothing. Throws when a data file is missing.
    ''' </summary>
    Public Sub LoadProgramData(ByVal splash As frmSplash)
        Dim dataFolder As String = Path.Combine(Application.StartupPath, "Data")
        gAppPath = Application.StartupPath & Path.DirectorySeparatorChar

        SetSplashStatus(splash, "Loading settings...")
        Dim settingsFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), SETTINGS_FOLDER)
        Directory.CreateDirectory(settingsFolder)
        gSysdata = New clsSysdata(Path.Combine(settingsFolder, SETTINGS_FILE))
        LoadSettings()

        SetSplashStatus(splash, "Loading language texts...")
        gLanguage = New clsListLanguages
        gLanguage.LoadData(Path.Combine(dataFolder, LANGUAGE_FILE))
        gLangNumber = gLanguage.GetLanguageNumber(LangSelected)

        SetSplashStatus(splash, "Loading limits...")
        gLimits = New clsListLimits
        gLimits.LoadData(Path.Combine(dataFolder, LIMITS_FILE))

        SetSplashStatus(splash, "Loading elements and ions...")
        ImsdData = New clsDatabase(dataFolder)
        LoadRecentProjects()

        gPassCount = New clsPassType
        m_Design = New clsDesign
        gFloatDiagram = New frmFloatingDiagram
    End Sub

    Private Sub SetSplashStatus(ByVal splash As frmSplash, ByVal message As String)
        If splash IsNot Nothing Then splash.SetStatus(message)
    End Sub

    ''' <summary>
    ''' Reads the level, language, currency, operator and the option flags, with the names and
    ''' defaults frmOptions and frmlangSel use.
    ''' </summary>
    Public Sub LoadSettings()
        With gSysdata
            gLevel = CInt(.GetData("G_LEVEL", "4"))
            Original_gLevel = CInt(.GetData("ORIGINAL_G_LEVEL", "4"))
            Select Case gLevel
                Case 1 : indicateLevel = "@"
                Case 2 : indicateLevel = "#"
                Case 3 : indicateLevel = "$"
                Case 4 : indicateLevel = "%"
                Case 5 : indicateLevel = "^"
            End Select

            LangSelected = .GetData("DEFAULT_LANGUAGE", "English")
            If LangSelected = "" Then LangSelected = "English"
            SelectedCurrency = .GetData("SELECTED_CURRENCY", SelectedCurrency)
            If SelectedCurrency.Length >= 3 Then SelectedCurrencyCode = SelectedCurrency.Substring(0, 3)
            txtOperator = .GetData("OPERATOR_NAME", "")
            LicenseeName = .GetData("LICENSED_TO", "")

            gAllowForcedAutobalance = .GetData("FORCED_AUTOBALANCE", CStr(False))
            gAutoBalancePrompt = .GetData("AUTO_IONS_BALANCE_PROMPT", CStr(False))
            gSanROExcluding = .GetData("SANRO_EXCLUDING", CStr(False))
            gSanROOnly = .GetData("SANRO_ONLY", CStr(False))
            gSanROAll = .GetData("SANRO_ALL", CStr(True))
            gAllowCustomIons = .GetData("CUSTOM_IONS", CStr(True))
            gAllowMultipleAnalysis = .GetData("MULTIPLE_ANALYSIS", CStr(True))
            gAllowPlantData = .GetData("PLANT_DATA", CStr(True))
            gAllowSummaryCalCulation = .GetData("SUMMARY_CALCULATION", CStr(True))
            gAllowHybid = .GetData("HYBRID", CStr(True))
            gAllowFlowDiagram = .GetData("FLOW_DIAGRAM", CStr(True))
            gAllowFloatingDiagram = .GetData("FLOATING_BLOCK_DIAGRAM", CStr(True))
            gAllowShowAutoFloatDiagram = .GetData("SHOW_AUTO_FLOATING_BLOCK_DIAGRAM", CStr(True))
            gAllowLinearFluxDecline = .GetData("LINEAR_FLUX_DECLINE", CStr(True))
            gAllowPermeateBlending = .GetData("PERMEATE_BLENDING", CStr(True))
            gAllowConcentrateRecirculation = .GetData("CONCENTRATE_RECIRCULATION", CStr(True))
            gAllowERDPass1 = .GetData("ERD", CStr(True))
            gAllowTwoPassTotalPlantData = .GetData("TOTAL_SYSTEM_DATA", CStr(True))
            gAllowSplitPartial = .GetData("SPLIT_PARTIAL", CStr(True))
            gAllowPartialPass2 = .GetData("PARTIAL_PASS2", CStr(True))
            gAllowPass1PermeateToService = .GetData("PASS1_PERMEATE_TO_SERVICE", CStr(True))
            gAllowRawWaterFlowInput = .GetData("RAW_WATER_FOW_INPUT", CStr(True))
            gAllowStage2BypassFlow_Custmization = .GetData("STAGE2_BYPASS_FLOW_CUSTMIZATION", CStr(True))
            gAllowCenterPort_Custmization = .GetData("CENTER_PORT_CUSTMIZATION", CStr(True))
            gAllowUnequalPass1Pass2Trains = .GetData("UNEQUAL_PASS1_PASS2_TRAINS", CStr(False))
            gAllowShowingElementsWaterType = .GetData("ELEMENTLIST_WATER_TYPE", CStr(True))
            gAllowTooltipActualValue = .GetData("TOOL_TIP_ACTUAL_VALUE", CStr(True))
            gAllowPrintWithFlowDiagram = .GetData("PRINT_WITH_FLOW_DIAGRAM", CStr(True))
            ' frmOptions loads these four as set only when they read "True".
            gAllowAutomatePass2pHAdjustment = (.GetData("AUTOMATE_PASS_2_PH", "") = CStr(True))
            gAllowAutomateSPorPartialPass2PermeateQuality = (.GetData("AUTOMATE_SP_PP2", "") = CStr(True))
            gAllowAutomatePass1pHAdjustment = (.GetData("AUTOMATE_PASS_1_PH", "") = CStr(True))
            gAllowCalculateMembraneReplacement = (.GetData("CALCULATE_MEMBRANE_REPLACEMENT", "") = CStr(True))
            gShowInterStagePipeLossOnDesign = .GetData("SHOW_INTERSTAGE_PIPE_LOSS", CStr(False))
            gPressureDropDifference = Val(.GetData("PRESSURE_DROP_DIFFERENCE", "3"))
            bAllowClipboardMessage = .GetData("SHOW_CLIPBOARD_MESSAGE", CStr(False))
        End With
    End Sub

    ''' <summary>
    ''' Fills RecentProject from the settings; each RECENT_PROJECT_n holds the seven columns
    ''' joined by "|".
    ''' </summary>
    Public Sub LoadRecentProjects()
        For i As Integer = 1 To 6
            Dim fields() As String = gSysdata.GetData("RECENT_PROJECT_" & i, "").Split("|"c)
            For j As Integer = 1 To 7
                If j <= fields.Length Then RecentProject(i, j) = fields(j - 1) Else RecentProject(i, j) = ""
            Next
        Next
    End Sub

    ''' <summary>
    ''' Puts the design the main window holds at the top of the recent projects, dropping an older
    ''' entry of the same file and the seventh.
    ''' </summary>
    Public Sub AddRecentProject(ByVal frm As frmImsFinal)
        Dim fileName As String = frm.DesxFileName
        If fileName = "" OrElse Not File.Exists(fileName) Then Exit Sub
        Dim projectName As String = frm.tbProjectName2.Text
        If projectName = "" Then projectName = Path.GetFileNameWithoutExtension(fileName)
        Dim saved As Date = File.GetLastWriteTime(fileName)
        Dim entries As New List(Of String)
        entries.Add(String.Join("|", {projectName, saved.ToShortDateString, frm.tbCalculatedby2.Text, ReportTitleOnStartupPage, fileName, saved.ToShortTimeString, frm.lblWaterType}))
        For i As Integer = 1 To 6
            If RecentProject(i, 5) <> "" AndAlso RecentProject(i, 5) <> fileName AndAlso entries.Count < 6 Then
                entries.Add(gSysdata.GetData("RECENT_PROJECT_" & i, ""))
            End If
        Next
        For i As Integer = 1 To 6
            If i <= entries.Count Then gSysdata.SetData("RECENT_PROJECT_" & i, entries(i - 1)) Else gSysdata.SetData("RECENT_PROJECT_" & i, "")
        Next
        LoadRecentProjects()
    End Sub

    ''' <summary>
    ''' The text in the selected language; used by the ls* controls, which translate their own
    ''' caption once. Before the texts are loaded the English text comes back.
    ''' </summary>
    Public Function GetLanguageText(ByVal English As String) As String
        If gLanguage Is Nothing Then Return English
        Return gLanguage.GetValue(LangSelected, English)
    End Function

    ''' <summary>
    ''' A calculated value as the program shows it everywhere: two decimals.
    ''' </summary>
    Public Function ShowInUniversalValueFormat(ByVal Value As Double) As String
        Return Value.ToString("#0.00")
    End Function

    ''' <summary>
    ''' The ion index (0 to 50) of the ion named as in the custom ion pickers, or -1.
    ''' </summary>
    Public Function FindDynamicIon(ByVal IonName As String) As Integer
        If IonName Is Nothing OrElse IonName.Trim = "" Then Return -1
        For i As Integer = 0 To ION_CONST_B
            If ImsdData.IonsDataName(i).Trim = IonName.Trim Then Return i
        Next
        Return -1
    End Function

End Module
