Imports ImsdDatabase
Imports ImsdObjects
Imports IMSD
Imports DrawObjects

Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds dtWarningData, the warnings section of the report, with one text row per exceeded
    ''' limit. Most checks do not recompute anything: they read the red or orange cell colours
    ''' already set on the design form and its results grid, then pull the design values and limits
    ''' only to word the message. Row order is fixed: per-stage grid checks, then lead element flux
    ''' and per-element pressure checks, then the temperature note, osmotic pressure, scaling
    ''' saturations and pH.
    ''' </summary>
    Public Sub WarningData()
        ''''''''''''''''''''''''''WARNINGDATA WITH QA LIMIT CHECK ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Dim tmpwater As New clsWaterTypes
        ''We will add column only if it is not added
        If dtWarningData.Columns.Count <= 0 Then dtWarningData.Columns.Add("fldName", Type.GetType("System.String"))
        ' Rows are cleared here but tmpRwCntWar is not set anywhere in this method. Every write
        ' below goes to Rows(tmpRwCntWar) right after Rows.Add, so the counter must already equal
        ' the emptied table's row count (0) when this runs, or messages land on the wrong rows or
        ' throw.
        dtWarningData.Rows.Clear()

        ' Holds a limit after unit conversion and two-decimal rounding. The first-pass and
        ' second-pass flux blocks both use it, and the lead element flux loop further down assigns
        ' it again for each stage, so no value carries from one section into the next.
        Dim defaultlimits As Single
        ' Holds the limit rounded to two decimals. Assigning the "#0.00" string to this Single
        ' relies on VB's implicit string-to-number conversion. For example, 16.9756 becomes
        ' "16.98" and then 16.98.
        Dim tmp2 As Single
        ' Holds the design's average flux from the form, rounded the same way as tmp2 so both
        ' sides are compared at equal precision. Val reads the leading number of the value and
        ' gives 0 when there is none.
        Dim tmpdesignlimits As Single

        ' Sets the water type to the design feed water for the system flux lookup. The per-stage
        ' loop sets it again for each pass.
        tmpwater.SetWaterTypeValue(refDesForm.tmpwatertype1)
        ' The system flux check runs only when the main form's first-pass flux box has a red
        ' background, and nothing here recomputes the flux. System.Drawing's Color equality
        ' compares a colour's known-colour state and name as well as its ARGB value. The box must
        ' therefore have been set to Color.Red itself, not to an equal FromArgb colour, for this
        ' branch to run. The same applies to every colour test in this method.
        If gMainForm.tbAverageFluxRate1.BackColor = Color.Red Then
            ' Unlike the per-stage lookups, this call passes a fixed level of 1 instead of gLevel
            ' and asks for the value in gfd. The system average flux limit therefore does not
            ' follow the limit level the user selected.
            defaultlimits = gLimits.GetValue("system_avg_flux", tmpwater.WaterType, 1, "gfd")  'Default Limit
            ' The label text is lowercased before the test, so "LMH" and "lmh" both trigger the
            ' conversion. Any other label text leaves the limit in gfd.
            If refDesForm.lblAvgFluxUnit.Text.ToLower = "lmh" Then
                ' Limits are stored in gfd. Dividing by 0.58908 gfd per lmh converts them to lmh
                ' when the form shows lmh. For example, 10 gfd / 0.58908 = 16.98 lmh.
                defaultlimits /= 0.58908079879832
            End If
            ' Val parses the form's value, ToString("#0.00") rounds it to two decimals, and the
            ' assignment turns the string back into a Single. For example, a flux of 15.237
            ' becomes 15.24.
            tmpdesignlimits = Val(refDesForm.tbAverageFluxRate1.Value).ToString("#0.00")
            ' Because the limit is rounded the same way, a design value that differs from it only
            ' past the second decimal counts as equal. For example, 16.984 and 16.976 both become
            ' 16.98.
            tmp2 = (defaultlimits).ToString("#0.00")
            If tmpdesignlimits <> tmp2 Then
            End If
        End If

        ' The second-pass flux box is only considered for two-pass designs.
        If gPassCount.PassCount = 2 Then
            ' This check is triggered by the red background of the main form's second-pass flux
            ' box, in the same way as the first-pass check.
            If gMainForm.tbAverageFluxRate2.BackColor = Color.Red Then
                ' Second-pass limits are always looked up under the RO Permeate water type.
                tmpwater.SetWaterTypeValue("RO Permeate")
                ' The lookup again uses the fixed level 1 and gfd, now under the RO Permeate water
                ' type set just above.
                defaultlimits = gLimits.GetValue("system_avg_flux", tmpwater.WaterType, 1, "gfd")  'Default Limit
                ' The same average flux unit label decides the conversion for both passes, so the
                ' two limits follow one unit rule.
                If refDesForm.lblAvgFluxUnit.Text.ToLower = "lmh" Then
                    defaultlimits /= 0.58908079879832
                End If
                tmpdesignlimits = Val(refDesForm.tbAverageFluxRate1.Value).ToString("#0.00")
                tmp2 = (defaultlimits).ToString("#0.00")
                If tmpdesignlimits <> tmp2 Then
                End If
            End If
        End If

        '------------------------------------------------------------------------------------------------------

        For nCalcResult As Integer = 0 To refDesForm.dgvCalculationResult.Rows.Count - 1
            ' New unit-conversion objects per grid row, so a conversion made for one row cannot
            ' carry into the next.
            Dim tmpFlow As ImsdObjects.clsFlow = New ImsdObjects.clsFlow
            ' A separate converter for concentrate flow limits. Loading a reject-flow limit into
            ' it leaves the feed flow conversion held in tmpFlow for the same row untouched.
            Dim tmpFlow2 As ImsdObjects.clsFlow = New ImsdObjects.clsFlow
            ' Converter for the element's feed pressure ceiling. It is loaded in psi and read back
            ' in the results pressure unit when that unit is bar.
            Dim tmppress As ImsdObjects.clsPressure = New ImsdObjects.clsPressure
            Dim tmpBeta As Single


            ' Pass and stage numbers parsed from the grid's "dgvArray" text. Both are Integers, so
            ' the one-character substrings are converted on assignment, and a non-digit character
            ' in either position throws.
            Dim tmpPass As Integer, tmpStage As Integer
            ' Feed flow limit for the current stage: in gpm, or converted to m3/h for the metric
            ' flow units. It is assigned before every message that prints it, so a value from an
            ' earlier row is never shown.
            Dim tmpFlowLimit As Single
            ' Concentrate flow limit. It is filled the same way as tmpFlowLimit but from the
            ' reject-flow keys.
            Dim tmpRejectFlowLimit As Single

            ' Highest beta for this grid row. It is shown in the beta message as converted to
            ' Single.
            tmpBeta = refDesForm.dgvCalculationResult.Rows(nCalcResult).Cells("dgvHighestBeta").Value

            ' The "dgvArray" cell is read as pass digit, one separator character, stage digit. For
            ' example, "1-3" gives pass 1, stage 3. Only single-digit passes and stages parse this
            ' way, and a value shorter than three characters makes Substring throw.
            tmpPass = refDesForm.dgvCalculationResult.Rows(nCalcResult).Cells("dgvArray").Value.ToString().Substring(0, 1)
            ' tmpStage drives the Select Case below, which only handles stages 1 to 6. A row for
            ' any other stage produces no per-stage warnings.
            tmpStage = refDesForm.dgvCalculationResult.Rows(nCalcResult).Cells("dgvArray").Value.ToString().Substring(2, 1)


            ' Despite its name, this holds the flow unit chosen in the results flow-unit combo. It
            ' is used for the feed and concentrate flow limits and messages. Pressure units come
            ' from the next variable.
            Dim tmpCalcuResultPressureUnit As String = refDesForm.cmbCalcuResultFlowUnit.Text
            ' The results pressure unit as shown on its label. Each feed pressure block compares
            ' it to "bar" exactly, so any other spelling or case leaves the psi value unconverted.
            Dim tmpCalcResultFPUnitText As String = refDesForm.lblCalcResultPressureUnit.Text
            ' The stage element's maximum feed pressure: in psi as read, and in bar after the
            ' conversion when the label reads bar.
            Dim tmpFeedPressure As Single
            ' tmpPass is an Integer compared to the string "1". VB converts for the comparison, so
            ' any pass other than 1 falls to the Else branch and is treated as pass 2 with the RO
            ' Permeate water type.
            If tmpPass = "1" Then
                ' The water type is reset on every pass-1 row because a pass-2 row earlier in the
                ' grid leaves tmpwater on RO Permeate. Without this reset, a pass-1 row that
                ' follows a pass-2 row would read second-pass limits.
                tmpwater.SetWaterTypeValue(refDesForm.tmpwatertype1)
                ' The six Case bodies differ only in the element selector control they read and
                ' the StagesList index they report. The check logic is repeated in each one.
                Select Case tmpStage
                    Case 1
                        ' Limit keys for the stage come from the first element type of the stage's
                        ' selector only. An empty ElementsList makes this index throw.
                        Dim tmpMil As Integer = refDesForm.tbEleTypeStg1Pass1.ElementsList(0).mil
                        ' tmpMil is an Integer, while diam and Family are read as Single. The
                        ' later equality tests, such as tmpDiam = 2.5 or tmpFamily = 8, compare
                        ' floating-point values exactly. 2.5, 4 and 8 are exactly representable,
                        ' so these tests match whenever the element data holds those numbers.
                        Dim tmpDiam As Single = refDesForm.tbEleTypeStg1Pass1.ElementsList(0).diam
                        ' Family picks the beta and concentrate-flow limit keys. A value of 8
                        ' selects the Family 8 keys, and any other number takes the default keys.
                        Dim tmpFamily As Single = refDesForm.tbEleTypeStg1Pass1.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbEleTypeStg1Pass1.ElementsList(0).Ename

                        ' Column 8 of the results grid carries the highest beta. Both red and
                        ' orange count as exceeded for beta and for the two flow columns. Feed
                        ' pressure in column 2 only reacts to red.
                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            ' Family 8 elements take their beta limit from "Calc_Beta_Family_8".
                            ' All others use "Calc_Beta". Only the limit shown in the message
                            ' changes; the trigger is still the grid colour.
                            If Not tmpFamily = 8 Then
                                ' Rows.Add appends at index Rows.Count - 1, and the next line
                                ' fills Rows(tmpRwCntWar). Each Add in this method is followed by
                                ' exactly one increment so the counter keeps pointing at the row
                                ' just added. Keep that pairing if a branch is added or removed.
                                dtWarningData.Rows.Add()
                                ' The row is built from translated pieces around the raw beta and
                                ' limit values. With English text it reads like "Pass 1-1:
                                ' Concentrate polarization factor beta (1.25) is higher than limit
                                ' (1.2).", with illustrative numbers. The beta limit is looked up
                                ' at gLevel with an empty unit string, so it is printed exactly as
                                ' GetValue returns it.
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                ' The message is the same as in the branch above, but the number
                                ' in the second parentheses comes from the Family 8 key. The
                                ' trigger and the beta value shown do not change.
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        ' When this red cell is set, a row is added and the counter advanced even
                        ' if the message below is skipped. With bflag_HighPressTemp set, that row
                        ' stays blank and the general temperature note at 1156 is written instead.
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            ' The element's fp_max is taken as psi, because the conversion below
                            ' loads it into clsPressure with the psi unit.
                            tmpFeedPressure = refDesForm.tbEleTypeStg1Pass1.ElementsList(0).fp_max
                            ' VB's And evaluates both operands. Together they select the
                            ' temperature-dependent alarm value only for family 5 elements while
                            ' bflag_HighPressTemp is clear. The per-membrane pressure check
                            ' further down uses the same condition.
                            If refDesForm.tbEleTypeStg1Pass1.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = False Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            ' Only the exact label text "bar" triggers the conversion. clsPressure
                            ' is loaded in psi and read back in bar. For example, 600 psi reads as
                            ' about 41.37 bar.
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' The message reports the design stage's feed pressure in the
                                ' results pressure unit, taken from Passes(0).StagesList(0), which
                                ' matches grid row "1-1".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(0).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                        ' Column 4 holds feed flow per vessel. Red and orange produce the same
                        ' row, so the report does not distinguish between the two colours.
                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            ' The row is added before the limit is chosen. Every branch below
                            ' assigns tmpFlowLimit, so the message after the If always has a limit
                            ' from this row to print.
                            dtWarningData.Rows.Add()

                            ' Diameters 2.5 and 4 have their own keys. Each key is built by
                            ' concatenating the Single diameter to the key name.
                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' The limit key is built from the diameter. For example, diameter
                                ' 4 gives "Calc_Feed_Flow_4". The ToString("#0.00") round trip
                                ' leaves the Single rounded to two decimals, so 52.3456 gpm
                                ' becomes 52.35.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                ' Limits come back in gpm. For the metric flow units m3/h, m3/d
                                ' and mld, the value is converted from gpm to m3/h through a
                                ' clsFlow object before it goes into the message.
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    ' The converted value replaces the gpm limit. For example,
                                    ' 52.35 gpm reads as about 11.89 m3/h, since one gpm is about
                                    ' 0.2271 m3/h.
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else
                                ' An 8-inch element with mil 34 uses its own "Calc_Feed_Flow_LD_8"
                                ' limit. Every other diameter besides 2.5 and 4 uses the
                                ' conservative key. For example, diameter 8 with mil 28 reads
                                ' "Calc_Feed_Flow_Conservative_8".
                                If tmpDiam = 8 And tmpMil = 34 Then
                                    ' The LD key is a fixed string, so it is read only for the
                                    ' combination of an 8-inch element and mil 34.
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    ' Uses the same metric-unit test and gpm-to-m3/h conversion as
                                    ' the 2.5 and 4 inch branch.
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    ' Every diameter other than 2.5 and 4, apart from the 8-inch
                                    ' mil 34 case, reads the conservative key for its own size.
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' Passes(p - 1).StagesList(s - 1) is the design stage for grid row
                            ' "p-s". Each Case hard-codes that pair, so a new Case must change
                            ' both indices. Feed flow is printed with four decimals; the element
                            ' name comes from the first membrane of the first tube.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(0).StagesList(0).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(0).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        ' Column 5 is concentrate flow per vessel, which is flagged for falling
                        ' below a minimum. That is why this message reads "is lower than limit"
                        ' where the feed flow one reads "higher".
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            ' The row appears whenever column 5 is red or orange. The element
                            ' family only decides which reject-flow key supplies the printed
                            ' limit.
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                ' Concentrate flow limits are keyed only by diameter, plus a
                                ' "Family_8_" variant. Unlike feed flow, no mil case is checked
                                ' here. For example, diameter 8 of family 8 reads
                                ' "Calc_Reject_Flow_Family_8_8".
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                ' As with feed flow, m3/d and mld trigger the same gpm-to-m3/h
                                ' conversion as m3/h.
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Unlike the feed flow message, the actual concentrate flow is
                            ' formatted through ShowInUniversalValueFormat instead of a fixed
                            ' "#0.0000" pattern, so the two flow rows can show different numbers
                            ' of decimals.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(0).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(0).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                    ' Stage 2 repeats the stage 1 checks, reading the stage 2 element selector and
                    ' StagesList(1).
                    Case 2
                        ' Pass 1, stage 2. The element data comes from the stage 2 selector, so
                        ' grid row "1-2" is checked against the element chosen there.
                        Dim tmpMil As Integer = refDesForm.tbEleTypeStg2Pass1.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbEleTypeStg2Pass1.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbEleTypeStg2Pass1.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbEleTypeStg2Pass1.ElementsList(0).Ename

                        ' Same beta trigger as stage 1: a red or orange column 8 cell.
                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                ' Uses the same separate translation keys as stage 1, so this
                                ' branch keeps the stage 1 wording.
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                ' This branch and every later beta message pass ") is higher than
                                ' limit (" as a single translation key and leave no space between
                                ' the beta value and the bracket. In a translated report their
                                ' text can therefore differ from the stage 1 wording.
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        ' Column 2 is the feed pressure cell. As in stage 1, only red triggers it,
                        ' not orange.
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbEleTypeStg2Pass1.ElementsList(0).fp_max
                            If refDesForm.tbEleTypeStg2Pass1.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' The feed pressure printed is StagesList(1), the second stage of
                                ' pass 1, matching grid row "1-2".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(1).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            ' The counter advances even when the message was skipped, as in stage
                            ' 1, so the reserved row stays without text.
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        ' Feed flow check for stage 2, using the same key order as stage 1:
                        ' diameters 2.5 and 4 first, then 8-inch mil 34, then the conservative
                        ' key.
                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()

                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' The limit is rounded to two decimals here, as in pass 1 stages 1
                                ' and 3. Stages 4 to 6 take the 2.5 and 4 inch limits without that
                                ' rounding.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else
                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "1-2", StagesList(1) supplies both the feed flow, printed
                            ' with four decimals, and the element name from its first tube and
                            ' first membrane.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(0).StagesList(1).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(1).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        ' Concentrate flow check for stage 2. The key depends only on diameter and
                        ' family, as in stage 1.
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports StagesList(1).ConcentrateFlow in the results flow unit for
                            ' row "1-2".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(1).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(1).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If


                    ' Stage 3 repeats the same checks against the stage 3 selector and
                    ' StagesList(2).
                    Case 3
                        ' Grid row "1-3" takes its element data from the stage 3 selector.
                        Dim tmpMil As Integer = refDesForm.tbEleTypeStg3Pass1.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbEleTypeStg3Pass1.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbEleTypeStg3Pass1.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbEleTypeStg3Pass1.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                ' Uses the combined ") is higher than limit (" translation key,
                                ' like the Family 8 branch of stage 2.
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbEleTypeStg3Pass1.ElementsList(0).fp_max
                            If refDesForm.tbEleTypeStg3Pass1.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Prints StagesList(2).FeedPressure, the third stage of pass 1,
                                ' for row "1-3".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(2).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()

                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' The limit is rounded to two decimals, like stages 1 and 2 of
                                ' this pass.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else
                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "1-3", StagesList(2) supplies both the feed flow value and
                            ' the element name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(0).StagesList(2).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(2).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                ' The reject-flow key for a non-family-8 element is built from the
                                ' diameter alone. For example, diameter 4 reads
                                ' "Calc_Reject_Flow_4".
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports StagesList(2).ConcentrateFlow for row "1-3".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(2).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(2).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If


                    ' Stage 4 repeats the same checks against the stage 4 selector and
                    ' StagesList(3).
                    Case 4
                        ' Grid row "1-4" reads the stage 4 selector.
                        Dim tmpMil As Integer = refDesForm.tbEleTypeStg4Pass1.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbEleTypeStg4Pass1.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbEleTypeStg4Pass1.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbEleTypeStg4Pass1.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbEleTypeStg4Pass1.ElementsList(0).fp_max
                            If refDesForm.tbEleTypeStg4Pass1.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Prints StagesList(3).FeedPressure, the fourth stage of pass 1.
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(3).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()

                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' In this branch the feed flow limit is taken without the
                                ' two-decimal rounding used in the other branches. Values with
                                ' more decimals print as returned.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm")
                                ' The unrounded limit is still converted for the metric units. A
                                ' gpm limit such as 52.3456 prints as returned, while in metric
                                ' units the value passes through ShowInUniversalValueFormat after
                                ' conversion.
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else
                                If tmpDiam = 8 And tmpMil = 34 Then
                                    ' The 8-inch mil 34 and conservative keys are still rounded to
                                    ' two decimals in this stage. Only the 2.5 and 4 inch lookup
                                    ' drops the rounding.
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "1-4", StagesList(3) supplies the feed flow and element
                            ' name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(0).StagesList(3).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(3).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports StagesList(3).ConcentrateFlow for row "1-4".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(3).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(3).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If


                    ' Stage 5 repeats the same checks against the stage 5 selector and
                    ' StagesList(4).
                    Case 5
                        ' Grid row "1-5" reads the stage 5 selector.
                        Dim tmpMil As Integer = refDesForm.tbEleTypeStg5Pass1.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbEleTypeStg5Pass1.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbEleTypeStg5Pass1.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbEleTypeStg5Pass1.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbEleTypeStg5Pass1.ElementsList(0).fp_max
                            If refDesForm.tbEleTypeStg5Pass1.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Prints StagesList(4).FeedPressure for row "1-5".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(4).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()

                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' Same unrounded 2.5 and 4 inch lookup as in stage 4.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else
                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "1-5", StagesList(4) supplies the feed flow and element
                            ' name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(0).StagesList(4).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(4).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports StagesList(4).ConcentrateFlow for row "1-5".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(4).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(4).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                    ' Stage 6 repeats the same checks against the stage 6 selector and
                    ' StagesList(5), the last stage this Select handles.
                    Case 6
                        ' Grid row "1-6" reads the stage 6 selector, the highest stage handled for
                        ' pass 1.
                        Dim tmpMil As Integer = refDesForm.tbEleTypeStg6Pass1.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbEleTypeStg6Pass1.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbEleTypeStg6Pass1.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbEleTypeStg6Pass1.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbEleTypeStg6Pass1.ElementsList(0).fp_max
                            If refDesForm.tbEleTypeStg6Pass1.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Prints StagesList(5).FeedPressure for row "1-6".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(5).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()

                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' Same unrounded 2.5 and 4 inch lookup as in stages 4 and 5.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else
                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "1-6", StagesList(5) supplies the feed flow and element
                            ' name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(0).StagesList(5).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(5).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports StagesList(5).ConcentrateFlow for row "1-6".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(0).StagesList(5).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(0).StagesList(5).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                End Select
            Else
                ' Second-pass rows look up every limit under the "RO Permeate" water type instead
                ' of the design's feed water type.
                tmpwater.SetWaterTypeValue("RO Permeate")
                ' Any tmpPass other than 1 reaches this Select, and every Case indexes Passes(1)
                ' directly. m_Design must therefore hold a second pass whenever such a grid row
                ' has a coloured cell to report.
                Select Case tmpStage
                    ' Pass 2 stages read the tbElementTypeStgNPass2 selectors and Passes(1).
                    ' Otherwise the checks match pass 1.
                    Case 1
                        ' Grid row "2-1" reads the pass 2, stage 1 selector.
                        Dim tmpMil As Integer = refDesForm.tbElementTypeStg1Pass2.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbElementTypeStg1Pass2.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbElementTypeStg1Pass2.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbElementTypeStg1Pass2.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                ' The beta limit is looked up under RO Permeate, so for the same
                                ' element family pass 2 can show a different limit than pass 1.
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        ' The feed pressure trigger is the same red column 2 test as in pass 1.
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbElementTypeStg1Pass2.ElementsList(0).fp_max
                            If refDesForm.tbElementTypeStg1Pass2.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Feed pressure for pass 2, stage 1 comes from
                                ' Passes(1).StagesList(0).
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(0).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()

                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' As in pass 1, the 2.5 and 4 inch limit is rounded to two
                                ' decimals for stages 1 to 3 and left unrounded for stages 4 to 6.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else
                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "2-1", Passes(1).StagesList(0) supplies the feed flow and
                            ' element name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(1).StagesList(0).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(0).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                ' Reject-flow limits for pass 2 are also read under the RO
                                ' Permeate water type.
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports Passes(1).StagesList(0).ConcentrateFlow for row "2-1".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(0).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(0).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                    ' Stage 2 of pass 2: same checks using the stage 2 pass 2 selector and
                    ' Passes(1).StagesList(1).
                    Case 2
                        ' Grid row "2-2" reads the pass 2, stage 2 selector.
                        Dim tmpMil As Integer = refDesForm.tbElementTypeStg2Pass2.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbElementTypeStg2Pass2.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbElementTypeStg2Pass2.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbElementTypeStg2Pass2.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbElementTypeStg2Pass2.ElementsList(0).fp_max
                            If refDesForm.tbElementTypeStg2Pass2.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Prints Passes(1).StagesList(1).FeedPressure for row "2-2".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(1).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1

                        End If

                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' Rounded to two decimals, like pass 2 stage 1.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else

                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "2-2", Passes(1).StagesList(1) supplies the feed flow and
                            ' element name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(1).StagesList(1).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(1).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports Passes(1).StagesList(1).ConcentrateFlow for row "2-2".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(1).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(1).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If


                    ' Stage 3 of pass 2: same checks using Passes(1).StagesList(2).
                    Case 3
                        ' Grid row "2-3" reads the pass 2, stage 3 selector.
                        Dim tmpMil As Integer = refDesForm.tbElementTypeStg3Pass2.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbElementTypeStg3Pass2.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbElementTypeStg3Pass2.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbElementTypeStg3Pass2.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbElementTypeStg3Pass2.ElementsList(0).fp_max
                            If refDesForm.tbElementTypeStg3Pass2.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Prints Passes(1).StagesList(2).FeedPressure for row "2-3".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(2).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()

                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' Rounded to two decimals, the last pass 2 stage that rounds this
                                ' lookup.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else

                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "2-3", Passes(1).StagesList(2) supplies the feed flow and
                            ' element name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(1).StagesList(2).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(2).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports Passes(1).StagesList(2).ConcentrateFlow for row "2-3".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(2).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(2).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                    ' Stage 4 of pass 2: same checks using Passes(1).StagesList(3).
                    Case 4
                        ' Grid row "2-4" reads the pass 2, stage 4 selector.
                        Dim tmpMil As Integer = refDesForm.tbElementTypeStg4Pass2.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbElementTypeStg4Pass2.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbElementTypeStg4Pass2.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbElementTypeStg4Pass2.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbElementTypeStg4Pass2.ElementsList(0).fp_max
                            If refDesForm.tbElementTypeStg4Pass2.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Prints Passes(1).StagesList(3).FeedPressure for row "2-4".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(3).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' Unrounded 2.5 and 4 inch lookup, as in pass 1 stage 4.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else
                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "2-4", Passes(1).StagesList(3) supplies the feed flow and
                            ' element name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(1).StagesList(3).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(3).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports Passes(1).StagesList(3).ConcentrateFlow for row "2-4".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(3).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(3).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                    ' Stage 5 of pass 2: same checks using Passes(1).StagesList(4).
                    Case 5
                        ' Grid row "2-5" reads the pass 2, stage 5 selector.
                        Dim tmpMil As Integer = refDesForm.tbElementTypeStg5Pass2.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbElementTypeStg5Pass2.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbElementTypeStg5Pass2.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbElementTypeStg5Pass2.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbElementTypeStg5Pass2.ElementsList(0).fp_max
                            If refDesForm.tbElementTypeStg5Pass2.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Prints Passes(1).StagesList(4).FeedPressure for row "2-5".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(4).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' Unrounded 2.5 and 4 inch lookup, as in stage 4 of this pass.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else

                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "2-5", Passes(1).StagesList(4) supplies the feed flow and
                            ' element name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(1).StagesList(4).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(4).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports Passes(1).StagesList(4).ConcentrateFlow for row "2-5".
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(4).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(4).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                    ' Stage 6 of pass 2: same checks using Passes(1).StagesList(5).
                    Case 6
                        ' Grid row "2-6" reads the pass 2, stage 6 selector, the last Case for
                        ' pass 2.
                        Dim tmpMil As Integer = refDesForm.tbElementTypeStg6Pass2.ElementsList(0).mil
                        Dim tmpDiam As Single = refDesForm.tbElementTypeStg6Pass2.ElementsList(0).diam
                        Dim tmpFamily As Single = refDesForm.tbElementTypeStg6Pass2.ElementsList(0).Family
                        Dim tmpEName As String = refDesForm.tbElementTypeStg6Pass2.ElementsList(0).Ename

                        If refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(8, nCalcResult).Style.BackColor = Color.Orange Then
                            If Not tmpFamily = 8 Then
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            Else
                                dtWarningData.Rows.Add()
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate polarization factor beta") & " (" & tmpBeta & gLanguage.GetValue(LangSelected, ") is higher than limit (") & gLimits.GetValue("Calc_Beta_Family_8", tmpwater.WaterType, gLevel, "") & ")."
                                tmpRwCntWar = tmpRwCntWar + 1
                            End If
                        End If
                        If refDesForm.dgvCalculationResult.Item(2, nCalcResult).Style.BackColor = Color.Red Then
                            dtWarningData.Rows.Add()
                            tmpFeedPressure = refDesForm.tbElementTypeStg6Pass2.ElementsList(0).fp_max
                            If refDesForm.tbElementTypeStg6Pass2.ElementsList(0).Family = 5 And gMainForm.bflag_HighPressTemp = True Then
                                tmpFeedPressure = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                            End If
                            If tmpCalcResultFPUnitText = "bar" Then
                                tmppress.ValueInUnits("psi") = tmpFeedPressure
                                tmpFeedPressure = ShowInUniversalValueFormat(tmppress.ValueInUnits(tmpCalcResultFPUnitText))
                            End If
                            If gMainForm.bflag_HighPressTemp = False Then
                                ' Prints Passes(1).StagesList(5).FeedPressure for row "2-6".
                                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed pressure limit is exceeded at ") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(5).FeedPressure.ValueInUnits(tmpCalcResultFPUnitText)) & " " & tmpCalcResultFPUnitText & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                            End If
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                        If refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(4, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpDiam = 2.5 Or tmpDiam = 4 Then
                                ' Unrounded 2.5 and 4 inch lookup, as in stages 4 and 5 of this
                                ' pass.
                                tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then

                                    tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                    tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))

                                End If
                            Else
                                If tmpDiam = 8 And tmpMil = 34 Then
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_LD_8", tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                Else
                                    tmpFlowLimit = gLimits.GetValue("Calc_Feed_Flow_Conservative_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                    If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                        tmpFlow.ValueInUnits("gpm") = tmpFlowLimit
                                        tmpFlowLimit = ShowInUniversalValueFormat(tmpFlow.ValueInUnits("m3/h"))
                                    End If
                                End If
                            End If

                            ' For row "2-6", Passes(1).StagesList(5) supplies the feed flow and
                            ' element name.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Feed flow per vessel") & " (" & m_Design.Passes(1).StagesList(5).FeedFlow.ValueInUnits(tmpCalcuResultPressureUnit).ToString("#0.0000") & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & tmpFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(5).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If
                        If refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Red Or refDesForm.dgvCalculationResult.Item(5, nCalcResult).Style.BackColor = Color.Orange Then
                            dtWarningData.Rows.Add()
                            If tmpFamily <> 8 Then
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            Else
                                tmpRejectFlowLimit = gLimits.GetValue("Calc_Reject_Flow_Family_8_" & tmpDiam, tmpwater.WaterType, gLevel, "gpm").ToString("#0.00")
                                If tmpCalcuResultPressureUnit = "m3/h" Or tmpCalcuResultPressureUnit = "m3/d" Or tmpCalcuResultPressureUnit = "mld" Then
                                    tmpFlow2.ValueInUnits("gpm") = tmpRejectFlowLimit
                                    tmpRejectFlowLimit = ShowInUniversalValueFormat(tmpFlow2.ValueInUnits("m3/h"))
                                End If
                            End If
                            ' Reports Passes(1).StagesList(5).ConcentrateFlow for row "2-6", the
                            ' last per-stage message of the grid loop.
                            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass") & " " & tmpPass & "-" & tmpStage & ": " & gLanguage.GetValue(LangSelected, "Concentrate flow per vessel") & " (" & ShowInUniversalValueFormat(m_Design.Passes(1).StagesList(5).ConcentrateFlow.ValueInUnits(tmpCalcuResultPressureUnit)) & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "is lower than limit") & " (" & tmpRejectFlowLimit & " " & tmpCalcuResultPressureUnit & ") " & gLanguage.GetValue(LangSelected, "for") & " (" & m_Design.Passes(1).StagesList(5).TubesList(0).MembraneList(0).ElementName & ") " & gLanguage.GetValue(LangSelected, "membrane") & "."
                            tmpRwCntWar = tmpRwCntWar + 1
                        End If

                End Select

            End If

        Next
        ' '---------------------------------------------------------------------------------------------------------------
        ' '------------------------------------Lead element flux checking-------------------------------------------------
        If LeadElementFluxFlag Then
            ' Both the lead flux loop and the per-element pressure loop below run only when
            ' LeadElementFluxFlag is set. Otherwise no feed pressure, pressure drop or NDP
            ' messages are produced at all.
            For i_Pass As Integer = 1 To m_Design.PassCount
                ' The stage count comes from the design, not the grid. This loop covers every
                ' stage of every pass whether or not a grid row exists for it, and a pass with no
                ' stages is skipped. A stage with no tubes makes TubesList(0) throw.
                For i_Stage As Integer = 1 To m_Design.Passes(i_Pass - 1).StagesList.Count
                    ' The water type is reset on every stage so each pass reads its own limit.
                    ' Pass 1 uses the design water type and pass 2 uses RO Permeate.
                    tmpwater.SetWaterTypeValue(refDesForm.tmpwatertype1)
                    ' This single-line If overwrites the feed water type just set, so only pass 2
                    ' reads RO Permeate and only one GetValue call follows for each stage.
                    If i_Pass = 2 Then tmpwater.SetWaterTypeValue("RO Permeate")
                    ' Unlike the average flux lookup near the top, this uses gLevel, so the lead
                    ' flux limit follows the selected limit level.
                    defaultlimits = gLimits.GetValue("lead_element_flux", tmpwater.WaterType, gLevel, "gfd")  'Default Limit
                    If refDesForm.lblAvgFluxUnit.Text.ToLower = "lmh" Then
                        ' Same gfd-to-lmh conversion as above. Without it, a limit in gfd would be
                        ' compared against a flux displayed in lmh. For any unit other than lmh
                        ' the limit stays in gfd, and the comparison at 1082 uses the label's unit
                        ' as is.
                        defaultlimits /= 0.58908079879832
                    End If
                    ' Only the first tube of each stage is examined.
                    For count As Integer = 1 To m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList.Count
                        ' Inside the With block, .PermeateFlux refers to the membrane at position
                        ' count of the stage's first tube.
                        With m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(count - 1)
                            ' Only count = 1, the lead element, is compared. The loop visits the
                            ' rest without effect, so one stage yields at most one flux message.
                            If count = 1 Then
                                ' The flux is read in the unit shown on the form and compared to
                                ' the limit converted above. Both values are printed with two
                                ' decimals, for example "21.40 > 20.37 lmh".
                                If .PermeateFlux.ValueInUnits(refDesForm.lblAvgFluxUnit.Text) > defaultlimits Then
                                    ' Adds at most one row per stage, for a lead element whose
                                    ' flux is above the limit. A flux equal to the limit is not
                                    ' flagged, because the comparison is strict.
                                    dtWarningData.Rows.Add()
                                    ' The location reads as pass, stage and membrane number, all
                                    ' 1-based.
                                    dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Lead element flux higher than limit") & " (" & .PermeateFlux.ValueInUnits(refDesForm.lblAvgFluxUnit.Text).ToString("#0.00") & " > " & defaultlimits.ToString("#0.00") & " " & refDesForm.lblAvgFluxUnit.Text & ") " & gLanguage.GetValue(LangSelected, "at Pass") & i_Pass & " " & gLanguage.GetValue(LangSelected, "Stage") & " " & i_Stage & " " & gLanguage.GetValue(LangSelected, "Membrane") & " " & count
                                    tmpRwCntWar = tmpRwCntWar + 1
                                End If
                            End If
                        End With
                    Next
                Next
            Next

            ' Checks every membrane of the first tube in every stage against its own element
            ' limits, looked up by ElementId. An unknown id depends on ElementDataByID's
            ' behaviour.
            For i_Pass As Integer = 1 To m_Design.PassCount
                ' As in the flux loop, pass and stage bounds come from m_Design.
                For i_Stage As Integer = 1 To m_Design.Passes(i_Pass - 1).StagesList.Count
                    ' Every membrane of the first tube is checked, not only the lead one. Each
                    ' membrane can add up to three rows: feed pressure, pressure drop and NDP.
                    For i_Mem As Integer = 1 To m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList.Count
                        ' The With target is the same membrane that the fully spelled index
                        ' expressions inside the messages point to.
                        With m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1)
                            ' The pressure unit is read from the results label for each membrane.
                            ' The limits below are converted to it and the design values are read
                            ' in it.
                            Dim tmpPressUnit As String = refDesForm.lblCalcResultPressureUnit.Text

                            'Feed Pressure Check
                            Dim tmpPriessFlag As Boolean = False
                            ' All four values are Single. tmpFamily is compared to 5 below, and
                            ' the other three are limits in psi until the bar conversion.
                            Dim tmpDP, tmpFP, tmpFamily, tmpNDP As Single
                            ' All three limits come from the element table rather than the stage's
                            ' element selector, so mixed element types within a tube are each
                            ' checked against their own values.
                            tmpDP = ImsdData.ElementList.ElementDataByID(m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).ElementId).dp_max
                            ' fp_max is the feed pressure ceiling before any family 5
                            ' substitution.
                            tmpFP = ImsdData.ElementList.ElementDataByID(m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).ElementId).fp_max
                            ' The family decides whether the temperature-dependent alarm replaces
                            ' fp_max.
                            tmpFamily = ImsdData.ElementList.ElementDataByID(m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).ElementId).Family

                            ' For family 5 with the temperature flag clear, the maximum feed
                            ' pressure is replaced by the temperature-dependent alarm value.
                            ' tmpPriessFlag makes the message add the reference text after the
                            ' limit.
                            If tmpFamily = 5 And gMainForm.bflag_HighPressTemp = False Then
                                ' The alarm value goes through the same division by 14.5 below, so
                                ' it is treated as psi like the element limits.
                                tmpFP = gMainForm.HighPressureAlarmAsFunctionOfTemperature
                                ' Marks that the limit came from the alarm value, so the message
                                ' ends with the reference text instead of a plain full stop.
                                tmpPriessFlag = True
                            End If

                            ' The NDP limit is read after the family test, so the alarm value
                            ' never replaces it.
                            tmpNDP = ImsdData.ElementList.ElementDataByID(m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).ElementId).ndp_limit

                            ' The element table holds dp_max, fp_max and ndp_limit in psi.
                            ' Dividing by 14.5 psi per bar puts them in the displayed unit before
                            ' comparing. For example, 600 psi / 14.5 = 41.38 bar. Any unit other
                            ' than "bar" is compared unconverted.
                            If tmpPressUnit = "bar" Then
                                ' This block uses a fixed 14.5 factor, while the grid feed
                                ' pressure checks convert psi through clsPressure. For example, a
                                ' dp_max of 15 psi becomes about 1.03 bar.
                                tmpDP = tmpDP / 14.5
                                tmpFP = tmpFP / 14.5
                                ' The NDP limit is converted the same way. For example, 10 psi
                                ' becomes about 0.69 bar.
                                tmpNDP = tmpNDP / 14.5
                            End If

                            ' Feed pressure rows are only added while bflag_HighPressTemp is
                            ' clear. When it is set, the single temperature note at 1156 stands in
                            ' for all of them.
                            If .feed.Pressure.ValueInUnits(tmpPressUnit) > tmpFP Then
                                ' Within this With, .Rows means dtWarningData.Rows.
                                With dtWarningData
                                    ' No row is added while the flag is set, so this check leaves
                                    ' no empty row. The grid feed pressure checks add their row
                                    ' before testing the flag.
                                    If gMainForm.bflag_HighPressTemp = False Then
                                        .Rows.Add()
                                        ' The two messages differ only in their ending: an
                                        ' alarm-based limit is followed by the reference text, and
                                        ' an fp_max limit by a full stop.
                                        If tmpPriessFlag Then
                                            .Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & " " & i_Pass & "-" & i_Stage & "-" & i_Mem & ": " & gLanguage.GetValue(LangSelected, "Feed Pressure") & " (" & ShowInUniversalValueFormat(m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).feed.Pressure.ValueInUnits(tmpPressUnit)) & " " & tmpPressUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & ShowInUniversalValueFormat(tmpFP) & " " & tmpPressUnit & ") " & gLanguage.GetValue(LangSelected, "as per TSB 105")
                                        Else
                                            .Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & " " & i_Pass & "-" & i_Stage & "-" & i_Mem & ": " & gLanguage.GetValue(LangSelected, "Feed Pressure") & " (" & ShowInUniversalValueFormat(m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).feed.Pressure.ValueInUnits(tmpPressUnit)) & " " & tmpPressUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & ShowInUniversalValueFormat(tmpFP) & " " & tmpPressUnit & ")."
                                        End If

                                        tmpRwCntWar = tmpRwCntWar + 1
                                    End If
                                End With
                            End If

                            ' Pressure drop is flagged when it exceeds dp_max, compared in the
                            ' same unit as the converted limit.
                            If .PressureDrop.ValueInUnits(tmpPressUnit) > tmpDP Then
                                ' Pressure drop rows are added whatever the state of the
                                ' temperature flag.
                                With dtWarningData
                                    .Rows.Add()
                                    ' The trailing " for (" and ") membrane." pieces are literal
                                    ' English and are not passed through gLanguage.
                                    .Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & i_Pass & "-" & i_Stage & "-" & i_Mem & ": " & gLanguage.GetValue(LangSelected, "Pressure drop") & " (" & ShowInUniversalValueFormat(m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).PressureDrop.ValueInUnits(tmpPressUnit)) & " " & tmpPressUnit & ") " & gLanguage.GetValue(LangSelected, "is higher than limit ") & "(" & ShowInUniversalValueFormat(tmpDP) & " " & tmpPressUnit & ") for (" & m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).ElementName & ") membrane."
                                    tmpRwCntWar = tmpRwCntWar + 1
                                End With
                            End If

                            ' NDP is flagged when it is below ndp_limit. This is a minimum, unlike
                            ' the two maximum checks above.
                            If .NDP.ValueInUnits(tmpPressUnit) < tmpNDP Then
                                ' A value equal to the limit passes, because the comparison is
                                ' strict.
                                With dtWarningData
                                    .Rows.Add()
                                    ' The location reads as pass-stage-membrane. For example,
                                    ' "2-1-3" is the third membrane of the first stage in pass 2.
                                    .Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Pass ") & i_Pass & "-" & i_Stage & "-" & i_Mem & ": " & gLanguage.GetValue(LangSelected, "NDP") & " (" & ShowInUniversalValueFormat(m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).NDP.ValueInUnits(tmpPressUnit)) & " " & tmpPressUnit & ") " & gLanguage.GetValue(LangSelected, "is less than limit ") & "(" & ShowInUniversalValueFormat(tmpNDP) & " " & tmpPressUnit & ") for (" & m_Design.Passes(i_Pass - 1).StagesList(i_Stage - 1).TubesList(0).MembraneList(i_Mem - 1).ElementName & ") membrane."
                                    tmpRwCntWar = tmpRwCntWar + 1
                                End With
                            End If
                        End With
                    Next
                Next

            Next
        End If

        ' One general feed temperature note is added whenever the high-pressure-temperature flag
        ' is set, independent of LeadElementFluxFlag.
        If gMainForm.bflag_HighPressTemp Then
            ' The note is a literal English string, so it appears untranslated in every language.
            dtWarningData.Rows.Add()
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = "Feed temperature limit exceeded as per TSB-105, Contact Pelderix technical group to confirm."
            tmpRwCntWar = tmpRwCntWar + 1
        End If

        ' Set to True as soon as any saturation, Langelier or CCPP row is written. It decides
        ' whether the inhibitor note is added near the end.
        Dim tmpSaturations As Boolean = False
        ' Resets the water type to the design feed water, since the grid loop and the lead flux
        ' loop can leave it on RO Permeate. Every saturation, Langelier and CCPP limit below is
        ' read under this type.
        tmpwater.SetWaterTypeValue(refDesForm.tmpwatertype1)
        ' The threshold comes from tmpOsmoticPressureDiff and is printed with the unit on the
        ' results pressure label. Only "psi" and, for anything else, "bar" are worded.
        If refDesForm.tbCalcOsmoticPressure.backcolor = Color.Red Then
            ' Triggered by the red osmotic pressure box on the design form. The threshold is the
            ' value of tmpOsmoticPressureDiff, concatenated as it is.
            dtWarningData.Rows.Add()

            If refDesForm.lblCalcResultPressureUnit.Text = "psi" Then
                ' Both osmotic pressure messages are literal English and are not translated,
                ' unlike the saturation rows that follow.
                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = "The difference between conc. pressure and conc. osmotic pressure is less than " & tmpOsmoticPressureDiff & " psi."
            Else
                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = "The difference between conc. pressure and conc. osmotic pressure is less than " & tmpOsmoticPressureDiff & " bar."
            End If
            tmpRwCntWar = tmpRwCntWar + 1
        End If

        ' Adds one blank row as a spacer before the saturation messages when any of the six
        ' saturation boxes is red. The spacer does not set tmpSaturations.
        If refDesForm.tbCalcCaSO4.backcolor = Color.Red Or refDesForm.tbCalcBaSO4.backcolor = Color.Red Or refDesForm.tbCalcSrSO4.backcolor = Color.Red Or refDesForm.tbCalcCa3PO42.backcolor = Color.Red Or refDesForm.tbCalcCaF2.backcolor = Color.Red Or refDesForm.tbCalcuSiO2.backcolor = Color.Red Then

            ' The spacer holds an empty string rather than staying DBNull, unlike a row reserved
            ' by a skipped grid feed pressure message.
            dtWarningData.Rows.Add()
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = ""
            tmpRwCntWar = tmpRwCntWar + 1

        End If


        ' VB gives equal-precedence comparisons left-to-right order, so this parses as (BackColor
        ' = Color.Red) = True. It is the same test as a plain red check like the one at 1213. The
        ' same holds for the other "= Color.Red = True" lines below.
        If refDesForm.tbCalcCaSO4.backcolor = Color.Red = True Then
            ' CaSO4 is reported as a percentage with two decimals, for example "(112.35 %)". The
            ' limit is printed as GetValue returns it, with no rounding.
            dtWarningData.Rows.Add()
            ' Every saturation message reads from ROStreams(11) and looks up limits under the
            ' design feed water type.
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Concentrate saturation of CaSO4") & " (" & ROStreams(11).Saturations.CaSO4.ToString("#0.00") & " %) " & gLanguage.GetValue(LangSelected, "is higher than limit") & " " & gLimits.GetValue("Calculated_CaSO4", tmpwater.WaterType, gLevel, "") & " %."
            tmpRwCntWar = tmpRwCntWar + 1
            ' Setting the flag here is what lets the inhibitor note follow any saturation row.
            tmpSaturations = True
        End If

        If refDesForm.tbCalcBaSO4.backcolor = Color.Red = True Then
            dtWarningData.Rows.Add()
            ' Same pattern as CaSO4, using the BaSO4 saturation and its key.
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Concentrate saturation of BaSO4") & " (" & ROStreams(11).Saturations.BaSO4.ToString("#0.00") & " %) " & gLanguage.GetValue(LangSelected, "is higher than limit") & " " & gLimits.GetValue("Calculated_BaSO4", tmpwater.WaterType, gLevel, "") & " %."
            tmpRwCntWar = tmpRwCntWar + 1
            tmpSaturations = True
        End If

        If refDesForm.tbCalcSrSO4.backcolor = Color.Red = True Then

            dtWarningData.Rows.Add()
            ' SrSO4 row. Its limit, like the others in this group, is looked up at gLevel with an
            ' empty unit string.
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Concentrate saturation of SrSO4") & " (" & ROStreams(11).Saturations.SrSO4.ToString("#0.00") & " %) " & gLanguage.GetValue(LangSelected, "is higher than limit") & " " & gLimits.GetValue("Calculated_SrSO4", tmpwater.WaterType, gLevel, "") & " %."
            tmpRwCntWar = tmpRwCntWar + 1
            tmpSaturations = True

        End If

        ' Ca3(PO4)2 uses the same red test and flag as the percentage saturations, although its
        ' value is an index.
        If refDesForm.tbCalcCa3PO42.backcolor = Color.Red = True Then
            dtWarningData.Rows.Add()
            ' Ca3(PO4)2 is reported as a saturation index, so no percent sign follows the value or
            ' the limit.
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Concentrate saturation of Ca3(PO4)2 saturation index") & " (" & ROStreams(11).Saturations.Ca_PO4.ToString("#0.00") & " ) " & gLanguage.GetValue(LangSelected, "is higher than limit") & " " & gLimits.GetValue("Calculated_Ca3(PO4)2", tmpwater.WaterType, gLevel, "") & "."
            tmpRwCntWar = tmpRwCntWar + 1
            tmpSaturations = True
        End If

        ' A plain red test, equivalent to the "= Color.Red = True" form used for the other
        ' saturations.
        If refDesForm.tbCalcCaF2.backcolor = Color.Red Then
            dtWarningData.Rows.Add()
            ' CaF2 is reported as a percentage with two decimals, like the sulfates.
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Concentrate saturation of CaF2") & " (" & ROStreams(11).Saturations.CaF2.ToString("#0.00") & " %) " & gLanguage.GetValue(LangSelected, "is higher than limit") & " " & gLimits.GetValue("Calculated_CaF2", tmpwater.WaterType, gLevel, "") & " %."
            tmpRwCntWar = tmpRwCntWar + 1
            tmpSaturations = True
        End If

        ' SiO2 is the last of the six saturation boxes that the spacer check above also tests.
        If refDesForm.tbCalcuSiO2.backcolor = Color.Red = True Then
            dtWarningData.Rows.Add()
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Concentrate saturation of SiO2") & " (" & ROStreams(11).Saturations.SiO2.ToString("#0.00") & " %) " & gLanguage.GetValue(LangSelected, "is higher than limit") & " " & gLimits.GetValue("Calculated_SiO2", tmpwater.WaterType, gLevel, "") & " %."
            tmpRwCntWar = tmpRwCntWar + 1
            tmpSaturations = True
        End If

        ' With SAT_INDEX_SHOW set to "2", the Langelier warning is raised at any TDS. Otherwise
        ' the TDS cap below applies.
        If gSysdata.GetData("SAT_INDEX_SHOW", "") = "2" Then
            ' The Langelier index is printed with one decimal, unlike the two-decimal saturations.
            ' For example, 1.84 prints as "1.8".
            If refDesForm.tbDesLangelier.BackColor = Color.Red = True Then
                dtWarningData.Rows.Add()
                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Concentrate Langelier saturation index") & " (" & ROStreams(11).Saturations.Langlier.ToString("#0.0") & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & gLimits.GetValue("Calculated_Langelier", tmpwater.WaterType, gLevel, "") & ")."
                tmpRwCntWar = tmpRwCntWar + 1
                tmpSaturations = True
            End If
        Else
            ' The TDS bound is inclusive: a TDS of 10000 still gets the Langelier row, and 10000.5
            ' does not.
            If m_inputs.Tds <= 10000 Then 'Langelier warning applies only up to TDS 10000
                If refDesForm.tbDesLangelier.BackColor = Color.Red = True Then
                    dtWarningData.Rows.Add()
                    ' Same message as the SAT_INDEX_SHOW branch, so the two settings differ only
                    ' in whether TDS gates the row.
                    dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "Concentrate Langelier saturation index") & " (" & ROStreams(11).Saturations.Langlier.ToString("#0.0") & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & gLimits.GetValue("Calculated_Langelier", tmpwater.WaterType, gLevel, "") & ")."
                    tmpRwCntWar = tmpRwCntWar + 1
                    tmpSaturations = True
                End If
            End If
        End If

        ' The CCPP label is not passed through gLanguage, so it stays in English in every
        ' language.
        If refDesForm.tbDesCCPP.BackColor = Color.Red = True Then
            ' CCPP is printed with one decimal. It also sets tmpSaturations, so a CCPP row on its
            ' own can bring in the inhibitor note.
            dtWarningData.Rows.Add()
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = "Concentrate CCPP" & " (" & ROStreams(11).Saturations.CCPP.ToString("#0.0") & ") " & gLanguage.GetValue(LangSelected, "is higher than limit") & " (" & gLimits.GetValue("Calculated_CCPP", tmpwater.WaterType, gLevel, "") & ")."
            tmpRwCntWar = tmpRwCntWar + 1
            tmpSaturations = True
        End If

        ' The inhibitor note is only added for water types whose name does not contain "Sea". The
        ' test is case-sensitive, and the note only appears when at least one saturation or index
        ' message was written.
        If gMainForm.tmpwatertype1.contains("Sea") = False Then
            ' The spacer and the note are added together, so the note is never written without a
            ' blank row before it.
            If tmpSaturations = True Then
                ' A blank spacer row separates the saturation messages from the inhibitor note. It
                ' takes its own row and increment, like any other message.
                dtWarningData.Rows.Add()
                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = ""
                tmpRwCntWar = tmpRwCntWar + 1
                ' The note text goes through gLanguage, while the spacer before it is a literal
                ' empty string.
                dtWarningData.Rows.Add()
                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = gLanguage.GetValue(LangSelected, "The above saturations limits only apply when using effective scale inhibitor or dispersant. Without scale inhibitor or dispersant, the saturation and precipitation limit of the contaminant should not exceed its solubility in solution.")
                tmpRwCntWar = tmpRwCntWar + 1
            End If
        End If
        'pH warnings belong to the other warnings category
        If refDesForm.tbAnaPH.Value < 4.3 Or refDesForm.tbAnaPH.Value > 11 Then
            ''''''''''''''WARNING   PH OUT OF RANGE FOR ALL STAGE LEVEL''''''''''''''''''''''''''''''''''
            dtWarningData.Rows.Add()
            ' The bounds are strict, so pH 4.3 and 11.0 pass while 4.29 and 11.01 warn. The text
            ' is literal English and is not translated.
            dtWarningData.Rows(tmpRwCntWar).Item("fldName") = "The feed pH is outside the range of 4.3 to 11.0. This is a less accurate region of the program and you should consult Pelderix."
            tmpRwCntWar = tmpRwCntWar + 1

        Else

            ' Checked only when the analysis pH is in range, so these two tests add at most one
            ' row between them. A design pH outside 4.3 to 11 warns even when the analysis pH is
            ' fine.
            If refDesForm.tbDesPh1.Value < 4.3 Or refDesForm.tbDesPh1.Value > 11 Then
                ''''''''''''''WARNING   PH OUT OF RANGE FOR ALL STAGE LEVEL''''''''''''''''''''''''''''''''''
                dtWarningData.Rows.Add()
                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = "The feed pH is outside the range of 4.3 to 11.0. This is a less accurate region of the program and you should consult Pelderix."
                tmpRwCntWar = tmpRwCntWar + 1
            End If
        End If

        ' The second pass pH is checked independently of the block above, so a two-pass design can
        ' get two identical pH messages.
        If gPassCount.PassCount = 2 Then

            ' The pH pass 2 is fed at, also where its box is left empty (calculated).
            If m_Design.Passes(1).pH < 4.3 Or m_Design.Passes(1).pH > 11 Then
                ''''''''''''''WARNING   PH OUT OF RANGE FOR ALL STAGE LEVEL''''''''''''''''''''''''''''''''''
                dtWarningData.Rows.Add()
                ' Uses the same wording as the first-pass message, so the row does not say which
                ' pass it concerns.
                dtWarningData.Rows(tmpRwCntWar).Item("fldName") = "The feed pH is outside the range of 4.3 to 11.0. This is a less accurate region of the program and you should consult Pelderix."
                tmpRwCntWar = tmpRwCntWar + 1
            End If
        End If

        tmpSaturations = False

    End Sub

End Class
