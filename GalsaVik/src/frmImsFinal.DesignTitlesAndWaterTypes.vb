' Builds the design and analysis print reports, composes the report titles for one-pass and
' two-pass designs, and reacts to water-type menu picks, unit-label clicks and ion entry on the
' main form. Printing first makes sure a run has produced results, then wires the shared design,
' input, plant, cost and power objects into the report and flow-diagram forms before showing the
' report modally. A water-type pick goes through the lblWaterType setter, which resolves the type
' name into tmpwatertype1, and then through WaterTypeCode, which reads that name, so the setter
' must run first. Ion text boxes set bInputInIons on key press, and their Validating handlers
' recalculate only while that flag is set.
Imports System.Windows.Forms
Imports System.Windows.Forms.ToolStripItem
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ImsdObjects.clsImsdConst
Imports System.ComponentModel

Imports ImsdObjects.clsImsdConst.CalculationType
Imports System.Linq
Imports ImsdDatabase.clsImsdDb

Partial Public Class frmImsFinal
    Inherits frmBaseForms

    ''' <summary>
    ''' Opens the design report. If the run button still offers "Run", it is clicked in code with
    ''' bIsOptionFromOpen raised around the click. The text is read again afterwards, so the report
    ''' opens only when the button shows "Return" at that moment, and otherwise nothing is printed.
    ''' </summary>
    Public Sub DesignDataPrint()
        If rbRun.Text = gLanguage.GetValue(LangSelected, "Run") Then
            bIsOptionFromOpen = True
            rbRun.PerformClick()
            bIsOptionFromOpen = False
        End If
        If rbRun.Text = gLanguage.GetValue(LangSelected, "Return") Then


            ' The analysis report form is created only to be handed to the design report and is
            ' disposed once the report dialog closes.
            Dim m_PrintForm As New frmDesignReport
            Dim m_DesignTitleForm As New frmAnalysisPrintReport

            m_PrintForm.refDesForm = Me   'frmDesignReport 
            m_PrintForm.refLangSelction = f_LangSel
            m_PrintForm.m_inputs = m_Inputs
            m_PrintForm.m_imsddata = ImsdData
            m_PrintForm.m_Design = m_Design
            m_PrintForm.m_PlantData = ImsPlantData
            m_PrintForm.m_CostCalculation = calcost
            m_PrintForm.m_PowerCalculation = m_PowerCalc
            m_PrintForm.refFlowDiagram = f_FlowDiagram
            m_PrintForm.frmAnaReport = m_DesignTitleForm

            m_DesignTitleForm.m_imsddata = ImsdData
            m_DesignTitleForm.m_design = m_Design

            ' Chemical inputs are assigned before PostTreatmentInputs is read, so the report gets
            ' the values for the current screen.
            ChemicalInputValueAssignment()
            m_PrintForm.m_PostTreatment = PostTreatmentInputs


            ' With a degasser the floating diagram is drawn first, and DoEvents lets pending
            ' window messages run before it is loaded into the flow diagram.
            If bflag_Degasser = True Then
                DrawFloatingDiagram()
                System.Windows.Forms.Application.DoEvents()
                LoadFloatDiagram()
            End If
            f_FlowDiagram.refImsForm = Me
            f_FlowDiagram.m_inputs = m_Inputs
            f_FlowDiagram.m_imsddata = ImsdData
            f_FlowDiagram.m_Design = m_Design
            f_FlowDiagram.refDesPrint = frmDesignReport
            pnl = f_FlowDiagram.Panel1

            ' The flow diagram is shown and loaded before the report opens, and its number counter
            ' is reset to 1 first.
            FlowDiagramDisplay(True)
            f_FlowDiagram.cntNumbers = 1
            f_FlowDiagram.LoadFlowDiagram(True)

            m_PrintForm.lstIonsPrinting = lstIonsPrinting
            ' When an ion list is given, permeateQuality keeps its current value.
            If lstIonsPrinting = "" Then
                permeateQuality = 4 ' for display only 4 ionic values in design page.
            End If

            m_PrintForm.PermeateQuality = permeateQuality
            m_PrintForm.Focus()
            ' ShowDialog blocks until the report closes, so the dispose below runs only after
            ' printing is finished.
            m_PrintForm.ShowDialog()
            m_DesignTitleForm.Dispose()
        End If


    End Sub
    Private Sub rbDesignPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDesignPrint.Click
        DesignDataPrint()
    End Sub
    ''' <summary>
    ''' Pushes the current pH and temperature into m_Inputs and recalculates saturations before the
    ''' analysis report reads them, then autobalances. The print button is unchecked afterwards so
    ''' it can be clicked again.
    ''' </summary>
    Private Sub rbAnaPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAnaPrint.Click
        Dim frmAnaReportPrint As New frmAnalysisPrintReport

        m_Inputs.PH = tbAnaPH.Value
        m_Inputs.Temperature.Celsius = tbTemp.Value
        m_Inputs.CalculateSaturations()


        frmAnaReportPrint.m_imsddata = ImsdData
        frmAnaReportPrint.m_inputs = m_Inputs
        Autobalance()

        frmAnaReportPrint.ShowDialog()
        frmAnaReportPrint.Dispose()
        rbAnaPrint.Checked = False
    End Sub

    ''' <summary>
    ''' Builds the one-pass report title from the checked option buttons in a fixed order: blending,
    ''' throttling, recirculation, hybrid, energy recovery, booster pump. The first option found
    ''' replaces Title and each later one is appended after ", ". For example, blending with
    ''' throttling and a booster pump gives "Permeate Blending, Permeate Throttling (Variable),
    ''' Booster Pump". With no option checked the title is the base "Basic Design" text. Title is
    ''' assigned only by branches that fire.
    ''' </summary>
    Public Sub OnePassTitles()
        Dim tStr As String = gLanguage.GetValue(LangSelected, "Basic Design")
        Dim tpp As String = gLanguage.GetValue(LangSelected, "Permeate Blending")
        Dim ta As String = gLanguage.GetValue(LangSelected, "Permeate Throttling (All Stages)")
        Dim t1 As String = gLanguage.GetValue(LangSelected, "Permeate Throttling (1st Stage)")
        Dim tv As String = gLanguage.GetValue(LangSelected, "Permeate Throttling (Variable)")
        Dim tr As String = gLanguage.GetValue(LangSelected, "Concentrate Recirculation")
        Dim thr As String = gLanguage.GetValue(LangSelected, "Hybrid")
        Dim tpx As String = gLanguage.GetValue(LangSelected, "Pressure/Work Exchanger")
        ' The turbo text carries the efficiency formatted "#0.0", so 85 gives "Turbo( 85.0 % )".
        Dim tbw As String = gLanguage.GetValue(LangSelected, "Turbo") + "( " + m_Design.ERDTurbo.TurboEfficiency.ToString("#0.0") + " % )"
        Dim tps As String = gLanguage.GetValue(LangSelected, "Booster Pump")
        Dim cnt As Integer = 0

        If rbPerBlend.Checked = False And rbPerThrott.Checked = False And rbConcRec.Checked = False And rbHybrid.Checked = False And rbERD.Checked = False And rbManual.Checked = False Then
            Title = tStr
            cnt = 0
        End If

        If rbPerBlend.Checked = True Then
            ' With multiple analyses the blending text gets an untranslated " (Blend)" suffix.
            If rbMultipleAnalysis.Checked Then
                Title = tpp & " (Blend)"
                cnt += 1
            Else
                Title = tpp
                cnt += 1
            End If
        End If
        If rbPerThrott.Checked = True Then
            If cnt >= 1 Then
                Title = Title & ", " & tv
            Else
                Title = tv
            End If
            cnt += 1
        End If
        If rbConcRec.Checked = True Then
            If cnt >= 1 Then
                Title = Title & ", " & tr
            Else
                Title = tr
            End If
            cnt += 1
        End If
        If rbHybrid.Checked = True Then
            If cnt >= 1 Then
                Title = Title & ", " & thr
            Else
                Title = thr
            End If
            cnt += 1
        End If
        If rbERD.Checked = True Then
            ' With one stage the energy recovery label decides between the exchanger text and the
            ' turbo text, and any other label text adds nothing. With more than one stage the
            ' turbo text is always used.
            If nudStagesPass1.Value = 1 Then
                Select Case lblERDType.Text
                    Case ERDTypePx
                        If cnt >= 1 Then
                            Title = Title & ", " & tpx
                        Else
                            Title = tpx
                        End If
                        cnt += 1

                    Case ERDTypeTurbo
                        If cnt >= 1 Then
                            Title = Title & ", " & tbw
                        Else
                            Title = tbw
                        End If
                        cnt += 1

                End Select
            Else
                If cnt >= 1 Then
                    Title = Title & ", " & tbw
                Else
                    Title = tbw
                End If
                cnt += 1
            End If
        End If
        If rbManual.Checked = True Then
            If cnt >= 1 Then
                Title = Title & ", " & tps
            Else
                Title = tps
            End If
            cnt += 1
        End If

        ' The finished title also becomes the startup page report title.
        ReportTitleOnStartupPage = Title

    End Sub

    ''' <summary>
    ''' Builds the two-pass title. It starts from "Two Pass", the first option found is joined with
    ''' the translated " With " text, and each later option is joined with ", ". For example, an
    ''' inter-pass pump plus concentrate recirculation gives "Two Pass With Inter-Pass Pump,
    ''' Concentrate Recirculation". Options are taken in a fixed order, ending with split partial
    ''' and partial second pass.
    ''' </summary>
    Public Sub TwoPassTitles()
        Dim tStr As String = gLanguage.GetValue(LangSelected, "Two Pass")
        Dim ta As String = gLanguage.GetValue(LangSelected, "Permeate Throttling (All Stages)")
        Dim t1 As String = gLanguage.GetValue(LangSelected, "Permeate Throttling (1st Stage)")
        Dim tv As String = gLanguage.GetValue(LangSelected, "Permeate Throttling (Variable)")
        Dim tr As String = gLanguage.GetValue(LangSelected, "Concentrate Recirculation")
        Dim trh As String = gLanguage.GetValue(LangSelected, "Hybrid")
        Dim tpu As String = gLanguage.GetValue(LangSelected, "Inter-Pass Pump")
        Dim tpx As String = gLanguage.GetValue(LangSelected, "Pressure/Work Exchanger")
        ' The turbo text here is not looked up in the language table and has a space before the
        ' bracket, so 80 gives "Turbo ( 80.0 % )".
        Dim tbw As String = "Turbo ( " + m_Design.ERDTurbo.TurboEfficiency.ToString("#0.0") + " % )"
        Dim tps As String = gLanguage.GetValue(LangSelected, "Booster Pump")
        Dim tsp As String = gLanguage.GetValue(LangSelected, "Split Partial")
        Dim tpa As String = gLanguage.GetValue(LangSelected, "Partial")

        Dim twin As String = gLanguage.GetValue(LangSelected, " With ")

        Dim cnt As Integer = 0
        TwoPassTitle = tStr
        If rbSplitPartial.Checked = False And rbPartialPass2.Checked = False And rbPerThrott.Checked = False And rbConcRec.Checked = False And rbHybrid.Checked = False And rbERD.Checked = False And bInterPassPump = False And rbManual.Checked = False Then
            TwoPassTitle = tStr
            cnt = 0
        End If

        ' The inter-pass pump is controlled by the bInterPassPump flag rather than an option
        ' button, and it is always listed first when set.
        If bInterPassPump = True Then
            TwoPassTitle = TwoPassTitle & twin & tpu
            cnt += 1
        End If

        If rbPerThrott.Checked = True Then
            If cnt >= 1 Then
                TwoPassTitle = TwoPassTitle & ", " & tv
            Else
                TwoPassTitle = TwoPassTitle & twin & tv
            End If
            cnt += 1
        End If

        If rbConcRec.Checked = True Then
            If cnt >= 1 Then
                TwoPassTitle = TwoPassTitle & ", " & tr
            Else
                TwoPassTitle = TwoPassTitle & twin & tr
            End If
            cnt += 1
        End If
        If rbHybrid.Checked = True Then
            If cnt >= 1 Then
                TwoPassTitle = TwoPassTitle & ", " & trh
            Else
                TwoPassTitle = TwoPassTitle & twin & trh
            End If
            cnt += 1

        End If
        If rbERD.Checked = True Then
            ' Same stage rule as the one-pass title: one stage picks by the energy recovery label,
            ' more stages always use the turbo text.
            If nudStagesPass1.Value = 1 Then
                Select Case lblERDType.Text

                    Case ERDTypePx
                        If cnt >= 1 Then
                            TwoPassTitle = TwoPassTitle & ", " & tpx
                        Else
                            TwoPassTitle = TwoPassTitle & twin & tpx
                        End If
                        cnt += 1
                    Case ERDTypeTurbo
                        If cnt >= 1 Then
                            TwoPassTitle = TwoPassTitle & ", " & tbw
                        Else
                            TwoPassTitle = TwoPassTitle & twin & tbw
                        End If
                        cnt += 1
                End Select
            Else
                If cnt >= 1 Then
                    TwoPassTitle = TwoPassTitle & ", " & tbw
                Else
                    TwoPassTitle = TwoPassTitle & twin & tbw
                End If
                cnt += 1
            End If


        End If

        If rbManual.Checked = True Then
            If cnt >= 1 Then
                TwoPassTitle = TwoPassTitle & ", " & tps
            Else
                TwoPassTitle = TwoPassTitle & twin & tps
            End If
            cnt += 1
        End If

        If rbSplitPartial.Checked = True Then
            If cnt >= 1 Then
                TwoPassTitle = TwoPassTitle & ", " & tsp
            Else
                TwoPassTitle = TwoPassTitle & twin & tsp
            End If
            cnt += 1
        End If
        If rbPartialPass2.Checked = True Then
            If cnt >= 1 Then
                TwoPassTitle = TwoPassTitle & ", " & tpa
            Else
                TwoPassTitle = TwoPassTitle & twin & tpa
            End If
            cnt += 1
        End If

        ReportTitleOnStartupPage = TwoPassTitle

    End Sub

    ''' <summary>
    ''' Applies the water type that the lblWaterType setter placed in tmpwatertype1. It stores the
    ''' type's numeric value in wtype, sets it on m_Inputs, recalculates alkalinity from the current
    ''' HCO3 ion and autobalances. The menu counter and suffix are reset at the start, so the next
    ''' menu pick starts from zero and an empty suffix.
    ''' </summary>
    Public Sub WaterTypeCode()

        mnucnt = mnucnt + 1
        mnucnt = 0
        mnu = ""
        Dim tempInt As Integer = tmpWaterTpe.WaterTypeValue(tmpwatertype1)
        wtype = tempInt
        wterType = tmpwatertype1
        m_Inputs.WaterType = GetWaterType(tmpwatertype1)
        CalculateAlklinityCO3HCO3(m_Inputs.Ion(clsImsdConst.ColHCO3), 0)
        ' The TDS, conductivity and saturations follow the carbonate of the new water type.
        Autobalance()
        ' HCO3 entry is enabled only for pH from 4.3 to 8.3 inclusive. pH 7.5 enables both boxes
        ' and pH 8.5 disables them.
        If tbAnaPH.Value >= 4.3 And tbAnaPH.Value <= 8.3 Then
            tbHCO3Ppm.Enabled = True
            tbHCO3PpmCaCO3.Enabled = True
        Else
            tbHCO3Ppm.Enabled = False
            tbHCO3PpmCaCO3.Enabled = False
        End If
        ' The flux decline unit is changed only for a new project whose unit is not locked. Type
        ' values 8 and 9 switch it to "first year" and show the notice, and every other value
        ' restores FluxDeclineText.
        If IsNewProject Then
            If bLockFluxDeclineUnit = False Then
                If wtype = 8 Or wtype = 9 Then
                    lblFluxDeclineUnit.Text = gLanguage.GetValue(LangSelected, "first year")
                    FluxDeclineFirstYearMessage()
                Else
                    lblFluxDeclineUnit.Text = FluxDeclineText
                End If
            End If
        End If
        saved = True
    End Sub

    ''' <summary>
    ''' Shows the first-year notice only when the label currently reads the translated "first year"
    ''' text. WaterTypeCode sets that text just before calling, so from there the notice always
    ''' appears.
    ''' </summary>
    Public Sub FluxDeclineFirstYearMessage()
        If lblFluxDeclineUnit.Text = gLanguage.GetValue(LangSelected, "first year") Then
            MsgBox(gLanguage.GetValue(LangSelected, "1st year flux decline option has been selected as default."), MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "Flux decline, first year"))
        End If

    End Sub

    ''' <summary>
    ''' The getter returns the translation of the stored raw text. The setter stores the raw value,
    ''' works out the water type name and index from the language list, updates the menu caption,
    ''' and then applies the dependent limits and marks the analysis changed.
    ''' </summary>
    Public Property lblWaterType() As String
        Get
            Return gLanguage.GetValue(LangSelected, m_lblWaterType.Trim)
        End Get
        Set(ByVal value As String)
            m_lblWaterType = value

            Dim strArrayMonths As List(Of String)

            strArrayMonths = New List(Of String)()
            strArrayMonths = gLanguage.GetListOfLanguage()
            Dim index As Integer

            ' Scans entries 0 to 10 of the language list, so that list needs at least 11 entries.
            ' The first entry that contains the translated label sets tmpwatertypeindex, and its
            ' text before the first comma becomes tmpwatertype1. If no entry matches, both keep
            ' their earlier values.
            For index = 0 To 10
                If strArrayMonths(index).Contains(lblWaterType) Then
                    tmpwatertypeindex = index
                    Dim strArray As List(Of String)
                    strArray = strArrayMonths(index).Split(","c).ToList()
                    tmpwatertype1 = strArray(0)

                    Exit For
                End If
            Next
            WaterTypesToolStripMenuItem.Text = value
            ' These updates run after tmpwatertype1 is set, and on every assignment, even when the
            ' value has not changed.
            ApplyStage2BypassFlow()
            ApplyWaterTypeLimits()
            SetFluxDeclineAndSPIncreaseLimit()
            ResultFalseOnAutobalancing(True)
            SetSeaWaterPHLimit()
            bChangeInAnalysis = True
        End Set
    End Property

    Private Sub WaterTypesToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles WaterTypesToolStripMenuItem.MouseEnter
        Cursor = Cursors.Hand
    End Sub
    Private Sub WaterTypesToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles WaterTypesToolStripMenuItem.MouseLeave
        Cursor = Cursors.Default
    End Sub
    Private Sub WaterTypesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WaterTypesToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' Each water-type menu handler follows the same path. mnuitem reads the clicked item, and only
    ''' when mnucnt is not above zero is the label composed from translated words plus the mnu
    ''' suffix. Chinese joins the words without a space and other languages join them with one.
    ''' WaterTypeCode always runs afterwards and reads what the setter resolved.
    ''' </summary>
    Private Sub NotSoftendToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotSoftendToolStripMenuItem.Click
        mnuitem(sender)

        If mnucnt <= 0 Then
            If LangSelected.ToLower = "chinese" Then
                lblWaterType = gLanguage.GetValue(LangSelected, "Brackish") & gLanguage.GetValue(LangSelected, "Well") & mnu
            Else
                lblWaterType = gLanguage.GetValue(LangSelected, "Brackish") & " " & gLanguage.GetValue(LangSelected, "Well") & mnu
            End If
        End If
        WaterTypeCode()
    End Sub

    Private Sub ConventionalToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConventionalToolStripMenuItem2.Click
        mnuitem(sender)
        If mnucnt <= 0 Then
            If LangSelected.ToLower = "chinese" Then
                lblWaterType = gLanguage.GetValue(LangSelected, "Sea") & gLanguage.GetValue(LangSelected, "Well") & mnu
            Else
                lblWaterType = gLanguage.GetValue(LangSelected, "Sea") & " " & gLanguage.GetValue(LangSelected, "Well") & mnu
            End If
        End If

        WaterTypeCode()
    End Sub

    ''' <summary>
    ''' The waste types use a single translated word plus the suffix, with no language-specific
    ''' joining.
    ''' </summary>
    Private Sub ConventionalToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConventionalToolStripMenuItem3.Click
        mnuitem(sender)
        If mnucnt <= 0 Then
            lblWaterType = gLanguage.GetValue(LangSelected, "Waste") & mnu
        End If

        WaterTypeCode()
    End Sub

    Private Sub MFUFToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MFUFToolStripMenuItem2.Click
        mnuitem(sender)
        If mnucnt <= 0 Then
            lblWaterType = gLanguage.GetValue(LangSelected, "Waste") & mnu
        End If

        WaterTypeCode()
    End Sub

    ''' <summary>
    ''' For RO permeate the label is the menu suffix alone.
    ''' </summary>
    Private Sub RoPermeateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RoPermeateToolStripMenuItem.Click
        mnuitem(sender)
        If mnucnt <= 0 Then
            lblWaterType = mnu
        End If
        WaterTypeCode()
    End Sub

    Private Sub ConventionalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConventionalToolStripMenuItem.Click

        mnuitem(sender)
        If mnucnt <= 0 Then
            If LangSelected.ToLower = "chinese" Then
                lblWaterType = gLanguage.GetValue(LangSelected, "Brackish") & gLanguage.GetValue(LangSelected, "Surface") & mnu
            Else
                lblWaterType = gLanguage.GetValue(LangSelected, "Brackish") & " " & gLanguage.GetValue(LangSelected, "Surface") & mnu
            End If
        End If
        WaterTypeCode()
    End Sub

    Private Sub MFUFToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MFUFToolStripMenuItem.Click
        mnuitem(sender)
        If mnucnt <= 0 Then
            If LangSelected.ToLower = "chinese" Then
                lblWaterType = gLanguage.GetValue(LangSelected, "Brackish") & gLanguage.GetValue(LangSelected, "Surface") & mnu
            Else
                lblWaterType = gLanguage.GetValue(LangSelected, "Brackish") & " " & gLanguage.GetValue(LangSelected, "Surface") & mnu
            End If
        End If
        WaterTypeCode()
    End Sub

    Private Sub ConventionalToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConventionalToolStripMenuItem1.Click
        mnuitem(sender)
        If mnucnt <= 0 Then
            If LangSelected.ToLower = "chinese" Then
                lblWaterType = gLanguage.GetValue(LangSelected, "Sea") & gLanguage.GetValue(LangSelected, "Surface") & mnu
            Else
                lblWaterType = gLanguage.GetValue(LangSelected, "Sea") & " " & gLanguage.GetValue(LangSelected, "Surface") & mnu
            End If
        End If
        WaterTypeCode()
    End Sub

    Private Sub MFUFToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MFUFToolStripMenuItem1.Click
        mnuitem(sender)
        If mnucnt <= 0 Then
            If LangSelected.ToLower = "chinese" Then
                lblWaterType = gLanguage.GetValue(LangSelected, "Sea") & gLanguage.GetValue(LangSelected, "Surface") & mnu
            Else
                lblWaterType = gLanguage.GetValue(LangSelected, "Sea") & " " & gLanguage.GetValue(LangSelected, "Surface") & mnu
            End If
        End If
        WaterTypeCode()
    End Sub

    Private Sub SoftendToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SoftendToolStripMenuItem.Click
        mnuitem(sender)
        If mnucnt <= 0 Then
            If LangSelected.ToLower = "chinese" Then
                lblWaterType = gLanguage.GetValue(LangSelected, "Brackish") & gLanguage.GetValue(LangSelected, "Well") & mnu
            Else
                lblWaterType = gLanguage.GetValue(LangSelected, "Brackish") & " " & gLanguage.GetValue(LangSelected, "Well") & mnu
            End If
        End If
        WaterTypeCode()
    End Sub

    ''' <summary>
    ''' Switches the membrane age unit and marks the design changed.
    ''' </summary>
    Private Sub lblYearsDays_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblYearsDays.Click
        SetMembraneAgeUnit(True)
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' Toggles between "kwh/kgal" and "kwh/m3", and leaves any other text as it is. The values are
    ''' then re-read in whatever unit the label shows. A two-pass design shows the pass-2 specific
    ''' energy in the main box, while Pass1SEWhenTwoPass always takes the pass-1 value.
    ''' </summary>
    Private Sub lblSpecificEnergyUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPwrSpecificEnergyUnit.Click
        If lblPwrSpecificEnergyUnit.Text = "kwh/kgal" Then
            lblPwrSpecificEnergyUnit.Text = "kwh/m3"
        ElseIf lblPwrSpecificEnergyUnit.Text = "kwh/m3" Then
            lblPwrSpecificEnergyUnit.Text = "kwh/kgal"
        End If
        If gPassCount.PassCount = 2 Then
            tbPwrPumpSpecEnergyMain.Value = m_PowerCalc.pwrPumpingSpecificEnergyForPass2.ValueInUnits(lblPwrSpecificEnergyUnit.Text)
        Else
            tbPwrPumpSpecEnergyMain.Value = m_PowerCalc.pwrPumpingSpecificEnergy.ValueInUnits(lblPwrSpecificEnergyUnit.Text)
        End If
        Pass1SEWhenTwoPass = m_PowerCalc.pwrPumpingSpecificEnergy.ValueInUnits(lblPwrSpecificEnergyUnit.Text)
    End Sub


    ''' <summary>
    ''' Toggles the permeate total between mg/l and µs/cm, and reads conductivity or TDS from the
    ''' permeate stream: ROStreams(47) for one pass and ROStreams(34) for any other pass count.
    ''' Label text other than these two leaves both the label and the value unchanged.
    ''' </summary>
    Private Sub lblCalcPermeateTotTDSUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCalcPermeateTotTDSUnit.Click
        If lblCalcPermeateTotTDSUnit.Text = "mg/l" Then
            lblCalcPermeateTotTDSUnit.Text = "µs/cm"
            If gPassCount.PassCount = 1 Then
                tbCalcTotPermeateTDS.Value = ROStreams(47).EConductivity
            Else
                tbCalcTotPermeateTDS.Value = ROStreams(34).EConductivity
            End If
        ElseIf lblCalcPermeateTotTDSUnit.Text = "µs/cm" Then
            lblCalcPermeateTotTDSUnit.Text = "mg/l"
            If gPassCount.PassCount = 1 Then
                tbCalcTotPermeateTDS.Value = ROStreams(47).Tds
            Else
                tbCalcTotPermeateTDS.Value = ROStreams(34).Tds
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the label is switched here, and the value is not converted. bBoosterPressureUnitChanged
    ''' is raised for the code that reads the value.
    ''' </summary>
    Private Sub lblBoosterPreUnit1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblBoosterPreUnit1.Click
        If lblBoosterPreUnit1.Text = "psi" Then
            lblBoosterPreUnit1.Text = "bar"
        ElseIf lblBoosterPreUnit1.Text = "bar" Then
            lblBoosterPreUnit1.Text = "psi"
        End If
        bBoosterPressureUnitChanged = True
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' Converts the boost pressure box with the factor 14.5 between psi and bar. The value is
    ''' captured before the label changes. Going from psi to bar, 435 becomes 30. Any label text
    ''' other than "psi" is treated as bar and multiplied.
    ''' </summary>
    Private Sub lblERDHpDiffUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblERDHpDiffUnit.Click
        Dim hpDiffValuePara As Single
        hpDiffValuePara = tbERDboostPressure.Value
        If lblERDHpDiffUnit.Text = "psi" Then
            lblERDHpDiffUnit.Text = "bar"
            lblERDBoostPressureUnit.Text = "bar"
            tbERDboostPressure.Value = hpDiffValuePara / 14.5
        Else
            lblERDHpDiffUnit.Text = "psi"
            lblERDBoostPressureUnit.Text = "psi"
            tbERDboostPressure.Value = hpDiffValuePara * 14.5
        End If
        ' After the change, results are hidden and focus moves to the differential pressure box.
        bERDHPDifferentialPressureChanged = True
        CalculationResultVisibleFalse()
        tbERDhpDiff.Focus()
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' Converts both boost pressure boxes with the factor 14.5. A "bar" label switches to psi by
    ''' multiplying, so 2 becomes 29, and any other text switches to bar by dividing. All three unit
    ''' labels change together so they stay in step.
    ''' </summary>
    Private Sub lblERDTurbineExaustPreUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblERDTurbineExaustPreUnit.Click
        Dim BoostProTurValuePara, BoostProValuePara As Single
        BoostProTurValuePara = tbERDboostProTurbo.Value
        BoostProValuePara = tbERDBoostPump.Value

        If lblERDTurbineExaustPreUnit.Text = "bar" Then
            lblERDTurbineExaustPreUnit.Text = "psi"
            lblERDBoostProByTurboUnit.Text = "psi"
            lblERDBoostProByPumpUnit.Text = "psi"
            tbERDboostProTurbo.Value = BoostProTurValuePara * 14.5
            tbERDBoostPump.Value = BoostProValuePara * 14.5
        Else
            lblERDTurbineExaustPreUnit.Text = "bar"
            lblERDBoostProByTurboUnit.Text = "bar"
            lblERDBoostProByPumpUnit.Text = "bar"
            tbERDboostProTurbo.Value = BoostProTurValuePara / 14.5
            tbERDBoostPump.Value = BoostProValuePara / 14.5
        End If
        bERDTurbineExaustPressureChanged = True
        CalculationResultVisibleFalse()
        tbERDTurboExauPressure.Focus()

        bChangeInDesign = True
    End Sub
    ''' <summary>
    ''' Toggles the osmotic pressure unit and recomputes the value from m_Inputs in the new unit
    ''' instead of converting the old number. The value is rounded to one decimal, so 12.345 shows
    ''' as 12.3. Any text other than "psi" switches to psi.
    ''' </summary>
    Private Sub lblOsmoticPressureUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOsmoPressureUnit.Click
        saved = True
        If lblOsmoPressureUnit.Text = "psi" Then
            lblOsmoPressureUnit.Text = "bar"
        Else
            lblOsmoPressureUnit.Text = "psi"
        End If

        tbOsmoticPressure.Value = m_Inputs.OsmoticPressure(False).ValueInUnits(lblOsmoPressureUnit.Text).ToString("#0.0")

    End Sub

    ''' <summary>
    ''' Common recalculation after an ion change: autobalance, update the TDS boxes, mark the data,
    ''' flag the results through ResultFalseOnAutobalancing and check that the dataset is complete,
    ''' in that order.
    ''' </summary>
    Public Sub EventTextChangedForIons()
        Autobalance()
        TDSEnableDisable()

        saved = True
        ResultFalseOnAutobalancing(True)
        CompleteDataset()
    End Sub
    ''' <summary>
    ''' Typing in an ion box marks ions as the input source and clears the TDS and conductivity
    ''' sources, so the Validating handlers recalculate only after real typing.
    ''' </summary>
    Private Sub tbCaPpm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCaPpm.KeyPress, tbCaPpmCaCO3.KeyPress, tbMgPpm.KeyPress, tbMgPpmCaCO3.KeyPress, tbKPpm.KeyPress, tbKPpmCaCO3.KeyPress, tbNH4Ppm.KeyPress, tbNH4PpmCaCO3.KeyPress, tbBaPpm.KeyPress, tbSrPpm.KeyPress, tbCIon1Ppm.KeyPress, tbCIon1PpmCaCO3.KeyPress, tbSrPpmCaCO3.KeyPress, tbBaPpmCaCO3.KeyPress, tbSO4Ppm.KeyPress, tbSO4PpmCaCO3.KeyPress, tbFPpmCaCO3.KeyPress, tbNO3PpmCaCO3.KeyPress, tbAnCIon1Ppm.KeyPress, tbNO3Ppm.KeyPress, tbSiO2Ppm.KeyPress, tbPO4Ppm.KeyPress, tbFPpm.KeyPress, tbBPpm.KeyPress, tbAnCIon1PpmCaCO3.KeyPress, tbPO4PpmCaCO3.KeyPress, tbCIon2Ppm.KeyPress, tbCIon2PpmCaCO3.KeyPress, tbCIon3Ppm.KeyPress, tbCIon3PpmCaCO3.KeyPress, tbAnCIon2Ppm.KeyPress, tbAnCIon2PpmCaCO3.KeyPress
        bInputInIons = True
        bInputInTDSTextBox = False
        bInputInEcondTextBox = False
    End Sub
    ''' <summary>
    ''' Runs the alkalinity calculation for the edited box up to four times and stops early once
    ''' bValue_Invalid is set. It then recalculates and clears bInputInIons, so leaving the box
    ''' again without typing does nothing.
    ''' </summary>
    Private Sub tbCaPpm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCaPpm.Validating, tbMgPpm.Validating, tbKPpm.Validating, tbNH4Ppm.Validating, tbBaPpm.Validating, tbSrPpm.Validating, tbCIon1Ppm.Validating, tbSO4Ppm.Validating, tbAnCIon1Ppm.Validating, tbNO3Ppm.Validating, tbSiO2Ppm.Validating, tbPO4Ppm.Validating, tbFPpm.Validating, tbBPpm.Validating, tbCIon2Ppm.Validating, tbCIon3Ppm.Validating, tbAnCIon2Ppm.Validating
        If bInputInIons Then
            Dim icnt As Integer
            For icnt = 0 To 3
                CalculateAlklinityCO3HCO3(sender, 0)
                If bValue_Invalid = True Then Exit For
            Next
            EventTextChangedForIons()

            bInputInIons = False
        End If


    End Sub

    Private Sub tbCaPpmCaCO3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbCaPpmCaCO3.Validating, tbMgPpmCaCO3.Validating, tbKPpmCaCO3.Validating, tbNH4PpmCaCO3.Validating, tbCIon1PpmCaCO3.Validating, tbSrPpmCaCO3.Validating, tbBaPpmCaCO3.Validating, tbSO4PpmCaCO3.Validating, tbFPpmCaCO3.Validating, tbNO3PpmCaCO3.Validating, tbAnCIon1PpmCaCO3.Validating, tbPO4PpmCaCO3.Validating, tbCIon2PpmCaCO3.Validating, tbCIon3PpmCaCO3.Validating, tbAnCIon2PpmCaCO3.Validating
        If bInputInIons Then
            Dim icnt As Integer
            For icnt = 0 To 3
                CalculateAlklinityCO3HCO3(sender, 0)
                If bValue_Invalid = True Then Exit For
            Next
            EventTextChangedForIons()
            bInputInIons = False
        End If

    End Sub
    ''' <summary>
    ''' The sodium and chloride key handlers set only the ion flag and leave the TDS and
    ''' conductivity flags as they are.
    ''' </summary>
    Private Sub tbNaPpm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbNaPpm.KeyPress
        bInputInIons = True
    End Sub
    Private Sub tbNaPpmCaCO3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbNaPpmCaCO3.KeyPress
        bInputInIons = True
    End Sub
    ''' <summary>
    ''' Sodium and chloride validation passes the ppm box to the alkalinity calculation even from
    ''' the CaCO3 box. Focus then moves to the project name box whenever the calculated TDS box is
    ''' enabled.
    ''' </summary>
    Private Sub tbNaPpm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbNaPpm.Validating
        If bInputInIons Then
            Dim icnt As Integer
            For icnt = 0 To 3

                CalculateAlklinityCO3HCO3(tbNaPpm, 0)
                If bValue_Invalid = True Then Exit For
            Next

            EventTextChangedForIons()
            If tbCalculatedTDS.Enabled = True Then
                tbProjectName2.Focus()
            End If
            bInputInIons = False
        End If
    End Sub
    Private Sub tbNaPpmCaCO3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbNaPpmCaCO3.Validating
        If bInputInIons Then
            Dim icnt As Integer
            For icnt = 0 To 3
                CalculateAlklinityCO3HCO3(tbNaPpm, 0)
                If bValue_Invalid = True Then Exit For
            Next
            EventTextChangedForIons()
            If tbCalculatedTDS.Enabled = True Then
                tbProjectName2.Focus()
            End If
            bInputInIons = False
        End If
    End Sub

    Private Sub tbClPpm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbClPpm.KeyPress
        bInputInIons = True
    End Sub
    Private Sub tbClPpm_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbClPpm.Validating
        If bInputInIons Then
            Dim icnt As Integer
            For icnt = 0 To 3
                CalculateAlklinityCO3HCO3(tbClPpm, 0)
                If bValue_Invalid = True Then Exit For
            Next
            EventTextChangedForIons()
            If tbCalculatedTDS.Enabled = True Then
                tbProjectName2.Focus()
            End If
            bInputInIons = False
        End If
    End Sub
    Private Sub tbClPpmCaCO3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbClPpmCaCO3.KeyPress
        bInputInIons = True
    End Sub
    Private Sub tbClPpmCaCO3_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbClPpmCaCO3.Validating
        If bInputInIons Then
            Dim icnt As Integer
            For icnt = 0 To 3

                CalculateAlklinityCO3HCO3(tbClPpm, 0)
                If bValue_Invalid = True Then Exit For
            Next

            EventTextChangedForIons()
            If tbCalculatedTDS.Enabled = True Then
                tbProjectName2.Focus()
            End If
            bInputInIons = False
        End If
    End Sub
    ''' <summary>
    ''' Every text change in these boxes reruns the full ion recalculation, whether or not
    ''' bInputInIons is set.
    ''' </summary>
    Private Sub tbCaPpm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCaPpm.TextChanged, tbMgPpm.TextChanged, tbKPpm.TextChanged, tbNH4Ppm.TextChanged, tbBaPpm.TextChanged, tbSrPpm.TextChanged, tbCIon1Ppm.TextChanged, tbSO4Ppm.TextChanged, tbAnCIon1Ppm.TextChanged, tbNO3Ppm.TextChanged, tbSiO2Ppm.TextChanged, tbPO4Ppm.TextChanged, tbFPpm.TextChanged, tbBPpm.TextChanged, tbCIon2Ppm.TextChanged, tbCIon3Ppm.TextChanged, tbAnCIon2Ppm.TextChanged
        EventTextChangedForIons()
    End Sub
    Private Sub tbCaPpmCaCO3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbCaPpmCaCO3.TextChanged, tbMgPpmCaCO3.TextChanged, tbKPpmCaCO3.TextChanged, tbNH4PpmCaCO3.TextChanged, tbCIon1PpmCaCO3.TextChanged, tbSrPpmCaCO3.TextChanged, tbBaPpmCaCO3.TextChanged, tbSO4PpmCaCO3.TextChanged, tbFPpmCaCO3.TextChanged, tbNO3PpmCaCO3.TextChanged, tbAnCIon1PpmCaCO3.TextChanged, tbPO4PpmCaCO3.TextChanged, tbCIon2PpmCaCO3.TextChanged, tbCIon3PpmCaCO3.TextChanged, tbAnCIon2PpmCaCO3.TextChanged
        EventTextChangedForIons()
    End Sub
    ''' <summary>
    ''' A sodium text change runs only the autobalance and TDS box update and marks the data. It
    ''' skips the results flag and the dataset check that the other ion boxes run.
    ''' </summary>
    Private Sub tbNaPpm_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNaPpm.TextChanged
        Autobalance()
        TDSEnableDisable()
        saved = True
    End Sub


End Class
