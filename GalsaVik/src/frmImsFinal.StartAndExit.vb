Partial Public Class frmImsFinal
    Inherits frmBaseForms

#Region "Start, size, keys and exit"
    ''' <summary>
    ''' Prepares the window the start shows: captions in the selected language, the features and
    ''' units of the settings, the default values, a blank analysis and one pass; then the design
    ''' file chosen on the start page (bLoadDesx). The analysis screen shows first, and nothing
    ''' counts as changed yet.
    ''' </summary>
    Private Sub frmImsFinal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadResolutionCode()
        SetLanguage()
        InitializeElementTextBox()
        ' Mono docks a spinner's text box first, under its arrows, which hide the right-aligned digits.
        For Each nud As NumericUpDown In GetAllControls(Me).OfType(Of NumericUpDown)()
            nud.Controls(0).SendToBack()
        Next

        ' The help ribbon (help, website, about) is reached through its tab.
        rbtHelp.Visible = True
        ' The features the options dialog may hide.
        rbCustomIon.Visible = gAllowCustomIons
        rbMultipleAnalysis.Visible = gAllowMultipleAnalysis
        rbPlantData.Visible = gAllowPlantData
        rbPlantData.Enabled = False
        rbSummaryCalc.Visible = gAllowSummaryCalCulation
        rbHybrid.Visible = gAllowHybid
        rbPerBlend.Visible = gAllowPermeateBlending
        rbConcRec.Visible = gAllowConcentrateRecirculation
        rbFlowDiagram.Visible = gAllowFlowDiagram
        btnFlowDiagramSetup.Visible = gAllowFlowDiagram
        rbFloatDiagram.Visible = gAllowFloatingDiagram
        rbERD.Visible = gAllowERDPass1
        rbSplitPartial.Visible = gAllowSplitPartial
        rbPartialPass2.Visible = gAllowPartialPass2
        chkPermeateToService.Visible = gAllowPass1PermeateToService
        chkInputRawWaterFlow.Visible = gAllowRawWaterFlowInput
        chkStage2bypass.Visible = gAllowStage2BypassFlow_Custmization

        ' The units chosen at setup; metric where none is set, as the setup offers.
        Dim flowUnit As String = gSysdata.GetData("FLOW_UNITS", "")
        Dim pressureUnit As String = gSysdata.GetData("PRESSURE_UNITS", "")
        Dim fluxUnit As String = gSysdata.GetData("FLUX_UNITS", "")
        Dim tempUnit As String = gSysdata.GetData("TEMPERATURE_UNITS", "")
        cmbPermeateFlow.Text = If(flowUnit = "", "m3/h", flowUnit)
        For Each lbl As Control In {lblFeedFlowUnit, lblRejectFlowUnit, lblTotRawWaterFlowUnit, lblPass1SerUnit, lblRecirculationFlowUnit, lblRecirculationFlowUnitToPass1}
            lbl.Text = cmbPermeateFlow.Text
        Next
        cmbBlendingFlowUnit.Text = cmbPermeateFlow.Text
        cmbCalcuResultFlowUnit.Text = cmbPermeateFlow.Text
        lblPwrPerFlowUnit.Text = cmbPermeateFlow.Text
        For Each lbl As Control In {lblPermeatePressUnitPass1, lblPermeatePressUnitPass2, lblBoosterPreUnit1, lblERDHpDiffUnit, lblERDBoostPressureUnit, lblERDTurbineExaustPreUnit,
                                    lblERDBoostProByPumpUnit, lblERDBoostProByTurboUnit, lblInterStagePipeLossUnitDesign, lblOsmoPressureUnit, lblCalcResultPressureUnit, lblCalcResultOsmoticPressUnit, lblPTOsmoticPressureUnit, lblPwrFeedPressureUnit}
            lbl.Text = If(pressureUnit = "", "bar", pressureUnit)
        Next
        lblAvgFluxUnit.Text = If(fluxUnit = "", "lmh", fluxUnit)
        lblCalcResultFluxUnit.Text = lblAvgFluxUnit.Text
        lblTempUnits.Text = If(tempUnit = "", "°C", tempUnit)
        SetLimitTOPressuredropDifference()
        ' The inter-stage pipe loss of the options dialog: 3 psi (0.207 bar) when shown, else none.
        tbInterStagePipeLossDesign.Value = If(Not gShowInterStagePipeLossOnDesign, 0, If(lblInterStagePipeLossUnitDesign.Text = "bar", 0.207, 3))
        InterStagePipeLossVisibility(gShowInterStagePipeLossOnDesign)

        ' The default values of a new design.
        For Each tb As TorroNex.imsTextBox In {tbPwrPumpEfficiencyMain, tbPwrPumpEfficiencyPass2, tbPwrPumpEfficiencyErdBoost, tbPwrPumpEfficiencyBoosterStage2, tbPwrPumpEfficiencyBoosterStage3, tbPwrPumpEfficiencyBoosterStage4, tbPwrPumpEfficiencyBoosterStage5, tbPwrPumpEfficiencyBoosterStage6}
            tb.Value = 87
        Next
        For Each tb As TorroNex.imsTextBox In {tbPwrMotorEfficiencyMain, tbPwrMotorEfficiencyPass2, tbPwrMotorEfficiencyERDBoost, tbPwrMotorEfficiencyBoosterstage2, tbPwrMotorEfficiencyBoosterstage3, tbPwrMotorEfficiencyBoosterstage4, tbPwrMotorEfficiencyBoosterstage5, tbPwrMotorEfficiencyBoosterstage6}
            tb.Value = 95
        Next
        For Each tb As TorroNex.imsTextBox In {tbPwrVFDEfficiencyMain, tbPwrVFDEfficiencyPass2, tbPwrVFDEfficiencyERDBoost, tbPwrVFDEfficiencyBoosterStage2, tbPwrVFDEfficiencyBoosterStage3, tbPwrVFDEfficiencyBoosterStage4, tbPwrVFDEfficiencyBoosterStage5, tbPwrVFDEfficiencyBoosterStage6}
            tb.Value = 97
        Next
        SetPowerReqFlowsMaxMin()
        SetCostCalculationDefaultValues()
        SetChemicalRequirementDefaultValues()
        ERDDefaultValuesWithUnits()
        cmbCalculationSelectCurrency.Text = SelectedCurrency
        SetCurrencyToCalculation(True)

        lblDateActual.Text = Date.Today.ToShortDateString
        tbCalculatedby2.Text = txtOperator
        ShowVersionInStatusBar()
        ' Mono's New Binding drops formattingEnabled, and an ion box it can't parse (emptied) then
        ' throws out of TextChanged. With it, as on .NET, the analysis keeps its value and the box's
        ' own checks answer; what a box shows isn't written back (ShowOnlyWritesTyping).
        ' The post-treatment ion boxes are bound the same way.
        For Each b As Binding In {ClsBaseCationsBindingSource, ClsBaseAnionsBindingSource, clsPostTreatmentCations, clsPostTreatmentAnions}.SelectMany(Function(s) s.CurrencyManager.Bindings.Cast(Of Binding))
            b.FormattingEnabled = True
            ShowOnlyWritesTyping(b)
        Next
        MakeAnalysisDataBlank()
        ' The totals start in meq/l, as their underlined labels; a label click shows mg/l CaCO3 instead.
        For Each tb As TorroNex.imsTextBox In {tbTotalCationPpmCaCO3, tbTotalsAnionsPpmCaCO3, tbPTCationTotalPpmCaCO3, tbPTAnionTotalPpmCaCO3}
            tb.Visible = False
        Next
        PassesEnableDisable(1)
        ' The permeate pressure, booster and blending inputs show only with their options, as for
        ' an opened design.
        PermeateThrottlingEnableDisable()
        PumpEnableDisable()
        PermeateBlendingEnableDisable()
        LinearFluxDeclineEnableDisable()
        ' The design the window shows, which the limits of a water type read.
        m_Design = GetDesignObject()
        AnalysisScreenTabSelection()
        HeaderEnable()
        ' The analysis print until a run offers streams to save.
        AnalysisSaveVisibility(False)

        ' OpenDesxFile reads DesxFileName (.des or .desx) before it sets it.
        If bLoadDesx Then
            DesxFileName = LoadDesxFileName
            If OpenDesxFile(LoadDesxFileName) Then
                ShowDesignFileName()
            Else
                DesxFileName = ""
            End If
        End If
        saved = False
        bChangeInAnalysis = False
        bChangeInDesign = False
    End Sub

    ''' <summary>
    ''' What a binding shows in its box (its designer decimals) isn't written back, as on .NET:
    ''' Mono would write it back and round the typed mg/l. Typing in the box still writes. A box's
    ''' TextChanged can show the analysis again inside its own showing (a typed TDS rebalances):
    ''' only the outermost showing's end lets the box write again.
    ''' </summary>
    Private Sub ShowOnlyWritesTyping(ByVal b As Binding)
        Dim mode As DataSourceUpdateMode = b.DataSourceUpdateMode
        Dim showing As Integer = 0
        AddHandler b.Format, Sub()
                                 showing += 1
                                 b.DataSourceUpdateMode = DataSourceUpdateMode.Never
                             End Sub
        AddHandler b.BindingComplete, Sub(o As Object, done As BindingCompleteEventArgs)
                                          If done.BindingCompleteContext = BindingCompleteContext.ControlUpdate Then showing -= 1
                                          If showing = 0 Then b.DataSourceUpdateMode = mode
                                      End Sub
    End Sub

    ''' <summary>
    ''' The floating diagram, a window of its own, goes away while this window is minimized and
    ''' comes back with it.
    ''' </summary>
    Private Sub frmImsFinal_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        If gFloatDiagram Is Nothing OrElse gFloatDiagram.IsDisposed Then Exit Sub
        If WindowState = FormWindowState.Minimized Then
            If gFloatDiagram.Visible Then
                bFlDHide = True
                HideFloatDiagram()
            End If
        ElseIf bFlDHide Then
            bFlDHide = False
            FloatDiagramShow(False, True)
        End If
    End Sub

    ''' <summary>
    ''' Enter in a box moves on to the next box, as Tab does, so the value is checked and what
    ''' depends on it recalculated. A cell of the analysis grid keeps its own Enter.
    ''' </summary>
    Private Sub frmImsFinal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter AndAlso TypeOf ActiveControl Is TextBox AndAlso Not TypeOf ActiveControl Is IDataGridViewEditingControl Then
            SelectNextControl(ActiveControl, True, True, True, True)
            e.SuppressKeyPress = True
        End If
    End Sub

    ''' <summary>
    ''' A changed design (saved is set by every change) is offered for saving first: Yes saves and
    ''' closes only when the design was saved, Cancel keeps the window open.
    ''' </summary>
    Private Sub frmImsFinal_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not saved Then Exit Sub
        Select Case MsgBox(gLanguage.GetValue(LangSelected, "Do you want to save the changes to the design?"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "MelriTix")
            Case MsgBoxResult.Yes
                SaveAxDxFiles(False)
                e.Cancel = saved
            Case MsgBoxResult.Cancel
                e.Cancel = True
        End Select
    End Sub

    ''' <summary>
    ''' Closing checks the box in hand only, as on Windows; Mono would check every box of the
    ''' window, also those never touched, before FormClosing.
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Validate()
    End Function

    Private Sub rbIMSDExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbIMSDExit.Click
        Close()
    End Sub
#End Region

End Class
