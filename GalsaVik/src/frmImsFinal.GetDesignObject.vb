' Builds a clsDesign from the current state of the form's design, power and cost controls.
' GetDesignObject first reads the design-wide options, the ERD model and the plant flows. It then
' builds one or two clsPass objects, each with a list of clsStage objects; every stage holds
' clsTube vessels filled with clsMembrane elements, and the passes are added to Passes in pass
' order. Besides returning the design, it writes unit text into the plant capacity, power
' consumption and capital cost controls and labels. It reads those same controls again near the
' end, so the cost units stored in the design depend on that earlier write. It also clears the
' form's Retrieving flag on every call.
Imports ImsdDatabase
Imports ROIC
Imports Microsoft.Reporting.WinForms
Imports ImsdObjects
Imports ImsdObjects.clsPass
Imports System.Data.SqlClient
Imports ImsdObjects.clsDesign
Imports System.ComponentModel.Design
Imports System.ComponentModel.Design.Serialization
Imports System.CodeDom
Imports DrawObjects
Imports LSBASEFORMS

Partial Public Class frmImsFinal
    Inherits frmBaseForms

#Region "CONVERTION OF DESIGN INPUTS TO DESIGN OBJECT"
    ''' <summary>
    ''' Returns a newly created design, so every value comes from the controls and form fields at
    ''' call time. With bSaving False and a centre-port design, each vessel on the form becomes two
    ''' tubes, each holding half the elements. With bSaving True the tube layout follows the form
    ''' one to one.
    ''' </summary>
    Public Function GetDesignObject(Optional ByVal bSaving As Boolean = False) As clsDesign
        ' D1 is declared once and reused as the stage counter of both the pass 1 loop and the pass
        ' 2 loop.
        Dim D1 As Integer
        ' The form-level Retrieving flag is cleared on every call, before any control is read.
        Retrieving = False
        Dim Obj_Design As New clsDesign
        Dim Obj_Pass1 As clsPass
        Dim Obj_Pass2 As clsPass
        With Obj_Design
            ' The inter-stage pipe loss and its unit are only taken for a new project when bFlag_ISPL
            ' is not set. Otherwise PressureDropDifference and its unit keep the defaults of clsDesign.
            If IsNewProject And Not bFlag_ISPL Then
                .PressureDropDifference = Me.tbInterStagePipeLossDesign.Value
                .PressureDropDifferenceUnit = Me.lblInterStagePipeLossUnitDesign.Text
            End If
        End With

        ' Stays 1 unless the design has a centre port and the call is not a save; the tube and
        ' element counts below are scaled by it.
        Dim VesselMultiplier As Single = 1

        With Obj_Design
            ' The ERD model is read only when the ERD option is selected. A single-stage pass 1
            ' picks the model from the ERD type label, while a multi-stage pass 1 always uses the
            ' turbo model.
            If Me.rbERD.Checked = True Then
                If Me.nudStagesPass1.Value = 1 Then

                    ' If the label text matches neither ERD type constant, DesignOptions.ERD keeps
                    ' its clsDesign default and no ERD parameters are copied.
                    Select Case Me.lblERDType.Text
                        Case ERDTypePx
                            .DesignOptions.ERD = ErdCalculationTypes.Pressure_Vessel
                            .ERDPressureWorkExchanger.Leakage = Me.tbERDLeak.Value
                            .ERDPressureWorkExchanger.VolumetricMixing = Me.tbERDvolMix.Value
                            ' Each unit is stored before its value. The value is then written
                            ' through ValueInUnits with the same label text, so the number is
                            ' taken in the unit shown beside its box.
                            .ERDPressureWorkExchanger.BoostPressureUnit = Me.lblERDBoostPressureUnit.Text
                            .ERDPressureWorkExchanger.BoostPressure.ValueInUnits(Me.lblERDBoostPressureUnit.Text) = Me.tbERDboostPressure.Value
                            .ERDPressureWorkExchanger.HPDifferentialUnit = Me.lblERDHpDiffUnit.Text
                            .ERDPressureWorkExchanger.HPDifferential.ValueInUnits(Me.lblERDHpDiffUnit.Text) = Me.tbERDhpDiff.Value
                        Case ERDTypeTurbo
                            .DesignOptions.ERD = ErdCalculationTypes.Turbo
                            ' For the turbo model, the exhaust pressure and the boost shared
                            ' between pump and turbo are each stored with the unit shown beside
                            ' its own box.
                            .ERDTurbo.TurbineExaustPressureUnit = Me.lblERDTurbineExaustPreUnit.Text
                            .ERDTurbo.TurbineExaustPressure.ValueInUnits(Me.lblERDTurbineExaustPreUnit.Text) = Me.tbERDTurboExauPressure.Value

                            .ERDTurbo.BoostProvidedByPumpUnit = Me.lblERDBoostProByPumpUnit.Text
                            .ERDTurbo.BoostProvidedByPump.ValueInUnits(Me.lblERDBoostProByPumpUnit.Text) = Me.tbERDBoostPump.Value

                            .ERDTurbo.BoostProvidedByTurboUnit = Me.lblERDBoostProByTurboUnit.Text
                            .ERDTurbo.BoostProvidedByTurbo.ValueInUnits(Me.lblERDBoostProByTurboUnit.Text) = Me.tbERDboostProTurbo.Value

                    End Select


                Else
                    ' With two or more pass-1 stages the ERD type label is not consulted; the
                    ' turbo model and its three pressures are always used.
                    .DesignOptions.ERD = ErdCalculationTypes.Turbo
                    .ERDTurbo.TurbineExaustPressureUnit = Me.lblERDTurbineExaustPreUnit.Text
                    .ERDTurbo.TurbineExaustPressure.ValueInUnits(Me.lblERDTurbineExaustPreUnit.Text) = Me.tbERDTurboExauPressure.Value
                    .ERDTurbo.BoostProvidedByPumpUnit = Me.lblERDBoostProByPumpUnit.Text
                    .ERDTurbo.BoostProvidedByPump.ValueInUnits(Me.lblERDBoostProByPumpUnit.Text) = Me.tbERDBoostPump.Value
                    .ERDTurbo.BoostProvidedByTurboUnit = Me.lblERDBoostProByTurboUnit.Text
                    .ERDTurbo.BoostProvidedByTurbo.ValueInUnits(Me.lblERDBoostProByTurboUnit.Text) = Me.tbERDboostProTurbo.Value
                End If

            Else
                ' With no ERD selected, none of the pressure exchanger or turbo parameters are
                ' copied and they keep their defaults.
                .DesignOptions.ERD = ErdCalculationTypes.None
            End If

            '''Permeate_Blending
            .DesignOptions.PermeateBlending = Me.rbPerBlend.Checked
            '''Permeate_Throttling
            .DesignOptions.PermeateThrottling = Me.rbPerThrott.Checked
            '''Pump_Manual
            .DesignOptions.PumpManual = Me.rbManual.Checked
            '''Conc_Recircul
            .DesignOptions.ConcentrateRecirculation = Me.rbConcRec.Checked
            '''Split_Partial
            .DesignOptions.SplitPartial = Me.rbSplitPartial.Checked
            ' Besides setting these flags, SplitPartial and PartialPass2 also force PassCount to 2
            ' further down.
            .DesignOptions.PartialPass2 = Me.rbPartialPass2.Checked
            '''**************************************************************
            '''CURRENCY SECTION STARTS HERE--------->
            '''used to represent the currency country name and its code here
            If cmbCalculationSelectCurrency.Text <> "" Then
                ' The first three characters of the selected entry become the currency code, and
                ' the full text is kept as the display name; for example "ABC Country" gives
                ' "ABC". An entry shorter than three characters would make Substring throw, so
                ' every entry must start with a three-character code. An empty selection leaves
                ' both properties at their defaults.
                .CurrencyCode = cmbCalculationSelectCurrency.Text.Substring(0, 3)
                .CurrencyWithConuntryName = cmbCalculationSelectCurrency.Text
            End If
            '''***************************************
            '''CURRENCY SECTION ENDS HERE<-----------
            '''***************************************

            '''Center_Port
            .CenterPort = Me.chkCenterPort.Checked

            '''S2_Bypass_flg
            .Stage2BypassAllow = Me.chkStage2bypass.Checked


            '' newly added [Inter Stage Booster]
            .DesignOptions.InterPassPump = bInterPassPump
            ' The same form field bInterPassPump sets the inter-pass pump flag both in
            ' DesignOptions and on the design itself.
            .InterPassPump = bInterPassPump

            .InputRawWaterFlow = chkInputRawWaterFlow.Checked
            .PermeateToService = chkPermeateToService.Checked

            ' The stage 2 bypass flow is copied whether or not the bypass checkbox is ticked. It
            ' is read in the unit shown by its label.
            .Stage2BypassFlow.ValueInUnits(Me.lblStage2BypassFlowUnit.Text) = Me.tbStage2BypassFlow.Value
            ' Elements of the families the engine solves as nanofiltration (10, 11, 20) make an NF design.
            .Is_nano = Me.tbEleTypeStg1Pass1.ElementsList.Exists(Function(e) e IsNot Nothing AndAlso {10, 11, 20}.Contains(e.Family))
            ' Is_RO is always the inverse of Is_nano, so exactly one of the two flags is True.
            .Is_RO = Not .Is_nano

        End With
        ' Example: with a centre port and bSaving False, 10 vessels of 6 elements become 20 tubes
        ' of 3 membranes each. When saving, the same input gives 10 tubes of 6 membranes.
        If Obj_Design.CenterPort = True And bSaving = False Then
            VesselMultiplier = 2
        End If
        ' Two-pass, split partial and partial pass 2 all produce a design with two passes. Any
        ' other pass option gives one pass, and the pass 2 controls are then ignored.
        If Me.rbTwoPass.Checked = True Or Me.rbSplitPartial.Checked = True Or Me.rbPartialPass2.Checked = True Then
            Obj_Design.PassCount = 2
        Else
            Obj_Design.PassCount = 1
        End If

        With Obj_Design
            ' permeateQuality is a form field, not a control, so the design takes whatever that
            ' field last held.
            .PermeateQuality = permeateQuality
            If .PassCount = 1 Then
                ' For one pass, the pass 2 train count and the split, bypass and partial flows are
                ' set to zero explicitly, in the total product unit.
                .NoTrainsPass1 = Me.tbTrainsCountPass1.Value
                .NoTrainsPass2 = 0
                .SplitPartialPass1Flow.ValueInUnits(Me.lblTotProUnit.Text) = 0
                .Pass2ByPassFlow.ValueInUnits(Me.lblTotProUnit.Text) = 0
                .PartialPass2Flow.ValueInUnits(Me.lblTotProUnit.Text) = 0
            Else
                ' Only a two-pass design stores the total plant product, the raw water flow, the
                ' pass 1 permeate to service and the partial percentage.
                .TotalPlantProductFlow.ValueInUnits(Me.lblTotProUnit.Text) = Me.tbTotalProduct.Value

                .SplitPartialPass1Flow.ValueInUnits(Me.lblTotProUnit.Text) = 0
                .PartialPass2Flow.ValueInUnits(Me.lblTotProUnit.Text) = 0
                ' The same box, tbPartialPass2, feeds either the split partial flow or the partial
                ' pass 2 flow, depending on which option is selected. The other flow stays 0.
                ' Example: split partial selected and 40 entered gives SplitPartialPass1Flow 40
                ' and PartialPass2Flow 0.
                If Me.rbSplitPartial.Checked = True Then
                    .SplitPartialPass1Flow.ValueInUnits(Me.lblTotProUnit.Text) = Me.tbPartialPass2.Value
                ElseIf Me.rbPartialPass2.Checked = True Then
                    .PartialPass2Flow.ValueInUnits(Me.lblTotProUnit.Text) = Me.tbPartialPass2.Value
                End If
                .Pass1PermeateToServiceFlow.ValueInUnits(Me.lblTotProUnit.Text) = Me.tbPass1PermeateToService.Value
                .TotalRawWaterFlow.ValueInUnits(Me.lblTotRawWaterFlowUnit.Text) = Me.tbTotalRawWaterFlow.Value
                .SplitPartialAndPartialPass2Percentage = Me.nudPartialPass2.Value
                .NoTrainsPass1 = tbTrainsCountPass1.Value
                .NoTrainsPass2 = tbTrainsCountPass2.Value
            End If
            ' This runs after both branches, so the common trains count replaces the NoTrainsPass1
            ' value set by either branch.
            .NoTrainsPass1 = tbNumberTrainsCommonForPass.Value
            ' Both pass objects are created here, but Obj_Pass2 is filled and added only when
            ' PassCount is 2.
            Obj_Pass1 = New clsPass
            Obj_Pass2 = New clsPass


            With Obj_Pass1
                ' Pass 1 takes its operating values from the pass-1 boxes. The flow-unit combo,
                ' flux, chemical, flux-decline, age and fouling unit labels are shared with pass
                ' 2.
                .PH = Me.tbDesPh1.Value
                .PermeateRecoveryPercentage = Me.tbPermeateRecoveryPass1.Value
                .PermeateFlowUnit = cmbPermeateFlow.Text
                ' Permeate flow and recirculation flow use the unit chosen in cmbPermeateFlow.
                ' Feed and reject flow use their own unit labels.
                .PermeateFlow.ValueInUnits(.PermeateFlowUnit) = Me.tbPermeateFlowPass1.Value
                .FeedFlow.ValueInUnits(Me.lblFeedFlowUnit.Text) = Me.tbFeedFlow1.Value
                .RejectFlow.ValueInUnits(Me.lblRejectFlowUnit.Text) = Me.tbRejectFlow1.Value
                .AverageFluxUnit = Me.lblAvgFluxUnit.Text
                .AverageFlux.ValueInUnits(.AverageFluxUnit) = Me.tbAverageFluxRate1.Value
                .RecirculationFlow.ValueInUnits(.PermeateFlowUnit) = Me.tbRecFlow1.Value
                ' On pass 1 the pass 2 recirculation flow is always set to 0 gpm; only Obj_Pass2
                ' gets a value for it from the form.
                .RecirculationFlowpass2.Value(FlowUnits.gpm) = 0
                .BlendingFlowUnit = Me.cmbBlendingFlowUnit.Text
                .BlendingFlow.ValueInUnits(.BlendingFlowUnit) = Me.tbBlendingFlow.Value
                .ChemicalType = Me.cmbChemType1.Text
                .ChemicalPercentage = Me.nudChemConc1.Value
                .ChemicalPercentageUnit = Me.cmbChemicalDoseRateUnit.Text
                .ChemicalConcentrationPercentage.ValueInUnits(.ChemicalPercentageUnit) = Me.tbChemDose1.Value
                ' The flux decline unit is stored as a code: 1 when the label shows
                ' FluxDeclineText, otherwise 0.
                If Me.lblFluxDeclineUnit.Text = FluxDeclineText Then
                    .FluxDeclineUnit = 1
                Else
                    .FluxDeclineUnit = 0
                End If
                .FluxDeclinePercentage = Me.tbFluxDecline1.Value
                .SPIncrease = Me.tbSPincrease1.Value
                .MembraneAgeUnit = Me.lblYearsDays.Text
                .MembraneAge = Me.tbElementAge1.Value
                ' The label text decides whether FoulingFactor is read as a flux loss or as a
                ' fouling factor.
                If Me.lblFoulingFactor.Text = FluxLossText Then
                    .FForFluxLoss = FoulingFactorType.FluxLoss
                Else
                    .FForFluxLoss = FoulingFactorType.FFFactor
                End If
                ' The fouling factor comes from the form field Org_foulingFactorValue1, not from a
                ' visible box.
                .FoulingFactor = Org_foulingFactorValue1
                .PermeatePressureUnit = Me.lblPermeatePressUnitPass1.Text
                ' One clsStage is built per stage in the pass-1 stage spinner. Stages 1 to 6 each
                ' read their own set of controls.
                Dim stages As Integer = Convert.ToInt32(Me.nudStagesPass1.Value)
                ' A stage number above 6 matches none of the branches below. Such a stage is added
                ' to StagesList with only the clsStage defaults and no tubes.
                For D1 = 1 To stages
                    Dim Obj_Stage As New clsStage(ImsdData)
                    With Obj_Stage
                        If D1 = 1 Then
                            ' The first stage has no booster, so its booster pressure is cleared
                            ' with Nothing instead of being read from a box.
                            .BoosterTurboPressure.Value(PressureUnits.PSI) = Nothing
                            .PermeatePressureUnit = Me.lblPermeatePressUnitPass1.Text
                            .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass1.Text) = Me.tbPermeatePressPass1Stg1.Value

                            ' Only pass 1 stage 1 supports a hybrid stage, where one vessel holds
                            ' a mix of element types.
                            .IsHybrid = Me.tbEleTypeStg1Pass1.IsHybrid
                            ' Val reads the leading number of the text and gives 0 for text that
                            ' is not numeric. For example, "12" with the multiplier 2 gives 24
                            ' tubes, and an empty box gives no tubes.
                            Dim vCount As Integer = Val(Me.tbVesselsPass1Stg1.Text) * VesselMultiplier
                            For D2 = 1 To vCount 'Number vesels
                                Dim objT As New clsTube
                                Dim ePerSection As Integer
                                ' In a hybrid stage the number of elements per vessel is the
                                ' length of the element list, not the elements-per-vessel box.
                                If Me.tbEleTypeStg1Pass1.IsHybrid = True Then
                                    ePerSection = Me.tbEleTypeStg1Pass1.ElementsList.Count()
                                Else
                                    ePerSection = Val(Me.tbElementpVesselsPass1Stg1.Text)
                                End If
                                ' The division gives a Double, and assigning it to an Integer
                                ' rounds half to even. For example, 7 elements with multiplier 2
                                ' gives 3.5, which becomes 4; 5 elements gives 2.5, which becomes
                                ' 2.
                                Dim ePerBank As Integer = ePerSection / VesselMultiplier
                                '''Number Element in each vessel and each bank
                                For D3 As Integer = 1 To ePerBank
                                    Dim objM As New clsMembrane(ImsdData, 1)
                                    With objM

                                        ' In a hybrid stage, membrane position D3 takes list entry
                                        ' D3-1. With the multiplier 2, only the first half of the
                                        ' list is used; for example, a list of 4 fills each tube
                                        ' with entries 0 and 1.
                                        If Me.tbEleTypeStg1Pass1.IsHybrid = True Then
                                            .ElementId = Me.tbEleTypeStg1Pass1.ElementsList(D3 - 1).id
                                            .ElementName = Me.tbEleTypeStg1Pass1.ElementsList(D3 - 1).Ename
                                            .Custom_Identifier = Me.tbEleTypeStg1Pass1.ElementsList(D3 - 1).cus_identifier
                                        Else
                                            ' Unlike stages 2 to 6, this path has no Count check
                                            ' before First, so the stage-1 element list must hold
                                            ' an element whenever vessels are entered.
                                            .ElementId = Me.tbEleTypeStg1Pass1.ElementsList.First.id
                                            .ElementName = Me.tbEleTypeStg1Pass1.ElementsList.First.Ename
                                            .Custom_Identifier = Me.tbEleTypeStg1Pass1.ElementsList.First.cus_identifier
                                        End If

                                    End With
                                    ' Membranes are added to the tube in D3 order, and the tube is
                                    ' added to the stage once it is full.
                                    objT.MembraneList.Add(objM)

                                Next
                                .TubesList.Add(objT)

                            Next
                        ElseIf D1 = 2 Then
                            .PermeatePressureUnit = Me.lblPermeatePressUnitPass1.Text

                            .BoosterPressurePumpUnit = Me.lblBoosterPreUnit1.Text
                            ' The stage 2 booster pressure is taken from its box only when the
                            ' manual pump option is selected; otherwise it is cleared with
                            ' Nothing. Stages 3 to 6 repeat this rule with their own boxes.
                            If Me.rbManual.Checked = True Then
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Me.tbBoosterPrePass1stage2.Value
                            Else
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Nothing
                            End If
                            .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass1.Text) = Me.tbPermeatePressPass1Stg2.Value
                            ' Stages 2 to 6 build their tubes the same way as a non-hybrid stage
                            ' 1, each from its own vessel, element and element-type boxes.
                            Dim vCount As Integer = Val(Me.tbVesselsPass1Stg2.Text) * VesselMultiplier
                            For D2 = 1 To vCount
                                Dim objT As New clsTube

                                Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass1Stg2.Text) / VesselMultiplier
                                For D3 As Integer = 1 To ePerBank
                                    Dim objM As New clsMembrane(ImsdData, 1)
                                    With objM
                                        ' If no element type is chosen for this stage, the
                                        ' membranes are still added but keep the clsMembrane
                                        ' defaults for id, name and identifier.
                                        If Me.tbEleTypeStg2Pass1.ElementsList.Count > 0 Then
                                            .ElementId = Me.tbEleTypeStg2Pass1.ElementsList.First.id
                                            .ElementName = Me.tbEleTypeStg2Pass1.ElementsList.First.Ename
                                            .Custom_Identifier = Me.tbEleTypeStg2Pass1.ElementsList.First.cus_identifier
                                        End If
                                    End With
                                    objT.MembraneList.Add(objM)
                                Next
                                .TubesList.Add(objT)

                            Next
                        ElseIf D1 = 3 Then
                            .PermeatePressureUnit = Me.lblPermeatePressUnitPass1.Text

                            .BoosterPressurePumpUnit = Me.lblBoosterPreUnit1.Text
                            If Me.rbManual.Checked = True Then
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Me.tbBoosterPrePass1stage3.Value
                            Else
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Nothing
                            End If
                            .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass1.Text) = Me.tbPermeatePressPass1Stg3.Value
                            Dim vCount As Integer = Val(Me.tbVesselsPass1Stg3.Text) * VesselMultiplier

                            For D2 = 1 To vCount
                                Dim objT As New clsTube
                                Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass1Stg3.Text) / VesselMultiplier
                                For D3 As Integer = 1 To ePerBank
                                    Dim objM As New clsMembrane(ImsdData, 1)
                                    With objM
                                        If Me.tbEleTypeStg3Pass1.ElementsList.Count > 0 Then
                                            .ElementId = Me.tbEleTypeStg3Pass1.ElementsList.First.id
                                            .ElementName = Me.tbEleTypeStg3Pass1.ElementsList.First.Ename
                                            .Custom_Identifier = Me.tbEleTypeStg3Pass1.ElementsList.First.cus_identifier
                                        End If
                                    End With
                                    objT.MembraneList.Add(objM)
                                Next
                                .TubesList.Add(objT)

                            Next
                        ElseIf D1 = 4 Then
                            .PermeatePressureUnit = Me.lblPermeatePressUnitPass1.Text

                            .BoosterPressurePumpUnit = Me.lblBoosterPreUnit1.Text
                            If Me.rbManual.Checked = True Then
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Me.tbBoosterPrePass1stage4.Value
                            Else
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Nothing
                            End If
                            .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass1.Text) = Me.tbPermeatePressPass1Stg4.Value

                            Dim vCount As Integer = Val(Me.tbVesselsPass1Stg4.Text) * VesselMultiplier

                            For D2 = 1 To vCount
                                Dim objT As New clsTube
                                Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass1Stg4.Text) / VesselMultiplier
                                For D3 As Integer = 1 To ePerBank
                                    Dim objM As New clsMembrane(ImsdData, 1)
                                    With objM
                                        If Me.tbEleTypeStg4Pass1.ElementsList.Count > 0 Then
                                            .ElementId = Me.tbEleTypeStg4Pass1.ElementsList.First.id
                                            .ElementName = Me.tbEleTypeStg4Pass1.ElementsList.First.Ename
                                            .Custom_Identifier = Me.tbEleTypeStg4Pass1.ElementsList.First.cus_identifier
                                        End If
                                    End With
                                    objT.MembraneList.Add(objM)
                                Next
                                .TubesList.Add(objT)

                            Next
                        ElseIf D1 = 5 Then
                            .PermeatePressureUnit = Me.lblPermeatePressUnitPass1.Text

                            .BoosterPressurePumpUnit = Me.lblBoosterPreUnit1.Text
                            If Me.rbManual.Checked = True Then
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Me.tbBoosterPrePass1stage5.Value
                            Else
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Nothing
                            End If
                            .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass1.Text) = Me.tbPermeatePressPass1Stg5.Value

                            Dim vCount As Integer = Val(Me.tbVesselsPass1Stg5.Text) * VesselMultiplier

                            For D2 = 1 To vCount
                                Dim objT As New clsTube

                                Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass1Stg5.Text) / VesselMultiplier

                                For D3 As Integer = 1 To ePerBank
                                    Dim objM As New clsMembrane(ImsdData, 1)
                                    With objM
                                        If Me.tbEleTypeStg5Pass1.ElementsList.Count > 0 Then
                                            .ElementId = Me.tbEleTypeStg5Pass1.ElementsList.First.id
                                            .ElementName = Me.tbEleTypeStg5Pass1.ElementsList.First.Ename
                                            .Custom_Identifier = Me.tbEleTypeStg5Pass1.ElementsList.First.cus_identifier
                                        End If
                                    End With
                                    objT.MembraneList.Add(objM)
                                Next
                                .TubesList.Add(objT)

                            Next
                        ElseIf D1 = 6 Then
                            .PermeatePressureUnit = Me.lblPermeatePressUnitPass1.Text

                            .BoosterPressurePumpUnit = Me.lblBoosterPreUnit1.Text
                            If Me.rbManual.Checked = True Then
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Me.tbBoosterPrePass1stage6.Value
                            Else
                                .BoosterTurboPressure.ValueInUnits(Me.lblBoosterPreUnit1.Text) = Nothing
                            End If

                            .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass1.Text) = Me.tbPermeatePressPass1Stg6.Value


                            Dim vCount As Integer = Val(Me.tbVesselsPass1Stg6.Text) * VesselMultiplier

                            For D2 = 1 To vCount
                                Dim objT As New clsTube

                                Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass1Stg6.Text) / VesselMultiplier
                                For D3 As Integer = 1 To ePerBank

                                    Dim objM As New clsMembrane(ImsdData, 1)
                                    With objM
                                        If Me.tbEleTypeStg6Pass1.ElementsList.Count > 0 Then
                                            .ElementId = Me.tbEleTypeStg6Pass1.ElementsList.First.id
                                            .ElementName = Me.tbEleTypeStg6Pass1.ElementsList.First.Ename
                                            .Custom_Identifier = Me.tbEleTypeStg6Pass1.ElementsList.First.cus_identifier
                                        End If
                                    End With
                                    objT.MembraneList.Add(objM)

                                Next
                                .TubesList.Add(objT)

                            Next
                        End If

                    End With
                    ' The stage is appended in D1 order, so its index in StagesList is its stage
                    ' number minus one.
                    Obj_Pass1.StagesList.Add(Obj_Stage)

                Next

            End With

            ' Pass 1 is always added first; pass 2, when present, goes in at index 1.
            .Passes.Add(Obj_Pass1)
            If .PassCount = 2 Then
                With Obj_Pass2
                    ' When the pass 2 pH box holds a calculated value, 0.0 is stored in its place.
                    ' Otherwise the entered pH is used.
                    If Me.tbDesPh2.IsCalculated Then
                        .PH = 0.0
                    Else
                        .PH = Me.tbDesPh2.Value
                    End If
                    ' The pass 2 recovery is rounded to two decimals before it is stored; for
                    ' example, 85.4567 becomes 85.46.
                    .PermeateRecoveryPercentage = System.Math.Round(Me.tbPermeateRecoveryPass2.Value, 2)
                    .PermeateFlowUnit = Me.cmbPermeateFlow.Text
                    .PermeateFlow.ValueInUnits(Me.cmbPermeateFlow.Text) = Me.tbPermeateFlowPass2.Value
                    ' Unlike pass 1, the pass 2 feed flow is read in the permeate flow unit rather
                    ' than the feed flow label's unit.
                    .FeedFlow.ValueInUnits(Me.cmbPermeateFlow.Text) = Me.tbFeedFlow2.Value
                    .RejectFlow.ValueInUnits(Me.lblRejectFlowUnit.Text) = Me.tbRejectFlow2.Value
                    .AverageFluxUnit = Me.lblAvgFluxUnit.Text
                    .AverageFlux.ValueInUnits(.AverageFluxUnit) = Me.tbAverageFluxRate2.Value
                    .RecirculationFlow.ValueInUnits(Me.cmbPermeateFlow.Text) = Me.tbRecFlow2.Value
                    ' Pass 2 carries both recirculation flows, and both are read in the permeate
                    ' flow unit.
                    .RecirculationFlowpass2.ValueInUnits(Me.cmbPermeateFlow.Text) = Me.tbRecFlowPass2.Value
                    .BlendingFlowUnit = Me.cmbBlendingFlowUnit.Text
                    .BlendingFlow.ValueInUnits(.BlendingFlowUnit) = Me.tbBlendingFlow.Value
                    .ChemicalType = Me.cmbChemType2.Text
                    .ChemicalPercentage = Me.nudChemConc2.Value
                    .ChemicalPercentageUnit = Me.cmbChemicalDoseRateUnit.Text
                    .ChemicalConcentrationPercentage.ValueInUnits(.ChemicalPercentageUnit) = Me.tbChemDose2.Value
                    If Me.lblFluxDeclineUnit.Text = FluxDeclineText Then
                        .FluxDeclineUnit = 1
                    Else
                        .FluxDeclineUnit = 0
                    End If
                    .FluxDeclinePercentage = Me.tbFluxDecline2.Value
                    .SPIncrease = Me.tbSPincrease2.Value
                    .MembraneAgeUnit = Me.lblYearsDays.Text
                    .MembraneAge = Me.tbElementAge2.Value
                    If Me.lblFoulingFactor.Text = FluxLossText Then
                        .FForFluxLoss = FoulingFactorType.FluxLoss
                    Else
                        .FForFluxLoss = FoulingFactorType.FFFactor
                    End If
                    ' As in pass 1, the fouling factor comes from a form field, here
                    ' Org_foulingFactorValue2.
                    .FoulingFactor = Org_foulingFactorValue2
                    .PermeatePressureUnit = Me.lblPermeatePressUnitPass1.Text
                    Dim Coun As Integer = Convert.ToInt32(Me.nudStagesPass2.Value)
                    ' Pass 2 stages follow the pass 1 layout, but no stage reads a booster
                    ' pressure or a booster unit. Stage numbers above 6 add a stage with defaults
                    ' only.
                    For D1 = 1 To Coun
                        Dim Obj_Stage As New clsStage(ImsdData)
                        With Obj_Stage
                            If D1 = 1 Then
                                ' The first pass 2 stage also has its booster pressure cleared
                                ' with Nothing.
                                .BoosterTurboPressure.Value(PressureUnits.PSI) = Nothing
                                .PermeatePressureUnit = Me.lblPermeatePressUnitPass2.Text
                                .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass2.Text) = Me.tbPermeatePressPass2Stg1.Value
                                ' The same VesselMultiplier scaling and half-to-even rounding
                                ' apply to the pass 2 tube and element counts.
                                Dim vCount As Integer = Val(Me.tbVesselsPass2Stg1.Text) * VesselMultiplier
                                For D2 = 1 To vCount
                                    Dim objT As New clsTube
                                    Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass2Stg1.Text) / VesselMultiplier
                                    For D3 As Integer = 1 To ePerBank
                                        Dim objM As New clsMembrane(ImsdData, 1)
                                        With objM
                                            ' Pass 2 stage 1 has no Count check, so its element
                                            ' list must hold an element whenever vessels are
                                            ' entered.
                                            .ElementId = Me.tbElementTypeStg1Pass2.ElementsList.First.id
                                            .ElementName = Me.tbElementTypeStg1Pass2.ElementsList.First.Ename
                                            .Custom_Identifier = Me.tbElementTypeStg1Pass2.ElementsList.First.cus_identifier


                                        End With
                                        objT.MembraneList.Add(objM)
                                    Next
                                    .TubesList.Add(objT)
                                Next
                            ElseIf D1 = 2 Then
                                .PermeatePressureUnit = Me.lblPermeatePressUnitPass2.Text

                                .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass2.Text) = Me.tbPermeatePressPass2Stg2.Value
                                Dim vCount As Integer = Val(Me.tbVesselsPass2Stg2.Text) * VesselMultiplier
                                For D2 = 1 To vCount
                                    Dim objT As New clsTube
                                    Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass2Stg2.Text) / VesselMultiplier
                                    For D3 As Integer = 1 To ePerBank
                                        Dim objM As New clsMembrane(ImsdData, 1)
                                        With objM
                                            ' From pass 2 stage 2 on, an empty element list leaves
                                            ' the membranes with clsMembrane defaults, as in pass
                                            ' 1.
                                            If Me.tbElementTypeStg2Pass2.ElementsList.Count > 0 Then
                                                .ElementId = Me.tbElementTypeStg2Pass2.ElementsList.First.id
                                                .ElementName = Me.tbElementTypeStg2Pass2.ElementsList.First.Ename
                                                .Custom_Identifier = Me.tbElementTypeStg2Pass2.ElementsList.First.cus_identifier
                                            End If
                                        End With
                                        objT.MembraneList.Add(objM)
                                    Next
                                    .TubesList.Add(objT)
                                Next
                            ElseIf D1 = 3 Then
                                .PermeatePressureUnit = Me.lblPermeatePressUnitPass2.Text

                                .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass2.Text) = Me.tbPermeatePressPass2Stg3.Value
                                Dim vCount As Integer = Val(Me.tbVesselsPass2Stg3.Text) * VesselMultiplier
                                For D2 = 1 To vCount
                                    Dim objT As New clsTube
                                    Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass2Stg3.Text) / VesselMultiplier
                                    For D3 As Integer = 1 To ePerBank
                                        Dim objM As New clsMembrane(ImsdData, 1)
                                        With objM
                                            If Me.tbElementTypeStg3Pass2.ElementsList.Count > 0 Then
                                                .ElementId = Me.tbElementTypeStg3Pass2.ElementsList.First.id
                                                .ElementName = Me.tbElementTypeStg3Pass2.ElementsList.First.Ename
                                                .Custom_Identifier = Me.tbElementTypeStg3Pass2.ElementsList.First.cus_identifier
                                            End If

                                        End With
                                        objT.MembraneList.Add(objM)
                                    Next
                                    .TubesList.Add(objT)
                                Next
                            ElseIf D1 = 4 Then
                                .PermeatePressureUnit = Me.lblPermeatePressUnitPass2.Text

                                .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass2.Text) = Me.tbPermeatePressPass2Stg4.Value
                                Dim vCount As Integer = Val(Me.tbVesselsPass2Stg4.Text) * VesselMultiplier
                                For D2 = 1 To vCount
                                    Dim objT As New clsTube
                                    Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass2Stg4.Text) / VesselMultiplier
                                    For D3 As Integer = 1 To ePerBank
                                        Dim objM As New clsMembrane(ImsdData, 1)
                                        With objM
                                            If Me.tbElementTypeStg4Pass2.ElementsList.Count > 0 Then
                                                .ElementId = Me.tbElementTypeStg4Pass2.ElementsList.First.id
                                                .ElementName = Me.tbElementTypeStg4Pass2.ElementsList.First.Ename
                                                .Custom_Identifier = Me.tbElementTypeStg4Pass2.ElementsList.First.cus_identifier
                                            End If

                                        End With
                                        objT.MembraneList.Add(objM)
                                    Next
                                    .TubesList.Add(objT)
                                Next
                            ElseIf D1 = 5 Then
                                .PermeatePressureUnit = Me.lblPermeatePressUnitPass2.Text

                                .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass2.Text) = Me.tbPermeatePressPass2Stg5.Value
                                Dim vCount As Integer = Val(Me.tbVesselsPass2Stg5.Text) * VesselMultiplier
                                For D2 = 1 To vCount
                                    Dim objT As New clsTube
                                    Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass2Stg5.Text) / VesselMultiplier
                                    For D3 As Integer = 1 To ePerBank
                                        Dim objM As New clsMembrane(ImsdData, 1)
                                        With objM
                                            If Me.tbElementTypeStg5Pass2.ElementsList.Count > 0 Then
                                                .ElementId = Me.tbElementTypeStg5Pass2.ElementsList.First.id
                                                .ElementName = Me.tbElementTypeStg5Pass2.ElementsList.First.Ename
                                                .Custom_Identifier = Me.tbElementTypeStg5Pass2.ElementsList.First.cus_identifier
                                            End If

                                        End With
                                        objT.MembraneList.Add(objM)
                                    Next
                                    .TubesList.Add(objT)
                                Next
                            ElseIf D1 = 6 Then
                                .PermeatePressureUnit = Me.lblPermeatePressUnitPass2.Text

                                .PermeatePressure.ValueInUnits(Me.lblPermeatePressUnitPass2.Text) = Me.tbPermeatePressPass2Stg6.Value
                                Dim vCount As Integer = Val(Me.tbVesselsPass2Stg6.Text) * VesselMultiplier
                                For D2 = 1 To vCount
                                    Dim objT As New clsTube
                                    Dim ePerBank As Integer = Val(Me.tbElementpVesselsPass2Stg6.Text) / VesselMultiplier
                                    For D3 As Integer = 1 To ePerBank
                                        Dim objM As New clsMembrane(ImsdData, 1)
                                        With objM
                                            If Me.tbElementTypeStg6Pass2.ElementsList.Count > 0 Then
                                                .ElementId = Me.tbElementTypeStg6Pass2.ElementsList.First.id
                                                .ElementName = Me.tbElementTypeStg6Pass2.ElementsList.First.Ename
                                                .Custom_Identifier = Me.tbElementTypeStg6Pass2.ElementsList.First.cus_identifier
                                            End If

                                        End With
                                        objT.MembraneList.Add(objM)
                                    Next
                                    .TubesList.Add(objT)
                                Next
                            End If

                        End With
                        ' Pass 2 stages are appended in D1 order, the same way as pass 1.
                        Obj_Pass2.StagesList.Add(Obj_Stage)

                    Next
                End With

                ' Added only in the two-pass case, so Passes.Count matches PassCount.
                .Passes.Add(Obj_Pass2)
            End If

        End With

        Try
            ' Copies the permeate flow unit into the plant capacity unit combo. Any exception from
            ' this assignment is ignored and the old text stays.
            Me.cmbPlantCapcityUnit.Text = Me.cmbPermeateFlow.Text
        Catch ex As Exception
        End Try

        ' The gallon-based flow units (gpd, gpm, migd, mgd) switch power and capital cost to per
        ' kgal; every other unit uses per m3. Example: "gpm" with SelectedCurrencyCode "XYZ" gives
        ' "XYZ/kgal".
        If (Me.cmbPlantCapcityUnit.Text) = "gpd" Or Me.cmbPlantCapcityUnit.Text = "gpm" Or Me.cmbPlantCapcityUnit.Text = "migd" Or Me.cmbPlantCapcityUnit.Text = "mgd" Then
            Me.cmbPwrConsumption.Text = "kwhr/kgal"
            ' The form field SelectedCurrencyCode is used here, not the CurrencyCode just stored
            ' in the design.
            Me.cmbCapitalCostUnit.Text = SelectedCurrencyCode + "/kgal"
        Else
            Me.cmbPwrConsumption.Text = "kwhr/m3"
            Me.cmbCapitalCostUnit.Text = SelectedCurrencyCode + "/m3"
        End If

        ' The five cost labels all mirror the capital cost unit chosen above.
        Me.Label11.Text = Me.cmbCapitalCostUnit.Text
        Me.Label17.Text = Me.cmbCapitalCostUnit.Text
        Me.Label18.Text = Me.cmbCapitalCostUnit.Text
        Me.Label19.Text = Me.cmbCapitalCostUnit.Text
        Me.Label20.Text = Me.cmbCapitalCostUnit.Text

        With Obj_Design
            ' Efficiencies are copied one to one for the main pump, the pass 2 pump, the ERD boost
            ' pump and the boosters of stages 2 to 6. The same pattern holds for the motor and VFD
            ' groups below.
            .PumpEfficiencyMain = Me.tbPwrPumpEfficiencyMain.Value
            .PumpEfficiencyPass2 = Me.tbPwrPumpEfficiencyPass2.Value
            .PumpEfficiencyERDBoost = Me.tbPwrPumpEfficiencyErdBoost.Value
            .PumpEfficiencyBoosterStage2 = Me.tbPwrPumpEfficiencyBoosterStage2.Value
            .PumpEfficiencyBoosterStage3 = Me.tbPwrPumpEfficiencyBoosterStage3.Value
            .PumpEfficiencyBoosterStage4 = Me.tbPwrPumpEfficiencyBoosterStage4.Value
            .PumpEfficiencyBoosterStage5 = Me.tbPwrPumpEfficiencyBoosterStage5.Value
            .PumpEfficiencyBoosterStage6 = Me.tbPwrPumpEfficiencyBoosterStage6.Value

            .MotorEfficiencyMain = Me.tbPwrMotorEfficiencyMain.Value
            .MotorEfficiencyPass2 = Me.tbPwrMotorEfficiencyPass2.Value
            .MotorEfficiencyERDBoost = Me.tbPwrMotorEfficiencyERDBoost.Value
            .MotorEfficiencyBoosterStage2 = Me.tbPwrMotorEfficiencyBoosterstage2.Value
            .MotorEfficiencyBoosterStage3 = Me.tbPwrMotorEfficiencyBoosterstage3.Value
            .MotorEfficiencyBoosterStage4 = Me.tbPwrMotorEfficiencyBoosterstage4.Value
            .MotorEfficiencyBoosterStage5 = Me.tbPwrMotorEfficiencyBoosterstage5.Value
            .MotorEfficiencyBoosterStage6 = Me.tbPwrMotorEfficiencyBoosterstage6.Value

            .VFDEfficiencyMain = Me.tbPwrVFDEfficiencyMain.Value
            .VFDEfficiencyPass2 = Me.tbPwrVFDEfficiencyPass2.Value
            .VFDEfficiencyERDBoost = Me.tbPwrVFDEfficiencyERDBoost.Value
            .VFDEfficiencyBoosterStage2 = Me.tbPwrVFDEfficiencyBoosterStage2.Value
            .VFDEfficiencyBoosterStage3 = Me.tbPwrVFDEfficiencyBoosterStage3.Value
            .VFDEfficiencyBoosterStage4 = Me.tbPwrVFDEfficiencyBoosterStage4.Value
            .VFDEfficiencyBoosterStage5 = Me.tbPwrVFDEfficiencyBoosterStage5.Value
            .VFDEfficiencyBoosterStage6 = Me.tbPwrVFDEfficiencyBoosterStage6.Value

            ''Cost Page
            .PlantCapacityUnit = Me.cmbPlantCapcityUnit.Text
            .SpecificInvestment = Me.tbSpecificInvestment.Value
            .InterestRate = Me.tbInterestRate.Value
            .PlantFactor = Me.tbPlantFactor.Value
            .PowerCost = Me.tbPowerCost.Value
            ' PlantCapacityUnit and PowerConsumptionUnit read controls that were written just
            ' above, so that unit update must run before this block.
            .PowerConsumptionUnit = Me.cmbPwrConsumption.Text
            .PowerConsumption = Me.tbPwrConsumption.Value
            .Maintainance = Me.tbMaintenance.Value
            .PlantLife = Me.tbPlantLife.Value
            .MembraneLife = Me.tbMembraneLife.Value
            .MembraneCost = Me.tbMembraneCost.Value
            .InhibitorCostUnit = Me.cmbInhibitorCost.Text
            .InhibitorCost = Me.tbInhibitorCost.Value
            .InhibitorDosingUnit = Me.cmbInhibitorDosing.Text
            .InhibitorDosing = Me.tbInhibitorDosing.Value
            .AcidCostUnit = Me.cmbAcidCost.Text
            .AcidCost = Me.tbAcidCost.Value
            .AcidDosingUnit = Me.cmbAcidDosing.Text
            .AcidDosing = Me.tbAcidDosing.Value

            ' Chemical dosing rates are taken directly from their numeric spinners, with no unit
            ' attached.
            .NaOHDosingRate = Me.nudNaOH_1.Value
            .NaHCO3DosingRate = Me.nudNaHCO3_2.Value
            .Na2CO3DosingRate = Me.nudNa2CO3_1.Value
            .CaOH2DosingRate = Me.nudCaOH2_4.Value
            .H2SO4DosingRate = Me.nudH2SO4_5.Value
            .HClDosingRate = Me.nudHCl_6.Value
            .CO2DosingRate = Me.nudCO2_7.Value
            .NaOClDosingRate = Me.nudPTNaOCl.Value
        End With

        ' The returned design is not kept by this method; the controls and labels changed above
        ' stay changed.
        Return Obj_Design
    End Function

#End Region

End Class
