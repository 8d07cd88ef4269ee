' Reads a saved design file and copies its contents into the controls and form-wide flags of the
' design form, as one partial part of frmImsFinal. OpenDesxFile is the single entry point. It
' loads the file through clsDesignFile and stops early on a load failure or on a two-pass design
' at gLevel 5. It then fills the options, pass 1 and its stages, pass 2 and its stages, the
' plant-level flows, and the cost and efficiency fields, in that order. Many steps read values
' written by earlier steps, such as the permeate flow unit in cmbPermeateFlow, the ERD type label
' and the stage spinner, so the order matters. Flags such as OpenFile, bFlag_OpenSPAndPP2 and
' bRecirculationFlowCalculation are raised during the fill and lowered at the end, and helpers
' such as reCalFlux run once the values are in place.
Imports System.IO
Imports TorroNex
Imports ImsdDatabase

Imports System.Diagnostics.FileVersionInfo
Imports System.Object
Imports Microsoft.Win32
Imports System.Management
Imports System.Windows.Forms.VisualStyles
Imports ImsdObjects
Imports System.Collections.Generic
Imports System.Data
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports Microsoft.Reporting.WinForms
Imports ZenneTia
Imports System.Web
Imports ErrMsg
Partial Public Class frmImsFinal
    Inherits frmBaseForms

    ''' <summary>
    ''' Fills the whole design form from the file at fna and returns True when done. It returns
    ''' False when the file cannot be loaded, when a two-pass design is opened at gLevel 5, or
    ''' when filling the pass-1 stages fails. In the first two cases no form field has yet been
    ''' changed.
    ''' </summary>
    Function OpenDesxFile(ByVal fna As String)
        Dim mDesign As New ImsdObjects.clsDesign
        ' The design file object is built on the shared ImsdData and does the parsing. Its Design,
        ' PlantDataFile and AnalysisFileList are the only sources read from the file below.
        Dim mdesignfile As New ImsdObjects.clsDesignFile(ImsdData)

        ' The pass-1 stage-1 element box serves as the marker. When it has no ImsdData,
        ' InitializeElementTextBox runs here, before the stage blocks further down call AddElement
        ' and AddElementByCustomId on the element boxes.
        If tbEleTypeStg1Pass1.ImsdData Is Nothing Then

            InitializeElementTextBox()

        End If

        ' The message comes from the loader when it reports one, with "Error: " in front;
        ' otherwise a generic invalid-file box is shown.
        If mdesignfile.LoadFile(fna) = False Then
            If mdesignfile.ErrorMessage Is Nothing Then
                MsgBox("Error: Invalid file.", MsgBoxStyle.Critical, "Open Design")
            Else
                ShowErrorMessage("Error: " & mdesignfile.ErrorMessage, MsgBoxStyle.Critical, "Open Design")
            End If
            Return False
        End If
        mDesign = mdesignfile.Design

        ' The gLevel test comes before any flag or field is set, so refusing a two-pass design
        ' leaves OpenFile and the form exactly as they were.
        If gLevel = 5 Then
            If mDesign.PassCount = 2 Then
                ShowErrorMessage("This design file cannot open in current program." & vbCrLf & "Contact Pelderix.", MsgBoxStyle.Critical, "Open Design")
                Return False
            End If

        End If

        ' Plant data from the file replaces the form-wide ImsPlantData only when both the plant
        ' data file and its PlantData exist; otherwise the current plant data stays.
        If mdesignfile.PlantDataFile Is Nothing = False Then
            If mdesignfile.PlantDataFile.PlantData Is Nothing = False Then
                If ImsPlantData Is Nothing Then
                    ImsPlantData = New ImsdObjects.clsPlantData(ImsdData)
                End If
                ImsPlantData = mdesignfile.PlantDataFile.PlantData
            End If
        End If

        Dim analysis1 As New clsAnalysis(ImsdData)
        Dim anaxfile1 As New clsAnalysisFile(ImsdData)

        ' Only the first entry of AnalysisFileList is read. Its analysis goes to MultipleAnaxFiles
        ' before any design field is filled.
        anaxfile1 = mdesignfile.AnalysisFileList.Item(0)
        analysis1 = anaxfile1.Analysis

        MultipleAnaxFiles(analysis1)

        ' The calculated TDS box is enabled exactly when bInputInTDSTextBox is set, a flag this
        ' method reads but never changes.
        If bInputInTDSTextBox Then
            tbCalculatedTDS.Enabled = True
        Else
            tbCalculatedTDS.Enabled = False
        End If


        ' OpenFile stays True while the form is filled and is reset on the success path at the
        ' end and when filling pass-1 stages fails. The first two early returns happen before it
        ' is set.
        OpenFile = True
        ' The show-all element list flag is cleared for every design that reaches this point.
        gElementListShowAll = False


        ' The pass count goes into the shared gPassCount first, because later steps test
        ' gPassCount.PassCount rather than mDesign. With one pass, only pass-1 permeate flow is
        ' primary. With two passes, PrimaryField_DesignFlow 1 to 4 picks pass-1 permeate, pass-2
        ' permeate, total product or raw water flow. Only the matching box is set True, and the
        ' other boxes keep whatever flag they already had.
        gPassCount.PassCount = mDesign.PassCount
        If gPassCount.PassCount = 1 Then
            tbPermeateFlowPass1.IsPrimary = True
            tbPermeateFlowPass2.IsPrimary = False
            tbTotalProduct.IsPrimary = False
            tbTotalRawWaterFlow.IsPrimary = False
        Else
            If mDesign.PrimaryField_DesignFlow = 1 Then
                tbPermeateFlowPass1.IsPrimary = True
            End If
            If mDesign.PrimaryField_DesignFlow = 2 Then
                tbPermeateFlowPass2.IsPrimary = True
            End If

            If mDesign.PrimaryField_DesignFlow = 3 Then
                tbTotalProduct.IsPrimary = True
            End If
            If mDesign.PrimaryField_DesignFlow = 4 Then
                tbTotalRawWaterFlow.IsPrimary = True
            End If
        End If


        ' Design options map one to one onto radio buttons and check boxes. At gLevel 5 several of
        ' them are overwritten again a little further down.
        rbPerBlend.Checked = mDesign.DesignOptions.PermeateBlending
        rbPerThrott.Checked = mDesign.DesignOptions.PermeateThrottling
        rbConcRec.Checked = mDesign.DesignOptions.ConcentrateRecirculation
        rbERD.Checked = mDesign.DesignOptions.ERD
        rbManual.Checked = mDesign.DesignOptions.PumpManual
        rbSplitPartial.Checked = mDesign.DesignOptions.SplitPartial
        rbPartialPass2.Checked = mDesign.DesignOptions.PartialPass2
        chkCenterPort.Checked = mDesign.CenterPort
        chkStage2bypass.Checked = mDesign.Stage2BypassAllow
        bInterPassPump = mDesign.InterPassPump
        cmbCalculationSelectCurrency.Text = mDesign.CurrencyWithConuntryName

        ' An empty print list in the file keeps the current lstIonsPrinting, and any other value
        ' replaces it. The flow print list that follows uses the same rule.
        If mDesign.lstPrintOptions = "" Then
            lstIonsPrinting = lstIonsPrinting
        Else
            lstIonsPrinting = mDesign.lstPrintOptions
        End If

        If mDesign.lstFlowOptions = "" Then
            lstFlowIonsPrintingImsFinal = lstFlowIonsPrintingImsFinal
        Else
            lstFlowIonsPrintingImsFinal = mDesign.lstFlowOptions
        End If

        ' The flow print list is split on commas, and the first of its first two entries that
        ' contains "Langlier" is replaced with LangelierText. The list is then rebuilt from those
        ' two entries only. For example "pH,Langlier" becomes "pH," followed by LangelierText, and
        ' "pH,Langlier,TDS" loses "TDS".
        Dim alist2 As List(Of String) = lstFlowIonsPrintingImsFinal.Split(",").ToList()
        If alist2(0).Contains("Langlier") Then
            alist2(0) = LangelierText
            lstFlowIonsPrintingImsFinal = alist2(0) & "," & alist2(1)
        ElseIf alist2(1).Contains("Langlier") Then
            alist2(1) = LangelierText
            lstFlowIonsPrintingImsFinal = alist2(0) & "," & alist2(1)
        End If

        ' At gLevel 5, recirculation, ERD, split partial, partial second pass and the interpass
        ' pump are forced off in the design object itself. The controls are then set again from
        ' it, so the ERD test below and the later partial-pass logic see them as off.
        If gLevel = 5 Then
            mDesign.DesignOptions.ConcentrateRecirculation = False
            mDesign.DesignOptions.ERD = False
            mDesign.DesignOptions.SplitPartial = False
            mDesign.DesignOptions.PartialPass2 = False
            mDesign.InterPassPump = False
            rbConcRec.Checked = mDesign.DesignOptions.ConcentrateRecirculation
            rbERD.Checked = mDesign.DesignOptions.ERD
            rbSplitPartial.Checked = mDesign.DesignOptions.SplitPartial
            rbPartialPass2.Checked = mDesign.DesignOptions.PartialPass2
            bInterPassPump = mDesign.InterPassPump
        End If


        ' DesignOptions.ERD is compared with False, which matches a stored 0, and with 1 and 2. A
        ' 0 hides the ERD group and loads default ERD values, 2 selects the pressure work
        ' exchanger and 1 the turbo. The label text chosen here, ERDTypePx or ERDTypeTurbo, is
        ' what the ERD value block further down switches on.
        If mDesign.DesignOptions.ERD = False Then
            rbERD.Checked = False
            gbERD.Visible = False
            ERDDefaultValuesWithUnits()
        Else
            ' Each branch raises the changed flag that belongs to its own unit: HP differential
            ' for the exchanger, turbine exhaust pressure for the turbo.
            If mDesign.DesignOptions.ERD = 2 Then
                rbERD.Checked = True
                lblERDType.Text = ERDTypePx
                rdbERDPressureWorkExchanger.Checked = True
                rdbERDTurbo.Checked = False
                bERDHPDifferentialPressureChanged = True
            ElseIf mDesign.DesignOptions.ERD = 1 Then
                rbERD.Checked = True
                rdbERDPressureWorkExchanger.Checked = False
                rdbERDTurbo.Checked = True
                lblERDType.Text = ERDTypeTurbo
                bERDTurbineExaustPressureChanged = True
            End If
        End If

        ' These unit-changed flags are raised only when the matching option is on. This method
        ' never lowers them, so a flag raised for an earlier design stays raised.
        If rbPerBlend.Checked = True Then
            bBlendingUnitChanged = True
        End If
        If rbPerThrott.Checked = True Then
            bPermeatePressureLabelChanged = True
        End If

        If rbManual.Checked = True Then
            bBoosterPressureUnitChanged = True
        End If

        Dim mPass As New ImsdObjects.clsPass
        Dim mPass1 As New ImsdObjects.clsPass
        ' Passes.Item(0) is pass 1. Pass 2, when present, is read into mPass1 much later, after
        ' all pass-1 stages are filled.
        mPass = mDesign.Passes.Item(0)
        With mPass
            tbDesPh1.Value = .PH
            ' A feed pH of the file other than the analysis pH stays when the design tab is clicked.
            If tbDesPh1.Value <> tbAnaPH.Value Then bAnaPHEqualToDesingPH = True

            tbPermeateRecoveryPass1.Value = .PermeateRecoveryPercentage
            ' bflag_permflow is True only around the combo text assignment, so it marks exactly
            ' the unit change made by the open.
            bflag_permflow = True
            ' Every pass-1 flow below is converted with ValueInUnits into the unit set here, and
            ' the total product label takes the same unit.
            cmbPermeateFlow.Text = .PermeateFlowUnit
            bflag_permflow = False
            lblTotProUnit.Text = .PermeateFlowUnit
            lblTotProUnit.Visible = True

            tbPermeateFlowPass1.Value = .PermeateFlow.ValueInUnits(cmbPermeateFlow.Text)
            ' At this point DesxFileName still holds the name of the file opened before; it
            ' becomes fna only further down. For a .des name, the feed is recomputed from permeate
            ' and recovery and compared, after rounding, with the stored feed. Example: permeate
            ' 100 at recovery 75 gives 133.333, rounded to 133.3. A stored feed of 133.3 keeps the
            ' stored feed and reject. Any other stored feed gives feed 133.333 and reject 33.333.
            If DesxFileName.EndsWith(".des") = True Then
                Dim val As Single
                Dim val1 As Single
                val = (.PermeateFlow.ValueInUnits(cmbPermeateFlow.Text) / .PermeateRecoveryPercentage) * 100
                val1 = val
                ' Assigning the formatted string back to the Single rounds val to one decimal for
                ' the comparison. val1 keeps the unrounded figure that goes into the boxes.
                val = val.ToString("#0.0")
                If (val = .FeedFlow.ValueInUnits(cmbPermeateFlow.Text)) = False Then
                    tbFeedFlow1.Value = val1
                    tbRejectFlow1.Value = val1 - (.PermeateFlow.ValueInUnits(cmbPermeateFlow.Text))
                Else
                    tbFeedFlow1.Value = .FeedFlow.ValueInUnits(cmbPermeateFlow.Text)
                    tbRejectFlow1.Value = .RejectFlow.ValueInUnits(cmbPermeateFlow.Text)
                End If
            Else
                tbFeedFlow1.Value = .FeedFlow.ValueInUnits(cmbPermeateFlow.Text)
                tbRejectFlow1.Value = .RejectFlow.ValueInUnits(cmbPermeateFlow.Text)
            End If
            ' Average flux is converted into its own unit label. Recirculation flow shares the
            ' permeate flow unit, and blending flow has its own unit combo.
            lblAvgFluxUnit.Text = .AverageFluxUnit
            tbAverageFluxRate1.Value = .AverageFlux.ValueInUnits(lblAvgFluxUnit.Text)
            tbRecFlow1.Value = .RecirculationFlow.ValueInUnits(cmbPermeateFlow.Text)
            cmbBlendingFlowUnit.Text = .BlendingFlowUnit
            tbBlendingFlow.Value = .BlendingFlow.ValueInUnits(cmbBlendingFlowUnit.Text)

            ChemicalConcLimitDependingUponChemType()

            ' From here on DesxFileName names the opened file, so every later .des test in this
            ' method checks the new name.
            DesxFileName = fna
            If (DesxFileName.EndsWith(".des") = True) Then
                ' .des files store the chemical as a number: 0 is H2SO4, 1 is HCl, 2 is NaOH, and
                ' any other value shows None. Other files store the combo text itself.
                If .ChemicalType = 0 Then
                    cmbChemType1.Text = "H2SO4"
                ElseIf .ChemicalType = 1 Then
                    cmbChemType1.Text = "HCl"
                ElseIf .ChemicalType = 2 Then
                    cmbChemType1.Text = "NaOH"
                Else
                    cmbChemType1.Text = "None"
                End If

            Else
                cmbChemType1.Text = .ChemicalType
            End If

            nudChemConc1.Value = .ChemicalPercentage
            ' A dose unit of ppm or empty is rewritten to mg/l in the pass object, not only in the
            ' combo.
            If (.ChemicalPercentageUnit = "ppm") Or (.ChemicalPercentageUnit = "") Then
                .ChemicalPercentageUnit = "mg/l"
            End If
            cmbChemicalDoseRateUnit.Text = .ChemicalPercentageUnit
            ' The age unit is translated for the selected language. If the result is neither
            ' "years" nor "days", the label falls back to "years". The label is set first, then
            ' SetAgeLimit, then the age value.
            lblYearsDays.Text = gLanguage.GetValue(LangSelected, .MembraneAgeUnit)
            If Not lblYearsDays.Text = "years" And Not lblYearsDays.Text = "days" Then
                lblYearsDays.Text = "years"
            End If
            SetAgeLimit(tbElementAge1)
            tbElementAge1.Value = .MembraneAge
            ' With one pass, pass-2 age mirrors pass-1 age, so the age comparison near the end
            ' does not raise bFlag_Pass1Age_Equals_Pass2Age for single-pass designs.
            If Not gPassCount.PassCount = 2 Then
                tbElementAge2.Value = tbElementAge1.Value
            End If

            If (DesxFileName.EndsWith(".des") = True) Then
                ' For .des files, flux decline unit 1 and the fouling factor mode are forced in
                ' the pass object before the two labels below are chosen from them.
                .FluxDeclineUnit = 1
                .FForFluxLoss = FoulingFactorType.FFFactor
            End If


            ' Unit 1 shows FluxDeclineText, and any other unit shows the translated "first year"
            ' text.
            If .FluxDeclineUnit = 1 Then
                lblFluxDeclineUnit.Text = FluxDeclineText

            Else
                lblFluxDeclineUnit.Text = gLanguage.GetValue(LangSelected, "first year")

            End If
            ' Pass-1 limits come from the water type held in tmpwatertype1. Max is the limit for
            ' the current gLevel and Max2 the eCustom limit. Both are set before Value is
            ' assigned, for flux decline and for salt passage increase alike.
            Dim cwaterType2 As New clsWaterTypes
            cwaterType2.SetWaterTypeValue(tmpwatertype1)
            tbFluxDecline1.Max = gLimits.GetValue("Flux_Decline_%", cwaterType2.WaterType, gLevel, "")
            tbFluxDecline1.Max2 = gLimits.GetValue("Flux_Decline_%", cwaterType2.WaterType, enmValidation.eCustom, "")
            tbFluxDecline1.Value = .FluxDeclinePercentage


            tbSPincrease1.Max = gLimits.GetValue("Salt_Passage_Increase", cwaterType2.WaterType, gLevel, "")
            tbSPincrease1.Max2 = gLimits.GetValue("Salt_Passage_Increase", cwaterType2.WaterType, enmValidation.eCustom, "")
            tbSPincrease1.Value = .SPIncrease
            If .FForFluxLoss = FoulingFactorType.FluxLoss Then
                lblFoulingFactor.Text = FluxLossText
            Else
                lblFoulingFactor.Text = FoulingFactorText
            End If

            ' The fouling factor is not read from the file. GetFluxLoss derives it for pass 1 from
            ' the flux decline and element age just loaded.
            tbFoulingFactor1.Value = GetFluxLoss(tbFluxDecline1.Value, tbElementAge1.Value, 1)

            ' Both permeate pressure labels take pass 1's unit. Pass-2 stage pressures further
            ' down are converted into this same unit.
            lblPermeatePressUnitPass1.Text = .PermeatePressureUnit
            lblPermeatePressUnitPass2.Text = .PermeatePressureUnit
            Dim mpressure As New ImsdObjects.clsERDPressureWorkExchanger
            Dim mturbo As New ImsdObjects.clsERDTurbo
            ' ERD values are read only when the ERD option ended up on. nudStagesPass1 still shows
            ' the stage count from before this open, because it is set from the file only after
            ' this block. With one stage, the type label decides which device's values come from
            ' the file. With more stages, the turbo values are read and the exchanger fields get
            ' defaults.
            If rbERD.Checked = True Then

                If (nudStagesPass1.Value = 1) Then
                    Select Case lblERDType.Text
                        ' Exchanger case: leakage, mixing, HP differential and boost pressure come
                        ' from the file with their units. The turbo fields take the system
                        ' pressure unit, a fixed exhaust pressure chosen by whether that unit is
                        ' psi, and zero boosts.
                        Case ERDTypePx
                            mpressure = mDesign.ERDPressureWorkExchanger
                            tbERDLeak.Value = mpressure.Leakage
                            tbERDvolMix.Value = mpressure.VolumetricMixing
                            lblERDHpDiffUnit.Text = mpressure.HPDifferentialUnit
                            tbERDhpDiff.Value = mpressure.HPDifferential.ValueInUnits(lblERDHpDiffUnit.Text)
                            lblERDBoostPressureUnit.Text = mpressure.BoostPressureUnit
                            tbERDboostPressure.Value = mpressure.BoostPressure.ValueInUnits(lblERDBoostPressureUnit.Text)
                            lblERDTurbineExaustPreUnit.Text = gSysdata.GetData("PRESSURE_UNITS")
                            lblERDBoostProByPumpUnit.Text = gSysdata.GetData("PRESSURE_UNITS")
                            lblERDBoostProByTurboUnit.Text = gSysdata.GetData("PRESSURE_UNITS")
                            If lblERDTurbineExaustPreUnit.Text = "psi" Then
                                tbERDTurboExauPressure.Value = 4.35
                            Else
                                tbERDTurboExauPressure.Value = 0.3
                            End If
                            tbERDboostProTurbo.Value = 0.0
                            tbERDBoostPump.Value = 0.0

                        ' Turbo case: the three turbo pressures come from the file with their own
                        ' units. The exchanger fields take the system pressure unit and fixed
                        ' defaults: 6.0 mixing, 1.0 leakage, zero boost, and an HP differential
                        ' chosen by unit. The type label gets ERDFont and a hand cursor.
                        Case ERDTypeTurbo
                            mturbo = mDesign.ERDTurbo
                            'After Open Serialized File: Getting ERD Values from Seialize file.
                            lblERDTurbineExaustPreUnit.Text = mturbo.TurbineExaustPressureUnit
                            tbERDTurboExauPressure.Value = mturbo.TurbineExaustPressure.ValueInUnits(lblERDTurbineExaustPreUnit.Text)
                            lblERDBoostProByPumpUnit.Text = mturbo.BoostProvidedByPumpUnit
                            tbERDBoostPump.Value = mturbo.BoostProvidedByPump.ValueInUnits(lblERDBoostProByPumpUnit.Text)
                            lblERDBoostProByTurboUnit.Text = mturbo.BoostProvidedByTurboUnit
                            tbERDboostProTurbo.Value = mturbo.BoostProvidedByTurbo.ValueInUnits(lblERDBoostProByTurboUnit.Text)
                            'Change the units to the default values.
                            lblERDBoostPressureUnit.Text = gSysdata.GetData("PRESSURE_UNITS")
                            lblERDHpDiffUnit.Text = gSysdata.GetData("PRESSURE_UNITS")
                            tbERDvolMix.Value = 6.0
                            tbERDLeak.Value = 1.0
                            If lblERDHpDiffUnit.Text = "psi" Then
                                tbERDhpDiff.Value = 7.25
                            Else
                                tbERDhpDiff.Value = 0.5 ' 3500 / 6894.757
                            End If
                            tbERDboostPressure.Value = 0.0
                            lblERDType.Font = ERDFont
                            lblERDType.Cursor = Cursors.Hand
                    End Select

                Else
                    ' With more than one stage, the turbo values load as in the single-stage turbo
                    ' case, but the label gets ERDFont1 and the default cursor.
                    mturbo = mDesign.ERDTurbo

                    'After Open Serialized File: Getting ERD Values from Seialize file.
                    lblERDTurbineExaustPreUnit.Text = mturbo.TurbineExaustPressureUnit
                    tbERDTurboExauPressure.Value = mturbo.TurbineExaustPressure.ValueInUnits(lblERDTurbineExaustPreUnit.Text)
                    lblERDBoostProByPumpUnit.Text = mturbo.BoostProvidedByPumpUnit
                    tbERDBoostPump.Value = mturbo.BoostProvidedByPump.ValueInUnits(lblERDBoostProByPumpUnit.Text)
                    lblERDBoostProByTurboUnit.Text = mturbo.BoostProvidedByTurboUnit
                    tbERDboostProTurbo.Value = mturbo.BoostProvidedByTurbo.ValueInUnits(lblERDBoostProByTurboUnit.Text)
                    'Change the units to the default values.
                    lblERDBoostPressureUnit.Text = gSysdata.GetData("PRESSURE_UNITS")
                    lblERDHpDiffUnit.Text = gSysdata.GetData("PRESSURE_UNITS")
                    tbERDvolMix.Value = 6.0
                    tbERDLeak.Value = 1.0
                    If lblERDHpDiffUnit.Text = "psi" Then
                        tbERDhpDiff.Value = 7.25
                    Else
                        tbERDhpDiff.Value = 0.5 ' 3500 / 6894.757
                    End If
                    tbERDboostPressure.Value = 0.0
                    lblERDType.Font = ERDFont1
                    lblERDType.Cursor = Cursors.Default

                End If
            End If
        End With

        ' The second-stage bypass flow is shown in the pass-1 permeate flow unit.
        lblStage2BypassFlowUnit.Text = cmbPermeateFlow.Text
        tbStage2BypassFlow.Value = mDesign.Stage2BypassFlow.ValueInUnits(lblStage2BypassFlowUnit.Text)
        ERDEnableDisableForOpendesx()

        ' The old stage count is stored before the spinner changes, so both hold the file's pass-1
        ' stage count when the stage boxes are filled.
        OldStageValuePass1 = mPass.StagesList.Count
        nudStagesPass1.Value = mPass.StagesList.Count

        ' Any exception while filling pass-1 stages is reported and the open returns False. The
        ' stages after the failing one stay as they were.
        Try
            ' Each stage block reads only the first tube of its stage. The vessel box gets the
            ' tube count, and the elements-per-vessel box gets the membrane count of that first
            ' tube. Blocks run only up to the file's stage count, so boxes for higher stages keep
            ' their previous contents.
            If mPass.StagesList.Count >= 1 Then
                lblPermeatePressUnitPass1.Text = mPass.PermeatePressureUnit
                tbPermeatePressPass1Stg1.Value = mPass.StagesList(0).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass1.Text)
                tbVesselsPass1Stg1.Text = mPass.StagesList(0).TubesList.Count
                If mPass.StagesList(0).TubesList.Count > 0 Then


                    tbElementpVesselsPass1Stg1.Text = mPass.StagesList(0).TubesList(0).MembraneList.Count
                    If mPass.StagesList(0).TubesList(0).MembraneList.Count > 0 Then
                        ' A hybrid first stage adds every membrane of the first tube, in order, as
                        ' separate entries of the element box. A non-hybrid stage uses only the
                        ' first membrane.
                        If mPass.StagesList(0).IsHybrid = True Then
                            tbEleTypeStg1Pass1.ElementsList.Clear()
                            tbEleTypeStg1Pass1.IsHybrid = True

                            For Each mmem As ImsdObjects.clsMembrane In mPass.StagesList(0).TubesList(0).MembraneList
                                tbEleTypeStg1Pass1.AddElement(mmem.ElementId, False)


                            Next

                        Else
                            tbEleTypeStg1Pass1.IsHybrid = False
                            Dim mem1 As ImsdObjects.clsMembrane = mPass.StagesList(0).TubesList(0).MembraneList.Item(0)
                            Dim Id As Integer = mem1.ElementId
                            ' The name comes from the element database when the id is found there.
                            ' Ids above 100000 are added by their custom identifier, and all
                            ' others by plain id. The same pattern repeats for every later stage.
                            Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                            If ele IsNot Nothing Then tbEleTypeStg1Pass1.Text = ele.Ename
                            If mPass.StagesList(0).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                                tbEleTypeStg1Pass1.AddElementByCustomId(mPass.StagesList(0).TubesList(0).MembraneList.First.Custom_Identifier)
                            Else
                                tbEleTypeStg1Pass1.AddElement(mPass.StagesList(0).TubesList(0).MembraneList.First.ElementId)
                            End If


                            ' A Nothing first entry after adding means the element could not be
                            ' resolved. The box is blanked, a message names the element, and the
                            ' list is cleared, but the open continues. Ids above 10000 get the
                            ' custom-element wording in the message.
                            If tbEleTypeStg1Pass1.ElementsList.Count > 0 Then

                                If tbEleTypeStg1Pass1.ElementsList.First Is Nothing Then
                                    If mPass.StagesList(0).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                        tbEleTypeStg1Pass1.Text = ""
                                        ShowErrorMessage("Custom Element : " & mPass.StagesList(0).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                        tbEleTypeStg1Pass1.ElementsList.Clear()

                                    Else
                                        tbEleTypeStg1Pass1.Text = ""
                                        ShowErrorMessage("Element : " & mPass.StagesList(0).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                        tbEleTypeStg1Pass1.ElementsList.Clear()
                                    End If

                                End If
                            End If

                        End If
                        ' After either branch, the box text comes from the box's own ElementName,
                        ' replacing the database name set above.
                        tbEleTypeStg1Pass1.Text = tbEleTypeStg1Pass1.ElementName
                        ' The hybrid radio follows the box. A hybrid first stage turns the center
                        ' port off even when the file had it on.
                        rbHybrid.Checked = tbEleTypeStg1Pass1.IsHybrid
                        HybridEnableDisable()
                        If rbHybrid.Checked = True Then
                            chkCenterPort.Checked = False
                        End If
                    End If
                End If
            End If

            ' From the second stage on, each block also reads a booster pressure. Stage 2 sets
            ' lblBoosterPreUnit1 from its own booster unit.
            If mPass.StagesList.Count >= 2 Then
                lblBoosterPreUnit1.Text = mPass.StagesList(1).BoosterPressurePumpUnit
                tbBoosterPrePass1stage2.Value = mPass.StagesList(1).BoosterTurboPressure.ValueInUnits(lblBoosterPreUnit1.Text)
                lblPermeatePressUnitPass1.Text = mPass.PermeatePressureUnit
                tbPermeatePressPass1Stg2.Value = mPass.StagesList(1).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass1.Text)
                tbVesselsPass1Stg2.Text = mPass.StagesList(1).TubesList.Count
                If mPass.StagesList(1).TubesList.Count > 0 Then

                    tbElementpVesselsPass1Stg2.Text = mPass.StagesList(1).TubesList(0).MembraneList.Count
                    If mPass.StagesList(1).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass.StagesList(1).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        If ele IsNot Nothing Then tbEleTypeStg2Pass1.Text = ele.Ename

                        If mPass.StagesList(1).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbEleTypeStg2Pass1.AddElementByCustomId(mPass.StagesList(1).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbEleTypeStg2Pass1.AddElement(mPass.StagesList(1).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbEleTypeStg2Pass1.ElementsList.Count > 0 Then

                            If tbEleTypeStg2Pass1.ElementsList.First Is Nothing Then

                                If mPass.StagesList(1).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbEleTypeStg2Pass1.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass.StagesList(1).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg2Pass1.ElementsList.Clear()

                                Else
                                    tbEleTypeStg2Pass1.Text = ""
                                    ShowErrorMessage("Element : " & mPass.StagesList(1).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg2Pass1.ElementsList.Clear()
                                End If
                            End If
                        End If

                    End If
                End If
            End If

            If mPass.StagesList.Count >= 3 Then
                ' Stages 3 to 6 share lblBoosterPreUnit1, set from the second stage's booster
                ' unit. Each converts its own booster pressure into that unit and repeats the
                ' value as the box's tooltip.
                lblBoosterPreUnit1.Text = mPass.StagesList(1).BoosterPressurePumpUnit
                tbBoosterPrePass1stage3.Value = mPass.StagesList(2).BoosterTurboPressure.ValueInUnits(lblBoosterPreUnit1.Text)
                ToolTip1.SetToolTip(tbBoosterPrePass1stage3, mPass.StagesList(2).BoosterTurboPressure.ValueInUnits(lblBoosterPreUnit1.Text))
                lblPermeatePressUnitPass1.Text = mPass.PermeatePressureUnit
                tbPermeatePressPass1Stg3.Value = mPass.StagesList(2).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass1.Text)
                tbVesselsPass1Stg3.Text = mPass.StagesList(2).TubesList.Count
                If mPass.StagesList(2).TubesList.Count > 0 Then


                    tbElementpVesselsPass1Stg3.Text = mPass.StagesList(2).TubesList(0).MembraneList.Count
                    If mPass.StagesList(2).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass.StagesList(2).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        If ele IsNot Nothing Then tbEleTypeStg3Pass1.Text = ele.Ename
                        If mPass.StagesList(2).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbEleTypeStg3Pass1.AddElementByCustomId(mPass.StagesList(2).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbEleTypeStg3Pass1.AddElement(mPass.StagesList(2).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbEleTypeStg3Pass1.ElementsList.Count > 0 Then

                            If tbEleTypeStg3Pass1.ElementsList.First Is Nothing Then
                                If mPass.StagesList(2).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbEleTypeStg3Pass1.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass.StagesList(2).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg3Pass1.ElementsList.Clear()

                                Else
                                    tbEleTypeStg3Pass1.Text = ""
                                    ShowErrorMessage("Element : " & mPass.StagesList(2).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg3Pass1.ElementsList.Clear()
                                End If
                            End If
                        End If


                    End If
                End If
            End If

            If mPass.StagesList.Count >= 4 Then
                lblBoosterPreUnit1.Text = mPass.StagesList(1).BoosterPressurePumpUnit
                tbBoosterPrePass1stage4.Value = mPass.StagesList(3).BoosterTurboPressure.ValueInUnits(lblBoosterPreUnit1.Text)
                ToolTip1.SetToolTip(tbBoosterPrePass1stage4, mPass.StagesList(3).BoosterTurboPressure.ValueInUnits(lblBoosterPreUnit1.Text))
                lblPermeatePressUnitPass1.Text = mPass.PermeatePressureUnit
                tbPermeatePressPass1Stg4.Value = mPass.StagesList(3).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass1.Text)
                tbVesselsPass1Stg4.Text = mPass.StagesList(3).TubesList.Count

                If mPass.StagesList(3).TubesList.Count > 0 Then
                    tbElementpVesselsPass1Stg4.Text = mPass.StagesList(3).TubesList(0).MembraneList.Count
                    If mPass.StagesList(3).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass.StagesList(3).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        If ele IsNot Nothing Then tbEleTypeStg4Pass1.Text = ele.Ename
                        If mPass.StagesList(3).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbEleTypeStg4Pass1.AddElementByCustomId(mPass.StagesList(3).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbEleTypeStg4Pass1.AddElement(mPass.StagesList(3).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbEleTypeStg4Pass1.ElementsList.Count > 0 Then

                            If tbEleTypeStg4Pass1.ElementsList.First Is Nothing Then

                                If mPass.StagesList(3).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbEleTypeStg4Pass1.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass.StagesList(3).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg4Pass1.ElementsList.Clear()

                                Else
                                    tbEleTypeStg4Pass1.Text = ""
                                    ShowErrorMessage("Element : " & mPass.StagesList(3).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg4Pass1.ElementsList.Clear()
                                End If
                            End If
                        End If


                    End If
                End If
            End If

            If mPass.StagesList.Count >= 5 Then
                lblBoosterPreUnit1.Text = mPass.StagesList(1).BoosterPressurePumpUnit
                tbBoosterPrePass1stage5.Value = mPass.StagesList(4).BoosterTurboPressure.ValueInUnits(lblBoosterPreUnit1.Text)
                ToolTip1.SetToolTip(tbBoosterPrePass1stage5, mPass.StagesList(4).BoosterTurboPressure.ValueInUnits(lblBoosterPreUnit1.Text))
                lblPermeatePressUnitPass1.Text = mPass.PermeatePressureUnit
                tbPermeatePressPass1Stg5.Value = mPass.StagesList(4).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass1.Text)

                tbVesselsPass1Stg5.Text = mPass.StagesList(4).TubesList.Count
                If mPass.StagesList(4).TubesList.Count > 0 Then
                    tbElementpVesselsPass1Stg5.Text = mPass.StagesList(4).TubesList(0).MembraneList.Count
                    If mPass.StagesList(4).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass.StagesList(4).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        If ele IsNot Nothing Then tbEleTypeStg5Pass1.Text = ele.Ename
                        If mPass.StagesList(4).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbEleTypeStg5Pass1.AddElementByCustomId(mPass.StagesList(4).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbEleTypeStg5Pass1.AddElement(mPass.StagesList(4).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbEleTypeStg5Pass1.ElementsList.Count > 0 Then

                            If tbEleTypeStg5Pass1.ElementsList.First Is Nothing Then
                                If mPass.StagesList(4).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbEleTypeStg5Pass1.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass.StagesList(4).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg5Pass1.ElementsList.Clear()

                                Else
                                    tbEleTypeStg5Pass1.Text = ""
                                    ShowErrorMessage("Element : " & mPass.StagesList(4).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg5Pass1.ElementsList.Clear()
                                End If
                            End If
                        End If


                    End If
                End If
            End If

            If mPass.StagesList.Count >= 6 Then
                lblBoosterPreUnit1.Text = mPass.StagesList(1).BoosterPressurePumpUnit
                tbBoosterPrePass1stage6.Value = mPass.StagesList(5).BoosterTurboPressure.ValueInUnits(lblBoosterPreUnit1.Text)
                ToolTip1.SetToolTip(tbBoosterPrePass1stage6, mPass.StagesList(5).BoosterTurboPressure.ValueInUnits(lblBoosterPreUnit1.Text))
                lblPermeatePressUnitPass1.Text = mPass.PermeatePressureUnit
                tbPermeatePressPass1Stg6.Value = mPass.StagesList(5).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass1.Text)
                tbVesselsPass1Stg6.Text = mPass.StagesList(5).TubesList.Count
                If mPass.StagesList(5).TubesList.Count > 0 Then

                    tbElementpVesselsPass1Stg6.Text = mPass.StagesList(5).TubesList(0).MembraneList.Count
                    If mPass.StagesList(5).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass.StagesList(5).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        If ele IsNot Nothing Then tbEleTypeStg6Pass1.Text = ele.Ename
                        If mPass.StagesList(5).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbEleTypeStg6Pass1.AddElementByCustomId(mPass.StagesList(5).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbEleTypeStg6Pass1.AddElement(mPass.StagesList(5).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbEleTypeStg6Pass1.ElementsList.Count > 0 Then

                            If tbEleTypeStg6Pass1.ElementsList.First Is Nothing Then

                                If mPass.StagesList(5).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbEleTypeStg6Pass1.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass.StagesList(5).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg6Pass1.ElementsList.Clear()

                                Else
                                    tbEleTypeStg6Pass1.Text = ""
                                    ShowErrorMessage("Element : " & mPass.StagesList(5).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbEleTypeStg6Pass1.ElementsList.Clear()
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' The catch covers only the pass-1 stage blocks. The message shows the exception text,
            ' and OpenFile is cleared before returning False.
            ShowErrorMessage("Error: " & ex.Message, MsgBoxStyle.Critical, "Open Design")
            OpenFile = False
            Return False
        End Try

        ' First-time recalculation of the pass-1 array is turned off only when both the stage-1
        ' vessel count and elements per vessel are zero.
        If tbElementpVesselsPass1Stg1.Value = 0 And tbVesselsPass1Stg1.Value = 0 Then
            bRecalcArrayFirstTimePass1 = False
        Else
            bRecalcArrayFirstTimePass1 = True
        End If

        ' ApplyStage2BypassFlow runs once the pass-1 stage boxes hold the file's values.
        ApplyStage2BypassFlow()

        ' The second pass is read only for two-pass designs. Otherwise its boxes keep what they
        ' held, apart from the age mirrored earlier.
        If mDesign.PassCount = 2 Then
            mPass1 = mDesign.Passes.Item(1)
            With mPass1

                ' A stored pH of exactly 0.0 marks pass-2 pH as calculated: the box is emptied and
                ' flagged IsCalculated.
                If .PH = 0.0 Then
                    tbDesPh2.Value = 0
                    tbDesPh2.Text = ""
                    tbDesPh2.IsCalculated = True
                Else
                    tbDesPh2.Value = .PH
                    tbDesPh2.IsCalculated = False
                End If

                tbPermeateRecoveryPass2.Value = .PermeateRecoveryPercentage

                ' The shared permeate flow combo is set again, now to pass 2's unit, without the
                ' bflag_permflow bracket used for pass 1. Pass-2 flows convert into it, except
                ' reject flow, which uses lblRejectFlowUnit.
                cmbPermeateFlow.Text = .PermeateFlowUnit

                tbPermeateFlowPass2.Value = .PermeateFlow.ValueInUnits(cmbPermeateFlow.Text)


                tbFeedFlow2.Value = .FeedFlow.ValueInUnits(cmbPermeateFlow.Text)
                tbRejectFlow2.Value = .RejectFlow.ValueInUnits(lblRejectFlowUnit.Text)
                lblAvgFluxUnit.Text = .AverageFluxUnit
                tbAverageFluxRate2.Value = .AverageFlux.ValueInUnits(lblAvgFluxUnit.Text)
                tbRecFlow2.Value = .RecirculationFlow.ValueInUnits(cmbPermeateFlow.Text)
                tbRecFlowPass2.Value = .RecirculationFlowpass2.ValueInUnits(cmbPermeateFlow.Text)
                cmbChemType2.Text = .ChemicalType
                nudChemConc2.Value = .ChemicalPercentage
                ' A pass-2 pH given lets its chemical be chosen, as typing it does.
                cmbChemType2.Enabled = Not tbDesPh2.IsCalculated
                ' The dose box is enabled only when the chemical combo is enabled and its text is
                ' not "None". Example: a stored pH of 8.2 with type "None" enables the combo but
                ' leaves the dose box off.
                nudChemConc2.Enabled = cmbChemType2.Enabled And cmbChemType2.Text <> "None"
                ' The single age unit label is set again, now from pass 2's unit, before the
                ' pass-2 age limit and value.
                lblYearsDays.Text = gLanguage.GetValue(LangSelected, .MembraneAgeUnit)
                SetAgeLimit(tbElementAge2)
                tbElementAge2.Value = .MembraneAge

                Dim cwaterType2 As New clsWaterTypes
                ' Pass-2 limits always use the "RO Permeate" water type, whatever water type pass
                ' 1 used.
                cwaterType2.SetWaterTypeValue("RO Permeate")
                tbFluxDecline2.Max = gLimits.GetValue("Flux_Decline_%", cwaterType2.WaterType, gLevel, "")
                tbFluxDecline2.Max2 = gLimits.GetValue("Flux_Decline_%", cwaterType2.WaterType, enmValidation.eCustom, "")
                tbFluxDecline2.Value = .FluxDeclinePercentage

                tbSPincrease2.Max = gLimits.GetValue("Salt_Passage_Increase", cwaterType2.WaterType, gLevel, "")
                tbSPincrease2.Max2 = gLimits.GetValue("Salt_Passage_Increase", cwaterType2.WaterType, enmValidation.eCustom, "")
                tbSPincrease2.Value = .SPIncrease
                ' As for pass 1, the pass-2 fouling factor is derived with GetFluxLoss from the
                ' loaded decline and age.
                tbFoulingFactor2.Value = GetFluxLoss(tbFluxDecline2.Value, tbElementAge2.Value, 2)
            End With
            ' Here the spinner is set first and the old count is copied from it, the reverse of
            ' the pass-1 order. Both end up holding the pass-2 stage count.
            nudStagesPass2.Value = mPass1.StagesList.Count
            OldStageValuePass2 = nudStagesPass2.Value

            ' Pass-2 stage blocks mirror the pass-1 ones but read no booster pressure. Their
            ' permeate pressures use the pass-1 unit held in lblPermeatePressUnitPass2, and the
            ' element name is read from the database result directly.
            If mPass1.StagesList.Count >= 1 Then


                tbPermeatePressPass2Stg1.Value = mPass1.StagesList(0).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass2.Text)
                tbVesselsPass2Stg1.Text = mPass1.StagesList(0).TubesList.Count
                If mPass1.StagesList(0).TubesList.Count > 0 Then

                    tbElementpVesselsPass2Stg1.Text = mPass1.StagesList(0).TubesList(0).MembraneList.Count
                    If mPass1.StagesList(0).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass1.StagesList(0).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        tbElementTypeStg1Pass2.Text = ele.Ename
                        If mPass1.StagesList(0).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbElementTypeStg1Pass2.AddElementByCustomId(mPass1.StagesList(0).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbElementTypeStg1Pass2.AddElement(mPass1.StagesList(0).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbElementTypeStg1Pass2.ElementsList.Count > 0 Then

                            If tbElementTypeStg1Pass2.ElementsList.First Is Nothing Then
                                If mPass1.StagesList(0).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbElementTypeStg1Pass2.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass1.StagesList(0).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg1Pass2.ElementsList.Clear()
                                Else
                                    tbElementTypeStg1Pass2.Text = ""
                                    ShowErrorMessage("Element : " & mPass1.StagesList(0).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg1Pass2.ElementsList.Clear()
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            If mPass1.StagesList.Count >= 2 Then
                tbVesselsPass2Stg2.Text = mPass1.StagesList(1).TubesList.Count
                tbPermeatePressPass2Stg2.Value = mPass1.StagesList(1).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass2.Text)
                If mPass1.StagesList(1).TubesList.Count > 0 Then


                    tbElementpVesselsPass2Stg2.Text = mPass1.StagesList(1).TubesList(0).MembraneList.Count
                    If mPass1.StagesList(1).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass1.StagesList(1).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        tbElementTypeStg2Pass2.Text = ele.Ename
                        If mPass1.StagesList(1).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbElementTypeStg2Pass2.AddElementByCustomId(mPass1.StagesList(1).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbElementTypeStg2Pass2.AddElement(mPass1.StagesList(1).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbElementTypeStg2Pass2.ElementsList.Count > 0 Then

                            If tbElementTypeStg2Pass2.ElementsList.First Is Nothing Then
                                If mPass1.StagesList(1).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbElementTypeStg2Pass2.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass1.StagesList(1).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg2Pass2.ElementsList.Clear()
                                Else
                                    tbElementTypeStg2Pass2.Text = ""
                                    ShowErrorMessage("Element : " & mPass1.StagesList(1).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg2Pass2.ElementsList.Clear()
                                End If

                            End If
                        End If

                    End If
                End If
            End If

            If mPass1.StagesList.Count >= 3 Then
                tbVesselsPass2Stg3.Text = mPass1.StagesList(2).TubesList.Count
                tbPermeatePressPass2Stg3.Value = mPass1.StagesList(2).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass2.Text)
                If mPass1.StagesList(2).TubesList.Count > 0 Then


                    tbElementpVesselsPass2Stg3.Text = mPass1.StagesList(2).TubesList(0).MembraneList.Count
                    If mPass1.StagesList(2).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass1.StagesList(2).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        tbElementTypeStg3Pass2.Text = ele.Ename
                        If mPass1.StagesList(2).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbElementTypeStg3Pass2.AddElementByCustomId(mPass1.StagesList(2).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbElementTypeStg3Pass2.AddElement(mPass1.StagesList(2).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbElementTypeStg3Pass2.ElementsList.Count > 0 Then

                            If tbElementTypeStg3Pass2.ElementsList.First Is Nothing Then
                                If mPass1.StagesList(2).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbElementTypeStg3Pass2.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass1.StagesList(2).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg3Pass2.ElementsList.Clear()
                                Else
                                    tbElementTypeStg3Pass2.Text = ""
                                    ShowErrorMessage("Element : " & mPass1.StagesList(2).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg3Pass2.ElementsList.Clear()
                                End If

                            End If
                        End If

                    End If
                End If
            End If

            If mPass1.StagesList.Count >= 4 Then
                tbVesselsPass2Stg4.Text = mPass1.StagesList(3).TubesList.Count
                tbPermeatePressPass2Stg4.Value = mPass1.StagesList(3).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass2.Text)
                If mPass1.StagesList(3).TubesList.Count > 0 Then

                    tbElementpVesselsPass2Stg4.Text = mPass1.StagesList(3).TubesList(0).MembraneList.Count
                    If mPass1.StagesList(3).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass1.StagesList(3).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        tbElementTypeStg4Pass2.Text = ele.Ename
                        If mPass1.StagesList(3).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbElementTypeStg4Pass2.AddElementByCustomId(mPass1.StagesList(3).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbElementTypeStg4Pass2.AddElement(mPass1.StagesList(3).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbElementTypeStg4Pass2.ElementsList.Count > 0 Then


                            If tbElementTypeStg4Pass2.ElementsList.First Is Nothing Then

                                If mPass1.StagesList(3).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbElementTypeStg4Pass2.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass1.StagesList(3).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg4Pass2.ElementsList.Clear()

                                Else
                                    tbElementTypeStg4Pass2.Text = ""
                                    ShowErrorMessage("Element : " & mPass1.StagesList(3).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg4Pass2.ElementsList.Clear()
                                End If

                            End If
                        End If


                    End If
                End If
            End If

            If mPass1.StagesList.Count >= 5 Then
                tbVesselsPass2Stg5.Text = mPass1.StagesList(4).TubesList.Count
                tbPermeatePressPass2Stg5.Value = mPass1.StagesList(4).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass2.Text)
                If mPass1.StagesList(4).TubesList.Count > 0 Then


                    tbElementpVesselsPass2Stg5.Text = mPass1.StagesList(4).TubesList(0).MembraneList.Count
                    If mPass1.StagesList(4).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass1.StagesList(4).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        tbElementTypeStg5Pass2.Text = ele.Ename
                        If mPass1.StagesList(4).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbElementTypeStg5Pass2.AddElementByCustomId(mPass1.StagesList(4).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbElementTypeStg5Pass2.AddElement(mPass1.StagesList(4).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbElementTypeStg5Pass2.ElementsList.Count > 0 Then


                            If tbElementTypeStg5Pass2.ElementsList.First Is Nothing Then
                                If mPass1.StagesList(4).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbElementTypeStg5Pass2.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass1.StagesList(4).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg5Pass2.ElementsList.Clear()

                                Else
                                    tbElementTypeStg5Pass2.Text = ""
                                    ShowErrorMessage("Element : " & mPass1.StagesList(4).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg5Pass2.ElementsList.Clear()
                                End If

                            End If
                        End If

                    End If
                End If
            End If

            If mPass1.StagesList.Count >= 6 Then
                tbVesselsPass2Stg6.Text = mPass1.StagesList(5).TubesList.Count
                tbPermeatePressPass2Stg6.Value = mPass1.StagesList(5).PermeatePressure.ValueInUnits(lblPermeatePressUnitPass2.Text)
                If mPass1.StagesList(5).TubesList.Count > 0 Then

                    tbElementpVesselsPass2Stg6.Text = mPass1.StagesList(5).TubesList(0).MembraneList.Count
                    If mPass1.StagesList(5).TubesList(0).MembraneList.Count > 0 Then
                        Dim mem1 As ImsdObjects.clsMembrane = mPass1.StagesList(5).TubesList(0).MembraneList.Item(0)
                        Dim Id As Integer = mem1.ElementId
                        Dim ele As ImsdDatabase.clsElements = ImsdData.ElementList.ElementDataByID(Id)
                        tbElementTypeStg6Pass2.Text = ele.Ename
                        If mPass1.StagesList(5).TubesList(0).MembraneList.Item(0).ElementId > 100000 Then
                            tbElementTypeStg6Pass2.AddElementByCustomId(mPass1.StagesList(5).TubesList(0).MembraneList.First.Custom_Identifier)
                        Else
                            tbElementTypeStg6Pass2.AddElement(mPass1.StagesList(5).TubesList(0).MembraneList.First.ElementId)
                        End If

                        If tbElementTypeStg6Pass2.ElementsList.Count > 0 Then

                            If tbElementTypeStg6Pass2.ElementsList.First Is Nothing Then

                                If mPass1.StagesList(5).TubesList(0).MembraneList.First.ElementId > 10000 Then
                                    tbElementTypeStg6Pass2.Text = ""
                                    ShowErrorMessage("Custom Element : " & mPass1.StagesList(5).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg6Pass2.ElementsList.Clear()

                                Else
                                    tbElementTypeStg6Pass2.Text = ""
                                    ShowErrorMessage("Element : " & mPass1.StagesList(5).TubesList(0).MembraneList.Item(0).ElementName & " not present", MsgBoxStyle.Critical, "Open")
                                    tbElementTypeStg6Pass2.ElementsList.Clear()
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Pass-2 flux is recalculated once its stages are filled, and its array is marked for
            ' first-time recalculation.
            reCalFlux(2, True)
            bRecalcArrayFirstTimePass2 = True
        End If
        With mDesign
            chkInputRawWaterFlow.Checked = .InputRawWaterFlow
            chkPermeateToService.Checked = .PermeateToService
            tbTotalProduct.Value = .TotalPlantProductFlow.ValueInUnits(lblTotProUnit.Text)
            ' For a two-pass .des file whose pass-1 permeate and pass-2 feed differ (compared in
            ' US gallons per day), the plant product and split flows are derived. Total product is
            ' pass-1 permeate, minus pass-2 feed taken as pass-2 permeate over its recovery, plus
            ' pass-2 permeate. Example: 1000 and 600 at 80 percent give feed 750 and total 850.
            ' The split flow is 850 − 600 = 250, and the percentage is 250 × 100 / (600 + 250) ≈
            ' 29.4.
            If DesxFileName.EndsWith(".des") = True Then
                If gPassCount.PassCount = 2 Then
                    If mDesign.Passes.Item(0).PermeateFlow.Value(FlowUnits.USGal_D) <> mDesign.Passes.Item(1).FeedFlow.Value(FlowUnits.USGal_D) Then
                        bFlag_OpenSPAndPP2_Calculation = True
                        If rbSplitPartial.Checked = True Then
                            .TotalPlantProductFlow.ValueInUnits(lblTotProUnit.Text) = .Passes.Item(0).PermeateFlow.ValueInUnits(lblTotProUnit.Text) - (.Passes.Item(1).PermeateFlow.ValueInUnits(lblTotProUnit.Text) / (.Passes.Item(1).PermeateRecoveryPercentage / 100)) + .Passes.Item(1).PermeateFlow.ValueInUnits(lblTotProUnit.Text)
                            .SplitPartialPass1Flow.ValueInUnits(lblTotProUnit.Text) = .TotalPlantProductFlow.ValueInUnits(lblTotProUnit.Text) - .Passes.Item(1).PermeateFlow.ValueInUnits(lblTotProUnit.Text)
                            .SplitPartialAndPartialPass2Percentage = .SplitPartialPass1Flow.ValueInUnits(lblTotProUnit.Text) * 100 / (.Passes.Item(1).PermeateFlow.ValueInUnits(lblTotProUnit.Text) + .SplitPartialPass1Flow.ValueInUnits(lblTotProUnit.Text))
                            ' Below 1 percent the split is dropped: the design falls back to plain
                            ' two-pass, the enable states are refreshed, and the calculation flag
                            ' is lowered again.
                            If .SplitPartialAndPartialPass2Percentage < 1 Then

                                mDesign.DesignOptions.PartialPass2 = False
                                rbSplitPartial.Checked = False
                                rbTwoPass.Checked = True

                                BasicEnableDisable()
                                bFlag_OpenSPAndPP2_Calculation = False
                            End If

                        Else

                            ' A .des design not flagged split partial is turned into partial
                            ' second pass here. It is computed the same way, storing the
                            ' difference in PartialPass2Flow instead.
                            mDesign.DesignOptions.PartialPass2 = True
                            rbPartialPass2.Checked = mDesign.DesignOptions.PartialPass2
                            .TotalPlantProductFlow.ValueInUnits(lblTotProUnit.Text) = .Passes.Item(0).PermeateFlow.ValueInUnits(lblTotProUnit.Text) - (.Passes.Item(1).PermeateFlow.ValueInUnits(lblTotProUnit.Text) / (.Passes.Item(1).PermeateRecoveryPercentage / 100)) + .Passes.Item(1).PermeateFlow.ValueInUnits(lblTotProUnit.Text)
                            .PartialPass2Flow.ValueInUnits(lblTotProUnit.Text) = .TotalPlantProductFlow.ValueInUnits(lblTotProUnit.Text) - .Passes.Item(1).PermeateFlow.ValueInUnits(lblTotProUnit.Text)
                            .SplitPartialAndPartialPass2Percentage = .PartialPass2Flow.ValueInUnits(lblTotProUnit.Text) * 100 / (.Passes.Item(1).PermeateFlow.ValueInUnits(lblTotProUnit.Text) + .PartialPass2Flow.ValueInUnits(lblTotProUnit.Text))
                            If .SplitPartialAndPartialPass2Percentage < 1 Then

                                mDesign.DesignOptions.PartialPass2 = False
                                rbPartialPass2.Checked = False
                                rbTwoPass.Checked = True

                                BasicEnableDisable()
                                bFlag_OpenSPAndPP2_Calculation = False

                            End If

                        End If
                        ' The recomputed total goes into the product box, and pass-2 flux is
                        ' redone with it.
                        tbTotalProduct.Value = .TotalPlantProductFlow.ValueInUnits(lblTotProUnit.Text)
                        reCalFlux(2, True)
                    End If
                End If

            End If

            ' The partial box shows the bypass flow that belongs to the checked option. With
            ' neither option checked, it keeps its value.
            If rbSplitPartial.Checked = True Then
                tbPartialPass2.Value = .SplitPartialPass1Flow.ValueInUnits(lblTotProUnit.Text)
            ElseIf rbPartialPass2.Checked = True Then
                tbPartialPass2.Value = .PartialPass2Flow.ValueInUnits(lblTotProUnit.Text)

            End If
            tbPass1PermeateToService.Value = .Pass1PermeateToServiceFlow.ValueInUnits(lblPass1SerUnit.Text)
            tbTotalRawWaterFlow.Value = .TotalRawWaterFlow.ValueInUnits(lblTotRawWaterFlowUnit.Text)
            ' The nud takes the percentage from the design object, which includes any value just
            ' recomputed for a .des file.
            nudPartialPass2.Value = .SplitPartialAndPartialPass2Percentage
            tbTrainsCountPass1.Value = .NoTrainsPass1
            tbTrainsCountPass2.Value = .NoTrainsPass2

        End With
        ' bRecirculationFlowCalculation is raised right after ApplySplitPartialandPartialPass2. It
        ' stays up through the enable/disable and flux steps and is lowered near the end.
        ApplySplitPartialandPartialPass2()
        bRecirculationFlowCalculation = True

        ' bFlag_OpenSPAndPP2 is True while PassesEnableDisable runs. Afterwards it stays True only
        ' for .des files, and the calculation flag is lowered for every file.
        bFlag_OpenSPAndPP2 = True
        PassesEnableDisable(mDesign.PassCount)
        If DesxFileName.EndsWith(".des") = True Then
            bFlag_OpenSPAndPP2 = True
        Else
            bFlag_OpenSPAndPP2 = False
        End If
        bFlag_OpenSPAndPP2_Calculation = False
        ' Water type limits are applied before pass-1 flux is recalculated.
        ApplyWaterTypeLimits()
        reCalFlux(1, True)

        PermeateThrottlingEnableDisable()
        PumpEnableDisable()
        ' The ERD boost fields are zeroed after the enable and disable helpers, so boosts read
        ' from a turbo ERD earlier do not survive the open.
        tbERDboostPressure.Value = 0.0
        tbERDboostProTurbo.Value = 0.0
        tbERDBoostPump.Value = 0.0
        PermeateBlendingEnableDisable()
        ConcentrateRecirculationEnableDisable()
        ' The pressure drop follows the same order as other limited fields: unit label, then
        ' limit, then value.
        lblInterStagePipeLossUnitDesign.Text = mDesign.PressureDropDifferenceUnit
        SetLimitTOPressuredropDifference()
        tbInterStagePipeLossDesign.Value = mDesign.PressureDropDifference
        ' For two passes, a pass-2 chemical of "None" disables the chemical combo even when a
        ' pass-2 pH was given.
        If gPassCount.PassCount = 2 Then
            If cmbChemType2.Text = "None" Then
                cmbChemType2.Enabled = False
            End If
        End If
        ' The age flag is only raised here, never lowered. When the two ages match, the flag keeps
        ' whatever value an earlier open left.
        If Not tbElementAge1.Value = tbElementAge2.Value Then

            bFlag_Pass1Age_Equals_Pass2Age = True
        End If

        With mDesign
            ' Efficiency and cost fields are copied straight from the design with no unit
            ' conversion. Each unit combo is set before its paired value.
            tbPwrPumpEfficiencyMain.Value = .PumpEfficiencyMain
            tbPwrPumpEfficiencyPass2.Value = .PumpEfficiencyPass2
            tbPwrPumpEfficiencyErdBoost.Value = .PumpEfficiencyERDBoost
            tbPwrPumpEfficiencyBoosterStage2.Value = .PumpEfficiencyBoosterStage2
            tbPwrPumpEfficiencyBoosterStage3.Value = .PumpEfficiencyBoosterStage3
            tbPwrPumpEfficiencyBoosterStage4.Value = .PumpEfficiencyBoosterStage4
            tbPwrPumpEfficiencyBoosterStage5.Value = .PumpEfficiencyBoosterStage5
            tbPwrPumpEfficiencyBoosterStage6.Value = .PumpEfficiencyBoosterStage6
            tbPwrMotorEfficiencyMain.Value = .MotorEfficiencyMain
            tbPwrMotorEfficiencyPass2.Value = .MotorEfficiencyPass2
            tbPwrMotorEfficiencyERDBoost.Value = .MotorEfficiencyERDBoost
            tbPwrMotorEfficiencyBoosterstage2.Value = .MotorEfficiencyBoosterStage2
            tbPwrMotorEfficiencyBoosterstage3.Value = .MotorEfficiencyBoosterStage3
            tbPwrMotorEfficiencyBoosterstage4.Value = .MotorEfficiencyBoosterStage4
            tbPwrMotorEfficiencyBoosterstage5.Value = .MotorEfficiencyBoosterStage5
            tbPwrMotorEfficiencyBoosterstage6.Value = .MotorEfficiencyBoosterStage6
            tbPwrVFDEfficiencyMain.Value = .VFDEfficiencyMain
            tbPwrVFDEfficiencyPass2.Value = .VFDEfficiencyPass2
            tbPwrVFDEfficiencyERDBoost.Value = .VFDEfficiencyERDBoost
            tbPwrVFDEfficiencyBoosterStage2.Value = .VFDEfficiencyBoosterStage2
            tbPwrVFDEfficiencyBoosterStage3.Value = .VFDEfficiencyBoosterStage3
            tbPwrVFDEfficiencyBoosterStage4.Value = .VFDEfficiencyBoosterStage4
            tbPwrVFDEfficiencyBoosterStage5.Value = .VFDEfficiencyBoosterStage5
            tbPwrVFDEfficiencyBoosterStage6.Value = .VFDEfficiencyBoosterStage6
            cmbPlantCapcityUnit.Text = .PlantCapacityUnit
            tbSpecificInvestment.Value = .SpecificInvestment
            tbInterestRate.Value = .InterestRate
            tbPlantFactor.Value = .PlantFactor
            tbPowerCost.Value = .PowerCost
            cmbPwrConsumption.Text = .PowerConsumptionUnit
            tbPwrConsumption.Value = .PowerConsumption
            tbMaintenance.Value = .Maintainance
            tbPlantLife.Value = .PlantLife
            tbMembraneLife.Value = .MembraneLife
            tbMembraneCost.Value = .MembraneCost
            cmbInhibitorCost.Text = .InhibitorCostUnit
            tbInhibitorCost.Value = .InhibitorCost
            cmbInhibitorDosing.Text = .InhibitorDosingUnit
            tbInhibitorDosing.Value = .InhibitorDosing
            cmbAcidCost.Text = .AcidCostUnit
            tbAcidCost.Value = .AcidCost
            cmbAcidDosing.Text = .AcidDosingUnit
            tbAcidDosing.Value = .AcidDosing
            nudNaOH_1.Value = .NaOHDosingRate
            nudNaHCO3_2.Value = .NaHCO3DosingRate
            nudNa2CO3_1.Value = .Na2CO3DosingRate
            nudCaOH2_4.Value = .CaOH2DosingRate
            nudH2SO4_5.Value = .H2SO4DosingRate
            nudHCl_6.Value = .HClDosingRate
            nudCO2_7.Value = .CO2DosingRate
            nudPTNaOCl.Value = .NaOClDosingRate

        End With

        ' The common train count takes pass 1's train count.
        tbNumberTrainsCommonForPass.Value = mDesign.NoTrainsPass1
        If gPassCount.PassCount = 1 Then
            ' Only single-pass designs compute the pass-1 total product flow at this point.
            CalculatePass1TotalProductFlow()

        End If
        ShowPercentagePass1PermeateGoingToPass2Feed()
        ' For split partial designs, the two-pass flow calculation runs with False, and pass-2
        ' flux is redone when two passes exist. Pass-1 feed and reject are then rebuilt from
        ' permeate and recovery. Example: permeate 100 at 75 percent gives feed 133.33 and reject
        ' 33.33.
        If rbSplitPartial.Checked = True Then
            FlowCalculationforTwoPass(False)

            If gPassCount.PassCount = 2 Then
                reCalFlux(2, True)

            End If
            ' A zero permeate or zero recovery sets the flows to zero instead, so the division
            ' below never runs with a zero divisor.
            If tbPermeateFlowPass1.Value = 0.0 Or tbPermeateRecoveryPass1.Value = 0.0 Then
                tbPermeateFlowPass2.Value = 0.0
                tbFeedFlow1.Value = 0.0
                tbRejectFlow1.Value = 0.0
                tbTotalProduct.Value = 0.0
            Else
                tbFeedFlow1.Value = (tbPermeateFlowPass1.Value / tbPermeateRecoveryPass1.Value) * 100
                tbRejectFlow1.Value = tbFeedFlow1.Value - tbPermeateFlowPass1.Value
            End If
            ' The pass-2 recirculation flow is kept as the previous value before the flow boxes
            ' are enabled.
            SetPrevValRecFlowPass2 = tbRecFlow2.Value

            FlowEnableTrue()
        End If

        ' For either partial option, the percentage change is applied and the flux of both passes
        ' recalculated. Split partial designs therefore get pass 2 recalculated more than once.
        If rbSplitPartial.Checked Or rbPartialPass2.Checked Then
            ApplySplitPartialPercChange()
            reCalFlux(1, True)
            reCalFlux(2, True)

        End If

        bRecirculationFlowCalculation = False

        ' The floating diagram is shown only when floating is allowed and the automatic show is
        ' off. A disposed diagram form is replaced by a new one owned by this form. Any exception
        ' here is caught and ignored, so the open still reports success.
        Try
            If gAllowFloatingDiagram = True And gAllowShowAutoFloatDiagram = False Then

                If gFloatDiagram Is Nothing = False Then
                    If gFloatDiagram.IsDisposed = True Then
                        gFloatDiagram = Nothing
                        gFloatDiagram = New frmFloatingDiagram
                        AddOwnedForm(gFloatDiagram)
                    End If
                End If
                FloatDiagramShow(False, False)

            End If

        Catch ex As Exception

        End Try

        ' OpenFile is cleared on this path and when filling pass-1 stages fails.
        OpenFile = False
        ' True is returned even when element-not-found messages were shown during the stage fill.
        Return True

    End Function
End Class
