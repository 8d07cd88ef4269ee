Imports System.ComponentModel
Imports System.Reflection
Imports Xunit
Imports GalsaVik
Imports ImsdObjects

Namespace GalsaVikTests

    ''' <summary>
    ''' The main window after a run of a one-pass, two-stage brackish design (25 m3/h of permeate at
    ''' 75 %, feed acidified to pH 6.5 with H2SO4), and the user's ways into its boxes.
    ''' </summary>
    Friend Module DesignRun

        Private Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
            Return CType(f.Controls.Find(name, True)(0), T)
        End Function

        Friend Function Box(ByVal f As Form, ByVal name As String) As TorroNex.imsTextBox
            Return Find(Of TorroNex.imsTextBox)(f, name)
        End Function

        ''' <summary>
        ''' Boxes show their value rounded to their decimals.
        ''' </summary>
        Friend Sub Near(ByVal expected As Double, ByVal tb As TorroNex.imsTextBox)
            Assert.InRange(tb.Value, expected - 0.6 * 10 ^ -tb.DecimalPlaces, expected + 0.6 * 10 ^ -tb.DecimalPlaces)
        End Sub

        Friend Sub Raise(ByVal c As Control, ByVal onEvent As String, ByVal e As EventArgs)
            GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
        End Sub

        Friend Sub Click(ByVal f As Form, ByVal name As String)
            Raise(Find(Of Control)(f, name), "OnClick", EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Entering the box, typing a value and leaving it.
        ''' </summary>
        Friend Sub Type(ByVal tb As TextBox, ByVal text As String)
            Raise(tb, "OnGotFocus", EventArgs.Empty)
            Raise(tb, "OnKeyPress", New KeyPressEventArgs("0"c))
            tb.Text = text
            Raise(tb, "OnValidating", New CancelEventArgs)
            Raise(tb, "OnValidated", EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' The title of the message box the action shows, closed as soon as it shows.
        ''' </summary>
        Friend Function MessageTitle(ByVal action As Action) As String
            Dim title As String = Nothing
            Using t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If w.GetType().Name.Contains("MessageBox") Then title = w.Text : w.Close()
                                       Next
                                   End Sub
                t.Start()
                action()
            End Using
            Return title
        End Function

        ''' <summary>
        ''' The analysis and design typed into the window, then Run.
        ''' </summary>
        Friend Function RunDesign() As frmImsFinal
            Dim f As frmImsFinal = MainWindow.Open()
            CType(GetType(frmImsFinal).GetField("_NotSoftendToolStripMenuItem", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()
            For Each ion In New Dictionary(Of String, String) From {{"tbCaPpm", "60"}, {"tbMgPpm", "20"}, {"tbNaPpm", "300"}, {"tbHCO3Ppm", "200"}, {"tbSO4Ppm", "150"}, {"tbClPpm", "450"}, {"tbSiO2Ppm", "15"}}
                Type(Box(f, ion.Key), ion.Value)
            Next
            Click(f, "rbtDesign")
            f.cmbPermeateFlow.Text = "m3/h"
            Type(f.tbPermeateRecoveryPass1, "75")
            Type(f.tbPermeateFlowPass1, "25")
            Type(f.tbDesPh1, "6.5")
            f.nudStagesPass1.Value = 2
            Dim element As Integer = ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id
            f.tbEleTypeStg1Pass1.AddElement(element) : f.tbEleTypeStg2Pass1.AddElement(element)
            Type(f.tbVesselsPass1Stg1, "4") : Type(f.tbElementpVesselsPass1Stg1, "6")
            Type(f.tbVesselsPass1Stg2, "2") : Type(f.tbElementpVesselsPass1Stg2, "6")
            Dim run As Button = Find(Of Button)(f, "rbRun")
            run.PerformClick()
            Assert.Equal(gLanguage.GetValue(LangSelected, "Return"), run.Text)
            Return f
        End Function

    End Module

    Public Class CalculationTabTests

        <Fact>
        Public Sub APumpEfficiencyTypedAfterARunChangesThePowerInInverseProportion()
            Try
                Dim f As frmImsFinal = RunDesign()
                Dim power As TorroNex.imsTextBox = Box(f, "tbPwrPowerStgPassMainKw")
                Dim at87 As Double = power.Value
                Assert.True(at87 > 0)
                Assert.Equal("m3/h", f.Controls.Find("lblPwrPumpFeedFlow", True)(0).Text)
                Type(Box(f, "tbPwrPumpEfficiencyMain"), "75")
                Near(at87 * 87 / 75, power)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Without an inter-pass pump the pass 1 pump delivers the pass 2 feed pressure: the total is
        ' the sum of the pumps' powers, not that plus a pass 2 pump at full pressure.
        <Fact>
        Public Sub TheTwoPassTotalPowerIsThePass1AndPass2Powers()
            Try
                Dim f As frmImsFinal = RunDesign()
                Click(f, "rbRun")
                Click(f, "rbTwoPass")
                Type(f.tbPermeateRecoveryPass2, "85")
                f.tbElementTypeStg1Pass2.AddElement(ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id)
                Type(f.tbVesselsPass2Stg1, "3") : Type(f.tbElementpVesselsPass2Stg1, "6")
                Assert.Empty(RunTests.Run(f))
                Dim sum As Double = Box(f, "tbPwrPowerStgPassMainKw").Value + Box(f, "tbPwrPowerStgPass2Kw").Value
                Assert.InRange(Box(f, "tbPwrTotalPumpPowerMainKw").Value, sum - 0.15, sum + 0.15)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The H2SO4 the run doses to reach pH 6.5, per hour of feed, as solution of the strength given.
        <Fact>
        Public Sub TheAcidDoseAndItsSolutionStrengthGiveTheConsumption()
            Try
                Dim f As frmImsFinal = RunDesign()
                Dim dose As Double = Box(f, "tbChemDoseH2SO4Pass1").Value
                Dim feed As Single = m_Design.Passes(0).FeedFlow.ValueInUnits("m3/h")
                Assert.True(dose > 0)
                Type(Box(f, "tbChemSolutionConcH2SO4Pass1"), "49")
                Near(feed * dose / 1000 / 0.49, Box(f, "tbChemConsumptionH2SO4_Pass1"))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub CapacityPowerMembraneCostAndInterestGiveTheWaterCost()
            Try
                Dim f As frmImsFinal = RunDesign()
                Dim inputs As New Dictionary(Of String, String) From {
                    {"tbSpecificInvestment", "200000"}, {"tbPlantFactor", "90"}, {"tbPlantLife", "15"}, {"tbMaintenance", "0"},
                    {"tbMembraneLife", "5"}, {"tbMembraneCost", "60000"}, {"tbPowerCost", "0.5"}, {"tbPwrConsumption", "2"}, {"tbInterestRate", "4"}}
                For Each i In inputs
                    Box(f, i.Key).Text = i.Value
                Next
                Dim capitalAt4 As Double = Box(f, "tbCapitalCost").Value
                Box(f, "tbInterestRate").Text = "8"

                ' Per m3 of permeate: 25 m3/h, 36 elements.
                Assert.Equal("m3", f.cmbCapitalCostUnit.Text.Split("/"c).Last)
                Assert.Equal(25, Box(f, "tbPlantCapacity").Value, 3)
                Dim crf = Function(i As Double) i * (1 + i) ^ 15 / ((1 + i) ^ 15 - 1)
                Assert.InRange(Box(f, "tbCapitalCost").Value / capitalAt4, crf(0.08) / crf(0.04) - 0.01, crf(0.08) / crf(0.04) + 0.01)
                Near(1.0, Box(f, "tbCalculatePowerCost"))
                Near(60000 * 36 / (5 * 8760 * 25 * 0.9), Box(f, "tbMembraneReplacement"))
                Dim parts As Double = {"tbCapitalCost", "tbCalculatePowerCost", "tbChemCost", "tbMembraneReplacement", "tbCalcMaintenance"}.Sum(Function(n) Box(f, n).Value)
                Near(parts, Box(f, "tbTotWtrCost"))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' 20000 a m3/h of 25 m3/h is 500000 over 15 years at 90 %: at 0 % interest a fifteenth a year,
        ' at 4.5 % the capital recovery factor, over the 197100 m3 of a year.
        <Fact>
        Public Sub TheCapitalCostIsTheYearlyChargeOverTheWaterOfAYear()
            Try
                Dim f As frmImsFinal = RunDesign()
                For Each i In New Dictionary(Of String, String) From {{"tbSpecificInvestment", "20000"}, {"tbPlantFactor", "90"}, {"tbPlantLife", "15"}, {"tbInterestRate", "0"}}
                    Box(f, i.Key).Text = i.Value
                Next
                Near(500000 / 15 / 197100, Box(f, "tbCapitalCost"))
                Box(f, "tbInterestRate").Text = "4.5"
                Near(500000 * 0.045 * 1.045 ^ 15 / (1.045 ^ 15 - 1) / 197100, Box(f, "tbCapitalCost"))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' The run doses H2SO4 to reach pH 6.5: the chemical page shows its boxes, not those of NaOH.
        <Fact>
        Public Sub TheChemicalPageShowsTheAcidTheRunDosed()
            Try
                Dim f As frmImsFinal = RunDesign()
                Click(f, "rbtCalculation")
                Click(f, "rbChemicalRequirement")
                Assert.True(Box(f, "tbChemDoseH2SO4Pass1").Visible)
                Assert.False(Box(f, "tbChemDoseNaOHPass1").Visible)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' Default Values puts the antiscalant back at 40 %: 4 mg/l in the feed is 4/0.4 g of solution a m3.
        <Fact>
        Public Sub TheChemicalDefaultValuesGiveNewConsumptions()
            Try
                Dim f As frmImsFinal = RunDesign()
                Click(f, "rbtCalculation")
                Click(f, "rbChemicalRequirement")
                Type(Box(f, "tbChemDoseAntiscalent"), "4")
                Type(Box(f, "tbChemSolutionConcAntiscalent"), "2")
                MessageTitle(Sub() Click(f, "rbDefaultValues"))
                Near(m_Design.Passes(0).FeedFlow.ValueInUnits("m3/h") * 4 / 1000 / 0.4, Box(f, "tbChemConsumptionAntiscalent"))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' No acid cost; 3 mg/l SMBS (10 %, 1.10) at 0.5 a litre in 33.3 m3/h of feed: 0.4545 an hour, per 25 m3/h.
        <Fact>
        Public Sub TheChemicalCostPerM3ShowsItsThirdDecimal()
            Try
                Dim f As frmImsFinal = RunDesign()
                Type(Box(f, "tbChemSolutionCostH2SO4Pass1"), "0")
                Type(Box(f, "tbChemSolutionCostSMBSPass1"), "0.5")
                Type(Box(f, "tbChemDoseSMBSPass1"), "3")
                Assert.Equal("0.018", Box(f, "tbChemSumPass1PermeateM3").Text)
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' A vessel, permeate pressure or train box only visited after the run, not changed, leaves the run current.
        <Fact>
        Public Sub AVesselBoxVisitedAfterARunLeavesTheCalculationTabOpen()
            Try
                Dim f As frmImsFinal = RunDesign()
                For Each name As String In {"tbVesselsPass1Stg1", "tbPermeatePressPass1Stg1", "tbPermeatePressPass2Stg1", "tbTrainsCountPass1", "tbTrainsCountPass2"}
                    Raise(Box(f, name), "OnValidating", New CancelEventArgs)
                Next
                Assert.Null(MessageTitle(Sub() Click(f, "rbtCalculation")))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' 100 mg/l of inhibitor at 2.20 a kg, per m3 of permeate at 75 % recovery; no acid.
        <Fact>
        Public Sub AnInhibitorDoseInMglOfANewProjectGivesItsChemicalCost()
            Try
                Dim f As frmImsFinal = RunDesign()
                Box(f, "tbInhibitorDosing").Text = "100"
                Near(100 / 1000 * 2.2 / 0.75, Box(f, "tbChemCost"))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        ' 2.5 kg/h of inhibitor at 2.20 a kg is 5.50 an hour, per 25 m3/h of permeate; the recovery is in the hourly dose already.
        <Fact>
        Public Sub AnInhibitorDoseInKgPerHourGivesItsChemicalCostPerM3OfPermeate()
            Try
                Dim f As frmImsFinal = RunDesign()
                f.cmbInhibitorDosing.Text = "kg/hr"
                Box(f, "tbInhibitorDosing").Text = "2.5"
                Near(2.5 * 2.2 / 25, Box(f, "tbChemCost"))
            Finally
                MainWindow.Close()
            End Try
        End Sub

        <Fact>
        Public Sub ANegativeCostIsRefusedWithTheProgramsMessage()
            Try
                Dim f As frmImsFinal = RunDesign()
                Dim powerCost As TorroNex.imsTextBox = Box(f, "tbPowerCost")
                Box(f, "tbPwrConsumption").Text = "0.8"
                powerCost.Value = 0.1
                Dim total As Double = Box(f, "tbTotWtrCost").Value
                Assert.True(total > 0)
                Dim title As String = MessageTitle(Sub() Type(powerCost, "-1"))
                Assert.Equal(gLanguage.GetValue(LangSelected, "MelriTix"), title)
                Assert.Equal(0.1, powerCost.Value, 5)
                Assert.Equal(total, Box(f, "tbTotWtrCost").Value, 5)
            Finally
                MainWindow.Close()
            End Try
        End Sub

    End Class

End Namespace
