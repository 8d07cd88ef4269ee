' Combines, copies and compares water streams by rewriting this stream's flow, ion concentrations,
' CO2, ammonia, temperature, pH and alkalinity from one or two source streams. Mixing blends
' concentrations and temperature by flow weighting, and can optionally recompute pH by running
' each source through ClsCalc for bicarbonate and alkalinity terms and then combining the two
' results. Most of the mixing, subtracting and copying paths end with CalculateSaturations, so
' saturation values follow the new composition. The pHCalcData methods copy intermediate pH terms
' between this stream and ClsModuleData, and the read direction needs a prior set. Two small
' holder classes for saturation indices and a finite element's channels close the file.
Imports IMSD2

Public Class clsStream
    Inherits clsImsdPoint
    ''' <summary>
    ''' Stays Nothing until SetpHCalcDataObj runs; GetModuleData reads it without a check.
    ''' </summary>
    Public pHCalcDataObj As ImsdObjects.pHCalcData
    ''' <summary>
    ''' Replaced with a new instance on each AddStreams call that recomputes pH.
    ''' </summary>
    Dim ClsCalcObj As ClsCalc = Nothing
    Public ActiveStream As Boolean = False
    Public DisplayNumber As Integer = 1

    ''' <summary>
    ''' Only hands the database to the base class, so pHCalcDataObj is still Nothing after
    ''' construction.
    ''' </summary>
    Public Sub New(ByRef ImsdData As ImsdDatabase.clsDatabase)
        MyBase.New(ImsdData)

    End Sub
    ''' <summary>
    ''' Reads the argument stream, not Me, and converts NH4 and NH3 to a nitrogen basis by mass
    ''' ratio; for example NH4 = 18 and NH3asNH3 = 17 give 14 + 14 = 28.
    ''' </summary>
    Public Function Calc_TotalAmoniaasN(ByRef ROstream As clsStream) As Single
        'this has to source the raw TOTAL NITROGEN data, not the Calc_TotalAmmoniaAsN
        Return ROstream.Ion(NH4) * 14 / 18 + ROstream.NH3asNH3 * 14 / 17.0

    End Function

    Public Sub AddStreams(ByRef a As clsStream, ByRef b As clsStream, Optional ByVal bCalFlow As Boolean = True, Optional ByVal bCalcPH As Boolean = True)
        ' With no flow on either side, Me is left untouched and saturations are not recalculated.
        If a.Flow.Value(GallonsPerDay) = 0 And b.Flow.Value(GallonsPerDay) = 0 Then Exit Sub
        ' A source with zero flow or zero TDS adds nothing, so Me becomes a full copy of the other
        ' source, including its flow.
        If a.Flow.Value(GallonsPerDay) = 0 Or a.TDS = 0 Then
            CopyStream(b)
            Exit Sub
        End If
        If b.Flow.Value(GallonsPerDay) = 0 Or b.TDS = 0 Then
            CopyStream(a)
            Exit Sub
        End If


        ' The sum is written only when bCalFlow is False; otherwise Me's existing flow is the
        ' divisor below, so the caller must already have set it to the mixed total.
        If bCalFlow = False Then Flow.Value(GallonsPerDay) = a.Flow.Value(GallonsPerDay) + b.Flow.Value(GallonsPerDay)
        For counter As Integer = 0 To NUMBEROFCHEMICALS - 1
            ' Flow-weighted average; a at 100 gpd with 10 and b at 300 gpd with 50 give (1000 +
            ' 15000) / 400 = 40.
            Ion(counter) = (a.Ion(counter) * a.Flow.Value(GallonsPerDay) + b.Ion(counter) * b.Flow.Value(GallonsPerDay)) / Flow.Value(GallonsPerDay)
        Next

        CO2 = (a.CO2 * a.Flow.Value(GallonsPerDay) + b.CO2 * b.Flow.Value(GallonsPerDay)) / Flow.Value(GallonsPerDay)
        ' Blends ammonia recomputed from each source's NH4 and NH3 rather than the sources' stored
        ' TotalAmmoniaAsN values.
        TotalAmmoniaAsN = ((Calc_TotalAmoniaasN(a) * a.Flow.Value(GallonsPerDay)) + (Calc_TotalAmoniaasN(b) * b.Flow.Value(GallonsPerDay))) / Flow.Value(GallonsPerDay)
        Temperature.Celsius = (a.Temperature.Celsius * a.Flow.Value(GallonsPerDay) + b.Temperature.Celsius * b.Flow.Value(GallonsPerDay)) / Flow.Value(GallonsPerDay)

        ' NH3 is taken from a alone, not blended.
        NH3asNH3 = a.NH3asNH3
        If bCalcPH Then
            ClsCalcObj = New ClsCalc
            Dim water As IMSD2.WaterType = IMSD2.WaterType.Sea_Bay_Estuary_MF_UF
            ' The water type starts as Sea_Bay_Estuary_MF_UF and switches only when stream a is
            ' above 15000 TDS and has one of three sea water types; stream b is not consulted.
            If a.TDS > 15000 And (a.WaterType = WaterTypes.Sea_Surface_Conventional Or a.WaterType = WaterTypes.Sea_Surface_MF_UF Or a.WaterType = WaterTypes.Sea_Well_Conventional) Then
                water = IMSD2.WaterType.Sea_Surface_Conventional
            End If

            Dim InputData As New ClsModuleData
            InputData.pH = a.PH
            InputData.Temp = a.Temperature.Celsius
            InputData.TDS = a.TDS
            InputData.Boron = a.Ion(IonNames.b)
            InputData.HCO3 = a.Ion(IonNames.HCO3)
            InputData.IonicStrength = a.IonicStrength
            ' Flow share as a percent of the two inputs' raw sum, independent of bCalFlow; 100 and
            ' 300 gpd give 25 here and 75 for b.
            InputData.flow = a.Flow.Value(GallonsPerDay) / (a.Flow.Value(GallonsPerDay) + b.Flow.Value(GallonsPerDay)) * 100
            InputData.IonicStrength = a.IonicStrength
            InputData.Alkalinity = a.Alkalinity
            Dim Hco3OnlyData As ClsModuleData = New ClsModuleData
            ' Per-source carbonate terms for a; this result and b's below are the two inputs to
            ' the combining step.
            Hco3OnlyData = ClsCalcObj.Calculate(OperationType.HCO3Alk, water, InputData, Nothing, Nothing, 0, 0)


            Dim InputData1 As New ClsModuleData
            InputData1.pH = b.PH
            InputData1.Temp = b.Temperature.Celsius
            InputData1.TDS = b.TDS
            InputData1.Boron = b.Ion(IonNames.b)
            InputData1.HCO3 = b.Ion(IonNames.HCO3)
            InputData1.IonicStrength = b.IonicStrength
            InputData1.flow = b.Flow.Value(GallonsPerDay) / (a.Flow.Value(GallonsPerDay) + b.Flow.Value(GallonsPerDay)) * 100
            InputData1.Alkalinity = b.Alkalinity
            Dim Hco3OnlyData_cDS As ClsModuleData = New ClsModuleData
            Hco3OnlyData_cDS = ClsCalcObj.Calculate(OperationType.HCO3Alk, water, InputData1, Nothing, Nothing, 0, 0)


            Dim Hco3OnlyData_r As ClsModuleData = New ClsModuleData
            ' Combines both per-source results using Me's IonicStrength as read after the ion
            ' blending above.
            Hco3OnlyData_r = ClsCalcObj.Calculate(OperationType.pHFromAlk, water, Hco3OnlyData, Hco3OnlyData_cDS, Nothing, IonicStrength, 0)

            ' pH, bicarbonate (from the HCO3_2 term) and alkalinity of the mix come from the
            ' combined result.
            PH = Hco3OnlyData_r.pH
            Me.Ion(IonNames.HCO3) = Hco3OnlyData_r.HCO3_2
            Alkalinity = Hco3OnlyData_r.Alkalinity
            ' A pH outside 2 to 14 triggers a retry with the two inputs in reverse order; if that
            ' also fails, pHFrompHAlk is tried, and its result is accepted without another range
            ' check.
            If PH < 2 Or PH > 14 Then
                'try diong the calculation the other way
                Hco3OnlyData_r = New ClsModuleData
                Hco3OnlyData_r = ClsCalcObj.Calculate(OperationType.pHFromAlk, water, Hco3OnlyData_cDS, Hco3OnlyData, Nothing, IonicStrength, 0)

                If Hco3OnlyData_r.pH < 2 Or Hco3OnlyData_r.pH > 14 Then
                    'try diong the calculation the other way
                    Hco3OnlyData_r = ClsCalcObj.Calculate(OperationType.pHFrompHAlk, water, Hco3OnlyData_cDS, Hco3OnlyData, Nothing, IonicStrength, 0)
                End If
                'pH Allowed range = 2-14
                PH = Hco3OnlyData_r.pH
                Me.Ion(IonNames.HCO3) = Hco3OnlyData_r.HCO3_2
                Alkalinity = Hco3OnlyData_r.Alkalinity
            End If
            ' Drops the per-source results once their values have been copied into Me.
            Hco3OnlyData = Nothing
            Hco3OnlyData_cDS = Nothing
        End If

        ' Recomputed after every mixed value above has been written, so saturations see the final
        ' pH and composition.
        CalculateSaturations()
    End Sub

    ''' <summary>
    ''' Add ImsdPoint into current stream
    ''' This was specificaly created for user input streams
    ''' If Flow = 0 for both streams, we exit, 
    ''' otherwise the mixed stream = the stream with non-zero flow
    ''' WARNING: If it is user input data, set bCalcpH to False
    ''' </summary>
    Public Sub AddStreams(ByRef a As clsImsdPoint, _
    Optional ByVal bCalFlow As Boolean = True, _
    Optional ByVal bCalcPH As Boolean = True)

        ' Both inputs are snapshots in new stream objects, so Me can be overwritten by the
        ' two-stream AddStreams without its own values changing mid-calculation; the point comes
        ' first and is the "a" side that sets water type and NH3.
        Dim b As New clsStream(m_ImsdData)
        b.CopyData(a)
        Dim c As New clsStream(m_ImsdData)
        c.CopyData(Me)
        AddStreams(b, c, bCalFlow, bCalcPH)
    End Sub

    ''' <summary>
    ''' All composition, CO2, ammonia, temperature, pH and alkalinity come from a; b only affects
    ''' flow, and only when bCalFlow is False, for example 500 and 200 gpd give 300.
    ''' </summary>
    Public Sub SubStreams(ByRef a As clsStream, ByRef b As clsStream, Optional ByVal bCalFlow As Boolean = True)
        For counter As Integer = 0 To NUMBEROFCHEMICALS - 1
            Ion(counter) = a.Ion(counter)
        Next

        If bCalFlow = False Then Flow.Value(GallonsPerDay) = Math.Abs(a.Flow.Value(GallonsPerDay) - b.Flow.Value(GallonsPerDay))
        CO2 = a.CO2
        TotalAmmoniaAsN = a.TotalAmmoniaAsN
        NH3asNH3 = a.NH3asNH3
        Temperature.Celsius = a.Temperature.Celsius

        PH = a.PH
        Alkalinity = a.Alkalinity
        CalculateSaturations()
    End Sub
    ''' <summary>
    ''' Subtract a from the current stream.
    ''' this was used for a comparision in the old VB6 code model
    ''' </summary>
    Public Sub SubStreams(ByRef a As clsStream, Optional ByVal bCalFlow As Boolean = True)
        ' Only ions and CO2 come from a; Me keeps its own pH, temperature, ammonia and alkalinity,
        ' and flow becomes |Me - a| only when bCalFlow is False.
        For counter As Integer = 0 To NUMBEROFCHEMICALS - 1
            Ion(counter) = a.Ion(counter)
        Next

        If bCalFlow = False Then Flow.Value(GallonsPerDay) = Math.Abs(Flow.Value(GallonsPerDay) - a.Flow.Value(GallonsPerDay))
        CO2 = a.CO2

        CalculateSaturations()
    End Sub

    ''' <summary>
    ''' Flow is set from ExpectedFlow unconditionally; ions and CO2 come from a, while other
    ''' properties keep Me's values.
    ''' </summary>
    Public Sub SubStreams(ByRef a As clsStream, ByVal ExpectedFlow As clsFlow)
        For counter As Integer = 0 To NUMBEROFCHEMICALS - 1
            Ion(counter) = a.Ion(counter)
        Next
        Flow.Value(GallonsPerDay) = ExpectedFlow.Value(GallonsPerDay)
        CO2 = a.CO2
        CalculateSaturations()
    End Sub

    ''' <summary>
    ''' WaterType, ActiveStream, DisplayNumber and pHCalcDataObj are not copied, and saturations are
    ''' recomputed rather than copied.
    ''' </summary>
    Public Sub CopyStream(ByRef a As clsStream)
        'make a copy of stream 
        Flow.Value(GallonsPerDay) = a.Flow.Value(GallonsPerDay)

        For counter As Integer = 0 To NUMBEROFCHEMICALS - 1
            Ion(counter) = a.Ion(counter)
        Next
        CO2 = a.CO2
        Pressure(PressureUnits.PSI) = a.Pressure(PressureUnits.PSI)
        PH = a.PH
        Temperature.Celsius = a.Temperature.Celsius
        Acidity = a.Acidity
        Alkalinity = a.Alkalinity
        TotalAmmoniaAsN = a.TotalAmmoniaAsN
        NH3asNH3 = a.NH3asNH3
        CalculateSaturations()
    End Sub
    ''' <summary>
    ''' Same copy for a plain point; a clsStream argument binds to the more specific overload above.
    ''' </summary>
    Public Sub CopyStream(ByRef a As clsImsdPoint)
        'make a copy of stream 
        Flow.Value(GallonsPerDay) = a.Flow.Value(GallonsPerDay)

        For counter As Integer = 0 To NUMBEROFCHEMICALS - 1
            Ion(counter) = a.Ion(counter)
        Next
        CO2 = a.CO2
        Pressure(PressureUnits.PSI) = a.Pressure(PressureUnits.PSI)
        PH = a.PH
        Temperature.Celsius = a.Temperature.Celsius
        Acidity = a.Acidity
        Alkalinity = a.Alkalinity
        TotalAmmoniaAsN = a.TotalAmmoniaAsN
        NH3asNH3 = a.NH3asNH3
        CalculateSaturations()
    End Sub
    ''' <summary>
    ''' Me keeps its own flow and ions, so saturations are recomputed from those combined with a's
    ''' pH, temperature, CO2 and alkalinity.
    ''' </summary>
    Public Sub CopyStreamWithoutIons(ByRef a As clsImsdPoint)
        'make a copy of stream
        CO2 = a.CO2
        Pressure(PressureUnits.PSI) = a.Pressure(PressureUnits.PSI)
        PH = a.PH
        Temperature.Celsius = a.Temperature.Celsius
        Acidity = a.Acidity
        Alkalinity = a.Alkalinity
        TotalAmmoniaAsN = a.TotalAmmoniaAsN
        NH3asNH3 = a.NH3asNH3
        CalculateSaturations()
    End Sub

    ''' <summary>
    ''' Creates the holder on first use and then copies each term field by field; retData must not
    ''' be Nothing.
    ''' </summary>
    Public Sub SetpHCalcDataObj(ByVal retData As ClsModuleData)
        If pHCalcDataObj Is Nothing Then
            pHCalcDataObj = New pHCalcData
        End If
        pHCalcDataObj.A = retData.A
        pHCalcDataObj.ALPHA = retData.ALPHA
        pHCalcDataObj.B = retData.B
        pHCalcDataObj.BOH4_1 = retData.BOH4_1
        pHCalcDataObj.BOH4_2 = retData.BOH4_2
        pHCalcDataObj.BOH4_3 = retData.BOH4_3
        pHCalcDataObj.BT_1 = retData.BT_1
        pHCalcDataObj.BT_2 = retData.BT_2
        pHCalcDataObj.C = retData.C
        pHCalcDataObj.C1 = retData.C1
        pHCalcDataObj.CO2_1 = retData.CO2_1
        pHCalcDataObj.CO2_2 = retData.CO2_2
        pHCalcDataObj.CO2_3 = retData.CO2_3
        pHCalcDataObj.CO3_1 = retData.CO3_1
        pHCalcDataObj.CO3_2 = retData.CO3_2
        pHCalcDataObj.CO3_3 = retData.CO3_3
        pHCalcDataObj.H_1 = retData.H_1
        pHCalcDataObj.H_2 = retData.H_2
        pHCalcDataObj.H_3 = retData.H_3
        pHCalcDataObj.H2SO4 = retData.H2SO4
        pHCalcDataObj.HCL = retData.HCL
        pHCalcDataObj.HCO3_1 = retData.HCO3_1
        pHCalcDataObj.HCO3_2 = retData.HCO3_2
        pHCalcDataObj.HCO3_3 = retData.HCO3_3
        pHCalcDataObj.K1 = retData.K1
        pHCalcDataObj.K2 = retData.K2
        pHCalcDataObj.KB = retData.KB
        pHCalcDataObj.LNKB = retData.LNKB
        pHCalcDataObj.NAOH = retData.NAOH
        pHCalcDataObj.OH_1 = retData.OH_1
        pHCalcDataObj.OH_2 = retData.OH_2
        pHCalcDataObj.OH_3 = retData.OH_3
        pHCalcDataObj.pK1 = retData.pK1
        pHCalcDataObj.pK2 = retData.pK2
        pHCalcDataObj.S = retData.S
    End Sub

    ''' <summary>
    ''' Copies into Me's own holder instead of keeping a reference to retData, so later changes to
    ''' retData's fields are not seen here.
    ''' </summary>
    Public Sub SetpHCalcDataObj(ByVal retData As pHCalcData)
        If pHCalcDataObj Is Nothing Then
            pHCalcDataObj = New pHCalcData
        End If
        pHCalcDataObj.A = retData.A
        pHCalcDataObj.ALPHA = retData.ALPHA
        pHCalcDataObj.B = retData.B
        pHCalcDataObj.BOH4_1 = retData.BOH4_1
        pHCalcDataObj.BOH4_2 = retData.BOH4_2
        pHCalcDataObj.BOH4_3 = retData.BOH4_3
        pHCalcDataObj.BT_1 = retData.BT_1
        pHCalcDataObj.BT_2 = retData.BT_2
        pHCalcDataObj.C = retData.C
        pHCalcDataObj.C1 = retData.C1
        pHCalcDataObj.CO2_1 = retData.CO2_1
        pHCalcDataObj.CO2_2 = retData.CO2_2
        pHCalcDataObj.CO2_3 = retData.CO2_3
        pHCalcDataObj.CO3_1 = retData.CO3_1
        pHCalcDataObj.CO3_2 = retData.CO3_2
        pHCalcDataObj.CO3_3 = retData.CO3_3
        pHCalcDataObj.H_1 = retData.H_1
        pHCalcDataObj.H_2 = retData.H_2
        pHCalcDataObj.H_3 = retData.H_3
        pHCalcDataObj.H2SO4 = retData.H2SO4
        pHCalcDataObj.HCL = retData.HCL
        pHCalcDataObj.HCO3_1 = retData.HCO3_1
        pHCalcDataObj.HCO3_2 = retData.HCO3_2
        pHCalcDataObj.HCO3_3 = retData.HCO3_3
        pHCalcDataObj.K1 = retData.K1
        pHCalcDataObj.K2 = retData.K2
        pHCalcDataObj.KB = retData.KB
        pHCalcDataObj.LNKB = retData.LNKB
        pHCalcDataObj.NAOH = retData.NAOH
        pHCalcDataObj.OH_1 = retData.OH_1
        pHCalcDataObj.OH_2 = retData.OH_2
        pHCalcDataObj.OH_3 = retData.OH_3
        pHCalcDataObj.pK1 = retData.pK1
        pHCalcDataObj.pK2 = retData.pK2
        pHCalcDataObj.S = retData.S
    End Sub

    ''' <summary>
    ''' Fills retdata in place with the stored pH terms plus this stream's current pH, TDS,
    ''' temperature, boron, bicarbonate and ionic strength, the same inputs AddStreams gives
    ''' ClsCalc; SetpHCalcDataObj must have run first or pHCalcDataObj is Nothing.
    ''' </summary>
    Public Sub GetModuleData(ByRef retdata As ClsModuleData)
        With retdata
            .A = pHCalcDataObj.A
            .ALPHA = pHCalcDataObj.ALPHA
            .B = pHCalcDataObj.B
            .BOH4_1 = pHCalcDataObj.BOH4_1
            .BOH4_2 = pHCalcDataObj.BOH4_2
            .BOH4_3 = pHCalcDataObj.BOH4_3
            .BT_1 = pHCalcDataObj.BT_1
            .BT_2 = pHCalcDataObj.BT_2
            .C = pHCalcDataObj.C
            .C1 = pHCalcDataObj.C1
            .CO2_1 = pHCalcDataObj.CO2_1
            .CO2_2 = pHCalcDataObj.CO2_2
            .CO2_3 = pHCalcDataObj.CO2_3
            .CO3_1 = pHCalcDataObj.CO3_1
            .CO3_2 = pHCalcDataObj.CO3_2
            .CO3_3 = pHCalcDataObj.CO3_3
            .H_1 = pHCalcDataObj.H_1
            .H_2 = pHCalcDataObj.H_2
            .H_3 = pHCalcDataObj.H_3
            .H2SO4 = pHCalcDataObj.H2SO4
            .HCL = pHCalcDataObj.HCL
            .HCO3_1 = pHCalcDataObj.HCO3_1
            .HCO3_2 = pHCalcDataObj.HCO3_2
            .HCO3_3 = pHCalcDataObj.HCO3_3
            .K1 = pHCalcDataObj.K1
            .K2 = pHCalcDataObj.K2
            .KB = pHCalcDataObj.KB
            .LNKB = pHCalcDataObj.LNKB
            .NAOH = pHCalcDataObj.NAOH
            .OH_1 = pHCalcDataObj.OH_1
            .OH_2 = pHCalcDataObj.OH_2
            .OH_3 = pHCalcDataObj.OH_3
            .pK1 = pHCalcDataObj.pK1
            .pK2 = pHCalcDataObj.pK2
            .S = pHCalcDataObj.S

            ' Also get other information that is needed for pH calTculations
            .pH = PH
            .TDS = Tds
            .Temp = Temperature.Celsius
            .Boron = Ion(IonNames.b)
            .HCO3 = Ion(IonNames.HCO3)
            .IonicStrength = IonicStrength
        End With
    End Sub


End Class

''' <summary>
''' Plain holder of saturation and scaling index values, each a Single starting at zero.
''' </summary>
Public Class clsSaturations
    Public Property CaSO4() As Single = 0.0
    Public Property BaSO4() As Single = 0
    Public Property SrSO4() As Single = 0
    Public Property CaF2() As Single = 0
    Public Property SiO2() As Single = 0
    Public Property Langlier() As Single = 0
    Public Property StiffDavis() As Single = 0
    Public Property Ryznar() As Single = 0
    Public Property Ca_PO4() As Single = 0
    Public Property CCPP As Single = 0
End Class
''' <summary>
''' Groups the feed, permeate and reject channels with a pressure; each field is Nothing until
''' assigned.
''' </summary>
Public Class clsFiniteElement
    Public Feed As clsChannel
    Public Permeate As clsChannel
    Public Reject As clsChannel
    Public DP As clsPressure

End Class
