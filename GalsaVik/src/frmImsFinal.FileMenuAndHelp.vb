Imports System.IO
Imports ImsdObjects

Partial Public Class frmImsFinal
    Inherits frmBaseForms

#Region "Project file"
    ''' <summary>
    ''' A new design starts over as the program's start does: a new main window in place of this
    ''' one, after the question to save the design shown.
    ''' </summary>
    Private Sub rbmiNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbmiNew.Click
        rbmiNew.Checked = False
        If Not AskToSaveDesign() Then Exit Sub
        ReplaceMainWindow("")
    End Sub

    ''' <summary>
    ''' Opens a design (.desx, or an old .des) into this window; a file the loader refuses leaves the
    ''' design shown as it was.
    ''' </summary>
    Private Sub rbmiOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbmiOpen.Click
        rbmiOpen.Checked = False
        If Not AskToSaveDesign() Then Exit Sub
        Dim oDlg As New OpenFileDialog
        oDlg.Filter = "All Design Files|*.des;*.desx|Design File(Old)|*.des|Design File|*.desx"
        If oDlg.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Not (oDlg.FileName.ToUpper.EndsWith(".DESX") Or oDlg.FileName.ToUpper.EndsWith(".DES")) Then
            MsgBox("Unknown format." & Chr(13) & Chr(10) & "Select either DESX or DES only", vbCritical, "Open")
            Exit Sub
        End If
        ' The results of the design shown go with it.
        If rbRun.Text = gLanguage.GetValue(LangSelected, "Return") Then rbRun.PerformClick()
        ' OpenDesxFile tells an old .des from DesxFileName.
        Dim sPrevious As String = DesxFileName
        DesxFileName = oDlg.FileName
        If OpenDesxFile(oDlg.FileName) = False Then
            DesxFileName = sPrevious
            Exit Sub
        End If
        setSafeDesxFileName = oDlg.FileName
        saved = False
        ShowDesignFileName()
    End Sub

    ''' <summary>
    ''' The status bar shows the design's file name, the tooltip the full path, as for the analysis.
    ''' </summary>
    Private Sub ShowDesignFileName()
        tsslDesignFilename.Text = "Design : " & Path.GetFileName(DesxFileName) & " | "
        tsslDesignFilename.ToolTipText = Path.GetFullPath(DesxFileName)
    End Sub

    ''' <summary>
    ''' The status bar's version line, with the level marker and the screen resolution.
    ''' </summary>
    Public Sub ShowVersionInStatusBar()
        tsslVersion.Text = gLanguage.GetValue(LangSelected, " Version :") & " " & RevAppProdVersionfinal & "." & ImsdData.GetVersion() & " " & indicateLevel & " |     Email : support@vendor.example |     Screen resolution : " & ScreenResolutionForScreen
    End Sub

    Private Sub rbmiSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbmiSave.Click
        rbmiSave.Checked = False
        SaveAxDxFiles(False)
    End Sub

    Private Sub rbmiSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbmiSaveAs.Click
        rbmiSaveAs.Checked = False
        SaveAxDxFiles(True)
    End Sub

    ''' <summary>
    ''' Asks whether to save a design changed since it was last saved or opened; False when the user
    ''' cancels or the save did not happen.
    ''' </summary>
    Public Function AskToSaveDesign() As Boolean
        If Not saved Then Return True
        Select Case MsgBox(gLanguage.GetValue(LangSelected, "Do you want to save the changes to the design?"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "MelriTix")
            Case MsgBoxResult.Yes
                SaveAxDxFiles(False)
                Return Not saved
            Case MsgBoxResult.No
                Return True
        End Select
        Return False
    End Function

    ''' <summary>
    ''' Makes the main window anew, as the start does, with a new design when fileName is "" or
    ''' else the file, and closes this one.
    ''' </summary>
    Public Sub ReplaceMainWindow(ByVal fileName As String)
        AddRecentProject(Me)
        HideFloatDiagram()
        If gFloatDiagram IsNot Nothing Then RemoveOwnedForm(gFloatDiagram)
        Dim fNew As frmImsFinal = CreateMainForm(fileName)
        fNew.StartPosition = FormStartPosition.Manual
        fNew.Bounds = Me.Bounds
        fNew.WindowState = Me.WindowState
        If gAppContext IsNot Nothing Then gAppContext.MainForm = fNew
        fNew.Show()
        ' Asked already: the window goes without its question to save (and without the check of
        ' every box that closing makes), once this click is done.
        saved = False
        BeginInvoke(New MethodInvoker(AddressOf Dispose))
    End Sub
#End Region

#Region "Options, setup and help"
    ''' <summary>
    ''' The program icon opens its menu (options, setup, exit) on a left click too.
    ''' </summary>
    Private Sub pbHIcon_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pbHIcon.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then ContextMenuStrip1.Show(pbHIcon, New Point(0, pbHIcon.Height))
    End Sub

    ''' <summary>
    ''' Language, units and currency. A new language saves the design to LanguageTransfer.desx and
    ''' reopens it in a main window made in that language.
    ''' </summary>
    Private Sub rbIMSDSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbIMSDSetup.Click
        Dim PrevLanguageSelected As String = LangSelected
        Dim frmLanguageSetup As New frmlangSel
        If frmLanguageSetup.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        cmbCalculationSelectCurrency.Text = frmLanguageSetup.cmbSelectCurrency.Text
        SetCurrencyToCalculation(True)
        If PrevLanguageSelected <> LangSelected Then
            gLanaguageTranferFile = Application.CommonAppDataPath & "\LanguageTransfer.desx"
            SaveDesxFile(gLanaguageTranferFile)
            ReloadInLanguage()
        End If
    End Sub

    ''' <summary>
    ''' After a language change (here or in the options' setup) the saved design comes back in a
    ''' new main window, under its own file name, and still changed if it was.
    ''' </summary>
    Public Sub ReloadInLanguage()
        If gLanaguageTranferFile = "" Then Exit Sub
        Dim sFileName As String = DesxFileName
        Dim bChanged As Boolean = saved
        Dim sTransfer As String = gLanaguageTranferFile
        gLanaguageTranferFile = ""
        ReplaceMainWindow(sTransfer)
        gMainForm.DesxFileName = sFileName
        gMainForm.saved = bChanged
        gMainForm.tsslDesignFilename.Text = tsslDesignFilename.Text
        gMainForm.tsslDesignFilename.ToolTipText = tsslDesignFilename.ToolTipText
    End Sub

    ''' <summary>
    ''' The print setup of the design report, as the options' print setup.
    ''' </summary>
    Private Sub btnPrintSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintSetup.Click
        Dim frmPrintSetup As New frmPrintSetupForPermeateIon
        frmPrintSetup.refDesForm = Me
        frmPrintSetup.p_inputs = m_Inputs
        frmPrintSetup.lstIonsPrinting = lstIonsPrinting
        frmPrintSetup.PermeateIonsQuality = permeateQuality
        If frmPrintSetup.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        lstIonsPrinting = ""
        For i As Integer = 0 To frmPrintSetup.dgvIonList.Rows.Count - 1
            If frmPrintSetup.dgvIonList.Rows(i).Cells(0).Value = True Then lstIonsPrinting = lstIonsPrinting & frmPrintSetup.dgvIonList.Rows(i).Cells(1).Value & ","
        Next
        If frmPrintSetup.rdbIndividualElement.Checked Then
            permeateQuality = 0
        ElseIf frmPrintSetup.rdbStagewiseCumulative.Checked Then
            permeateQuality = 1
        Else
            permeateQuality = 2
        End If
    End Sub

    ''' <summary>
    ''' Which values the flow diagram shows, as the options' flow diagram setup.
    ''' </summary>
    Private Sub btnFlowDiagramSetup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFlowDiagramSetup.Click
        Dim frmFlowOptions As New frmFlowDiagramOptions
        frmFlowOptions.refDesForm = Me
        frmFlowOptions.f_Inputs = m_Inputs
        frmFlowOptions.lstFlowIonsPrinting = lstFlowIonsPrintingImsFinal
        If frmFlowOptions.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        lstFlowIonsPrintingImsFinal = ""
        For i As Integer = 0 To frmFlowOptions.dgvFlowOptions.Rows.Count - 1
            If frmFlowOptions.dgvFlowOptions.Rows(i).Cells(0).Value = True Then lstFlowIonsPrintingImsFinal = lstFlowIonsPrintingImsFinal & frmFlowOptions.dgvFlowOptions.Rows(i).Cells(1).Value & ","
        Next
    End Sub

    ''' <summary>
    ''' Opens a page of the help or the website; a page that cannot open is reported.
    ''' </summary>
    Private Sub OpenPage(ByVal Page As String)
        Try
            Process.Start(Page)
        Catch ex As Exception
            ShowErrorMessage("Error: " & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try
    End Sub

    Private Sub rbOnlineHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbOnlineHelp.Click
        rbOnlineHelp.Checked = False
        OpenPage(WebhelpPath + "IMSD_OnlineHelp.htm")
    End Sub

    Private Sub rbRODesign2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRODesign2.Click
        rbRODesign2.Checked = False
        OpenPage(WebhelpPath + "RO_Design/Design_Phase.htm")
    End Sub

    Private Sub rbWebsite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbWebsite.Click
        rbWebsite.Checked = False
        OpenPage("www.vendor-site.example")
    End Sub

    ''' <summary>
    ''' The help: online, or downloaded to the program's folder.
    ''' </summary>
    Private Sub rbHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbHelp.Click
        rbHelp.Checked = False
        Call New frmHelpDownloadOption().ShowDialog()
    End Sub

    Private Sub rbAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAbout.Click, rbHelpAbout.Click
        CType(sender, CheckBox).Checked = False
        Call New frmHelpAbout().ShowDialog()
    End Sub

    Private Sub rbDesignGuidelines_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDesignGuidelines.Click
        rbDesignGuidelines.Checked = False
        Call New frmDesignGuidelines().ShowDialog()
    End Sub
#End Region

#Region "Flow and floating diagram"
    ''' <summary>
    ''' The flow diagram of the calculated design; a design not yet calculated is run first.
    ''' </summary>
    Private Sub rbFlowDiagram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFlowDiagram.Click
        If rbRun.Text = gLanguage.GetValue(LangSelected, "Run") Then
            bIsOptionFromOpen = True
            rbRun.PerformClick()
            bIsOptionFromOpen = False
        End If
        If rbRun.Text <> gLanguage.GetValue(LangSelected, "Return") Then Exit Sub
        HideFloatDiagram()
        f = New frmFlowDiagram
        f.refImsForm = Me
        f.m_inputs = m_Inputs
        f.m_imsddata = ImsdData
        f.m_Design = m_Design
        f.lstFlowIonsPrinting = lstFlowIonsPrintingImsFinal
        ' Mono draws no text in a grid row lower than its font and borders need.
        f.dgvCalculationResult.RowTemplate.Height = 20
        pnl = f.Panel1
        f.SetFlagsForFeatures()
        f.ShowDialog()
        ShowFloatDiagram(False)
    End Sub

    ''' <summary>
    ''' Shows or hides the floating diagram of the design being entered.
    ''' </summary>
    Private Sub rbFloatDiagram_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFloatDiagram.Click
        If rbFloatDiagram.Checked Then
            FloatDiagramShow(False, False)
            RaiseEvent RefreshFloatingDiagram()
        Else
            HideFloatDiagram()
        End If
        bFDCheckStatus = rbFloatDiagram.Checked
    End Sub

    ''' <summary>
    ''' Redraws the floating diagram once, shortly after the design changed.
    ''' </summary>
    Private Sub tmrRefreshFloatDia_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefreshFloatDia.Tick
        tmrRefreshFloatDia.Enabled = False
        If gFloatDiagram Is Nothing OrElse gFloatDiagram.IsDisposed OrElse Not gFloatDiagram.Visible Then Exit Sub
        DrawFloatingDiagram()
        LoadFloatDiagram()
    End Sub
#End Region

#Region "Summary calculation"
    ''' <summary>
    ''' The summary (sensitivity) calculation of the design entered, which must be one that runs.
    ''' The pass-2 rows show for two passes only.
    ''' </summary>
    Private Sub rbSummaryCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSummaryCalc.Click
        rbSummaryCalc.Checked = False
        If Not CheckRunDataValidity(True) Then Exit Sub
        If f1 Is Nothing OrElse f1.IsDisposed Then
            f1 = New frmSummaryCalc
            f1.refImsFinalForm = Me
        End If
        f1.WaterType = lblWaterType
        SummaryFeedPHPass2Visibility(gPassCount.PassCount = 2)
        SummaryRecoveryPass2Visibility(gPassCount.PassCount = 2)
        HideFloatDiagram()
        f1.ShowDialog()
        ShowFloatDiagram(False)
    End Sub
#End Region

End Class
