Imports Xunit
Imports IMSD2

Namespace CoreTests

    Public Class ClsCalcTests

        ''' <summary>
        ''' Water builds the small input these tests need: pH and HCO3 vary, while temperature stays
        ''' at 25 °C and TDS at 1000 mg/l.
        ''' </summary>
        Private Shared Function Water(ByVal pH As Double, ByVal HCO3 As Double) As ClsModuleData
            Dim d As New ClsModuleData
            d.pH = pH : d.Temp = 25 : d.TDS = 1000 : d.HCO3 = HCO3
            Return d
        End Function

        ' 2 mmol/l HCO3 over 1 mmol/l CO2 at 25 °C: pH = pK1 (6.352) + log10(2).
        <Fact>
        Public Sub PermeatePHComesFromItsHCO3AndTheFeedCO2()
            Dim feed As New ClsModuleData
            ' 44 mg/l CO2 is 1 mmol/l and the 122 mg/l HCO3 below is 2 mmol/l. The pH of 2 passed
            ' in is not kept: the result is 6.352 + 0.301 = 6.653.
            feed.CO2_2 = 44
            Dim perm As ClsModuleData = New ClsCalc().Calculate(OperationType.ComputeState, WaterType.Type1, Water(2, 122), feed)
            Assert.Equal(6.653, perm.pH, 3)
        End Sub

        ' The dose keeps the inlet's total carbon and lowers alkalinity with acid only.
        <Fact>
        Public Sub LoweringPHDosesAcidAndKeepsTheCarbon()
            Dim calc As New ClsCalc
            ' Both waters first go through FeedPH, so they carry the C1 and alkalinity that the
            ' ConcentratePH dose step compares.
            Dim inlet As ClsModuleData = calc.Calculate(OperationType.FeedPH, WaterType.Type1, Water(7.5, 200))
            Dim target As ClsModuleData = calc.Calculate(OperationType.FeedPH, WaterType.Type1, Water(6.5, 200))
            ' The dose step takes the target water and the inlet it starts from.
            Dim dosed As ClsModuleData = calc.Calculate(OperationType.ConcentratePH, WaterType.Type1, target, inlet)
            Assert.Equal(inlet.C1, dosed.C1, 12)
            Assert.True(dosed.H2SO4 > 0 And dosed.NAOH = 0)
            ' The drop in alkalinity, in mg/l as CaCO3, times 48/50 is the H2SO4 dose; a drop of
            ' 50 gives 48.
            Assert.Equal((inlet.Alkalinity - dosed.Alkalinity) / 50 * 48, dosed.H2SO4, 6)
        End Sub

        <Fact>
        Public Sub MixingTwoWatersGivesAPHBetweenThem()
            Dim calc As New ClsCalc
            Dim a As ClsModuleData = Water(6, 100), b As ClsModuleData = Water(8, 100)
            ' With equal flows the mix is an even blend. HCO3Alk gives each water its alkalinity
            ' before pHFromAlk combines the two.
            a.flow = 50 : b.flow = 50
            a = calc.Calculate(OperationType.HCO3Alk, WaterType.Type1, a)
            b = calc.Calculate(OperationType.HCO3Alk, WaterType.Type1, b)
            Dim mix As ClsModuleData = calc.Calculate(OperationType.pHFromAlk, WaterType.Type1, a, b)
            ' The mix only has to lie between the two pHs with 0.1 to spare, not at a set value.
            Assert.InRange(mix.pH, 6.1, 7.9)
        End Sub

        ' 84 ppm NaHCO3 is 50 mg/l as CaCO3 of alkalinity, and so takes 50 off the acidity.
        <Fact>
        Public Sub PostTreatmentBicarbonateCountsInTheTotalAcidity()
            Dim dose As New ClsModuleData
            dose.PTChemical.PTNaHCO3_Ppm = 84
            Dim treated As ClsModuleData = New ClsCalc().Calculate(OperationType.PT, WaterType.Type1, Water(7.5, 200), dose)
            ' The acidity is negative because the bicarbonate dose adds alkalinity.
            Assert.Equal(-50, treated.PTChemical.PTTotal_Acidity, 6)
        End Sub

    End Class

End Namespace
