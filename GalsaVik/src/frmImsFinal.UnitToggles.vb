' Click handlers on unit labels of the design form: each switches the unit or meaning a label
' shows and brings the related input boxes into line. The permeate pressure label switches between
' psi and bar and resets the pressure limits through SetBarLimitToPermeatePressure or
' SetPsiLimitToPermeatePressure. It then marks in red every visible stage box that now exceeds its
' Max and gives focus to the first one. The cation total label swaps which total boxes are
' visible, then refills the main boxes from ValCations and ValAnions. The fouling factor and flux
' decline labels change the limits and recompute values through GetFluxLoss. Pass 2 values are
' recomputed only when gPassCount.PassCount is 2; the pressure, fouling and flux decline handlers
' also set the shared flags bChangeInDesign, bPermeatePressureLabelChanged and
' bLockFluxDeclineUnit.
#Region "Imports"
Imports System
Imports System.Data.SqlClient
Imports System.Configuration.ConfigurationSettings
Imports System.Transactions
Imports System.Data
Imports System.ComponentModel
Imports ImsdDatabase.SQLServer
Imports ImsdDatabase.RODesign
Imports ImsdObjects
Imports ImsdObjects.ImsdObject
Imports ImsdObjects.Web
Imports ImsdObjects.ImsdVersion
Imports ImsdObjects.RODesign
Imports ImsdObjects.ProDat
Imports ImsdObjects.RoDesignPro
Imports System.Runtime.InteropServices.Marshal
Imports GalsaVik.frmBaseForms
Imports ZenneTia.RoIC
Imports TorroNex.ImsdButton
Imports System.Resources
Imports IMSD2.Classes.Authen
Imports ImsdDatabase.Reports
Imports DrawObjects
Imports GalsaVik.modMain
Imports ImsdObjects.Reports
Imports ErrMsg
Imports GalsaVik.TVCMODStrings
Imports ImsdObjects.Web.Authentication
Imports IMSD2.Classes
Imports IMSD2.Classes.Common
Imports IMSD2.Classes.Log

#End Region
Partial Public Class frmImsFinal
    Inherits frmBaseForms

    ''' <summary>
    ''' Switches the pass 1 permeate pressure unit between psi and bar and sets the pass 2 label to
    ''' match. The new limits are applied before any comparison, so each Max() checked below already
    ''' belongs to the new unit. A label holding any other text skips both branches, but the label
    ''' sync and flag at the end still run.
    ''' </summary>
    Private Sub lblPermeatePressUnitPass1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPermeatePressUnitPass1.Click
        bChangeInDesign = True
        ' Set by the first breach found, so later offending boxes are coloured but do not take
        ' focus and, in most checks, do not raise a second message.
        Dim bMinMaxBreach As Boolean = False
        ResultFalseOnAutobalancing(True)

        ' Pass 1 boxes are checked in stage order 1 to 6, then pass 2. The first visible box over
        ' its limit wins the focus.
        If lblPermeatePressUnitPass1.Text = "psi" Then


            lblPermeatePressUnitPass1.Text = "bar"
            SetBarLimitToPermeatePressure()

            ' And, not AndAlso, is used, so Value and Max() are read even for hidden boxes; a
            ' hidden box is still never flagged. Example: if Max() becomes 20 and the box still
            ' holds 50, it turns red.
            If tbPermeatePressPass1Stg1.Visible And tbPermeatePressPass1Stg1.Value > tbPermeatePressPass1Stg1.Max() Then
                bMinMaxBreach = True
                ' In this direction, pass 1 stage 1 shows its message without checking
                ' bMinMaxBreach. Pass 2 stages 1 to 3 show one only when no earlier breach was
                ' found. Every other stage is only coloured and, if first, focused.
                ShowErrorMessage(gLanguage.GetValue(LangSelected, "Value more than maximum") & " :" & tbPermeatePressPass1Stg1.Max, MsgBoxStyle.Critical, gLanguage.GetValue(LangSelected, "RO Design"))
                tbPermeatePressPass1Stg1.BackColor = Color.Red
                tbPermeatePressPass1Stg1.ForeColor = Color.White
                tbPermeatePressPass1Stg1.Focus()
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            End If

            ' Pass 1 stage 2. Same check as stage 1, but with no message; it takes focus only if
            ' stage 1 did not breach.
            If tbPermeatePressPass1Stg2.Visible And tbPermeatePressPass1Stg2.Value > tbPermeatePressPass1Stg2.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg2.Focus()
                End If
                tbPermeatePressPass1Stg2.BackColor = Color.Red
                tbPermeatePressPass1Stg2.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            End If

            If tbPermeatePressPass1Stg3.Visible And tbPermeatePressPass1Stg3.Value > tbPermeatePressPass1Stg3.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg3.Focus()
                End If
                tbPermeatePressPass1Stg3.BackColor = Color.Red
                tbPermeatePressPass1Stg3.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            End If

            If tbPermeatePressPass1Stg4.Visible And tbPermeatePressPass1Stg4.Value > tbPermeatePressPass1Stg4.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg4.Focus()
                End If
                tbPermeatePressPass1Stg4.BackColor = Color.Red
                tbPermeatePressPass1Stg4.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            End If

            If tbPermeatePressPass1Stg5.Visible And tbPermeatePressPass1Stg5.Value > tbPermeatePressPass1Stg5.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg5.Focus()
                End If
                tbPermeatePressPass1Stg5.BackColor = Color.Red
                tbPermeatePressPass1Stg5.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            End If

            If tbPermeatePressPass1Stg6.Visible And tbPermeatePressPass1Stg6.Value > tbPermeatePressPass1Stg6.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg6.Focus()
                End If
                tbPermeatePressPass1Stg6.BackColor = Color.Red
                tbPermeatePressPass1Stg6.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            End If

            ' Pass 2 boxes are checked only for a two-pass design. With one pass they keep their
            ' colours untouched.
            If gPassCount.PassCount = 2 Then
                ' Pass 2 stage 1. Unlike pass 1 stage 1, the message here is guarded by
                ' bMinMaxBreach, so it shows only if no pass 1 box breached.
                If tbPermeatePressPass2Stg1.Visible And tbPermeatePressPass2Stg1.Value > tbPermeatePressPass2Stg1.Max() Then
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        ShowErrorMessage(gLanguage.GetValue(LangSelected, "Value more than maximum") & " :" & tbPermeatePressPass2Stg1.Max, MsgBoxStyle.Critical, gLanguage.GetValue(LangSelected, "RO Design"))
                        tbPermeatePressPass2Stg1.Focus()
                    End If
                    tbPermeatePressPass2Stg1.BackColor = Color.Red
                    tbPermeatePressPass2Stg1.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                End If

                If tbPermeatePressPass2Stg2.Visible And tbPermeatePressPass2Stg2.Value > tbPermeatePressPass2Stg2.Max() Then
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        ShowErrorMessage(gLanguage.GetValue(LangSelected, "Value more than maximum") & " :" & tbPermeatePressPass2Stg2.Max, MsgBoxStyle.Critical, gLanguage.GetValue(LangSelected, "RO Design"))
                        tbPermeatePressPass2Stg2.Focus()
                    End If
                    tbPermeatePressPass2Stg2.BackColor = Color.Red
                    tbPermeatePressPass2Stg2.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                End If

                If tbPermeatePressPass2Stg3.Visible And tbPermeatePressPass2Stg3.Value > tbPermeatePressPass2Stg3.Max() Then
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        ShowErrorMessage(gLanguage.GetValue(LangSelected, "Value more than maximum") & " :" & tbPermeatePressPass2Stg3.Max, MsgBoxStyle.Critical, gLanguage.GetValue(LangSelected, "RO Design"))
                        tbPermeatePressPass2Stg3.Focus()
                    End If
                    tbPermeatePressPass2Stg3.BackColor = Color.Red
                    tbPermeatePressPass2Stg3.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                End If

                If tbPermeatePressPass2Stg4.Visible And tbPermeatePressPass2Stg4.Value > tbPermeatePressPass2Stg4.Max() Then
                    ' For pass 2 stages 4 to 6 in the psi-to-bar direction, a breach also calls
                    ' HideFloatDiagram. This happens whether or not it is the first breach, and
                    ' before focus is handled.
                    HideFloatDiagram()
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        tbPermeatePressPass2Stg4.Focus()
                    End If
                    tbPermeatePressPass2Stg4.BackColor = Color.Red
                    tbPermeatePressPass2Stg4.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                End If

                If tbPermeatePressPass2Stg5.Visible And tbPermeatePressPass2Stg5.Value > tbPermeatePressPass2Stg5.Max() Then
                    HideFloatDiagram()
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        tbPermeatePressPass2Stg5.Focus()
                    End If
                    tbPermeatePressPass2Stg5.BackColor = Color.Red
                    tbPermeatePressPass2Stg5.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                End If

                If tbPermeatePressPass2Stg6.Visible And tbPermeatePressPass2Stg6.Value > tbPermeatePressPass2Stg6.Max() Then
                    HideFloatDiagram()
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        tbPermeatePressPass2Stg6.Focus()
                    End If
                    tbPermeatePressPass2Stg6.BackColor = Color.Red
                    tbPermeatePressPass2Stg6.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                End If
            End If
        ElseIf lblPermeatePressUnitPass1.Text = "bar" Then


            ' Reverse direction, bar to psi. The psi limits are applied first, then every visible
            ' box is checked against the new Max().
            lblPermeatePressUnitPass1.Text = "psi"
            SetPsiLimitToPermeatePressure()

            ' No message is raised in this direction; breaches are shown only by colour and focus.
            If tbPermeatePressPass1Stg1.Visible And tbPermeatePressPass1Stg1.Value > tbPermeatePressPass1Stg1.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg1.Focus()
                End If
                tbPermeatePressPass1Stg1.BackColor = Color.Red
                tbPermeatePressPass1Stg1.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            Else
                tbPermeatePressPass1Stg1.BackColor = Color.White
                tbPermeatePressPass1Stg1.ForeColor = Color.Black
            End If

            If tbPermeatePressPass1Stg2.Visible And tbPermeatePressPass1Stg2.Value > tbPermeatePressPass1Stg2.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg2.Focus()
                End If
                tbPermeatePressPass1Stg2.BackColor = Color.Red
                tbPermeatePressPass1Stg2.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            Else
                tbPermeatePressPass1Stg2.BackColor = Color.White
                tbPermeatePressPass1Stg2.ForeColor = Color.Black
            End If

            If tbPermeatePressPass1Stg3.Visible And tbPermeatePressPass1Stg3.Value > tbPermeatePressPass1Stg3.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg3.Focus()
                End If
                tbPermeatePressPass1Stg3.BackColor = Color.Red
                tbPermeatePressPass1Stg3.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            Else
                tbPermeatePressPass1Stg3.BackColor = Color.White
                tbPermeatePressPass1Stg3.ForeColor = Color.Black
            End If

            If tbPermeatePressPass1Stg4.Visible And tbPermeatePressPass1Stg4.Value > tbPermeatePressPass1Stg4.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg4.Focus()
                End If
                tbPermeatePressPass1Stg4.BackColor = Color.Red
                tbPermeatePressPass1Stg4.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            Else
                tbPermeatePressPass1Stg4.BackColor = Color.White
                tbPermeatePressPass1Stg4.ForeColor = Color.Black
            End If

            If tbPermeatePressPass1Stg5.Visible And tbPermeatePressPass1Stg5.Value > tbPermeatePressPass1Stg5.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg5.Focus()
                End If
                tbPermeatePressPass1Stg5.BackColor = Color.Red
                tbPermeatePressPass1Stg5.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            Else
                tbPermeatePressPass1Stg5.BackColor = Color.White
                tbPermeatePressPass1Stg5.ForeColor = Color.Black
            End If

            If tbPermeatePressPass1Stg6.Visible And tbPermeatePressPass1Stg6.Value > tbPermeatePressPass1Stg6.Max() Then
                If Not bMinMaxBreach Then
                    bMinMaxBreach = True
                    tbPermeatePressPass1Stg6.Focus()
                End If
                tbPermeatePressPass1Stg6.BackColor = Color.Red
                tbPermeatePressPass1Stg6.ForeColor = Color.White
                lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
            Else
                tbPermeatePressPass1Stg6.BackColor = Color.White
                tbPermeatePressPass1Stg6.ForeColor = Color.Black
            End If

            ' Same pass count rule as in the other direction. Pass 2 colours are reset only for a
            ' two-pass design.
            If gPassCount.PassCount = 2 Then
                If tbPermeatePressPass2Stg1.Visible And tbPermeatePressPass2Stg1.Value > tbPermeatePressPass2Stg1.Max() Then
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        tbPermeatePressPass2Stg1.Focus()
                    End If
                    tbPermeatePressPass2Stg1.BackColor = Color.Red
                    tbPermeatePressPass2Stg1.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                Else
                    tbPermeatePressPass2Stg1.BackColor = Color.White
                    tbPermeatePressPass2Stg1.ForeColor = Color.Black
                End If

                If tbPermeatePressPass2Stg2.Visible And tbPermeatePressPass2Stg2.Value > tbPermeatePressPass2Stg2.Max() Then
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        tbPermeatePressPass2Stg2.Focus()
                    End If
                    tbPermeatePressPass2Stg2.BackColor = Color.Red
                    tbPermeatePressPass2Stg2.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                Else
                    tbPermeatePressPass2Stg2.BackColor = Color.White
                    tbPermeatePressPass2Stg2.ForeColor = Color.Black
                End If

                If tbPermeatePressPass2Stg3.Visible And tbPermeatePressPass2Stg3.Value > tbPermeatePressPass2Stg3.Max() Then
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        tbPermeatePressPass2Stg3.Focus()
                    End If
                    tbPermeatePressPass2Stg3.BackColor = Color.Red
                    tbPermeatePressPass2Stg3.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                Else
                    tbPermeatePressPass2Stg3.BackColor = Color.White
                    tbPermeatePressPass2Stg3.ForeColor = Color.Black
                End If

                If tbPermeatePressPass2Stg4.Visible And tbPermeatePressPass2Stg4.Value > tbPermeatePressPass2Stg4.Max() Then
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        tbPermeatePressPass2Stg4.Focus()
                    End If
                    tbPermeatePressPass2Stg4.BackColor = Color.Red
                    tbPermeatePressPass2Stg4.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                Else
                    tbPermeatePressPass2Stg4.BackColor = Color.White
                    tbPermeatePressPass2Stg4.ForeColor = Color.Black
                End If

                If tbPermeatePressPass2Stg5.Visible And tbPermeatePressPass2Stg5.Value > tbPermeatePressPass2Stg5.Max() Then
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        tbPermeatePressPass2Stg5.Focus()
                    End If
                    tbPermeatePressPass2Stg5.BackColor = Color.Red
                    tbPermeatePressPass2Stg5.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                Else
                    tbPermeatePressPass2Stg5.BackColor = Color.White
                    tbPermeatePressPass2Stg5.ForeColor = Color.Black
                End If

                If tbPermeatePressPass2Stg6.Visible And tbPermeatePressPass2Stg6.Value > tbPermeatePressPass2Stg6.Max() Then
                    If Not bMinMaxBreach Then
                        bMinMaxBreach = True
                        tbPermeatePressPass2Stg6.Focus()
                    End If
                    tbPermeatePressPass2Stg6.BackColor = Color.Red
                    tbPermeatePressPass2Stg6.ForeColor = Color.White
                    lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
                Else
                    tbPermeatePressPass2Stg6.BackColor = Color.White
                    tbPermeatePressPass2Stg6.ForeColor = Color.Black
                End If
            End If
        End If
        ' Runs on every click, including when the label held neither unit. This keeps both pass
        ' labels showing the same unit.
        lblPermeatePressUnitPass2.Text = lblPermeatePressUnitPass1.Text
        ' Set on every click, even when no breach was found and even when the label text matched
        ' neither unit.
        bPermeatePressureLabelChanged = True
    End Sub

    ''' <summary>
    ''' Switches the ion totals between meq/l and mg/l CaCO3. The main and PT labels are changed
    ''' together, and each unit has its own box, so switching is done by showing one box of each
    ''' pair and hiding the other.
    ''' </summary>
    Private Sub lblCationTotalUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCationTotalUnit.Click

        ' Text matching neither unit leaves labels and visibility as they are; only the refresh
        ' below runs.
        If lblCationTotalUnit.Text = "meq/l" Then
            lblCationTotalUnit.Text = "mg/l CaCO3"
            lblAnionTotalUnit.Text = "mg/l CaCO3"
            lblPTCationTotalUnit.Text = "mg/l CaCO3"
            lblPTAnionTotalUnit.Text = "mg/l CaCO3"
            tbTotalCationPpmCaCO3.Visible = True
            tbTotalCations.Visible = False
            tbTotalsAnionsPpmCaCO3.Visible = True
            tbTotalAnions.Visible = False
            tbPTCationTotalPpmCaCO3.Visible = True
            tbPTCationTotal.Visible = False
            tbPTAnionTotalPpmCaCO3.Visible = True
            tbPTAnionTotal.Visible = False
        ElseIf lblCationTotalUnit.Text = "mg/l CaCO3" Then
            lblCationTotalUnit.Text = "meq/l"
            lblAnionTotalUnit.Text = "meq/l"
            lblPTCationTotalUnit.Text = "meq/l"
            lblPTAnionTotalUnit.Text = "meq/l"
            tbTotalCationPpmCaCO3.Visible = False
            tbTotalCations.Visible = True
            tbTotalsAnionsPpmCaCO3.Visible = False
            tbTotalAnions.Visible = True
            tbPTCationTotalPpmCaCO3.Visible = False
            tbPTCationTotal.Visible = True
            tbPTAnionTotalPpmCaCO3.Visible = False
            tbPTAnionTotal.Visible = True
        End If

        ' Both forms of each total are refilled whatever unit is now shown, so the box just made
        ' visible holds current totals. The PT boxes are not refilled here.
        tbTotalCations.Value = ValCations.Totals
        tbTotalAnions.Value = ValAnions.Totals
        tbTotalCationPpmCaCO3.Value = ValCations.TotalsInPpmCaCO3
        tbTotalsAnionsPpmCaCO3.Value = ValAnions.TotalsInPpmCaCO3

    End Sub

    Private Sub lblAnionTotalUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAnionTotalUnit.Click

        ' Both total labels always show the same unit, so the anion label switches the cation and
        ' anion labels and boxes, main and PT, the same way the cation label does.
        lblCationTotalUnit_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Switches the fouling factor column between FoulingFactorText and FluxLossText. The allowed
    ''' range follows the meaning: 0.35 to 1 for a fouling factor, 0 to 65 for flux loss. Any text
    ''' other than FluxLossText is treated as fouling factor mode and switches to flux loss.
    ''' </summary>
    Private Sub lblFoulingFactor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFoulingFactor.Click

        If lblFoulingFactor.Text = FluxLossText Then
            lblFoulingFactor.Text = FoulingFactorText
            tbFoulingFactor1.Max = 1
            tbFoulingFactor1.Min = 0.35
            tbFoulingFactor2.Max = 1
            tbFoulingFactor2.Min = 0.35
        Else
            lblFoulingFactor.Text = FluxLossText
            tbFoulingFactor1.Max = 65
            tbFoulingFactor1.Min = 0
            tbFoulingFactor2.Max = 65
            tbFoulingFactor2.Min = 0
        End If

        ' The values are recomputed after the label and limits have changed, from the flux decline
        ' and element age of each pass. Pass 2 is recomputed only for a two-pass design.
        tbFoulingFactor1.Value = GetFluxLoss(tbFluxDecline1.Value, tbElementAge1.Value, 1, False)
        If gPassCount.PassCount = 2 Then
            tbFoulingFactor2.Value = GetFluxLoss(tbFluxDecline2.Value, tbElementAge2.Value, 2, False)
        End If

        ' With an element age of 0 the fouling box is read-only. Pass 2's box follows its own age
        ' even in a one-pass design.
        If tbElementAge1.Value = 0 Then
            tbFoulingFactor1.ReadOnly = True
        Else
            tbFoulingFactor1.ReadOnly = False
        End If
        If tbElementAge2.Value = 0 Then
            tbFoulingFactor2.ReadOnly = True
        Else
            tbFoulingFactor2.ReadOnly = False
        End If

    End Sub

    ''' <summary>
    ''' Makes the flux decline label clickable or not from gAllowLinearFluxDecline.
    ''' lblFluxDeclineUnit_Click acts only when the label font is underlined, so the font chosen
    ''' here decides whether clicks do anything.
    ''' </summary>
    Public Sub LinearFluxDeclineEnableDisable()

        'This function is to either enable or disable Linear Flux Decline feature 

        'If Enabler is OFF, the Linear Flux Decline function should be disabled.

        If gAllowLinearFluxDecline = False And lblFluxDeclineUnit.Text <> FluxDeclineText Then
            ' Feature off while the label does not show FluxDeclineText: the label loses its click
            ' behaviour, and the fouling factors are recomputed for the current text.
            lblFluxDeclineUnit.Font = docfont1
            lblFluxDeclineUnit.Cursor = Cursors.Default
            tbFoulingFactor1.Value = GetFluxLoss(tbFluxDecline1.Value, tbElementAge1.Value, 1, False)
            If gPassCount.PassCount = 2 Then
                tbFoulingFactor2.Value = GetFluxLoss(tbFluxDecline2.Value, tbElementAge2.Value, 2, False)
            End If
        ElseIf gAllowLinearFluxDecline = True Then
            ' Feature allowed: the label gets the clickable font and the hand cursor. Its text and
            ' the fouling values are left as they are, with no recompute.
            lblFluxDeclineUnit.Font = docfont
            lblFluxDeclineUnit.Cursor = Cursors.Hand
        Else
            ' Feature off and the label showing FluxDeclineText: the label loses its click
            ' behaviour and is forced to "first year", so flux decline can no longer be switched
            ' from the label.
            lblFluxDeclineUnit.Font = docfont1
            lblFluxDeclineUnit.Cursor = Cursors.Default
            ' The localized "first year" text is the value lblFluxDeclineUnit_Click compares
            ' against, so a later click, if enabled, switches back to FluxDeclineText.
            lblFluxDeclineUnit.Text = gLanguage.GetValue(LangSelected, "first year")
            ' The same message the click handler shows when the user switches to first year.
            FluxDeclineFirstYearMessage()
            tbFoulingFactor1.Value = GetFluxLoss(tbFluxDecline1.Value, tbElementAge1.Value, 1, False)
            If gPassCount.PassCount = 2 Then
                tbFoulingFactor2.Value = GetFluxLoss(tbFluxDecline2.Value, tbElementAge2.Value, 2, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches the flux decline mode between the localized "first year" text and FluxDeclineText.
    ''' It then recomputes the fouling factors and marks the unit as chosen by the user.
    ''' </summary>
    Private Sub lblFluxDeclineUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblFluxDeclineUnit.Click

        'The function will be disabled or enabled based on the User-selection

        If lblFluxDeclineUnit.Font.Underline = False Then
            ' A label without an underlined font has been made non-clickable by
            ' LinearFluxDeclineEnableDisable, so the click is ignored and no flag is set.
            Exit Sub
        End If

        ResultFalseOnAutobalancing(True)
        ' Any text other than "first year", FluxDeclineText included, switches to "first year" and
        ' shows the first-year message.
        If lblFluxDeclineUnit.Text = gLanguage.GetValue(LangSelected, "first year") Then
            lblFluxDeclineUnit.Text = FluxDeclineText
        Else
            lblFluxDeclineUnit.Text = gLanguage.GetValue(LangSelected, "first year")
            FluxDeclineFirstYearMessage()
        End If

        ' Recomputed after the text changes, using each pass's flux decline and element age. Pass
        ' 2 is recomputed only for a two-pass design.
        tbFoulingFactor1.Value = GetFluxLoss(tbFluxDecline1.Value, tbElementAge1.Value, 1, False)
        If gPassCount.PassCount = 2 Then
            tbFoulingFactor2.Value = GetFluxLoss(tbFluxDecline2.Value, tbElementAge2.Value, 2, False)
        End If
        ' Set only when a click actually switched the unit; an ignored click leaves both flags as
        ' they were.
        bLockFluxDeclineUnit = True
        bChangeInDesign = True
    End Sub

    ''' <summary>
    ''' Sets both flags whenever the combo box validates, whether or not the selected unit changed.
    ''' The event is never cancelled, so focus always leaves the control.
    ''' </summary>
    Private Sub cmbBlendingFlowUnit_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmbBlendingFlowUnit.Validating
        bBlendingUnitChanged = True
        bChangeInDesign = True
    End Sub


End Class
