Imports Xunit
Imports GalsaVik
Imports ImsdObjects

Namespace GalsaVikTests

    Public Class PostTreatmentTests

        ''' <summary>
        ''' A dose set with the arrows of its box.
        ''' </summary>
        Private Shared Sub Dose(ByVal nud As NumericUpDown, ByVal mgl As Decimal)
            nud.Value = mgl
            Raise(nud, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        End Sub

        ' 10 mg/l NaOH turns part of the permeate's CO2 into bicarbonate and adds 5.75 mg/l sodium.
        <Fact>
        Public Sub ACausticDoseRaisesThePermeatePhAndItsSaturationIndex()
            Try
                Dim f As frmImsFinal = RunDesign()
                Dim permeate As clsStream = ROStreams(39)
                Dim pH As Double = Box(f, "tbPTpH").Value, lsi As Double = Box(f, "tbPTSatuarationIndex").Value
                Near(permeate.PH, Box(f, "tbPTpH"))
                Dose(f.nudNaOH_1, 10)
                Assert.True(Box(f, "tbPTpH").Value > pH + 0.3)
                Assert.True(Box(f, "tbPTSatuarationIndex").Value > lsi + 0.3)
                ' The sodium box of the post-treatment cations, to its designer's two decimals.
                Assert.Equal(permeate.Ion(2) + 5.75, Val(Box(f, "ImsTextBox41").Text), 1)
                Assert.Matches("^\d+\.\d\d$", Box(f, "ImsTextBox41").Text)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Ten steps of the arrows of the NaOH box, 1 mg/l each.
        <Fact>
        Public Sub ADoseSetWithTheArrowsRecalculatesTheWater()
            Try
                Dim f As frmImsFinal = RunDesign()
                For i As Integer = 1 To 10
                    f.nudNaOH_1.UpButton()
                Next
                Assert.True(Box(f, "tbPTpH").Value > ROStreams(39).PH + 0.3)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' CO2 is dosed pure: 5 mg/l in the 25 m3/h of product is 0.125 kg/h.
        <Fact>
        Public Sub ACarbonDioxideDoseIsConsumedAtTheDoseTimesTheFlow()
            Try
                Dim f As frmImsFinal = RunDesign()
                Dose(f.nudCO2_7, 5)
                Assert.Equal(0.125, Box(f, "tbPTChemConsumption_CO2").Value, 2)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub TheTabStartsWithThePermeatesConductivity()
            Try
                Dim f As frmImsFinal = RunDesign()
                Click(f, "rbtPostTreatment")
                Assert.Equal(ROStreams(39).EConductivity, Val(Box(f, "tbPTEcond").Text), 1)
                ' Its osmotic pressure is in the setup's pressure unit.
                Assert.Equal(f.lblPermeatePressUnitPass1.Text, f.lblPTOsmoticPressureUnit.Text)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The ion totals of the product, in meq/l and in mg/l CaCO3, to two decimals as on the analysis tab.
        <Fact>
        Public Sub TheTotalsShowTwoDecimals()
            Try
                Dim f As frmImsFinal = RunDesign()
                Click(f, "rbtPostTreatment")
                For Each name As String In {"tbPTCationTotal", "tbPTAnionTotal", "tbPTCationTotalPpmCaCO3", "tbPTAnionTotalPpmCaCO3"}
                    Assert.Matches("^\d+\.\d\d$", Box(f, name).Text)
                Next
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub RestoreGivesBackTheUndosedWater()
            Try
                Dim f As frmImsFinal = RunDesign()
                Dose(f.nudNaOH_1, 10)
                Dose(f.nudCaOH2_4, 5)
                Click(f, "rbTreatRestore")
                Assert.Equal(0D, f.nudNaOH_1.Value)
                Near(ROStreams(39).PH, Box(f, "tbPTpH"))
                Assert.Equal(ROStreams(39).Ion(2), Val(Box(f, "ImsTextBox41").Text), 2)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Acid that leaves under 1 mg/l HCO3 locks the acid boxes (and is taken back); the water
        ' has its bicarbonate again on the next visit, and the boxes take doses again.
        <Fact>
        Public Sub TheAcidBoxesOpenAgainOnceTheWaterHasBicarbonate()
            Try
                Dim f As frmImsFinal = RunDesign()
                Dose(f.nudH2SO4_5, 20)
                Assert.Equal("Post Treatment", MessageTitle(Sub() Click(f, "rbtPostTreatment")))
                Assert.False(f.nudHCl_6.Enabled)
                Click(f, "rbtPostTreatment")
                Assert.True(f.nudH2SO4_5.Enabled And f.nudHCl_6.Enabled)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The stream chosen in the analysis save panel is what rbAS_Save writes once its dialog
        ' has a file name.
        <Fact>
        Public Sub ThePermeateSavedAsAnAnalysisOpensAgainWithItsIons()
            Dim file As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".anx")
            Try
                Dim f As frmImsFinal = RunDesign()
                f.rdbASPermeate_1.Checked = True
                f.SaveAnalysis_SaveFile(file)
                Click(f, "pbAnalysisSaveClose")
                Assert.Equal(300, f.m_Inputs.Ion(2), 1)
                f.OpenAnaxFile(file)
                For i As Integer = 0 To 50
                    Assert.Equal(ROStreams(36).Ion(i), f.m_Inputs.Ion(i), 4)
                Next
            Finally
                MainWindow.Close()
                IO.File.Delete(file)
            End Try
        End Sub

        <Fact>
        Public Sub ASolutionStrengthOfZeroIsRefusedWithTheProgramsMessage()
            Try
                Dim f As frmImsFinal = RunDesign()
                Dose(f.nudNaOH_1, 10)
                Dim strength As TorroNex.imsTextBox = Box(f, "tbPTChem_SolConc_NaOH")
                Dim consumption As Double = Box(f, "tbPTChemConsumption_NaOH").Value
                Assert.True(consumption > 0)
                Assert.Equal(gLanguage.GetValue(LangSelected, "MelriTix"), MessageTitle(Sub() Type(strength, "0")))
                Assert.Equal(30, strength.Value)
                Assert.Equal(consumption, Box(f, "tbPTChemConsumption_NaOH").Value)
            Finally
                MainWindow.Close()
            End Try
        End Sub

    End Class

End Namespace
