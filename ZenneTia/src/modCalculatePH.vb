''' <summary>
''' Works out pH and carbonate chemistry for the streams of a two-pass design and writes the results
''' back onto those streams. Each routine copies temperature, TDS, boron, bicarbonate and ionic
''' strength into IMSD2.ClsModuleData objects, then calls ClsCalc.Calculate with an operation type.
''' It copies the returned pH, CO3, HCO3, OH, CO2 and H values onto the stream objects. The dosing
''' routines also set the design's chemical concentration and add the dosed ion to the output
''' stream. The permeate and concentrate routines read feed values through feedStream.GetModuleData,
''' so their results depend on what the feed stream holds when they are called.
''' </summary>
Module modCalculatePH
    ''' <summary>
    ''' Solves for the pH of one stream from its composition, with recovery and flow supplied by the
    ''' caller. The calculation's second data object is a fresh, empty ClsModuleData rather than a
    ''' feed reference.
    ''' </summary>
    Public Sub CalculatePH(ByRef roStream As ImsdObjects.clsStream, ByVal PermRecPerc As Single, ByVal PermFlow As Single)
        Dim oCalc As New IMSD2.ClsCalc
        Dim outData As New IMSD2.ClsModuleData, oinData As New IMSD2.ClsModuleData

        ' The Brackish type is picked only when TDS is strictly above 15000 and the stream is one
        ' of the three permeate types; otherwise the enum value 1 stays. For example, TDS 20000 on
        ' a FINAL_RO_PERMEATE stream gives Brackish, while TDS 20000 on any other type, or exactly
        ' 15000 on a permeate, keeps 1.
        Dim WTType As IMSD2.WaterType = 1
        If roStream.Tds > 15000 And (roStream.WaterType = ImsdObjects.WaterTypes.FINAL_RO_PERMEATE Or roStream.WaterType = ImsdObjects.WaterTypes.INTERMEDIATE_RO_PERMEATE Or roStream.WaterType = ImsdObjects.WaterTypes.INTERSTAGE_RO_PERMEATE) Then WTType = IMSD2.WaterType.Brackish

        ' pH goes in as 0 and the calculated pH replaces the stream's value afterwards.
        oinData.pH = 0
        oinData.Temp = roStream.Temperature.Celsius
        oinData.TDS = roStream.Tds
        oinData.Boron = roStream.Ion(ImsdObjects.ionIndices.B)
        ' Bicarbonate is read here before it is overwritten with the calculated HCO3 further down.
        ' A second call on the same stream therefore starts from the computed value, not the
        ' original.
        oinData.HCO3 = roStream.Ion(ImsdObjects.ionIndices.HCO3)
        oinData.Recovery = PermRecPerc
        oinData.flow = PermFlow

        oinData.IonicStrength = roStream.IonicStrength

        Dim CatoCalc As New IMSD2.ClsModuleData
        ' Calculate returns its own result object, so the instance created on the line above is
        ' discarded.
        CatoCalc = oCalc.Calculate(IMSD2.OperationType.CalculatePH, WTType, oinData, outData, Nothing, 0, 0)
        With roStream
            roStream.PH = CatoCalc.pH
            .Ion(ImsdObjects.ionIndices.CO3) = CatoCalc.CO3_2
            .Ion(ImsdObjects.ionIndices.HCO3) = CatoCalc.HCO3_2
            .Ion(ImsdObjects.ionIndices.OH) = CatoCalc.OH_2
            .CO2 = CatoCalc.CO2_2
            .Ion(ImsdObjects.ionIndices.H) = CatoCalc.H_2
        End With
    End Sub

    ''' <summary>
    ''' Sizes the first-pass acid or caustic dose in three steps. The feed is evaluated at its
    ''' current pH, and that result is stored on inStream. The raw analysis (c_Input.Inputs, not
    ''' inStream) is then set up at the pass's target pH. Finally, ConcentratePH compares target and
    ''' actual; its result gives outStream's carbonate species and the dose written into
    ''' c_Design.Passes(0).
    ''' </summary>
    Public Sub CalculatePass1ChemDosing(ByVal c_Input As ImsdObjects.clsAnalysis, ByRef c_Design As ImsdObjects.clsDesign, ByRef inStream As ImsdObjects.clsStream, ByRef outStream As ImsdObjects.clsStream)
        Dim oCalc As New IMSD2.ClsCalc

        Dim WTType As IMSD2.WaterType = 1
        ' Water type is decided from the raw analysis inputs, not from either stream, using the
        ' same TDS-above-15000 and permeate-type rule.
        If c_Input.Inputs.Tds > 15000 And (c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.FINAL_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERMEDIATE_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERSTAGE_RO_PERMEATE) Then WTType = IMSD2.WaterType.Brackish

        Dim InCalcData As New IMSD2.ClsModuleData
        InCalcData.pH = inStream.PH
        InCalcData.Temp = inStream.Temperature.Celsius
        InCalcData.TDS = inStream.Tds
        InCalcData.Boron = inStream.Ion(ImsdObjects.ionIndices.B)
        InCalcData.HCO3 = inStream.Ion(ImsdObjects.ionIndices.HCO3)
        InCalcData.IonicStrength = inStream.IonicStrength

        Dim FeedOut As New IMSD2.ClsModuleData
        FeedOut = oCalc.Calculate(IMSD2.OperationType.FeedPH, WTType, InCalcData, Nothing, Nothing, 0, 0)
        ' The feed result is attached to inStream before the dose is worked out, so inStream
        ' carries calculation data for its own pH.
        inStream.SetpHCalcDataObj(FeedOut)

        Dim OutCalcData As New IMSD2.ClsModuleData
        ' Target pH comes from the design, while the composition comes from the original analysis.
        ' A design pH of 6.5, for example, pairs with the analysis TDS and bicarbonate, whatever
        ' inStream currently holds.
        OutCalcData.pH = c_Design.Passes(0).PH
        OutCalcData.Temp = c_Input.Inputs.Temperature.Celsius
        OutCalcData.TDS = c_Input.Inputs.Tds
        OutCalcData.Boron = c_Input.Inputs.Ion(ImsdObjects.ionIndices.B)
        OutCalcData.HCO3 = c_Input.Inputs.Ion(ImsdObjects.ionIndices.HCO3)
        OutCalcData.IonicStrength = c_Input.Inputs.IonicStrength

        Dim feedOutAtPH As New IMSD2.ClsModuleData
        feedOutAtPH = oCalc.Calculate(IMSD2.OperationType.FeedPH, WTType, OutCalcData, Nothing, Nothing, 0, 0)

        Dim absOut As New IMSD2.ClsModuleData
        ' The target-pH data is the first argument and the actual feed data the second. Their
        ' order decides which is treated as the reference in the ConcentratePH operation.
        absOut = oCalc.Calculate(IMSD2.OperationType.ConcentratePH, WTType, OutCalcData, InCalcData, Nothing, 0, 0)

        outStream.SetpHCalcDataObj(absOut)

        With outStream
            .Ion(ImsdObjects.ionIndices.CO3) = absOut.CO3_2
            .Ion(ImsdObjects.ionIndices.HCO3) = absOut.HCO3_2
            .Ion(ImsdObjects.ionIndices.OH) = absOut.OH_2
            .CO2 = absOut.CO2_2
            .Ion(ImsdObjects.ionIndices.H) = absOut.H_2

            ' Matching is case-insensitive through ToUpper, so "hcl" and "HCl" both take the HCL
            ' branch. The dose is stored as an absolute value and added to the inStream ion. For
            ' example, HCL = -12.5 with inStream Cl = 100 stores 12.5 and gives outStream Cl =
            ' 112.5.
            If c_Design.Passes(0).ChemicalType.ToUpper = "H2SO4" Then
                c_Design.Passes(0).ChemicalConcentrationPercentage.ValueInUnits(c_Design.Passes(0).ChemicalPercentageUnit) = System.Math.Abs(absOut.H2SO4)
                .Ion(ImsdObjects.ionIndices.SO4) = inStream.Ion(ImsdObjects.ionIndices.SO4) + Math.Abs(absOut.H2SO4)
            ElseIf c_Design.Passes(0).ChemicalType.ToUpper = "HCL" Then
                c_Design.Passes(0).ChemicalConcentrationPercentage.ValueInUnits(c_Design.Passes(0).ChemicalPercentageUnit) = System.Math.Abs(absOut.HCL)
                .Ion(ImsdObjects.ionIndices.Cl) = inStream.Ion(ImsdObjects.ionIndices.Cl) + Math.Abs(absOut.HCL)
            ElseIf c_Design.Passes(0).ChemicalType.ToUpper = "NAOH" Then
                c_Design.Passes(0).ChemicalConcentrationPercentage.ValueInUnits(c_Design.Passes(0).ChemicalPercentageUnit) = System.Math.Abs(absOut.NAOH)
                .Ion(ImsdObjects.ionIndices.Na) = inStream.Ion(ImsdObjects.ionIndices.Na) + Math.Abs(absOut.NAOH)
            ElseIf c_Design.Passes(0).ChemicalType.ToUpper = "NONE" Then
                ' "NONE" sets the dose to 0. Any other chemical type matches no branch, which
                ' leaves the stored concentration and all outStream ions unchanged.
                c_Design.Passes(0).ChemicalConcentrationPercentage.ValueInUnits(c_Design.Passes(0).ChemicalPercentageUnit) = 0
            End If
        End With

    End Sub

    ''' <summary>
    ''' Works out first-pass permeate pH, then repeats the same CalculatePH step for the front and
    ''' back portions of a split permeate. All three use the feed's module data as the reference and
    ''' the pass's overall recovery and flow.
    ''' </summary>
    Public Sub CalculatePass1PermpHWithSplitPartial(ByVal c_Input As ImsdObjects.clsAnalysis, ByRef c_Design As ImsdObjects.clsDesign, ByVal feedStream As ImsdObjects.clsStream, ByRef permStream As ImsdObjects.clsStream, ByRef frontStream As ImsdObjects.clsStream, ByRef backStream As ImsdObjects.clsStream)
        Dim oCalc As New IMSD2.ClsCalc

        Dim WTType As IMSD2.WaterType = 1
        If c_Input.Inputs.Tds > 15000 And (c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.FINAL_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERMEDIATE_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERSTAGE_RO_PERMEATE) Then WTType = IMSD2.WaterType.Brackish

        Dim permData As New IMSD2.ClsModuleData
        permData.pH = 0
        permData.Temp = permStream.Temperature.Celsius
        permData.TDS = permStream.Tds
        permData.Boron = permStream.Ion(ImsdObjects.ionIndices.B)
        permData.HCO3 = permStream.Ion(ImsdObjects.ionIndices.HCO3)
        permData.Recovery = c_Design.Passes(0).PermeateRecoveryPercentage
        ' Flow is converted to gallons per minute before it goes into the calculation.
        permData.flow = c_Design.Passes(0).PermeateFlow.value(ImsdObjects.FlowUnits.GallonsPerMinute)
        permData.IonicStrength = permStream.IonicStrength

        Dim feedData As New IMSD2.ClsModuleData
        ' GetModuleData fills feedData from feedStream; that object is passed to all three
        ' calculations below.
        feedStream.GetModuleData(feedData)

        Dim permdataAtpH As New IMSD2.ClsModuleData
        permdataAtpH = oCalc.Calculate(IMSD2.OperationType.CalculatePH, WTType, permData, feedData, Nothing, 0, 0)
        ' HCO3 is read as input but not written back here, so permStream keeps its incoming
        ' bicarbonate while CO3, OH, CO2 and H are replaced.
        permStream.PH = permdataAtpH.pH
        permStream.Ion(ImsdObjects.ionIndices.CO3) = permdataAtpH.CO3_2
        permStream.Ion(ImsdObjects.ionIndices.OH) = permdataAtpH.OH_2
        permStream.CO2 = permdataAtpH.CO2_2
        permStream.Ion(ImsdObjects.ionIndices.H) = permdataAtpH.H_2

        ' Only the permeate gets its calculation data attached; the front and back streams receive
        ' values but no stored data object.
        permStream.SetpHCalcDataObj(permdataAtpH)

        'set front stream
        Dim InCalcData As New IMSD2.ClsModuleData
        InCalcData.pH = 0
        InCalcData.Temp = frontStream.Temperature.Celsius
        InCalcData.TDS = frontStream.Tds
        InCalcData.Boron = frontStream.Ion(ImsdObjects.ionIndices.B)
        InCalcData.HCO3 = frontStream.Ion(ImsdObjects.ionIndices.HCO3)
        ' Front and back use the whole pass's permeate recovery and flow, not figures of their
        ' own. Only temperature and composition differ between the three calculations.
        InCalcData.Recovery = c_Design.Passes(0).PermeateRecoveryPercentage
        InCalcData.flow = c_Design.Passes(0).PermeateFlow.value(ImsdObjects.FlowUnits.GallonsPerMinute)
        InCalcData.IonicStrength = frontStream.IonicStrength

        Dim FrontOut As New IMSD2.ClsModuleData
        FrontOut = oCalc.Calculate(IMSD2.OperationType.CalculatePH, WTType, InCalcData, feedData, Nothing, 0, 0)
        frontStream.PH = FrontOut.pH
        frontStream.Ion(ImsdObjects.ionIndices.CO3) = FrontOut.CO3_2
        frontStream.Ion(ImsdObjects.ionIndices.OH) = FrontOut.OH_2
        frontStream.CO2 = FrontOut.CO2_2
        frontStream.Ion(ImsdObjects.ionIndices.H) = FrontOut.H_2

        'set back stream
        Dim BackCalcData As New IMSD2.ClsModuleData
        BackCalcData.pH = 0
        BackCalcData.Temp = backStream.Temperature.Celsius
        BackCalcData.TDS = backStream.Tds
        BackCalcData.Boron = backStream.Ion(ImsdObjects.ionIndices.B)
        BackCalcData.HCO3 = backStream.Ion(ImsdObjects.ionIndices.HCO3)
        BackCalcData.Recovery = c_Design.Passes(0).PermeateRecoveryPercentage
        BackCalcData.flow = c_Design.Passes(0).PermeateFlow.value(ImsdObjects.FlowUnits.GallonsPerMinute)
        BackCalcData.IonicStrength = backStream.IonicStrength

        Dim BackOut As New IMSD2.ClsModuleData
        BackOut = oCalc.Calculate(IMSD2.OperationType.CalculatePH, WTType, BackCalcData, feedData, Nothing, 0, 0)
        backStream.PH = BackOut.pH
        backStream.Ion(ImsdObjects.ionIndices.CO3) = BackOut.CO3_2
        backStream.Ion(ImsdObjects.ionIndices.OH) = BackOut.OH_2
        backStream.CO2 = BackOut.CO2_2
        backStream.Ion(ImsdObjects.ionIndices.H) = BackOut.H_2
    End Sub

    ''' <summary>
    ''' Works out the first-pass reject stream's pH with the PermeatePH operation. The reject
    ''' composition is the first argument, permeate data the second and feed data the third. Only
    ''' rejStream is changed; feedStream and PermStream are only read.
    ''' </summary>
    Public Sub CalculatePass1ConcpH(ByVal c_Input As ImsdObjects.clsAnalysis, ByRef c_Design As ImsdObjects.clsDesign, ByVal feedStream As ImsdObjects.clsStream, ByVal PermStream As ImsdObjects.clsStream, ByRef rejStream As ImsdObjects.clsStream)
        Dim oCalc As New IMSD2.ClsCalc

        Dim WTType As IMSD2.WaterType = 1
        If c_Input.Inputs.Tds > 15000 And (c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.FINAL_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERMEDIATE_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERSTAGE_RO_PERMEATE) Then WTType = IMSD2.WaterType.Brackish

        Dim ConData As New IMSD2.ClsModuleData
        ' pH goes in as 0, and the result's pH replaces rejStream's value.
        ConData.pH = 0
        ConData.Temp = rejStream.Temperature.Celsius
        ConData.TDS = rejStream.Tds
        ConData.Boron = rejStream.Ion(ImsdObjects.ionIndices.B)
        ConData.HCO3 = rejStream.Ion(ImsdObjects.ionIndices.HCO3)
        ConData.IonicStrength = rejStream.IonicStrength

        Dim feedData As New IMSD2.ClsModuleData
        feedStream.GetModuleData(feedData)
        Dim permdata As New IMSD2.ClsModuleData
        PermStream.GetModuleData(permdata)
        ' Recovery and flow are set after GetModuleData, so these design values override whatever
        ' that call put into permdata.
        permdata.Recovery = c_Design.Passes(0).PermeateRecoveryPercentage
        permdata.flow = c_Design.Passes(0).PermeateFlow.value(ImsdObjects.FlowUnits.GallonsPerMinute)

        Dim RejOut As New IMSD2.ClsModuleData
        RejOut = oCalc.Calculate(IMSD2.OperationType.PermeatePH, WTType, ConData, permdata, feedData, 0, 0)
        rejStream.PH = RejOut.pH
        rejStream.Ion(ImsdObjects.ionIndices.CO3) = RejOut.CO3_2
        rejStream.Ion(ImsdObjects.ionIndices.HCO3) = RejOut.HCO3_2
        rejStream.Ion(ImsdObjects.ionIndices.OH) = RejOut.OH_2
        rejStream.CO2 = RejOut.CO2_2
        rejStream.Ion(ImsdObjects.ionIndices.H) = RejOut.H_2

    End Sub

    ''' <summary>
    ''' Same three-step dosing as the first pass, but it reads and writes c_Design.Passes(1), so the
    ''' design must hold at least two passes. The target-pH composition still comes from the
    ''' original analysis inputs.
    ''' </summary>
    Public Sub CalculatePass2ChemDosing(ByVal c_Input As ImsdObjects.clsAnalysis, ByRef c_Design As ImsdObjects.clsDesign, ByRef inStream As ImsdObjects.clsStream, ByRef outStream As ImsdObjects.clsStream)
        Dim oCalc As New IMSD2.ClsCalc

        Dim WTType As IMSD2.WaterType = 1
        ' Same water-type rule: TDS strictly above 15000 and one of the three permeate types gives
        ' Brackish, otherwise the value 1 is kept.
        If c_Input.Inputs.Tds > 15000 And (c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.FINAL_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERMEDIATE_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERSTAGE_RO_PERMEATE) Then WTType = IMSD2.WaterType.Brackish

        Dim InCalcData As New IMSD2.ClsModuleData
        InCalcData.pH = inStream.PH
        InCalcData.Temp = inStream.Temperature.Celsius
        InCalcData.TDS = inStream.Tds
        InCalcData.Boron = inStream.Ion(ImsdObjects.ionIndices.B)
        InCalcData.HCO3 = inStream.Ion(ImsdObjects.ionIndices.HCO3)
        InCalcData.IonicStrength = inStream.IonicStrength

        Dim FeedOut As New IMSD2.ClsModuleData
        FeedOut = oCalc.Calculate(IMSD2.OperationType.FeedPH, WTType, InCalcData, Nothing, Nothing, 0, 0)
        ' inStream for this pass gets the result at its own pH attached before the dose is
        ' computed.
        inStream.SetpHCalcDataObj(FeedOut)

        Dim OutCalcData As New IMSD2.ClsModuleData
        OutCalcData.pH = c_Design.Passes(1).PH
        OutCalcData.Temp = c_Input.Inputs.Temperature.Celsius
        OutCalcData.TDS = c_Input.Inputs.Tds
        OutCalcData.Boron = c_Input.Inputs.Ion(ImsdObjects.ionIndices.B)
        OutCalcData.HCO3 = c_Input.Inputs.Ion(ImsdObjects.ionIndices.HCO3)
        OutCalcData.IonicStrength = c_Input.Inputs.IonicStrength

        Dim feedOutAtPH As New IMSD2.ClsModuleData
        feedOutAtPH = oCalc.Calculate(IMSD2.OperationType.FeedPH, WTType, OutCalcData, Nothing, Nothing, 0, 0)

        Dim absOut As New IMSD2.ClsModuleData
        absOut = oCalc.Calculate(IMSD2.OperationType.ConcentratePH, WTType, OutCalcData, InCalcData, Nothing, 0, 0)

        outStream.SetpHCalcDataObj(absOut)

        With outStream
            .Ion(ImsdObjects.ionIndices.CO3) = absOut.CO3_2
            .Ion(ImsdObjects.ionIndices.HCO3) = absOut.HCO3_2
            .Ion(ImsdObjects.ionIndices.OH) = absOut.OH_2
            .CO2 = absOut.CO2_2
            .Ion(ImsdObjects.ionIndices.H) = absOut.H_2

            ' Matching is case-insensitive. The dose is stored as an absolute value in the second
            ' pass's concentration field and added to the matching inStream ion on outStream.
            ' Unlisted chemical types change nothing.
            If c_Design.Passes(1).ChemicalType.ToUpper = "H2SO4" Then
                c_Design.Passes(1).ChemicalConcentrationPercentage.ValueInUnits(c_Design.Passes(1).ChemicalPercentageUnit) = System.Math.Abs(absOut.H2SO4)
                .Ion(ImsdObjects.ionIndices.SO4) = inStream.Ion(ImsdObjects.ionIndices.SO4) + Math.Abs(absOut.H2SO4)
            ElseIf c_Design.Passes(1).ChemicalType.ToUpper = "HCL" Then
                c_Design.Passes(1).ChemicalConcentrationPercentage.ValueInUnits(c_Design.Passes(1).ChemicalPercentageUnit) = System.Math.Abs(absOut.HCL)
                .Ion(ImsdObjects.ionIndices.Cl) = inStream.Ion(ImsdObjects.ionIndices.Cl) + Math.Abs(absOut.HCL)
            ElseIf c_Design.Passes(1).ChemicalType.ToUpper = "NAOH" Then
                c_Design.Passes(1).ChemicalConcentrationPercentage.ValueInUnits(c_Design.Passes(1).ChemicalPercentageUnit) = System.Math.Abs(absOut.NAOH)
                .Ion(ImsdObjects.ionIndices.Na) = inStream.Ion(ImsdObjects.ionIndices.Na) + Math.Abs(absOut.NAOH)
            ElseIf c_Design.Passes(1).ChemicalType.ToUpper = "NONE" Then
                c_Design.Passes(1).ChemicalConcentrationPercentage.ValueInUnits(c_Design.Passes(1).ChemicalPercentageUnit) = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Works out second-pass permeate pH from its composition and the second pass's recovery and
    ''' flow in gallons per minute, with the feed stream's module data as reference. HCO3 is read
    ''' but not written back, and the result is attached to permStream.
    ''' </summary>
    Public Sub CalculatePass2PermpH(ByVal c_Input As ImsdObjects.clsAnalysis, ByRef c_Design As ImsdObjects.clsDesign, ByVal feedStream As ImsdObjects.clsStream, ByRef permStream As ImsdObjects.clsStream)
        Dim oCalc As New IMSD2.ClsCalc

        Dim WTType As IMSD2.WaterType = 1
        If c_Input.Inputs.Tds > 15000 And (c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.FINAL_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERMEDIATE_RO_PERMEATE Or c_Input.Inputs.WaterType = ImsdObjects.WaterTypes.INTERSTAGE_RO_PERMEATE) Then WTType = IMSD2.WaterType.Brackish

        Dim permData As New IMSD2.ClsModuleData
        ' pH starts at 0; the calculated value replaces permStream's pH below.
        permData.pH = 0
        permData.Temp = permStream.Temperature.Celsius
        permData.TDS = permStream.Tds
        permData.Boron = permStream.Ion(ImsdObjects.ionIndices.B)
        permData.HCO3 = permStream.Ion(ImsdObjects.ionIndices.HCO3)
        permData.Recovery = c_Design.Passes(1).PermeateRecoveryPercentage
        permData.flow = c_Design.Passes(1).PermeateFlow.value(ImsdObjects.FlowUnits.GallonsPerMinute)
        permData.IonicStrength = permStream.IonicStrength

        Dim feedData As New IMSD2.ClsModuleData
        feedStream.GetModuleData(feedData)

        Dim permdataAtpH As New IMSD2.ClsModuleData
        permdataAtpH = oCalc.Calculate(IMSD2.OperationType.CalculatePH, WTType, permData, feedData, Nothing, 0, 0)
        permStream.PH = permdataAtpH.pH
        permStream.Ion(ImsdObjects.ionIndices.CO3) = permdataAtpH.CO3_2
        permStream.Ion(ImsdObjects.ionIndices.OH) = permdataAtpH.OH_2
        permStream.CO2 = permdataAtpH.CO2_2
        permStream.Ion(ImsdObjects.ionIndices.H) = permdataAtpH.H_2

        ' The result object is stored on permStream after its individual values are copied, so
        ' both reflect the same calculation.
        permStream.SetpHCalcDataObj(permdataAtpH)
    End Sub

End Module
