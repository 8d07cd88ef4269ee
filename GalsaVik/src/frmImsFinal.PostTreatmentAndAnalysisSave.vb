Imports ImsdObjects

Partial Public Class frmImsFinal
    Inherits frmBaseForms

#Region "Post-treatment"
    ''' <summary>
    ''' The product water of the design run (total product of the last pass), before any
    ''' post-treatment.
    ''' </summary>
    Private ReadOnly Property ProductStream() As clsImsdPoint
        Get
            Return ROStreams(If(gPassCount.PassCount = 2, 35, 39))
        End Get
    End Property

    ''' <summary>
    ''' The product water after the degasser (CO2 stripped to the outlet value) and the doses of the
    ''' treatment boxes; shown on the post-treatment screen with the chemical consumptions.
    ''' </summary>
    Public Sub PostTreatmentCalculation()
        AssignChemicalValue()
        PostTreatmentInputs = New clsSegment(ImsdData)
        PostTreatmentInputs.CopyData(ProductStream)
        If bflag_Degasser AndAlso PostTreatmentInputs.Co2 > tbDegasserOutletCO2.Value Then
            ' Stripping CO2 is a negative CO2 dose: carbon leaves, alkalinity stays.
            DoseWater(PostTreatmentInputs, 0, 0, 0, 0, 0, 0, CSng(tbDegasserOutletCO2.Value) - PostTreatmentInputs.Co2, 0)
            tbDegasserOutletPH.Value = PostTreatmentInputs.PH
        End If
        DoseWater(PostTreatmentInputs, PT_NaOH_1, PT_NaHCO3_2, PT_Na2CO3_3, PT_CaOH2_4, PT_H2SO4_5, PT_HCl_6, PT_CO2_7, PT_NaOCl)
        Dim doses() As Single = {PT_NaOH_1, PT_NaHCO3_2, PT_Na2CO3_3, PT_CaOH2_4, PT_H2SO4_5, PT_HCl_6, PT_CO2_7, PT_NaOCl}
        Dim doseBoxes() As TorroNex.imsTextBox = {tbPTChemDose_NaOH, tbPTChemDose_NaHCO3, tbPTChemDose_Na2CO3, tbPTChemDose_CaOH2, tbPTChemDose_H2SO4, tbPTChemDose_HCl, tbPTChemDose_CO2, tbPTChemDose_NaOCl}
        Dim rows() As Panel = {pnlPTNaOH, pnlPTNaHCO3, pnlPTNa2CO3, pnlPTCaOH2, pnlPTH2SO4, pnlPTHCl, pnlPTCO2, pnlPTNaOCl}
        For i As Integer = 0 To doses.Length - 1
            doseBoxes(i).Value = doses(i)
            rows(i).Visible = doses(i) > 0
        Next
        bPost_Treatment = bflag_Degasser Or doses.Any(Function(d) d > 0)
        PostTreatmentChemicalRequirement()

        With PostTreatmentInputs
            clsPostTreatmentCations.DataSource = New clsBaseCations(PostTreatmentInputs)
            clsPostTreatmentAnions.DataSource = New clsBaseAnions(PostTreatmentInputs)
            tbPTpH.Value = .PH
            tbPTCO2.Value = .Co2
            tbPTNH3.Value = .NH3
            tbPTEcond.Value = .EConductivity
            tbPTCaculatedTDS.Value = .Tds
            tbPTIonicStrength.Value = Val(.IonicStrength)
            tbPTOsmoticPressure.Value = .OsmoticPressure(False).ValueInUnits(lblPTOsmoticPressureUnit.Text)
            tbPTCaSO4.Value = .Saturations.CaSO4
            tbPTBaSO4.Value = .Saturations.BaSO4
            tbPTSrSO4.Value = .Saturations.SrSO4
            tbPTCaF2.Value = .Saturations.CaF2
            tbPTSilica.Value = .Saturations.SiO2
            tbPTCaPO42.Value = .Saturations.Ca_PO4
            tbPTSatuarationIndex.Value = If(lblPTSatIndexUnit.Text = "LSI", .Saturations.Langlier, .Saturations.StiffDavis)
            tbPTCCPP.Value = .Saturations.CCPP
        End With
    End Sub

    ''' <summary>
    ''' Adds the doses (mg/l of each chemical) to water: their ions by equivalents, and the pH and
    ''' carbonate species ClsCalc works out from the carbon, acidity and alkalinity they bring.
    ''' </summary>
    Private Sub DoseWater(ByVal water As clsSegment, ByVal NaOH As Single, ByVal NaHCO3 As Single, ByVal Na2CO3 As Single, ByVal CaOH2 As Single,
                          ByVal H2SO4 As Single, ByVal HCl As Single, ByVal CO2 As Single, ByVal NaOCl As Single)
        Dim calc As New IMSD2.ClsCalc
        Dim before As New IMSD2.ClsModuleData
        Dim chemicals As New IMSD2.ClsModuleData
        With chemicals.PTChemical
            .PTNaOH_Ppm = NaOH : .PTNaHCO3_Ppm = NaHCO3 : .PTNa2CO3_Ppm = Na2CO3 : .PTCaOH2_Ppm = CaOH2
            .PTH2SO4_Ppm = H2SO4 : .PTHCl_Ppm = HCl : .PTCO2_Ppm = CO2
        End With
        before.pH = water.PH : before.Temp = water.Temperature.Celsius : before.TDS = water.Tds
        before.Boron = water.Ion(ION_CONST_B) : before.HCO3 = water.Ion(ION_CONST_HCO3) : before.IonicStrength = water.IonicStrength
        Dim dosed As IMSD2.ClsModuleData = calc.Calculate(IMSD2.OperationType.PT, IMSD2.WaterType.BrackishWater, before, chemicals)

        ' Equivalent weights as ClsCalc uses them: NaOH 40, NaHCO3 84, Na2CO3 53, Ca(OH)2 37,
        ' H2SO4 49, HCl 36.45; NaOCl 74.44.
        With water
            .Ion(ION_CONST_Na) += (NaOH / 40 + NaHCO3 / 84 + Na2CO3 / 53 + NaOCl / 74.44) * ImsdData.IonsData(ION_CONST_Na, 5)
            .Ion(ION_CONST_Ca) += CaOH2 / 37 * ImsdData.IonsData(ION_CONST_Ca, 5)
            .Ion(ION_CONST_SO4) += H2SO4 / 49 * ImsdData.IonsData(ION_CONST_SO4, 5)
            .Ion(ION_CONST_Cl) += (HCl / 36.45 + NaOCl / 74.44) * ImsdData.IonsData(ION_CONST_Cl, 5)
            ' The species at the new pH, from the bicarbonate the dosing left.
            Dim after As New IMSD2.ClsModuleData
            after.pH = dosed.pH : after.Temp = before.Temp : after.TDS = .Tds : after.Boron = before.Boron
            after.HCO3 = dosed.HCO3_2 : after.IonicStrength = .IonicStrength
            after = calc.Calculate(IMSD2.OperationType.FeedPH, IMSD2.WaterType.BrackishWater, after)
            .PH = CSng(after.pH)
            .Ion(ION_CONST_HCO3) = CSng(after.HCO3_2)
            .Ion(ION_CONST_CO3) = CSng(after.CO3_2)
            .Ion(ION_CONST_OH) = CSng(after.OH_2)
            .Ion(ION_CONST_H) = CSng(after.H_2)
            .Co2 = CSng(after.CO2_2)
            .Alkalinity = CSng(after.Alkalinity)
            .CalculateSaturations()
        End With
    End Sub

    ''' <summary>
    ''' A dose changed with the arrows or typed: the water and the consumptions follow.
    ''' </summary>
    Private Sub nudPostTreatment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudNaOH_1.Click, nudNaOH_1.MouseUp, nudNaHCO3_2.Click, nudNaHCO3_2.MouseUp,
        nudNa2CO3_1.Click, nudNa2CO3_1.MouseUp, nudCaOH2_4.Click, nudCaOH2_4.MouseUp, nudH2SO4_5.Click, nudH2SO4_5.MouseUp, nudHCl_6.Click, nudHCl_6.MouseUp,
        nudCO2_7.Click, nudCO2_7.MouseUp, nudPTNaOCl.Click, nudPTNaOCl.MouseUp, nudPTNaOCl.Validating,
        nudNaOH_1.ValueChanged, nudNaHCO3_2.ValueChanged, nudNa2CO3_1.ValueChanged, nudCaOH2_4.ValueChanged, nudH2SO4_5.ValueChanged, nudHCl_6.ValueChanged, nudCO2_7.ValueChanged, nudPTNaOCl.ValueChanged
        If bRunReturn Then PostTreatmentCalculation()
    End Sub

    ''' <summary>
    ''' A solution strength, gravity or cost the box accepted gives new consumptions; a value the
    ''' box refused (e.Cancel, after its own message) changes nothing.
    ''' </summary>
    Private Sub tbPTChem_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPTChem_SolConc_CaOH2.Validating, tbPTChem_SolConc_H2SO4.Validating,
        tbPTChem_SolConc_HCl.Validating, tbPTChem_SolConc_Na2CO3.Validating, tbPTChem_SolConc_NaHCO3.Validating, tbPTChem_SolConc_NaOCl.Validating, tbPTChem_SolConc_NaOH.Validating,
        tbPTChem_SolCost_CO2.Validating, tbPTChem_SolCost_CaOH2.Validating, tbPTChem_SolCost_H2SO4.Validating, tbPTChem_SolCost_HCl.Validating, tbPTChem_SolCost_Na2CO3.Validating,
        tbPTChem_SolCost_NaHCO3.Validating, tbPTChem_SolCost_NaOCl.Validating, tbPTChem_SolCost_NaOH.Validating, tbPTChem_SpecGravity_CaOH2.Validating, tbPTChem_SpecGravity_H2SO4.Validating,
        tbPTChem_SpecGravity_HCl.Validating, tbPTChem_SpecGravity_Na2CO3.Validating, tbPTChem_SpecGravity_NaHCO3.Validating, tbPTChem_SpecGravity_NaOCl.Validating, tbPTChem_SpecGravity_NaOH.Validating
        If e.Cancel Or Not bRunReturn Then Exit Sub
        PostTreatmentChemicalRequirement()
    End Sub

    ''' <summary>
    ''' The degasser strips the product water's CO2 down to the outlet value (5 mg/l at least)
    ''' before the chemicals are dosed.
    ''' </summary>
    Private Sub rbDegasser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbDegasser.Click
        bflag_Degasser = rbDegasser.Checked
        For Each c As Control In {lblDegasserOutletCO2, tbDegasserOutletCO2, lblDegasserOutletPH, tbDegasserOutletPH}
            c.Visible = bflag_Degasser
        Next
        If tbDegasserOutletCO2.Value < tbDegasserOutletCO2.Min Then tbDegasserOutletCO2.Value = tbDegasserOutletCO2.Min
        PostTreatmentCalculation()
    End Sub

    Private Sub tbDegasserOutletCO2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbDegasserOutletCO2.Validating
        If Not e.Cancel And bRunReturn Then PostTreatmentCalculation()
    End Sub

    ''' <summary>
    ''' Back to the product water as the run left it: no doses, no degasser.
    ''' </summary>
    Private Sub rbTreatRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTreatRestore.Click
        RestorePostTreatmentData()
        rbDegasser.Checked = False
        rbDegasser_Click(rbDegasser, e)
        rbTreatRestore.Checked = False
    End Sub

    Private Sub rbSave_PostTreatment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSave_PostTreatment.Click
        SaveFileDialog1.FileName = ""
        SaveFileDialog1.Filter = "Analysis File|*.anx"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then SavePTAnaxFile(SaveFileDialog1.FileName)
        rbSave_PostTreatment.Checked = False
    End Sub

    Private Sub rbTreatPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTreatPrint.Click
        ChemicalInputValueAssignment()
        Using report As New frmAnalysisPrintReport
            report.m_imsddata = ImsdData
            report.m_design = m_Design
            report.m_PostTreatment = PostTreatmentInputs
            report.ShowDialog()
        End Using
        rbTreatPrint.Checked = False
    End Sub

    ''' <summary>
    ''' Consumptions of the post-treatment chemicals in kg/h or l/h.
    ''' </summary>
    Private Sub lblPT_ConsumptionUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPT_ConsumptionUnit.Click
        lblPT_ConsumptionUnit.Text = If(lblPT_ConsumptionUnit.Text = "kg/h", "l/h", "kg/h")
        PostTreatmentChemicalRequirement()
    End Sub

    Private Sub lblPTOsmoticPressureUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPTOsmoticPressureUnit.Click
        lblPTOsmoticPressureUnit.Text = If(lblPTOsmoticPressureUnit.Text = "psi", "bar", "psi")
        tbPTOsmoticPressure.Value = PostTreatmentInputs.OsmoticPressure(False).ValueInUnits(lblPTOsmoticPressureUnit.Text)
    End Sub

    ''' <summary>
    ''' The saturation index shown: Langelier (LSI) or Stiff and Davis (S&amp;DSI).
    ''' </summary>
    Private Sub lblPTSatIndexUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPTSatIndexUnit.Click
        Dim langelier As Boolean = lblPTSatIndexUnit.Text <> "LSI"
        lblPTSatIndexUnit.Text = If(langelier, "LSI", "S&DSI")
        lblPTSaturationIndex.Text = gLanguage.GetValue(LangSelected, If(langelier, "Langelier SI", "Stiff and Davis"))
        tbPTSatuarationIndex.Value = If(langelier, PostTreatmentInputs.Saturations.Langlier, PostTreatmentInputs.Saturations.StiffDavis)
    End Sub
#End Region

#Region "Save a stream as an analysis"
    ''' <summary>
    ''' The choice of a calculated stream on the analysis screen, offered after a run: the stage
    ''' concentrates of the stages designed, pass 2 streams for two passes, front and back permeate
    ''' for a split partial design. Its Print, Apply and Save stand in for the analysis print.
    ''' </summary>
    Public Sub AnalysisSaveVisibility(ByVal bVisible As Boolean)
        gbASEnterAnalysis.Visible = bVisible
        rbASApply.Visible = bVisible
        rbAS_Save.Visible = bVisible
        rbAS_Print.Visible = bVisible
        rbAnaPrint.Visible = Not bVisible
        If Not bVisible Then Exit Sub
        Dim conc1() As RadioButton = {rdbASConcentrate1_1, rdbASConcentrate2_1, rdbASConcentrate3_1, rdbASConcentrate4_1}
        Dim conc2() As RadioButton = {rdbASConcentrate1_2, rdbASConcentrate2_2, rdbASConcentrate3_2, rdbASConcentrate4_2}
        For s As Integer = 0 To 3
            conc1(s).Visible = s < m_Design.Passes(0).StagesList.Count
            conc2(s).Visible = m_Design.PassCount = 2 AndAlso s < m_Design.Passes(1).StagesList.Count
        Next
        pnlEnterASPass2Panel.Visible = m_Design.PassCount = 2
        rdbASFrontPermeate_1.Visible = rbSplitPartial.Checked
        rdbASBackPermeate_1.Visible = rbSplitPartial.Checked
    End Sub

    ''' <summary>
    ''' The stream a choice stands for: raw, feed, permeate and stage concentrates of each pass.
    ''' </summary>
    Private Function AnalysisSaveStream(ByVal rdb As RadioButton) As clsImsdPoint
        Select Case rdb.Name
            Case "rdbASRaw_1" : Return ROStreams(1)
            Case "rdbASFeed_1" : Return ROStreams(7)
            Case "rdbASPermeate_1", "rdbASBackPermeate_1" : Return ROStreams(36)
            Case "rdbASFrontPermeate_1" : Return ROStreams(20)
            Case "rdbASRaw_2" : Return ROStreams(27)
            Case "rdbASFeed_2" : Return ROStreams(8)
            Case "rdbASPermeate_2" : Return ROStreams(37)
        End Select
        ' rdbASConcentrateS_P: concentrate of stage S of pass P.
        Return m_Design.Passes(CInt(rdb.Name.Substring(rdb.Name.Length - 1)) - 1).StagesList(CInt(rdb.Name.Substring(16, 1)) - 1).Concentrate
    End Function

    ''' <summary>
    ''' The stream chosen is shown on the analysis screen; the projection stays valid while it is
    ''' only looked at.
    ''' </summary>
    Private Sub rdbAS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbASBackPermeate_1.CheckedChanged, rdbASConcentrate1_1.CheckedChanged,
        rdbASConcentrate1_2.CheckedChanged, rdbASConcentrate2_1.CheckedChanged, rdbASConcentrate2_2.CheckedChanged, rdbASConcentrate3_1.CheckedChanged, rdbASConcentrate3_2.CheckedChanged,
        rdbASConcentrate4_1.CheckedChanged, rdbASConcentrate4_2.CheckedChanged, rdbASFeed_1.CheckedChanged, rdbASFeed_2.CheckedChanged, rdbASFrontPermeate_1.CheckedChanged,
        rdbASPermeate_1.CheckedChanged, rdbASPermeate_2.CheckedChanged, rdbASRaw_1.CheckedChanged, rdbASRaw_2.CheckedChanged
        Dim rdb As RadioButton = CType(sender, RadioButton)
        If Not rdb.Checked Or ROStreams Is Nothing Then Exit Sub
        AnalysisSaveInputs = New clsSegment(ImsdData)
        AnalysisSaveInputs.CopyData(AnalysisSaveStream(rdb))
        AnalysisSaveInputs.Temperature.Celsius = ROStreams(7).Temperature.Celsius
        AnalysisSaveInputs.CalculateSaturations()
        ShowAnalysisSaveInputs(AnalysisSaveInputs)
    End Sub

    ''' <summary>
    ''' A click beside the choices ends the entry in progress, as a click beside the design inputs.
    ''' </summary>
    Private Sub gbASEnterAnalysis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gbASEnterAnalysis.Click
        tbProjectName2.Focus()
    End Sub

    Private Sub ShowAnalysisSaveInputs(ByVal inputs As clsImsdPoint)
        Dim changed As Boolean = bChangeInAnalysis
        SetAnalysisInputs(inputs)
        Autobalance()
        bChangeInAnalysis = changed
    End Sub

    ''' <summary>
    ''' Closing the choice shows the analysis of the run again, unless the stream was applied.
    ''' </summary>
    Private Sub pbAnalysisSaveClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbAnalysisSaveClose.Click
        AnalysisSaveVisibility(False)
        If AnalysisSaveInputs IsNot Nothing And Not bAnaSaveApply Then ShowAnalysisSaveInputs(ROStreams(1))
        AnalysisSaveInputs = Nothing
    End Sub

    ''' <summary>
    ''' The stream chosen becomes the analysis to design with; the projection must be run again.
    ''' </summary>
    Private Sub rbASApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbASApply.Click
        rbASApply.Checked = False
        If AnalysisSaveInputs Is Nothing Then Exit Sub
        bAnaSaveApply = True
        bChangeInAnalysis = True
        AnalysisSaveVisibility(False)
    End Sub

    Private Sub rbAS_Save_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAS_Save.Click
        rbAS_Save.Checked = False
        If AnalysisSaveInputs Is Nothing Then Exit Sub
        SaveFileDialog1.FileName = AnalysisSaveFileName
        SaveFileDialog1.Filter = "Analysis File|*.anx"
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        AnalysisSaveFileName = SaveFileDialog1.FileName
        SaveAnalysis_SaveFile(AnalysisSaveFileName)
    End Sub

    Private Sub rbAS_Print_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAS_Print.Click
        rbAS_Print.Checked = False
        If AnalysisSaveInputs Is Nothing Then Exit Sub
        As_Print_Clicked = True
        Using report As New frmAnalysisPrintReport
            report.m_imsddata = ImsdData
            report.m_AnalysisSave = AnalysisSaveInputs
            report.ShowDialog()
        End Using
        As_Print_Clicked = False
    End Sub
#End Region

End Class
