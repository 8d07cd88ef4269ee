Imports Xunit
Imports ImsdObjects

Namespace CoreTests

    ''' <summary>
    ''' One pass of one stage, six shipped elements per vessel, built as GetDesignObject builds it and
    ''' run through clsCalculationEngine on the data files shipped in GalsaVik/src/Data.
    ''' </summary>
    Public Class CalculationEngineTests

        Private Shared ReadOnly Data As New ImsdDatabase.clsDatabase(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "GalsaVik", "src", "Data"))
        ' mg/l by ion index: Ca, Mg, Na, HCO3, SO4, Cl, SiO2.
        Private Shared ReadOnly Brackish As Single() = Ions(0, 60, 1, 20, 2, 300, 31, 200, 32, 150, 33, 450, 49, 15)
        ' Ca, Mg, Na, K, HCO3, SO4, Cl, B.
        Private Shared ReadOnly Sea As Single() = Ions(0, 410, 1, 1300, 2, 10800, 3, 390, 31, 140, 32, 2700, 33, 19400, 50, 4.5)

        Private Shared Function Ions(ParamArray indexValue As Single()) As Single()
            Dim mgl(50) As Single
            For i As Integer = 0 To indexValue.Length - 1 Step 2
                mgl(CInt(indexValue(i))) = indexValue(i + 1)
            Next
            Return mgl
        End Function

        Private Shared Function Run(ByVal element As String, ByVal water As WaterTypes, ByVal mgl As Single(), ByVal recovery As Single, ByVal vessels As Integer, Optional ByVal nano As Boolean = False, Optional ByVal splitFront As Single = 0, Optional ByVal hook As Action(Of ZenneTia.clsCalculationEngine) = Nothing) As ZenneTia.clsCalculationEngine
            Dim engine As New ZenneTia.clsCalculationEngine(Data)
            With engine.c_Input.Inputs
                For i As Integer = 0 To 50
                    .Ion(i) = mgl(i)
                Next
                .PH = 7.5 : .Temperature.Celsius = 25 : .WaterType = water
                .AutoBalance()
                ' The analysis tab holds the CO2 that pH and HCO3 imply.
                Dim analysis As New IMSD2.ClsModuleData
                analysis.pH = .PH : analysis.Temp = 25 : analysis.TDS = .Tds : analysis.HCO3 = .Ion(31) : analysis.IonicStrength = .IonicStrength
                .Co2 = New IMSD2.ClsCalc().Calculate(IMSD2.OperationType.FeedPH, IMSD2.WaterType.Type1, analysis).CO2_2
            End With
            Dim design As New clsDesign
            design.PassCount = 1 : design.Is_RO = Not nano : design.Is_nano = nano
            design.Passes.Add(NewPass(element, recovery, 100, vessels))
            If splitFront > 0 Then
                ' Split partial: the first splitFront gpm of pass 1 permeate go to the product, the
                ' rest feeds a second pass at 80% recovery.
                design.PassCount = 2
                design.Passes.Add(NewPass(element, 80, (100 - splitFront) * 0.8F, 2))
                design.SplitPartialPass1Flow.ValueInUnits("gpm") = splitFront
                design.DesignOptions.SplitPartial = True
            End If
            engine.c_Design = design
            If hook IsNot Nothing Then hook(engine)
            engine.Calculate(New clsStream(100) {})
            Return engine
        End Function

        Private Shared Function NewPass(ByVal element As String, ByVal recovery As Single, ByVal permeate As Single, ByVal vessels As Integer) As clsPass
            Dim pass1 As New clsPass
            pass1.PH = 7.5 : pass1.ChemicalType = "None" : pass1.FoulingFactor = 1
            pass1.PermeateRecoveryPercentage = recovery
            pass1.PermeateFlow.ValueInUnits("gpm") = permeate
            pass1.FeedFlow.ValueInUnits("gpm") = permeate * 100 / recovery
            pass1.RejectFlow.ValueInUnits("gpm") = permeate * 100 / recovery - permeate
            Dim stage As New clsStage(Data)
            For v As Integer = 1 To vessels
                Dim tube As New clsTube
                For e As Integer = 1 To 6
                    Dim membrane As New clsMembrane(Data, 1)
                    If element <> "" Then membrane.ElementId = Data.ElementList.ElementDataByName(element).id : membrane.ElementName = element
                    tube.MembraneList.Add(membrane)
                Next
                stage.TubesList.Add(tube)
            Next
            pass1.StagesList.Add(stage)
            Return pass1
        End Function

        <Fact>
        Public Sub BrackishFeedGivesAFreshPermeateAtTheFlowsTheRecoveryAsks()
            Dim engine = Run("GEN-BW8040-400", WaterTypes.Brackish_Well_NonFouling, Brackish, 75, 4)
            Assert.Equal("", engine.ErrorMessage)
            Assert.True(engine.ROStreams(47).Tds < engine.ROStreams(7).Tds / 20)
            Assert.True(engine.c_Design.Passes(0).FeedPressure.ValueInUnits("psi") > 0)
            Assert.Equal(100, engine.ROStreams(47).Flow.ValueInUnits("gpm"), 0)
            Assert.Equal(33.3, engine.ROStreams(11).Flow.ValueInUnits("gpm"), 0)
        End Sub

        ' Sea water needs a feed pressure above the osmotic pressure of its concentrate, though not twice it.
        <Fact>
        Public Sub SeawaterIsPressedAboveItsConcentrateOsmoticPressure()
            Dim engine = Run("GEN-SW8040-400", WaterTypes.Sea_Surface_Conventional, Sea, 45, 6)
            Assert.True(engine.ROStreams(47).Tds < engine.ROStreams(7).Tds / 100)
            Dim osmotic As Single = engine.ROStreams(11).OsmoticPressure.ValueInUnits("psi")
            Assert.InRange(engine.c_Design.Passes(0).FeedPressure.ValueInUnits("psi"), osmotic, 2 * osmotic)
        End Sub

        ' The nanofiltration stage is solved by NFCalcEngine: sulfate is held, much of the sodium passes.
        <Fact>
        Public Sub NanofiltrationHoldsSulfateAndPassesSodium()
            Dim engine = Run("GEN-NF8040-400", WaterTypes.Brackish_Well_NonFouling, Brackish, 75, 4, True)
            Dim feed = engine.ROStreams(7), permeate = engine.ROStreams(47)
            Assert.True(permeate.Ion(32) < feed.Ion(32) / 10)
            Assert.True(permeate.Ion(2) > feed.Ion(2) / 4)
        End Sub

        ' The split front is drawn from the pass 1 elements in order. 10 of the 100 gpm lie within the
        ' first element, so the front permeate is that element's permeate.
        <Fact>
        Public Sub ASplitFrontWithinTheFirstElementCarriesThatElementsPermeate()
            Dim engine = Run("GEN-BW8040-400", WaterTypes.Brackish_Well_NonFouling, Brackish, 75, 4, splitFront:=10)
            Dim first = engine.c_Design.Passes(0).StagesList(0).TubesList(0).MembraneList(0)
            Assert.True(first.Permeate.Flow.ValueInUnits("gpm") * 4 > 10)
            Assert.InRange(engine.ROStreams(20).Ion(33), 0.99 * first.PermeateElement.Ion(33), 1.01 * first.PermeateElement.Ion(33))
        End Sub

        ' The calculators of both passes serve every outer iteration; each step they report reaches the
        ' engine's listeners once. Each calculator is counted from the first snapshot that shows it.
        <Fact>
        Public Sub EachInnerStepOfBothPassesIsReportedOnce()
            Dim steps(2), reported(2) As Integer
            Dim counting(2) As Boolean
            Run("GEN-BW8040-400", WaterTypes.Brackish_Well_NonFouling, Brackish, 75, 4, splitFront:=10, hook:=
                Sub(engine)
                    AddHandler engine.CounterChangedEvent, Sub(counter, passNo, stageNo, elementNo) If counting(passNo) Then reported(passNo) += 1
                    AddHandler engine.ROStreamSnapshot,
                        Sub(ByRef sender As ZenneTia.clsCalculationEngine, stageName As String)
                            For Each p In {1, 2}
                                Dim calc As ZenneTia.clsZenneTia = If(p = 1, sender.tmpCalIC1, sender.tmpCalIC2)
                                If calc Is Nothing OrElse counting(p) Then Continue For
                                counting(p) = True
                                AddHandler calc.CounterChangedEvent, Sub(counter, stageNo, elementNo) steps(p) += 1
                            Next
                        End Sub
                End Sub)
            Assert.True(steps(1) > 0 And steps(2) > 0)
            Assert.Equal(steps(1), reported(1))
            Assert.Equal(steps(2), reported(2))
        End Sub

        <Fact>
        Public Sub ADesignWithNoElementEndsInTheErrorMessage()
            Assert.NotEqual("", Run("", WaterTypes.Brackish_Well_NonFouling, Brackish, 75, 4).ErrorMessage)
        End Sub

    End Class

End Namespace
