' Fills the data tables and parameters that feed the design report's ReportViewer pages. Each
' Add...Data method appends one row to a form-level DataTable for the third or fourth page
' (stages, ions or saturation). It reads the row count, adds a blank row, then writes formatted
' values into that row by index. The unit-row methods always write to row 0, so they must run
' before any data rows are added to the same table. The remaining methods set report parameters on
' ReportViewer1.LocalReport, and Pass1CostCalculationPrinting ties them together for the one-pass
' cost report.
Imports ImsdObjects
Imports Microsoft.Reporting.WinForms

Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Appends one stage row to the third-page stage table. Numeric inputs arrive as strings and
    ''' are parsed with Val before formatting. The "Actual" and "Limit" arguments are stored as
    ''' given, so callers can pass ready-made text such as flags or ranges. Unit strings are copied
    ''' onto every stage row. FlowRejectLimit is optional and stored as an empty string when
    ''' omitted.
    ''' </summary>
    Public Sub AddThirdPageStagesData(ByVal StageNo As String, ByVal PermeateFlow As String, ByVal FlowFeed As String, ByVal FlowFeedActual As String, ByVal FlowFeedLimit As String, ByVal FlowConc As String, ByVal FlowConcActual As String, ByVal Flux As String, _
                                      ByVal FluxLimit As String, ByVal Beta As String, ByVal BetaLimit As String, ByVal DP As String, ByVal NDP As String, ByVal ThrotPressure As String, ByVal BoostPressure As String, ByVal ConcPressure As String, ByVal PermeateTDS As String, ByVal ElmentType As String, ByVal ElementQTY As String, ByVal Array As String, _
                                      ByVal FlowPermUnit As String, ByVal FlowFeedUnit As String, ByVal FlowConcUnit As String, ByVal FluxUnit1 As String, ByVal PressureUnit1 As String, ByVal FluxUnit2 As String, ByVal PressureUnit2 As String, ByVal PressureUnit3 As String, ByVal PressureUnit4 As String, ByVal IonUnit As String,
                                     Optional ByVal FlowRejectLimit As String = "")
        With dtThirdPageStageData
            ' The count is read before Add, so it is the zero-based index of the row Add creates.
            ' For example, a table holding a unit row and one stage row gives intRow = 2, which is
            ' the new third row.
            Dim intRow As Integer = .Rows.Count
            With .Rows
                ' DataRowCollection.Add with no arguments appends one blank row at the end of the
                ' table. Every column not written below keeps its default value.
                .Add()
                .Item(intRow).Item("StageNo") = StageNo
                ' Val reads only the leading numeric part of the string and gives 0 for empty or
                ' non-numeric text. So "12.34" is written as "12.3", and "" or "n/a" is written as
                ' "0.0". The "#0.0" pattern always keeps one digit before and one after the
                ' decimal point.
                .Item(intRow).Item("PermFlow") = Val(PermeateFlow).ToString("#0.0")
                .Item(intRow).Item("FlowFeed") = Val(FlowFeed).ToString("#0.0")
                ' Stored without Val or formatting, so whatever text the caller built appears
                ' unchanged in the report.
                .Item(intRow).Item("FlowFeedActual") = FlowFeedActual
                .Item(intRow).Item("FlowFeedLimit") = FlowFeedLimit
                .Item(intRow).Item("FlowConc") = Val(FlowConc).ToString("#0.0")
                .Item(intRow).Item("FlowConcActual") = FlowConcActual
                ' Filled from the optional argument. When the caller omits it, the column holds an
                ' empty string rather than DBNull.
                .Item(intRow).Item("FlowRejectLimit") = FlowRejectLimit
                .Item(intRow).Item("Flux") = Val(Flux).ToString("#0.0")
                .Item(intRow).Item("FluxLimit") = Val(FluxLimit).ToString("#0.0")
                ' Beta and its limit get two decimals, unlike the one-decimal flow, flux and
                ' pressure columns. For example, Val("1.137") is written as "1.14".
                .Item(intRow).Item("Beta") = Val(Beta).ToString("#0.00")
                .Item(intRow).Item("BetaLimit") = Val(BetaLimit).ToString("#0.00")
                .Item(intRow).Item("DP") = Val(DP).ToString("#0.0")
                .Item(intRow).Item("NDP") = Val(NDP).ToString("#0.0")
                .Item(intRow).Item("ThrotPress") = Val(ThrotPressure).ToString("#0.0")
                .Item(intRow).Item("BoosterPress") = Val(BoostPressure).ToString("#0.0")
                .Item(intRow).Item("ConcPress") = Val(ConcPressure).ToString("#0.0")
                .Item(intRow).Item("PermTDS") = Val(PermeateTDS).ToString("#0.0")
                ' Element type, quantity and array layout are descriptive text and are copied as
                ' given.
                .Item(intRow).Item("ElementType") = ElmentType
                .Item(intRow).Item("ElementQuantity") = ElementQTY
                .Item(intRow).Item("ElementArray") = Array
                ' The unit columns repeat the same unit text on each stage row, so the report can
                ' read units from whichever row it is rendering.
                .Item(intRow).Item("FlowPermUnit") = FlowPermUnit
                .Item(intRow).Item("FlowFeedUnit") = FlowFeedUnit
                .Item(intRow).Item("FlowConcUnit") = FlowConcUnit
                .Item(intRow).Item("FluxUnit1") = FluxUnit1
                .Item(intRow).Item("PressureUnit1") = PressureUnit1
                .Item(intRow).Item("FluxUnit2") = FluxUnit2
                .Item(intRow).Item("PressureUnit2") = PressureUnit2
                .Item(intRow).Item("PressureUnit3") = PressureUnit3
                .Item(intRow).Item("PressureUnit4") = PressureUnit4
                .Item(intRow).Item("IonUnit") = IonUnit
            End With
        End With
    End Sub

    ''' <summary>
    ''' Appends one ion row to the third-page ion table. It holds raw, feed and permeate values plus
    ''' up to six concentrate streams, each with a concentration, a TDS and a pH. Concentrate
    ''' streams 2 to 6 are optional. An omitted Single defaults to 0, so an unused stream prints as
    ''' "0.0" for its value and "0.00" for its TDS and pH, not as a blank.
    ''' </summary>
    Public Sub AddThirdPageIonData(ByVal IonName As String, ByVal RawWaterVal As Single, ByVal FeedWaterVal As Single,
                                   ByVal PermeateWaterVal As Single, ByVal ConcWaterVal1 As Single, ByVal RawWaterTDS As Single,
                                   ByVal FeedWaterTDS As Single, ByVal PermeateWaterTDS As Single, ByVal ConcWaterTDS1 As Single,
                                   ByVal RawWaterPh As Single, ByVal FeedWaterPh As Single, ByVal PermeateWaterPh As Single,
                                    ByVal ConcWaterPH1 As Single, Optional ByVal ConcWaterVal2 As Single = Nothing, Optional ByVal ConcWaterVal3 As Single = Nothing,
                                   Optional ByVal ConcWaterVal4 As Single = Nothing, Optional ByVal ConcWaterVal5 As Single = Nothing, Optional ByVal ConcWaterVal6 As Single = Nothing,
                                   Optional ByVal ConcWaterTDS2 As Single = Nothing, Optional ByVal ConcWaterTDS3 As Single = Nothing,
                                   Optional ByVal ConcWaterTDS4 As Single = Nothing, Optional ByVal ConcWaterTDS5 As Single = Nothing, Optional ByVal ConcWaterTDS6 As Single = Nothing,
                                   Optional ByVal ConcWaterPH2 As Single = Nothing, Optional ByVal ConcWaterPH3 As Single = Nothing,
                                   Optional ByVal ConcWaterPH4 As Single = Nothing, Optional ByVal ConcWaterPH5 As Single = Nothing,
                                   Optional ByVal ConcWaterPH6 As Single = Nothing)
        With dtThirdPageIonData
            ' Same append pattern as the stage methods: the pre-Add count indexes the new row.
            Dim intRow As Integer = .Rows.Count
            With .Rows
                .Add()
                .Item(intRow).Item("IonName") = IonName
                ' Ions named Ba or Sr get three decimals for raw and feed water, so small
                ' concentrations keep a significant digit. For example, 0.0042 prints as "0.004"
                ' here, where two decimals would give "0.00". Every other name gets two decimals.
                ' The comparison is on the name string exactly as passed.
                If IonName = "Ba" Or IonName = "Sr" Then
                    .Item(intRow).Item("RawWaterValue") = RawWaterVal.ToString("#0.000")
                    .Item(intRow).Item("FeedWaterValue") = FeedWaterVal.ToString("#0.000")
                Else
                    .Item(intRow).Item("RawWaterValue") = RawWaterVal.ToString("#0.00")
                    .Item(intRow).Item("FeedWaterValue") = FeedWaterVal.ToString("#0.00")
                End If
                ' Permeate concentration always uses three decimals, whatever the ion. Concentrate
                ' values use one decimal.
                .Item(intRow).Item("PermeateWaterValue") = PermeateWaterVal.ToString("0.000")
                ' Stream 1 is required. Streams 2 to 6 below print their optional values, so they
                ' show 0 when the caller supplies fewer stages.
                .Item(intRow).Item("ConcentrateWaterValue1") = ConcWaterVal1.ToString("0.0")
                .Item(intRow).Item("ConcentrateWaterValue2") = ConcWaterVal2.ToString("0.0")
                .Item(intRow).Item("ConcentrateWaterValue3") = ConcWaterVal3.ToString("0.0")
                .Item(intRow).Item("ConcentrateWaterValue4") = ConcWaterVal4.ToString("0.0")
                .Item(intRow).Item("ConcentrateWaterValue5") = ConcWaterVal5.ToString("0.0")
                .Item(intRow).Item("ConcentrateWaterValue6") = ConcWaterVal6.ToString("0.0")
                ' TDS and pH for all streams use two decimals, which keeps them comparable across
                ' columns.
                .Item(intRow).Item("RawWaterTDS") = RawWaterTDS.ToString("0.00")
                .Item(intRow).Item("FeedWaterTDS") = FeedWaterTDS.ToString("0.00")
                .Item(intRow).Item("PermeateWaterTDS") = PermeateWaterTDS.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS1") = ConcWaterTDS1.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS2") = ConcWaterTDS2.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS3") = ConcWaterTDS3.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS4") = ConcWaterTDS4.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS5") = ConcWaterTDS5.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS6") = ConcWaterTDS6.ToString("0.00")
                .Item(intRow).Item("RawWaterPh") = RawWaterPh.ToString("0.00")
                .Item(intRow).Item("FeedWaterPh") = FeedWaterPh.ToString("0.00")
                .Item(intRow).Item("PermeateWaterPh") = PermeateWaterPh.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh1") = ConcWaterPH1.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh2") = ConcWaterPH2.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh3") = ConcWaterPH3.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh4") = ConcWaterPH4.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh5") = ConcWaterPH5.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh6") = ConcWaterPH6.ToString("0.00")
            End With
        End With
    End Sub
    ''' <summary>
    ''' A variant of AddThirdPageIonData with two permeate streams (front and back) and a single
    ''' concentrate stream. Rows go into the same dtThirdPageIonData table, so that table must
    ''' define both column sets. Each row fills only the columns of the method that created it. The
    ''' unsuffixed ConcentrateWaterValue, ConcentrateWaterTDS and ConcentrateWaterPh columns are
    ''' used only by this method.
    ''' </summary>
    Public Sub AddThirdPageSplitPartialERDIonData(ByVal IonName As String, ByVal RawWaterVal As Single, ByVal FeedWaterVal As Single,
                                 ByVal PermeateFrontWaterVal As Single, ByVal PermeateBackWaterVal As Single, ByVal ConcWaterVal As Single, ByVal RawWaterTDS As Single,
                                 ByVal FeedWaterTDS As Single, ByVal PermeateFrontWaterTDS As Single, ByVal PermeateBackWaterTDS As Single,
                                 ByVal ConcentrateWaterTDS As Single,
                                 ByVal RawWaterPh As Single, ByVal FeedWaterPh As Single, ByVal PermeateFrontWaterPh As Single,
                                  ByVal PermeateBackWaterPh As Single, ByVal ConcentrateWaterPh As Single)
        ' The pre-Add row count is the index of the row appended below.
        With dtThirdPageIonData
            Dim intRow As Integer = .Rows.Count
            With .Rows
                .Add()
                .Item(intRow).Item("IonName") = IonName
                ' Same rule as the standard ion row: Ba and Sr raw and feed values get three
                ' decimals, and all other ions get two.
                If IonName = "Ba" Or IonName = "Sr" Then
                    .Item(intRow).Item("RawWaterValue") = RawWaterVal.ToString("#0.000")
                    .Item(intRow).Item("FeedWaterValue") = FeedWaterVal.ToString("#0.000")
                Else
                    .Item(intRow).Item("RawWaterValue") = RawWaterVal.ToString("#0.00")
                    .Item(intRow).Item("FeedWaterValue") = FeedWaterVal.ToString("#0.00")
                End If
                ' Front and back permeate concentrations both use three decimals, matching the
                ' single-permeate layout.
                .Item(intRow).Item("PermeateFrontWaterValue") = PermeateFrontWaterVal.ToString("0.000")
                .Item(intRow).Item("PermeateBackWaterValue") = PermeateBackWaterVal.ToString("0.000")
                ' The one concentrate stream uses one decimal, as the numbered streams do in the
                ' standard layout.
                .Item(intRow).Item("ConcentrateWaterValue") = ConcWaterVal.ToString("0.0")
                .Item(intRow).Item("RawWaterTDS") = RawWaterTDS.ToString("0.00")
                .Item(intRow).Item("FeedWaterTDS") = FeedWaterTDS.ToString("0.00")
                ' Front and back permeate TDS use three decimals, while raw, feed and concentrate
                ' TDS use two.
                .Item(intRow).Item("PermeateFrontWaterTDS") = PermeateFrontWaterTDS.ToString("0.000")
                .Item(intRow).Item("PermeateBackWaterTDS") = PermeateBackWaterTDS.ToString("0.000")
                .Item(intRow).Item("ConcentrateWaterTDS") = ConcentrateWaterTDS.ToString("0.00")
                .Item(intRow).Item("RawWaterPh") = RawWaterPh.ToString("0.00")
                .Item(intRow).Item("FeedWaterPh") = FeedWaterPh.ToString("0.00")
                .Item(intRow).Item("PermeateFrontWaterPh") = PermeateFrontWaterPh.ToString("0.00")
                .Item(intRow).Item("PermeateBackWaterPh") = PermeateBackWaterPh.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh") = ConcentrateWaterPh.ToString("0.00")
            End With
        End With
    End Sub

    ''' <summary>
    ''' Appends one saturation row to the third-page saturation table. Every argument is a string
    ''' and is stored unchanged, so the caller does all the formatting. Each water stage has a value
    ''' and an "Actual" companion column. SatLimits defaults to an empty string.
    ''' </summary>
    Public Sub AddThirdPageSaturationData(ByVal SatName As String, ByVal RawWaterVal As String, ByVal ActualRawWaterVal As String, ByVal FeedWaterVal As String, ByVal ActualFeedWaterVal As String, ByVal ConcWaterVal As String, ByVal ActualConcWaterVal As String, Optional ByVal SatLimits As String = "")
        With dtThirdPageSatData
            Dim intRow As Integer = .Rows.Count
            With .Rows
                .Add()
                .Item(intRow).Item("SaturationName") = SatName
                ' No Val or number format is applied here, unlike the stage and ion adders. Text
                ' such as a percentage sign or a marker reaches the report exactly as passed.
                .Item(intRow).Item("RawWaterValue") = RawWaterVal
                .Item(intRow).Item("ActualRawWaterValue") = ActualRawWaterVal
                .Item(intRow).Item("FeedWaterValue") = FeedWaterVal
                .Item(intRow).Item("ActualFeedWaterValue") = ActualFeedWaterVal
                .Item(intRow).Item("ConcentrateWaterValue") = ConcWaterVal
                .Item(intRow).Item("ActualConcentrateWaterValue") = ActualConcWaterVal
                ' Holds an empty string when the caller omits limits, which keeps the column
                ' non-null for the report.
                .Item(intRow).Item("SatLimits") = SatLimits
            End With
        End With
    End Sub

    ''' <summary>
    ''' Fourth-page counterpart of AddThirdPageStagesData, using the same formatting rules. It has
    ''' no FlowFeedLimit or FlowRejectLimit arguments, so those columns are never written by this
    ''' method.
    ''' </summary>
    Public Sub AddFourthPageStagesData(ByVal StageNo As String, ByVal PermeateFlow As String, ByVal FlowFeed As String, ByVal FlowFeedActual As String, ByVal FlowConc As String, ByVal FlowConcActual As String, ByVal Flux As String, ByVal FluxLimit As String, ByVal Beta As String, ByVal BetaLimit As String, ByVal DP As String, ByVal NDP As String, ByVal ThrotPressure As String, ByVal BoostPressure As String, ByVal ConcPressure As String, ByVal PermeateTDS As String, ByVal ElmentType As String, ByVal ElementQTY As String, ByVal Array As String, ByVal FlowPermUnit As String, ByVal FlowFeedUnit As String, ByVal FlowConcUnit As String, ByVal FluxUnit1 As String, ByVal PressureUnit1 As String, ByVal FluxUnit2 As String, ByVal PressureUnit2 As String, ByVal PressureUnit3 As String, ByVal PressureUnit4 As String, ByVal IonUnit As String)
        With dtFourthPageStageData
            ' The row count is read before Add, so it indexes the row about to be appended.
            Dim intRow As Integer = .Rows.Count
            With .Rows
                .Add()
                .Item(intRow).Item("StageNo") = StageNo
                .Item(intRow).Item("PermFlow") = Val(PermeateFlow).ToString("#0.0")
                .Item(intRow).Item("FlowFeed") = Val(FlowFeed).ToString("#0.0")
                ' Actual flow text is passed through unformatted, as on the third page.
                .Item(intRow).Item("FlowFeedActual") = FlowFeedActual
                .Item(intRow).Item("FlowConc") = Val(FlowConc).ToString("#0.0")
                .Item(intRow).Item("FlowConcActual") = FlowConcActual
                .Item(intRow).Item("Flux") = Val(Flux).ToString("#0.0")
                .Item(intRow).Item("FluxLimit") = Val(FluxLimit).ToString("#0.0")
                .Item(intRow).Item("Beta") = Val(Beta).ToString("#0.00")
                .Item(intRow).Item("BetaLimit") = Val(BetaLimit).ToString("#0.00")
                .Item(intRow).Item("DP") = Val(DP).ToString("#0.0")
                .Item(intRow).Item("NDP") = Val(NDP).ToString("#0.0")
                .Item(intRow).Item("ThrotPress") = Val(ThrotPressure).ToString("#0.0")
                .Item(intRow).Item("BoosterPress") = Val(BoostPressure).ToString("#0.0")
                .Item(intRow).Item("ConcPress") = Val(ConcPressure).ToString("#0.0")
                .Item(intRow).Item("PermTDS") = Val(PermeateTDS).ToString("#0.0")
                .Item(intRow).Item("ElementType") = ElmentType
                .Item(intRow).Item("ElementQuantity") = ElementQTY
                .Item(intRow).Item("ElementArray") = Array
                .Item(intRow).Item("FlowPermUnit") = FlowPermUnit
                .Item(intRow).Item("FlowFeedUnit") = FlowFeedUnit
                .Item(intRow).Item("FlowConcUnit") = FlowConcUnit
                .Item(intRow).Item("FluxUnit1") = FluxUnit1
                .Item(intRow).Item("PressureUnit1") = PressureUnit1
                .Item(intRow).Item("FluxUnit2") = FluxUnit2
                .Item(intRow).Item("PressureUnit2") = PressureUnit2
                .Item(intRow).Item("PressureUnit3") = PressureUnit3
                .Item(intRow).Item("PressureUnit4") = PressureUnit4
                .Item(intRow).Item("IonUnit") = IonUnit
            End With
        End With
    End Sub
    ''' <summary>
    ''' Fourth-page counterpart of AddThirdPageIonData. It adds optional post-treatment (PT...) and
    ''' degasser (Degassed...) value, TDS and pH columns. Every optional Single defaults to 0, so a
    ''' design with no post-treatment or degasser still gets rows showing "0.00" in those columns.
    ''' </summary>
    Public Sub AddFourthPageIonData(ByVal IonName As String, ByVal RawWaterVal As Single, ByVal FeedWaterVal As Single, ByVal PermeateWaterVal As Single, ByVal ConcWaterVal1 As Single, ByVal RawWaterTDS As Single, ByVal FeedWaterTDS As Single, ByVal PermeateWaterTDS As Single, ByVal ConcWaterTDS1 As Single, ByVal RawWaterPh As Single, ByVal FeedWaterPh As Single, ByVal PermeateWaterPh As Single, ByVal ConcWaterPH1 As Single, Optional ByVal ConcWaterVal2 As Single = Nothing, Optional ByVal ConcWaterVal3 As Single = Nothing, Optional ByVal ConcWaterVal4 As Single = Nothing, Optional ByVal ConcWaterVal5 As Single = Nothing, Optional ByVal ConcWaterVal6 As Single = Nothing, Optional ByVal ConcWaterTDS2 As Single = Nothing, Optional ByVal ConcWaterTDS3 As Single = Nothing, Optional ByVal ConcWaterTDS4 As Single = Nothing, Optional ByVal ConcWaterTDS5 As Single = Nothing, Optional ByVal ConcWaterTDS6 As Single = Nothing, Optional ByVal ConcWaterPH2 As Single = Nothing, Optional ByVal ConcWaterPH3 As Single = Nothing, Optional ByVal ConcWaterPH4 As Single = Nothing, Optional ByVal ConcWaterPH5 As Single = Nothing, Optional ByVal ConcWaterPH6 As Single = Nothing, Optional ByVal PTValue As Single = Nothing, Optional ByVal PTTDS As Single = Nothing, Optional ByVal PTPh As Single = Nothing, Optional ByVal DegassedValue As Single = Nothing, Optional ByVal DegassedTDS As Single = Nothing, Optional ByVal DegassedPh As Single = Nothing)
        With dtFourthPageIonData
            Dim intRow As Integer = .Rows.Count
            With .Rows
                .Add()
                .Item(intRow).Item("IonName") = IonName
                ' Same Ba/Sr rule: three decimals for raw and feed water, two for all other ions.
                If IonName = "Ba" Or IonName = "Sr" Then
                    .Item(intRow).Item("RawWaterValue") = RawWaterVal.ToString("#0.000")
                    .Item(intRow).Item("FeedWaterValue") = FeedWaterVal.ToString("#0.000")
                Else
                    .Item(intRow).Item("RawWaterValue") = RawWaterVal.ToString("#0.00")
                    .Item(intRow).Item("FeedWaterValue") = FeedWaterVal.ToString("#0.00")
                End If
                .Item(intRow).Item("PermeateWaterValue") = PermeateWaterVal.ToString("0.000")
                .Item(intRow).Item("ConcentrateWaterValue1") = ConcWaterVal1.ToString("0.0")
                ' Optional concentrate streams 2 to 6 print 0 when not supplied.
                .Item(intRow).Item("ConcentrateWaterValue2") = ConcWaterVal2.ToString("0.0")
                .Item(intRow).Item("ConcentrateWaterValue3") = ConcWaterVal3.ToString("0.0")
                .Item(intRow).Item("ConcentrateWaterValue4") = ConcWaterVal4.ToString("0.0")
                .Item(intRow).Item("ConcentrateWaterValue5") = ConcWaterVal5.ToString("0.0")
                .Item(intRow).Item("ConcentrateWaterValue6") = ConcWaterVal6.ToString("0.0")
                'Fourthpagedata is used for post treatment and degasser data
                .Item(intRow).Item("PostTreatment") = PTValue.ToString("0.00")
                ' Degasser value uses two decimals, like the post-treatment value above it.
                .Item(intRow).Item("DegasserValue") = DegassedValue.ToString("0.00")
                .Item(intRow).Item("RawWaterTDS") = RawWaterTDS.ToString("0.00")
                .Item(intRow).Item("FeedWaterTDS") = FeedWaterTDS.ToString("0.00")
                .Item(intRow).Item("PermeateWaterTDS") = PermeateWaterTDS.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS1") = ConcWaterTDS1.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS2") = ConcWaterTDS2.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS3") = ConcWaterTDS3.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS4") = ConcWaterTDS4.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS5") = ConcWaterTDS5.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterTDS6") = ConcWaterTDS6.ToString("0.00")
                ' Post-treatment and degasser TDS follow the two-decimal TDS format of the other
                ' streams.
                .Item(intRow).Item("PostTreatmentTDS") = PTTDS.ToString("0.00")
                .Item(intRow).Item("DegasserTDS") = DegassedTDS.ToString("0.00")

                .Item(intRow).Item("RawWaterPh") = RawWaterPh.ToString("0.00")
                .Item(intRow).Item("FeedWaterPh") = FeedWaterPh.ToString("0.00")
                .Item(intRow).Item("PermeateWaterPh") = PermeateWaterPh.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh1") = ConcWaterPH1.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh2") = ConcWaterPH2.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh3") = ConcWaterPH3.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh4") = ConcWaterPH4.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh5") = ConcWaterPH5.ToString("0.00")
                .Item(intRow).Item("ConcentrateWaterPh6") = ConcWaterPH6.ToString("0.00")
                'Fourthpagedata is used for post treatment and degasser data
                .Item(intRow).Item("PostTreatmentPh") = PTPh.ToString("0.00")
                ' Degasser pH uses the same two-decimal pH format. The column name spells it
                ' "DegasserPH", in capitals, unlike "PostTreatmentPh".
                .Item(intRow).Item("DegasserPH") = DegassedPh.ToString("0.00")
            End With
        End With
    End Sub
    ''' <summary>
    ''' Fourth-page counterpart of AddThirdPageSaturationData. It stores the same string columns
    ''' unchanged, and SatLimits is optional.
    ''' </summary>
    Public Sub AddFourthPageSaturationData(ByVal SatName As String, ByVal RawWaterVal As String, ByVal ActualRawWaterVal As String, ByVal FeedWaterVal As String, ByVal ActualFeedWaterVal As String, ByVal ConcWaterVal As String, ByVal ActualConcWaterVal As String, Optional ByVal SatLimits As String = "")
        With dtFourthPageSatData
            Dim intRow As Integer = .Rows.Count
            With .Rows
                .Add()
                .Item(intRow).Item("SaturationName") = SatName
                .Item(intRow).Item("RawWaterValue") = RawWaterVal
                .Item(intRow).Item("ActualRawWaterValue") = ActualRawWaterVal
                .Item(intRow).Item("FeedWaterValue") = FeedWaterVal
                .Item(intRow).Item("ActualFeedWaterValue") = ActualFeedWaterVal
                .Item(intRow).Item("ConcentrateWaterValue") = ConcWaterVal
                .Item(intRow).Item("ActualConcentrateWaterValue") = ActualConcWaterVal
                ' An omitted limit is stored as an empty string.
                .Item(intRow).Item("SatLimits") = SatLimits
            End With
        End With
    End Sub
    ''' <summary>
    ''' Passes the first five entries of ionNamesToPrint to the report as spIon1Name to spIon5Name.
    ''' It also sets the permeateQuality caption. ionNamesToPrint must have at least five elements,
    ''' or indexing throws. Each parameter is applied by a separate SetParameters call.
    ''' </summary>
    Public Sub PermeateIonSelectionTitle()
        Dim ionParam1 As New ReportParameter
        ionParam1.Name = "spIon1Name"
        ' In Visual Basic, a string compared with "" is also equal when it is Nothing. So a
        ' Nothing entry takes this branch and is sent as an empty string instead of a null value.
        ' Any other entry is passed through unchanged.
        If ionNamesToPrint(0) = "" Then
            ionParam1.Values.Add("")
        Else
            ionParam1.Values.Add(ionNamesToPrint(0))
        End If

        ' Parameters are applied one at a time. The names must exist in the currently loaded
        ' report definition, or LocalReport.SetParameters throws.
        ReportViewer1.LocalReport.SetParameters(ionParam1)

        Dim ionParam2 As New ReportParameter
        ionParam2.Name = "spIon2Name"
        If ionNamesToPrint(1) = "" Then
            ionParam2.Values.Add("")
        Else
            ionParam2.Values.Add(ionNamesToPrint(1))
        End If

        ReportViewer1.LocalReport.SetParameters(ionParam2)

        Dim ionParam3 As New ReportParameter
        ionParam3.Name = "spIon3Name"
        If ionNamesToPrint(2) = "" Then
            ionParam3.Values.Add("")
        Else
            ionParam3.Values.Add(ionNamesToPrint(2))
        End If

        ReportViewer1.LocalReport.SetParameters(ionParam3)

        Dim ionParam4 As New ReportParameter
        ionParam4.Name = "spIon4Name"
        If ionNamesToPrint(3) = "" Then
            ionParam4.Values.Add("")
        Else
            ionParam4.Values.Add(ionNamesToPrint(3))
        End If

        ReportViewer1.LocalReport.SetParameters(ionParam4)

        Dim ionParam5 As New ReportParameter
        ionParam5.Name = "spIon5Name"
        If ionNamesToPrint(4) = "" Then
            ionParam5.Values.Add("")
        Else
            ionParam5.Values.Add(ionNamesToPrint(4))
        End If

        ReportViewer1.LocalReport.SetParameters(ionParam5)

        ' The caption is the localized word "Permeate" followed by the localized mode in brackets.
        Dim sdp As New ReportParameter
        sdp.Name = "permeateQuality"
        ' 0, 1 and 2 choose individual-element, stagewise-cumulative or passwise-cumulative
        ' wording, and 4 gives an empty caption. Any other value, such as 3, adds no value at all
        ' to sdp before it is set.
        If PermeateQuality = 0 Then
            sdp.Values.Add(gLanguage.GetValue(LangSelected, "Permeate") & " (" & gLanguage.GetValue(LangSelected, "Individual element") & ")")
        ElseIf PermeateQuality = 1 Then
            sdp.Values.Add(gLanguage.GetValue(LangSelected, "Permeate") & " (" & gLanguage.GetValue(LangSelected, "Stagewise cumulative") & ")")
        ElseIf PermeateQuality = 2 Then
            sdp.Values.Add(gLanguage.GetValue(LangSelected, "Permeate") & " (" & gLanguage.GetValue(LangSelected, "Passwise cumulative") & ")")
        ElseIf PermeateQuality = 4 Then
            sdp.Values.Add("")
        End If
        ' Set last, after the five ion-name parameters.
        ReportViewer1.LocalReport.SetParameters(sdp)
    End Sub
    ''' <summary>
    ''' Writes unit captions into the first-page stage table. Add appends a blank row, but values go
    ''' to index 0. So the unit row is the new row only when the table is empty at the call, which
    ''' is why it must run before any stage rows are added. Columns such as StageNo are left unset
    ''' on this row.
    ''' </summary>
    Public Sub AddUnitRowInFirstPageStageData(ByVal PermFlowUnit As String, ByVal FlowFeedUnit As String, ByVal FlowConcUnit As String, ByVal FluxUnit As String, ByVal DPUnit As String, ByVal NDPUnit As String, ByVal ThrottPressUnit As String, ByVal BoostPressUnit As String, ByVal ConcPressUnit As String, ByVal PermTDSUnit As String)
        With dtStageData.Rows
            .Add()
            ' Index 0 is fixed here, unlike the intRow pattern in the Add...Data methods, so this
            ' always targets the table's first row.
            .Item(0).Item("PermFlow") = PermFlowUnit
            .Item(0).Item("FlowFeed") = FlowFeedUnit
            .Item(0).Item("FlowConc") = FlowConcUnit
            .Item(0).Item("Flux") = FluxUnit
            .Item(0).Item("DP") = DPUnit
            .Item(0).Item("NDP") = NDPUnit
            .Item(0).Item("ThrotPress") = ThrottPressUnit
            .Item(0).Item("BoosterPress") = BoostPressUnit
            .Item(0).Item("ConcPress") = ConcPressUnit
            .Item(0).Item("PermTDS") = PermTDSUnit
        End With
    End Sub
    ''' <summary>
    ''' Third-page version of the unit-row writer. Call it on an empty dtThirdPageStageData before
    ''' AddThirdPageStagesData, so the units land in row 0 and the stage rows follow from index 1.
    ''' </summary>
    Public Sub AddUnitRowInThirdPageStageData(ByVal PermFlowUnit As String, ByVal FlowFeedUnit As String, ByVal FlowConcUnit As String, ByVal FluxUnit As String, ByVal DPUnit As String, ByVal NDPUnit As String, ByVal ThrottPressUnit As String, ByVal BoostPressUnit As String, ByVal ConcPressUnit As String, ByVal PermTDSUnit As String)
        With dtThirdPageStageData.Rows
            .Add()
            .Item(0).Item("PermFlow") = PermFlowUnit
            .Item(0).Item("FlowFeed") = FlowFeedUnit
            .Item(0).Item("FlowConc") = FlowConcUnit
            .Item(0).Item("Flux") = FluxUnit
            .Item(0).Item("DP") = DPUnit
            .Item(0).Item("NDP") = NDPUnit
            .Item(0).Item("ThrotPress") = ThrottPressUnit
            .Item(0).Item("BoosterPress") = BoostPressUnit
            .Item(0).Item("ConcPress") = ConcPressUnit
            .Item(0).Item("PermTDS") = PermTDSUnit
        End With
    End Sub
    ''' <summary>
    ''' Fourth-page version of the unit-row writer. It has the same precondition:
    ''' dtFourthPageStageData should be empty so that row 0 is the row just added.
    ''' </summary>
    Public Sub AddUnitRowInFourthPageStageData(ByVal PermFlowUnit As String, ByVal FlowFeedUnit As String, ByVal FlowConcUnit As String, ByVal FluxUnit As String, ByVal DPUnit As String, ByVal NDPUnit As String, ByVal ThrottPressUnit As String, ByVal BoostPressUnit As String, ByVal ConcPressUnit As String, ByVal PermTDSUnit As String)
        With dtFourthPageStageData.Rows
            .Add()
            .Item(0).Item("PermFlow") = PermFlowUnit
            .Item(0).Item("FlowFeed") = FlowFeedUnit
            .Item(0).Item("FlowConc") = FlowConcUnit
            .Item(0).Item("Flux") = FluxUnit
            .Item(0).Item("DP") = DPUnit
            .Item(0).Item("NDP") = NDPUnit
            .Item(0).Item("ThrotPress") = ThrottPressUnit
            .Item(0).Item("BoosterPress") = BoostPressUnit
            .Item(0).Item("ConcPress") = ConcPressUnit
            .Item(0).Item("PermTDS") = PermTDSUnit
        End With
    End Sub
    ''' <summary>
    ''' Builds the footer version text from the application's major and minor version, the ImsdData
    ''' version and indicateLevel, and sets it as the "version" report parameter.
    ''' </summary>
    Public Sub SetVersion()
        ' ProductVersion is split on dots. At least two parts are needed for the indexing below.
        Dim mostversion() As String = Application.ProductVersion.Split(".")
        Dim version = mostversion(0) & "." & mostversion(1)

        Dim version_Parameter As New ReportParameter
        version_Parameter.Name = "version"
        ' The result reads as the localized label, a space, then major.minor, a dot,
        ' ImsdData.GetVersion, a space and indicateLevel.
        version_Parameter.Values.Add(gLanguage.GetValue(LangSelected, " Version :") & " " + version & "." & ImsdData.GetVersion & " " + indicateLevel)
        ReportViewer1.LocalReport.SetParameters(version_Parameter)
    End Sub

    ''' <summary>
    ''' Prepares the one-pass cost calculation report. It switches ReportViewer1 to the embedded
    ''' CostCalculation definition, sets its title and heading parameters, then runs the shared
    ''' parameter, version, first-page and cost routines in a fixed order.
    ''' </summary>
    Public Sub Pass1CostCalculationPrinting()
        ' The report definition is selected first because SetParameters checks parameter names
        ' against the loaded report. Setting CostCalculationTitle before this line would target
        ' the previous report.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "GalsaVik.CostCalculation.rdlc"

        Dim CostCalculationTitle As New ReportParameter
        CostCalculationTitle.Name = "CostCalculationTitle"
        ' The title comes from the design form that the report is printed for.
        CostCalculationTitle.Values.Add(refDesForm.Title)
        ReportViewer1.LocalReport.SetParameters(CostCalculationTitle)
        Dim CalculationCost As New ReportParameter
        CalculationCost.Name = "CalculationCost"
        CalculationCost.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION OF INVESTMENT AND WATER COST"))
        ReportViewer1.LocalReport.SetParameters(CalculationCost)
        Dim CalculationResult As New ReportParameter
        CalculationResult.Name = "CalculationResult"
        CalculationResult.Values.Add(gLanguage.GetValue(LangSelected, "CALCULATION RESULTS"))
        ReportViewer1.LocalReport.SetParameters(CalculationResult)
        Dim PassCount As New ReportParameter
        PassCount.Name = "PassCount"
        ' ReportParameter values are strings, so the pass count is converted with CStr.
        PassCount.Values.Add(CStr(gPassCount.PassCount))
        ReportViewer1.LocalReport.SetParameters(PassCount)

        ' These calls run only after the cost report definition is loaded, so every parameter they
        ' set lands on this report.
        CommonParameter(False)
        SetVersion()
        FirstPagePassDataLeftSideOnePass()
        FirstPagePassDataRightSideOnePass()
        FirstPageStageData()
        FirstPageHeader1()
        CostInputData()
        CostResults()
    End Sub

End Class
