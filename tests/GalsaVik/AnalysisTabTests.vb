Imports System.Reflection
Imports Xunit
Imports GalsaVik
Imports TorroNex

Namespace GalsaVikTests

    ''' <summary>
    ''' The feed water analysis tab of the main window as the start makes it.
    ''' </summary>
    Public Class AnalysisTabTests
        Implements IDisposable

        ''' <summary>
        ''' xUnit builds a new instance for each test, so each test opens its own main window here,
        ''' and Dispose closes it again.
        ''' </summary>
        Private ReadOnly f As frmImsFinal = MainWindow.Open()

        Public Sub Dispose() Implements IDisposable.Dispose
            MainWindow.Close()
        End Sub

        ''' <summary>
        ''' As a user types: the box gets the focus, the text and a key, then the focus moves on, so
        ''' the box validates.
        ''' </summary>
        Private Sub Type(ByVal box As imsTextBox, ByVal text As String)
            box.Focus()
            ' DoEvents lets the focus change be processed before the text is set.
            Application.DoEvents()
            box.Text = text
            ' OnKeyPress is protected on Control, so reflection raises it with the last typed
            ' character. The box's key handling then runs as it would for a keystroke.
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {New KeyPressEventArgs(text.Last)})
            f.tbProjectName2.Focus()
        End Sub

        ''' <summary>
        ''' This analysis is shared by several tests. The save, reset and TDS tests compare against
        ''' exactly these values.
        ''' </summary>
        Private Sub TypeAnalysis()
            Type(f.tbCaPpm, "80")
            Type(f.tbNaPpm, "250")
            Type(f.tbSO4Ppm, "120")
            Type(f.tbClPpm, "300")
            Type(f.tbHCO3Ppm, "200")
            Type(f.tbAnaPH, "7.6")
            Type(f.tbTemp, "18")
        End Sub

        <Fact>
        Public Sub ATypedAnalysisBalancesAndShowsTdsAndSaturations()
            TypeAnalysis()
            ' The typed pH and temperature reach the inputs unchanged, to three decimals.
            Assert.Equal(7.6, f.m_Inputs.PH, 3)
            Assert.Equal(18, f.m_Inputs.Temperature.Celsius, 3)
            ' The autobalance error label stays hidden, so the analysis balanced without a
            ' message.
            Assert.False(f.lblAutobalanceErrmsg.Visible)
            ' The typed ions alone add up to 950 mg/l, the low end of the range.
            Assert.InRange(f.tbCalculatedTDS.Value, 950, 960)
            Assert.True(f.tbCaSO4Sat.Value > 0)
            ' The carbonate of 200 mg/l HCO3 at pH 7.6.
            Assert.InRange(f.tbCO3Ppm.Value, 0.3, 1)
            ' The CO2 that 200 mg/l HCO3 implies at pH 7.6 falls between 5 and 15 mg/l.
            Assert.InRange(f.tbCo2.Value, 5, 15)
        End Sub

        <Fact>
        Public Sub ASavedAnalysisOpensWithTheSameValues()
            TypeAnalysis()
            ' A new name in the temp folder keeps runs from reading each other's files.
            f.AnaxFileName = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".anx")
            ' Click, from DesignRun, finds the control by name and raises its OnClick directly.
            Click(f, "rbAnalysisSave_anx")
            ' Blanking first means the values checked can only have come from the file.
            f.MakeAnalysisDataBlank()
            f.OpenAnaxFile(f.AnaxFileName)
            ' Rounded to two decimals and compared in the order pH, temperature, Ca, Na, SO4, Cl,
            ' HCO3, as TypeAnalysis typed them.
            Assert.Equal({7.6, 18, 80, 250, 120, 300, 200}, {f.tbAnaPH.Value, f.tbTemp.Value, f.tbCaPpm.Value, f.tbNaPpm.Value, f.tbSO4Ppm.Value, f.tbClPpm.Value, f.tbHCO3Ppm.Value}.Select(Function(v) Math.Round(v, 2)))
        End Sub

        ' Each total shows in one box: meq/l, until the underlined unit is clicked for mg/l CaCO3.
        <Fact>
        Public Sub EachTotalShowsInOneBoxOfItsUnit()
            ' Before any click, the meq/l boxes show and the mg/l CaCO3 boxes are hidden.
            Assert.True(f.tbTotalCations.Visible And f.tbTotalAnions.Visible)
            Assert.False(f.tbTotalCationPpmCaCO3.Visible Or f.tbTotalsAnionsPpmCaCO3.Visible)
            ' One click on the unit label switches the cation total to mg/l CaCO3; only the cation
            ' side is checked.
            Click(f, "lblCationTotalUnit")
            Assert.True(f.tbTotalCationPpmCaCO3.Visible And Not f.tbTotalCations.Visible)
        End Sub

        <Fact>
        Public Sub AnAnalysisSavedWithItsTotalsInMgPerLiterCaCO3OpensShowingThemSo()
            TypeAnalysis()
            ' The file is saved while the cation total is in mg/l CaCO3.
            Click(f, "lblCationTotalUnit")
            f.AnaxFileName = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".anx")
            Click(f, "rbAnalysisSave_anx")
            ' The second click switches the window back before the open, so the unit shown
            ' afterwards must come from the file.
            Click(f, "lblCationTotalUnit")
            f.OpenAnaxFile(f.AnaxFileName)
            Assert.Equal("mg/l CaCO3", f.lblCationTotalUnit.Text)
            Assert.True(f.tbTotalCationPpmCaCO3.Visible And Not f.tbTotalCations.Visible)
        End Sub

        <Fact>
        Public Sub AnAnalysisOpenedAfterATypedTdsKeepsItsIons()
            TypeAnalysis()
            f.AnaxFileName = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".anx")
            Click(f, "rbAnalysisSave_anx")
            Click(f, "rbResetAnalysis")
            ' The key-down and the typed TDS turn the water into NaCl water, as
            ' ATypedConductivityOrTdsGivesItsNaClWater shows. The open must then bring back the
            ' saved ions.
            Raise(f.tbCalculatedTDS, "OnKeyDown", New KeyEventArgs(Keys.D9))
            Type(f.tbCalculatedTDS, "998")
            f.OpenAnaxFile(f.AnaxFileName)
            Assert.Equal({80, 250}, {f.m_Inputs.Ion(ION_CONST_Ca), f.m_Inputs.Ion(ION_CONST_Na)}.Select(Function(v) Math.Round(v, 2)))
        End Sub

        <Fact>
        Public Sub IonBoxesShowTheirDecimalsAndKeepTheTypedValue()
            Type(f.tbSrPpm, "2")
            ' 2 mg/l Sr is 0.0456 meq/l, which the total shows as 0.05, and 2.28 mg/l as CaCO3.
            ' The mg/l box shows three decimals and the others show two.
            Assert.Equal({"2.000", "2.28", "0.05"}, {f.tbSrPpm.Text, f.tbSrPpmCaCO3.Text, f.tbTotalCations.Text})
            ' The inputs keep exactly the typed 2.0, not a rounded display value.
            Assert.Equal(2.0F, f.m_Inputs.Ion(ION_CONST_Sr))
        End Sub

        <Fact>
        Public Sub ResetLeavesTheBlankAnalysis()
            TypeAnalysis()
            Click(f, "rbResetAnalysis")
            ' Reset gives pH 7, 25 °C, Ca and Cl of 0, and HCO3 of 0.1 mg/l rather than zero.
            Assert.Equal({7, 25, 0, 0, 0.1}, {f.tbAnaPH.Value, f.tbTemp.Value, f.tbCaPpm.Value, f.tbClPpm.Value, f.tbHCO3Ppm.Value}.Select(Function(v) Math.Round(v, 2)))
        End Sub

        ' A typed conductivity or TDS makes the water NaCl of it, with the blank analysis' 0.1 mg/l HCO3;
        ' the ions keep the values worked out.
        <Fact>
        Public Sub ATypedConductivityOrTdsGivesItsNaClWater()
            ' Type raises only a key press of "0", so the key-down is raised first, as a real
            ' keystroke would.
            Raise(f.tbEcond, "OnKeyDown", New KeyEventArgs(Keys.D2))
            Type(f.tbEcond, "2000")
            ' A conductivity of 2000 gives 381 mg/l Na and 587 mg/l Cl. Values below 1 are rounded
            ' to two decimals and the rest to whole numbers, so HCO3 stays 0.1.
            Assert.Equal({381, 587, 0.1}, {f.m_Inputs.Ion(ION_CONST_Na), f.m_Inputs.Ion(ION_CONST_Cl), f.m_Inputs.Ion(ION_CONST_HCO3)}.Select(Function(v) Math.Round(v, If(v < 1, 2, 0))))
            Click(f, "rbResetAnalysis")
            Raise(f.tbCalculatedTDS, "OnKeyDown", New KeyEventArgs(Keys.D1))
            Type(f.tbCalculatedTDS, "1000")
            ' Na, Cl and HCO3 together make the typed 1000 mg/l TDS, within 0.3.
            Assert.InRange(f.m_Inputs.Ion(ION_CONST_Na) + f.m_Inputs.Ion(ION_CONST_Cl) + f.m_Inputs.Ion(ION_CONST_HCO3), 999.7, 1000.3)
            ' The Na box shows the inputs' value to two decimals.
            Assert.Equal(f.m_Inputs.Ion(ION_CONST_Na).ToString("0.00"), f.tbNaPpm.Text)
        End Sub

        <Fact>
        Public Sub ResetAfterATypedConductivityLeavesTheBlankAnalysis()
            Raise(f.tbEcond, "OnKeyDown", New KeyEventArgs(Keys.D1))
            Type(f.tbEcond, "1500")
            Click(f, "rbResetAnalysis")
            ' After the reset the NaCl water from 1500 is gone: Na and Cl are 0 and HCO3 is back
            ' at 0.1.
            Assert.Equal({0, 0, 0.1}, {f.m_Inputs.Ion(ION_CONST_Na), f.m_Inputs.Ion(ION_CONST_Cl), f.m_Inputs.Ion(ION_CONST_HCO3)}.Select(Function(v) Math.Round(v, 2)))
        End Sub

        <Fact>
        Public Sub ACustomIonPickedInOneCationPickerLeavesTheOthersAndTakesItsValue()
            ' This click turns the custom ion pickers on.
            Click(f, "rbCustomIon")
            f.cmbCation1.SelectedItem = "Cu"
            ' Once Cu sits in one picker, the other two cation pickers no longer list it.
            Assert.DoesNotContain("Cu", f.cmbCation2.Items.Cast(Of String))
            Assert.DoesNotContain("Cu", f.cmbCation3.Items.Cast(Of String))
            Type(f.tbCIon1Ppm, "2.5")
            ' The box beside picker 1 writes into the Cu slot of the inputs.
            Assert.Equal(2.5F, f.m_Inputs.Ion(ION_CONST_Cu))
        End Sub

        <Fact>
        Public Sub APickInAnotherCustomIonPickerLeavesTheFirstPickersIon()
            Click(f, "rbCustomIon")
            f.cmbCation1.SelectedItem = "Fe"
            Type(f.tbCIon1Ppm, "7.2")
            ' A pick in picker 2 must not clear the Fe already set through picker 1.
            f.cmbCation2.SelectedItem = "Cu"
            Assert.Equal(7.2, f.m_Inputs.Ion(ION_CONST_Fe), 2)
        End Sub

        ' 80 mg/l Ca is 3.99 meq/l; the 2 mg/l Fe cleared with the custom ions leaves the total.
        <Fact>
        Public Sub CustomIonsTurnedOffLeaveTheCationTotal()
            Type(f.tbCaPpm, "80")
            Click(f, "rbCustomIon")
            f.cmbCation1.SelectedItem = "Fe"
            Type(f.tbCIon1Ppm, "2")
            ' 2 mg/l Fe adds 0.07 meq/l to the 3.99 of Ca.
            Assert.Equal("4.06", f.tbTotalCations.Text)
            ' The second click turns the custom ions off again.
            Click(f, "rbCustomIon")
            Assert.Equal("3.99", f.tbTotalCations.Text)
        End Sub

        <Fact>
        Public Sub AnEmptiedIonBoxLeavesTheProgramRunningAndCountsAsZero()
            Type(f.tbCaPpm, "80")
            ' DesignRun.Type raises Validating and Validated directly, so the empty text is
            ' validated without any focus change.
            DesignRun.Type(f.tbCaPpm, "")
            Assert.Equal(0, f.m_Inputs.Ion(ION_CONST_Ca))
        End Sub

        <Fact>
        Public Sub TwoAnalysesInTheMultipleAnalysisGridBlendByFlow()
            Dim files As New List(Of String)
            For Each na As Single In {100, 500}
                ' clsAnalysisFile writes a real .anx file from code, without going through the
                ' window.
                Dim anax As New ImsdObjects.clsAnalysisFile(ImsdData)
                With anax.Analysis.Inputs
                    .PH = 7 : .Temperature.Celsius = 25
                    ' Cl is Na × 35.45/23, the same number of equivalents, so each water balances.
                    ' CO2 is a tenth of Na, giving 10 and 50 mg/l.
                    .Ion(ION_CONST_Na) = na : .Ion(ION_CONST_Cl) = na * 35.45 / 23 : .Ion(ION_CONST_HCO3) = 50 : .Co2 = na / 10
                End With
                files.Add(IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".anx"))
                anax.SaveFile(files.Last)
            Next
            Click(f, "rbMultipleAnalysis")
            ' Each row holds a tick, the file, its flow, the flow unit and an empty share cell
            ' that the grid fills in.
            f.DataGridView1.Rows.Add(False, files(0), "30", "m3/h", "")
            f.DataGridView1.Rows.Add(False, files(1), "10", "m3/h", "")
            ' Ticking both rows puts them in the blend, so 30 and 10 m3/h give shares of 75 and 25
            ' %.
            f.DataGridView1.Rows(0).Cells(0).Value = True
            f.DataGridView1.Rows(1).Cells(0).Value = True
            Assert.Equal({"75.00", "25.00"}, From r As DataGridViewRow In f.DataGridView1.Rows Select CStr(r.Cells(4).Value))
            ' Na blends by flow: (100 × 30 + 500 × 10) / 40 = 200 mg/l.
            Assert.Equal((100 * 30 + 500 * 10) / 40, f.m_Inputs.Ion(ION_CONST_Na), 1)
            ' CO2 blends the same way: (10 × 30 + 50 × 10) / 40 = 20 mg/l.
            Assert.Equal((10 * 30 + 50 * 10) / 40, f.tbCo2.Value, 2)
        End Sub

        <Fact>
        Public Sub TheWaterTypeButtonKeepsItsCaptionBackFromTheDesignTabWithNoTypeChosen()
            TypeAnalysis()
            ' The round trip to the design tab and back is made with no water type picked.
            Click(f, "rbtDesign")
            Click(f, "rbtAnalysis")
            ' The menu field is private, so reflection reads it; its caption must still be the one
            ' for no type chosen.
            Assert.Equal("Water Type ▼", CType(GetType(frmImsFinal).GetField("_WaterTypesToolStripMenuItem", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripItem).Text)
        End Sub

        ' Sea water's carbonate (18.7 mg/l CO3, not 4.8) counts in the TDS and saturations shown.
        <Fact>
        Public Sub ChoosingSeaWaterShowsTheTdsOfItsCarbonate()
            ' These values are close to sea water: Na 10770, Cl 19350, HCO3 140 and pH 8.1.
            Type(f.tbNaPpm, "10770")
            Type(f.tbClPpm, "19350")
            Type(f.tbHCO3Ppm, "140")
            Type(f.tbAnaPH, "8.1")
            ' The menu item is private, so reflection reaches it; PerformClick picks the water
            ' type as a menu click would.
            CType(GetType(frmImsFinal).GetField("_MFUFToolStripMenuItem1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripItem).PerformClick()
            Assert.InRange(f.tbCO3Ppm.Value, 15, 25)
            ' The TDS box matches the inputs' TDS to whole mg/l, so the larger carbonate counts in
            ' both.
            Assert.Equal(f.m_Inputs.Tds, f.tbCalculatedTDS.Value, 0)
        End Sub

        <Fact>
        Public Sub APHBeyondItsLimitIsRefusedWithTheProgramsMessage()
            Dim title As String = Nothing
            ' Every 100 ms the tick looks for a modal window other than f, records its title and
            ' closes it, so the Type call below can return.
            Using t As New Timer With {.Interval = 100}
                AddHandler t.Tick, Sub()
                                       For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                           If w IsNot f AndAlso w.Modal Then title = w.Text : w.Close()
                                       Next
                                   End Sub
                t.Start()
                Type(f.tbAnaPH, "14")
            End Using
            ' The title expected is MelriTix, as it stands.
            Assert.Equal("MelriTix", title)
            ' The refused 14 leaves pH 7 both in the box and in the inputs.
            Assert.Equal(7.0, f.tbAnaPH.Value)
            Assert.Equal(7.0F, f.m_Inputs.PH)
        End Sub


    End Class

End Namespace
