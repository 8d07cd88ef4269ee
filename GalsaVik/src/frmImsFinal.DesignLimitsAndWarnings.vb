' Keeps the RO design screen's input limits, default values and warning indicators in step with
' the water type, pressure and flux units, pass count and calculated scaling results.
' ApplyWaterTypeLimits is the main path. It sets the average-flux limits, calls
' SetSaturationLimit, which sets scaling limits, turns boxes gold and calls
' ConditionForLangelierAndCCPP, then recalculates flux and ends in
' WarningMessageVisibilityStatusBeforeRun. That method feeds
' WarningMessageBoxDesignScreenVisibilityStatus, which reads box BackColors, bWarningCount and
' bFlag_WarningForInterPassPump, so the colors and flags must be set before the panel is
' refreshed. The other helpers zero pressures, set pressure ranges per unit, validate pass 2 stage
' 6, and mark which ion labels can be clicked for balancing.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports ImsdDatabase.clsImsdDatabase
Imports ImsdObjects
Imports ZenneTia.clsDraw
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Resources
Imports DrawObjects
Imports System.Web.Services.Protocols
Imports ErrMsg.clsErrMsg
Imports ImsdObjects.clsStreamPressure
Imports System.Security
Imports System.Security.Permissions
Imports System.Security.Cryptography.X509Certificates
Imports TorroNex.InputControls
Imports System.ComponentModel.ByteConverter


Partial Public Class frmImsFinal
    Inherits frmBaseForms

#Region "Stage For 6 Stage"

    ''' <summary>
    ''' Validates pass 2 stage 6 only after CheckPass2Stage1 to CheckPass2Stage5 each return True in
    ''' order, so a failure in an earlier stage returns False before any stage-6 field is looked at.
    ''' </summary>
    Private Function CheckPass2Stage6() As Boolean
        Try
            If CheckPass2Stage1() = True Then
                If CheckPass2Stage2() = True Then
                    If CheckPass2Stage3() = True Then
                        If CheckPass2Stage4() = True Then
                            If CheckPass2Stage5() = True Then
                                ' Each stage-6 check stops at the first bad field, shows a message
                                ' and moves focus there. Val returns 0 for blank or non-numeric
                                ' text, so "", "0" and "abc" are all rejected for the two counts.
                                If Trim(tbElementTypeStg6Pass2.Text) = "" Then
                                    ShowErrorMessage("Please Select Element.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                    tbElementTypeStg6Pass2.Focus()
                                    Return False
                                ElseIf Trim(tbElementpVesselsPass2Stg6.Text) = "" Or Val(tbElementpVesselsPass2Stg6.Text) = 0 Then
                                    ShowErrorMessage("Enter Element per vessel.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                    tbElementpVesselsPass2Stg6.Focus()
                                    Return False
                                ElseIf Trim(tbVesselsPass2Stg6.Text) = "" Or Val(tbVesselsPass2Stg6.Text) = 0 Then
                                    ShowErrorMessage("Enter Vessel for stage 6.", MsgBoxStyle.Information, gLanguage.GetValue(LangSelected, "RO Design"))
                                    tbVesselsPass2Stg6.Focus()
                                    Return False
                                End If
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                Return False
            End If
            ' Reached only when stages 1 to 5 passed and none of the three stage-6 fields failed.
            Return True
        Catch ex As Exception
            ' Any exception, including one raised inside an earlier stage check, is reported as
            ' invalid without a message.
            Return False
        End Try
    End Function

#End Region

#Region "PermeatePressureZero"

    ''' <summary>
    ''' Sets the permeate pressure of all six stages in both passes to 0, whatever unit the boxes
    ''' show.
    ''' </summary>
    Public Sub PerThrottlingZero()
        tbPermeatePressPass1Stg1.Value = 0
        tbPermeatePressPass1Stg2.Value = 0
        tbPermeatePressPass1Stg3.Value = 0
        tbPermeatePressPass1Stg4.Value = 0
        tbPermeatePressPass1Stg5.Value = 0
        tbPermeatePressPass1Stg6.Value = 0
        tbPermeatePressPass2Stg1.Value = 0
        tbPermeatePressPass2Stg2.Value = 0
        tbPermeatePressPass2Stg3.Value = 0
        tbPermeatePressPass2Stg4.Value = 0
        tbPermeatePressPass2Stg5.Value = 0
        tbPermeatePressPass2Stg6.Value = 0
    End Sub

#End Region

#Region "BoosterPressureValueZero"

    ''' <summary>
    ''' Only pass 1 stages 2 to 6 are reset; this method touches no booster box for stage 1 or for
    ''' pass 2.
    ''' </summary>
    Public Sub BoosterPressureValueZero()
        tbBoosterPrePass1stage2.Value = 0
        tbBoosterPrePass1stage3.Value = 0
        tbBoosterPrePass1stage4.Value = 0
        tbBoosterPrePass1stage5.Value = 0
        tbBoosterPrePass1stage6.Value = 0
    End Sub

#End Region

#Region "InterPassPipe Limit"

    ''' <summary>
    ''' Sets the allowed inter-stage pipe loss range from the unit label: 0 to 99 in psi, 0 to
    ''' 6.8275 in bar (6.8275 × 14.5038 ≈ 99, so both units give the same ceiling). Any other label
    ''' text leaves the range unchanged.
    ''' </summary>
    Public Sub SetLimitTOPressuredropDifference()
        If lblInterStagePipeLossUnitDesign.Text = "psi" Then
            tbInterStagePipeLossDesign.Max = 99
            tbInterStagePipeLossDesign.Min = 0
        ElseIf lblInterStagePipeLossUnitDesign.Text = "bar" Then
            tbInterStagePipeLossDesign.Max = 6.8275
            tbInterStagePipeLossDesign.Min = 0
        End If
    End Sub

#End Region

#Region "Permeate Pressure And PiWaterGrid Zero Value Pressure when we change and unit"

    ''' <summary>
    ''' Only the pass 1 unit label is read, yet the pass 2 boxes get the same 500 ceiling, so both
    ''' passes are expected to share one pressure unit.
    ''' </summary>
    Public Sub SetBarLimitToPermeatePressure()
        If lblPermeatePressUnitPass1.Text = "bar" Then
            tbPermeatePressPass1Stg1.Max = 500

            tbPermeatePressPass1Stg2.Max = 500

            tbPermeatePressPass1Stg3.Max = 500

            tbPermeatePressPass1Stg4.Max = 500

            tbPermeatePressPass1Stg5.Max = 500

            tbPermeatePressPass1Stg6.Max = 500

            tbPermeatePressPass2Stg1.Max = 500

            tbPermeatePressPass2Stg2.Max = 500

            tbPermeatePressPass2Stg3.Max = 500

            tbPermeatePressPass2Stg4.Max = 500

            tbPermeatePressPass2Stg5.Max = 500

            tbPermeatePressPass2Stg6.Max = 500
        End If
    End Sub


    ''' <summary>
    ''' 7250 psi is about 500 bar (500 × 14.5038 ≈ 7252), matching the bar ceiling above; nothing
    ''' changes unless the pass 1 label reads "psi".
    ''' </summary>
    Public Sub SetPsiLimitToPermeatePressure()
        If lblPermeatePressUnitPass1.Text = "psi" Then
            tbPermeatePressPass1Stg1.Max = 7250

            tbPermeatePressPass1Stg2.Max = 7250

            tbPermeatePressPass1Stg3.Max = 7250

            tbPermeatePressPass1Stg4.Max = 7250

            tbPermeatePressPass1Stg5.Max = 7250

            tbPermeatePressPass1Stg6.Max = 7250

            tbPermeatePressPass2Stg1.Max = 7250

            tbPermeatePressPass2Stg2.Max = 7250

            tbPermeatePressPass2Stg3.Max = 7250

            tbPermeatePressPass2Stg4.Max = 7250

            tbPermeatePressPass2Stg5.Max = 7250

            tbPermeatePressPass2Stg6.Max = 7250
        End If
    End Sub

#End Region

#Region "When we have TDS> 10000 ppm we hide langelier(no need to display)"

    ''' <summary>
    ''' Shows the Langelier boxes when the SAT_INDEX_SHOW setting is "2", whatever the TDS.
    ''' Otherwise they are shown only at TDS of 10000 or less, e.g. TDS 35000 hides them. CCPP
    ''' visibility is not changed here.
    ''' </summary>
    Public Sub ConditionForLangelierAndCCPP()
        Dim wt As New clsWaterTypes
        ' The limits below come from the feed water type held in tmpwatertype1.
        wt.SetWaterTypeValue(tmpwatertype1)
        If gSysdata.GetData("SAT_INDEX_SHOW", "") = "2" Then
            lblAnaLangelier.Visible = True
            tbAnaLangelier.Visible = True

            lblDesLangelier.Visible = True
            tbDesLangelier.Visible = True
            lblDesLangelier.Text = gLanguage.GetValue(LangSelected, LangelierText)
        Else
            If m_Inputs.Tds <= 10000 Then
                lblAnaLangelier.Visible = True
                tbAnaLangelier.Visible = True

                lblDesLangelier.Visible = True
                tbDesLangelier.Visible = True
                lblDesLangelier.Text = gLanguage.GetValue(LangSelected, LangelierText)
            Else
                lblAnaLangelier.Visible = False
                tbAnaLangelier.Visible = False

                lblDesLangelier.Visible = False
                tbDesLangelier.Visible = False
            End If
        End If
        ' Limits are refreshed even when the boxes are hidden, and Max is set equal to Max2, so
        ' both thresholds come from one table value.
        tbDesLangelier.Max2 = gLimits.GetValue("Calculated_Langelier", wt.WaterType, gLevel, "")
        tbDesLangelier.Max = tbDesLangelier.Max2

        tbDesCCPP.Max2 = gLimits.GetValue("Calculated_CCPP", wt.WaterType, gLevel, "")
        tbDesCCPP.Max = tbDesCCPP.Max2


    End Sub

#End Region

#Region "Saturation Value(scale Precipitate) limit changed"

    ''' <summary>
    ''' Sets the upper limits of every calculated scaling box from the limits table for the feed
    ''' water type and current level, with Max and Max2 equal, and then marks results that are near
    ''' those limits in gold.
    ''' </summary>
    Public Sub SetSaturationLimit()
        Dim wt As New clsWaterTypes
        wt.SetWaterTypeValue(tmpwatertype1)


        tbCalcCaSO4.Max2 = gLimits.GetValue("Calculated_CaSO4", wt.WaterType, gLevel, "")
        tbCalcCaSO4.Max = tbCalcCaSO4.Max2

        tbCalcBaSO4.Max2 = gLimits.GetValue("Calculated_BaSO4", wt.WaterType, gLevel, "")
        tbCalcBaSO4.Max = tbCalcBaSO4.Max2

        tbCalcSrSO4.Max2 = gLimits.GetValue("Calculated_SrSO4", wt.WaterType, gLevel, "")
        tbCalcSrSO4.Max = tbCalcSrSO4.Max2

        tbCalcCaF2.Max2 = gLimits.GetValue("Calculated_CaF2", wt.WaterType, gLevel, "")
        tbCalcCaF2.Max = tbCalcCaF2.Max2

        tbCalcCa3PO42.Max2 = gLimits.GetValue("Calculated_Ca3(PO4)2", wt.WaterType, gLevel, "")
        tbCalcCa3PO42.Max = tbCalcCa3PO42.Max2

        tbCalcuSiO2.Max2 = gLimits.GetValue("Calculated_SiO2", wt.WaterType, gLevel, "")
        tbCalcuSiO2.Max = tbCalcuSiO2.Max2
        ' Langelier is hidden first. It becomes visible again only through
        ' ConditionForLangelierAndCCPP below, which runs only when results are showing, so with no
        ' inputs or no results it stays hidden.
        tbDesLangelier.Visible = False
        lblDesLangelier.Visible = False
        If (m_Inputs Is Nothing) Then
            Exit Sub
        End If
        If gbCalculationResult.Visible = True Then
            ' A salt turns gold when its value is at least 100 and not above Max; e.g. CaSO4 120
            ' with Max 200 turns gold, while 250 is left as is. Ca3(PO4)2 and Langelier turn gold
            ' from any value above 0. This method only ever sets gold and never clears a color.
            If tbCalcCaSO4.Value >= 100 And tbCalcCaSO4.Value <= tbCalcCaSO4.Max Then tbCalcCaSO4.BackColor = System.Drawing.Color.Gold
            If tbCalcBaSO4.Value >= 100 And tbCalcBaSO4.Value <= tbCalcBaSO4.Max Then tbCalcBaSO4.BackColor = System.Drawing.Color.Gold
            If tbCalcSrSO4.Value >= 100 And tbCalcSrSO4.Value <= tbCalcSrSO4.Max Then tbCalcSrSO4.BackColor = System.Drawing.Color.Gold
            If tbCalcCaF2.Value >= 100 And tbCalcCaF2.Value <= tbCalcCaF2.Max Then tbCalcCaF2.BackColor = System.Drawing.Color.Gold
            If tbCalcCa3PO42.Value > 0 And tbCalcCa3PO42.Value <= tbCalcCa3PO42.Max Then tbCalcCa3PO42.BackColor = System.Drawing.Color.Gold
            If tbCalcuSiO2.Value >= 100 And tbCalcuSiO2.Value <= tbCalcuSiO2.Max Then tbCalcuSiO2.BackColor = System.Drawing.Color.Gold
            ' Must run before the Langelier check below, because it sets tbDesLangelier.Max that
            ' the check compares against.
            ConditionForLangelierAndCCPP()
            If tbDesLangelier.Value > 0 And tbDesLangelier.Value <= tbDesLangelier.Max Then tbDesLangelier.BackColor = System.Drawing.Color.Gold
        End If

    End Sub

#End Region

#Region "Flux and SPincrease Change (with water type)"

    ''' <summary>
    ''' Each box gets Max from the current level and Max2 from the eCustom row. The value is
    ''' reloaded from the table (level argument 4) unless the user edited it, in which case the
    ''' edited value is kept.
    ''' </summary>
    Public Sub SetFluxDeclineAndSPIncreaseLimit()
        Dim wt As New clsWaterTypes
        wt.SetWaterTypeValue(tmpwatertype1)

        tbFluxDecline1.Max = gLimits.GetValue("Flux_Decline_%", wt.WaterType, gLevel, "")
        tbFluxDecline1.Max2 = gLimits.GetValue("Flux_Decline_%", wt.WaterType, enmValidation.eCustom, "")
        If tbFluxDecline1.IsEdited = False Then
            tbFluxDecline1.Value = gLimits.GetValue("Flux_Decline_%", wt.WaterType, 4, "")
        Else
            tbFluxDecline1.Value = tbFluxDecline1.Value
        End If


        ' The tooltip branches are tried in order. With Max 10, Max2 5 and value 7, the first
        ' branch wins and shows limit 10. The Max2 branch is reached only when Max2 > value ≥ Max,
        ' e.g. Max 3, Max2 5, value 4. Otherwise the tooltip shows the value itself. Nothing is
        ' shown unless gAllowTooltipActualValue is set.
        If tbFluxDecline1.Max > tbFluxDecline1.Value Then
            If gAllowTooltipActualValue Then
                ToolTip1.SetToolTip(tbFluxDecline1, "Flux decline value less than minimum." & vbNewLine & "Limit : " & tbFluxDecline1.Max)
            End If
        ElseIf tbFluxDecline1.Max2 > tbFluxDecline1.Value Then
            If gAllowTooltipActualValue Then
                ToolTip1.SetToolTip(tbFluxDecline1, "Flux decline value less than ." & vbNewLine & "Limit : " & tbFluxDecline1.Max2)
            End If

        Else
            If gAllowTooltipActualValue Then
                ToolTip1.SetToolTip(tbFluxDecline1, tbFluxDecline1.Value)
            End If

        End If

        tbSPincrease1.Max = gLimits.GetValue("Salt_Passage_Increase", wt.WaterType, gLevel, "")
        tbSPincrease1.Max2 = gLimits.GetValue("Salt_Passage_Increase", wt.WaterType, enmValidation.eCustom, "")

        If tbSPincrease1.IsEdited = False Then
            tbSPincrease1.Value = gLimits.GetValue("Salt_Passage_Increase", wt.WaterType, 4, "")
        Else
            tbSPincrease1.Value = tbSPincrease1.Value
        End If


        If tbSPincrease1.Max > tbSPincrease1.Value Then
            If gAllowTooltipActualValue Then
                ToolTip1.SetToolTip(tbSPincrease1, "SP Increase value less than minimum." & vbNewLine & "Limit : " & tbSPincrease1.Max)
            End If
        ElseIf tbSPincrease1.Max2 > tbSPincrease1.Value Then
            If gAllowTooltipActualValue Then
                ToolTip1.SetToolTip(tbSPincrease1, "SP Increase value less than ." & vbNewLine & "Limit : " & tbSPincrease1.Max2)
            End If
        Else
            If gAllowTooltipActualValue Then
                ToolTip1.SetToolTip(tbSPincrease1, tbSPincrease1.Value)
            End If
        End If

        If tbFoulingFactor1.IsEdited = False Then
            ' The fouling factor is derived from the flux decline just set and the element age, so
            ' it must come after the flux decline value. An edited fouling factor is left alone.
            tbFoulingFactor1.Value = GetFluxLoss(tbFluxDecline1.Value, tbElementAge1.Value, 1, False)
        End If

        ' Pass 2 limits are looked up under the "RO Permeate" water type instead of the feed type.
        ' wt is reused, so every lookup after this line in the method uses that type.
        If gPassCount.PassCount = 2 Then
            wt.SetWaterTypeValue("RO Permeate")
            tbFluxDecline2.Max = gLimits.GetValue("Flux_Decline_%", wt.WaterType, gLevel, "")
            tbFluxDecline2.Max2 = gLimits.GetValue("Flux_Decline_%", wt.WaterType, enmValidation.eCustom, "")

            If tbFluxDecline2.IsEdited = False Then
                tbFluxDecline2.Value = gLimits.GetValue("Flux_Decline_%", wt.WaterType, 4, "")
            Else
                tbFluxDecline2.Value = tbFluxDecline2.Value
            End If

            If tbFluxDecline2.Max > tbFluxDecline2.Value Then
                If gAllowTooltipActualValue Then
                    ToolTip1.SetToolTip(tbFluxDecline2, "Flux decline value less than minimum." & vbNewLine & "Limit : " & tbFluxDecline2.Max)
                End If

            ElseIf tbFluxDecline2.Max2 > tbFluxDecline2.Value Then
                If gAllowTooltipActualValue Then
                    ToolTip1.SetToolTip(tbFluxDecline2, "Flux decline value less than ." & vbNewLine & "Limit : " & tbFluxDecline2.Max2)
                End If

            Else
                If gAllowTooltipActualValue Then
                    ToolTip1.SetToolTip(tbFluxDecline2, tbFluxDecline2.Value)
                End If
            End If

            tbSPincrease2.Max = gLimits.GetValue("Salt_Passage_Increase", wt.WaterType, gLevel, "")
            tbSPincrease2.Max2 = gLimits.GetValue("Salt_Passage_Increase", wt.WaterType, enmValidation.eCustom, "")

            If tbSPincrease2.IsEdited = False Then
                tbSPincrease2.Value = gLimits.GetValue("Salt_Passage_Increase", wt.WaterType, 4, "")
            Else
                tbSPincrease2.Value = tbSPincrease2.Value
            End If

            If tbSPincrease2.Max > tbSPincrease2.Value Then
                If gAllowTooltipActualValue Then
                    ToolTip1.SetToolTip(tbSPincrease2, "SP Increase value less than minimum." & vbNewLine & "Limit : " & tbSPincrease2.Max)
                End If
            ElseIf tbSPincrease2.Max2 > tbSPincrease2.Value Then
                If gAllowTooltipActualValue Then
                    ToolTip1.SetToolTip(tbSPincrease2, "SP Increase value less than ." & vbNewLine & "Limit : " & tbSPincrease2.Max2)
                End If
            Else
                If gAllowTooltipActualValue Then
                    ToolTip1.SetToolTip(tbSPincrease2, tbSPincrease2.Value)
                End If
            End If

            If tbFoulingFactor2.IsEdited = False Then
                ' Same derivation as pass 1, using pass 2's flux decline, element age and pass
                ' number 2.
                tbFoulingFactor2.Value = GetFluxLoss(tbFluxDecline2.Value, tbElementAge2.Value, 2, False)
            End If

        End If

    End Sub

#End Region

#Region "Water Type Changed Then Accordding limits for changed in flux.Saturation Limit,langelier ex."

    ''' <summary>
    ''' ErrorForeColorMax is set to red for the flux, scaling, Langelier and Stiff-Davis boxes
    ''' before any limits change, so they show red text when their upper limit is exceeded.
    ''' </summary>
    Public Sub ApplyWaterTypeLimits()
        Dim wt As New clsWaterTypes
        wt.SetWaterTypeValue(tmpwatertype1)

        tbAverageFluxRate1.ErrorForeColorMax = System.Drawing.Color.Red
        tbAverageFluxRate2.ErrorForeColorMax = System.Drawing.Color.Red
        tbCalcCaSO4.ErrorForeColorMax = System.Drawing.Color.Red
        tbCalcBaSO4.ErrorForeColorMax = System.Drawing.Color.Red
        tbCalcSrSO4.ErrorForeColorMax = System.Drawing.Color.Red
        tbCalcCaF2.ErrorForeColorMax = System.Drawing.Color.Red
        tbCalcCa3PO42.ErrorForeColorMax = System.Drawing.Color.Red
        tbCalcSiO2.ErrorForeColorMax = System.Drawing.Color.Red

        tbDesLangelier.ErrorForeColorMax = System.Drawing.Color.Red
        tbCalcStiffDavisSat.ErrorForeColorMax = System.Drawing.Color.Red


        ' At level 3 and above only Max2 comes from the table and Max is fixed at 100000. At
        ' levels 1 and 2, Max2 comes from the LevelLowLimit.Low row and Max from the current
        ' level. Below level 1, both limits keep their previous values. All table values are in
        ' gfd.
        If gLevel >= 3 Then

            tbAverageFluxRate1.Max2 = gLimits.GetValue("system_avg_flux", wt.WaterType, gLevel, "gfd")
            tbAverageFluxRate1.Max = 100000

            ' wt switches to "RO Permeate" only after the pass 1 lookups, so the order of these
            ' lines decides which water type each pass uses.
            wt.SetWaterTypeValue("RO Permeate")

            tbAverageFluxRate2.Max2 = gLimits.GetValue("system_avg_flux", wt.WaterType, gLevel, "gfd")
            tbAverageFluxRate2.Max = 100000


        ElseIf gLevel >= 1 Then


            tbAverageFluxRate1.Max2 = gLimits.GetValue("system_avg_flux", wt.WaterType, LevelLowLimit.Low, "gfd")
            tbAverageFluxRate1.Max = gLimits.GetValue("system_avg_flux", wt.WaterType, gLevel, "gfd")

            wt.SetWaterTypeValue("RO Permeate")

            tbAverageFluxRate2.Max2 = gLimits.GetValue("system_avg_flux", wt.WaterType, LevelLowLimit.Low, "gfd")
            tbAverageFluxRate2.Max = gLimits.GetValue("system_avg_flux", wt.WaterType, gLevel, "gfd")
        End If
        ' SetSaturationLimit builds its own water type from tmpwatertype1, so the "RO Permeate"
        ' switch above does not reach the scaling limits.
        SetSaturationLimit()
        ' The gfd limits are converted into the displayed unit through clsFlux. Note the pairing:
        ' max1 holds pass 1 Max2, flux holds pass 1 Max, max3 holds pass 2 Max2 and max2 holds
        ' pass 2 Max.
        If lblAvgFluxUnit.Text <> "gfd" Then
            Dim flux As clsFlux = New clsFlux()
            Dim max1 As clsFlux = New clsFlux()
            Dim max2 As clsFlux = New clsFlux()
            Dim max3 As clsFlux = New clsFlux()

            max1.ValueInUnits("gfd") = CSng(tbAverageFluxRate1.Max2)
            flux.ValueInUnits("gfd") = CSng(tbAverageFluxRate1.Max)

            max3.ValueInUnits("gfd") = CSng(tbAverageFluxRate2.Max2)
            max2.ValueInUnits("gfd") = CSng(tbAverageFluxRate2.Max)

            ' Formatting with "#0.0" and parsing back rounds each converted limit to one decimal
            ' before it is stored.
            tbAverageFluxRate1.Max2 = (CDbl(Val(max1.ValueInUnits(lblAvgFluxUnit.Text)).ToString("#0.0")))
            tbAverageFluxRate1.Max = (CDbl(Val(flux.ValueInUnits(lblAvgFluxUnit.Text)).ToString("#0.0")))

            tbAverageFluxRate2.Max2 = (CDbl(Val(max3.ValueInUnits(lblAvgFluxUnit.Text)).ToString("#0.0")))
            tbAverageFluxRate2.Max = (CDbl(Val(max2.ValueInUnits(lblAvgFluxUnit.Text)).ToString("#0.0")))
        End If

        ' The flux follows the inputs against the new limits; pass 2 only when there are two passes.
        reCalFlux(1, False)

        If gPassCount.PassCount = 2 Then
            reCalFlux(2, False)
        End If
        ' lblAntiscalentRequired is cleared here, but the call below sets it again from the
        ' current box colors through WarningMessageBoxDesignScreenVisibilityStatus.
        WarningMessagePanelVisibility()
        lblAntiscalentRequired.Visible = False
        Call WarningMessageVisibilityStatusBeforeRun()

    End Sub

#End Region

#Region "Warning for internal pump Booster pump"

    ''' <summary>
    ''' Only sets the flag, true when there are two passes and no inter-pass pump. The warning panel
    ''' picks it up the next time WarningMessageBoxDesignScreenVisibilityStatus runs.
    ''' </summary>
    Public Sub WarningForInterPassPump()

        If gPassCount.PassCount = 2 And bInterPassPump = False Then
            bFlag_WarningForInterPassPump = True
        Else
            bFlag_WarningForInterPassPump = False
        End If
    End Sub


#End Region

#Region "WarningMessageBoxDesignScreen.Visibility"

    ''' <summary>
    ''' Scaling warnings are raised only for non-seawater types, checked as a case-sensitive match
    ''' on "Sea" in the name. A null water type also leaves the flag False. Otherwise any of the
    ''' seven scaling boxes in red or gold raises it.
    ''' </summary>
    Public Sub WarningMessageBoxDesignScreenVisibilityStatus()
        Dim bSatAndSalesOfficeCall As Boolean = False
        If tmpwatertype1 IsNot Nothing Then
            If tmpwatertype1.Contains("Sea") Then
                bSatAndSalesOfficeCall = False
            Else
                If tbCalcCaSO4.BackColor = System.Drawing.Color.Red Or tbCalcBaSO4.BackColor = System.Drawing.Color.Red Or tbCalcSrSO4.BackColor = System.Drawing.Color.Red _
               Or tbCalcuSiO2.BackColor = System.Drawing.Color.Red Or tbCalcCaF2.BackColor = System.Drawing.Color.Red Or tbCalcCa3PO42.BackColor = System.Drawing.Color.Red Or tbDesLangelier.BackColor = System.Drawing.Color.Red Or tbCalcCaSO4.BackColor = System.Drawing.Color.Gold _
                  Or tbCalcBaSO4.BackColor = System.Drawing.Color.Gold Or tbCalcSrSO4.BackColor = System.Drawing.Color.Gold Or tbCalcuSiO2.BackColor = System.Drawing.Color.Gold Or tbCalcCaF2.BackColor = System.Drawing.Color.Gold Or tbCalcCa3PO42.BackColor = System.Drawing.Color.Gold Or tbDesLangelier.BackColor = System.Drawing.Color.Gold Then
                    bSatAndSalesOfficeCall = True
                Else
                    bSatAndSalesOfficeCall = False
                End If
            End If
        End If
        ' Gold (near the limit) asks for antiscalant, red (over it) for the antiscalant supplier.
        Dim scaling As TorroNex.imsTextBox() = {tbCalcCaSO4, tbCalcBaSO4, tbCalcSrSO4, tbCalcuSiO2, tbCalcCaF2, tbCalcCa3PO42, tbDesLangelier}
        ' Each label follows its own color, so with CaSO4 gold and SiO2 red, both the antiscalant
        ' label and the supplier label are shown. Neither label appears for seawater.
        lblAntiscalentRequired.Visible = bSatAndSalesOfficeCall AndAlso scaling.Any(Function(t) t.BackColor = System.Drawing.Color.Gold)
        lblAntiscalentSupplier.Visible = bSatAndSalesOfficeCall AndAlso scaling.Any(Function(t) t.BackColor = System.Drawing.Color.Red)
        ' The panel shows if any of three sources applies: a flux warning counted in
        ' bWarningCount, the inter-pass pump flag, or the scaling flag.
        If bWarningCount > 0 Or bFlag_WarningForInterPassPump = True Or bSatAndSalesOfficeCall = True Then
            pnlDesignScreenWarnings.Visible = True
        Else
            pnlDesignScreenWarnings.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' bWarningCount goes up on every call while either average flux box is red, and is reset to 0
    ''' once neither is red. The panel test only asks whether it is above zero, so the exact count
    ''' does not matter.
    ''' </summary>
    Public Sub WarningMessageVisibilityStatusBeforeRun()

        If tbAverageFluxRate1.BackColor = System.Drawing.Color.Red Or tbAverageFluxRate2.BackColor = System.Drawing.Color.Red Then
            bWarningCount = bWarningCount + 1
            lblDesignLimitsExceeded.Visible = True
        Else
            bWarningCount = 0
            If bWarningCount > 0 Then
                bWarningCount = bWarningCount - 1

            End If

            lblDesignLimitsExceeded.Visible = False
        End If

        ' The panel and antiscalant labels are refreshed on every call, after the flux warning
        ' state is settled.
        Call WarningMessageBoxDesignScreenVisibilityStatus()
    End Sub

#End Region

#Region "NORMAL CALCULATION ANIONS AND CATIONS VALUE ARE BALACED THEN FONT BOLD,DOUBLE UNDERLINE AND OTHERWISE BOLD SINGLE UNDERLINE"

    ''' <summary>
    ''' Compares anion and cation totals after rounding each to two decimals; e.g. 10.004 and 9.996
    ''' both become 10.00, so they count as balanced and all labels get the regular style.
    ''' </summary>
    Public Sub NormalCalculationAutobalance()
        Dim eActual As Single = CSng(ValAnions.Totals.ToString("#0.00"))
        Dim eExpected As Single = CSng(ValCations.Totals.ToString("#0.00"))
        If eActual <> eExpected Then

            ' When anions exceed cations, only Ca, Mg and Na get docfont and a hand cursor. When
            ' cations exceed anions, only SO4 and Cl do. The other group is set to docfont1 with
            ' the default cursor.
            If eActual > eExpected Then
                lblCa.Font = docfont
                lblMg.Font = docfont
                lblNa.Font = docfont

                lblSO4.Font = docfont1
                lblCl.Font = docfont1

                lblCa.Cursor = Cursors.Hand
                lblMg.Cursor = Cursors.Hand
                lblNa.Cursor = Cursors.Hand

                lblSO4.Cursor = Cursors.Default
                lblCl.Cursor = Cursors.Default


            ElseIf eExpected > eActual Then

                lblCa.Font = docfont1
                lblMg.Font = docfont1
                lblNa.Font = docfont1

                lblSO4.Font = docfont
                lblCl.Font = docfont

                lblSO4.Cursor = Cursors.Hand
                lblCl.Cursor = Cursors.Hand

                lblCa.Cursor = Cursors.Default
                lblMg.Cursor = Cursors.Default
                lblNa.Cursor = Cursors.Default

            End If
        Else

            Call RegularFontWhenAutobalance()


        End If

    End Sub
    ''' <summary>
    ''' Puts all five ion labels back to docfont1 with the default cursor, so none of them is
    ''' offered for balancing.
    ''' </summary>
    Public Sub RegularFontWhenAutobalance()

        lblCa.Font = docfont1
        lblMg.Font = docfont1
        lblNa.Font = docfont1

        lblSO4.Font = docfont1
        lblCl.Font = docfont1

        lblCa.Cursor = Cursors.Default
        lblMg.Cursor = Cursors.Default
        lblNa.Cursor = Cursors.Default

        lblSO4.Cursor = Cursors.Default
        lblCl.Cursor = Cursors.Default
    End Sub

#End Region

End Class
