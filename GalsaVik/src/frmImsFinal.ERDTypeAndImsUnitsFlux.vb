' Switches the ERD type shown on the final form and converts flux values between units. Both ERD
' radio handlers hide any calculation results and reset the pressure unit labels from the system
' pressure unit, unless the user has changed those labels. They then load default values for the
' newly checked type, picked by whether the label reads "psi". Leaving the train-count box reruns
' the two-pass flow calculation. The flux units control offers lmh and gfd, and on a unit change
' it rewrites up to four buddy controls in the new unit.
Option Strict Off
Option Explicit On 

Imports ImsdDatabase
Imports SDWord
Imports ImsdObjects
Imports ZenneTia
Imports ErrMsg
Imports System.Web.Services.WebService
Imports System.ComponentModel
Imports System.Threading

Partial Public Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

#Region " Windows Form Designer generated code "

#End Region

    Private Sub rdbERDPressureWorkExchanger_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbERDPressureWorkExchanger.CheckedChanged

        CalculationResultVisibleFalse()

        ' The boost label copies the HP differential unit, so the two always match after this
        ' handler runs.
        If Not bERDHPDifferentialPressureChanged Then
            lblERDHpDiffUnit.Text = gSysdata.GetData("PRESSURE_UNITS", "")
            lblERDBoostPressureUnit.Text = lblERDHpDiffUnit.Text
        End If
        If Not bERDTurbineExaustPressureChanged Then
            lblERDTurbineExaustPreUnit.Text = gSysdata.GetData("PRESSURE_UNITS", "")
            lblERDBoostProByTurboUnit.Text = lblERDTurbineExaustPreUnit.Text
            lblERDBoostProByPumpUnit.Text = lblERDTurbineExaustPreUnit.Text
        End If

        ' CheckedChanged also fires on the button being cleared, so defaults load only for the
        ' button that became checked.
        If rdbERDPressureWorkExchanger.Checked Then
            lblERDType.Text = ERDTypePx
            gbPressureWorkExchanger.Visible = True
            gbTurbo.Visible = False

            tbERDvolMix.Value = 6.0
            tbERDLeak.Value = 1.0

            ' Both defaults are the same pressure: 0.5 bar × 14.5 ≈ 7.25 psi. Any unit other than
            ' "psi" gets the bar value.
            If lblERDHpDiffUnit.Text = "psi" Then
                tbERDhpDiff.Value = 7.25
            Else
                tbERDhpDiff.Value = 0.5
            End If
            tbERDboostPressure.Value = 0

        End If

        ' Only this handler enables the refresh timer and flags a design change; the turbo handler
        ' does neither.
        tmrRefreshFloatDia.Enabled = True

        bChangeInDesign = True

    End Sub

    Private Sub rdbERDTurbo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbERDTurbo.CheckedChanged

        CalculationResultVisibleFalse()

        If Not bERDHPDifferentialPressureChanged Then
            lblERDHpDiffUnit.Text = gSysdata.GetData("PRESSURE_UNITS", "")
            lblERDBoostPressureUnit.Text = lblERDHpDiffUnit.Text
        End If

        If Not bERDTurbineExaustPressureChanged Then
            lblERDTurbineExaustPreUnit.Text = gSysdata.GetData("PRESSURE_UNITS", "")
            lblERDBoostProByTurboUnit.Text = lblERDTurbineExaustPreUnit.Text
            lblERDBoostProByPumpUnit.Text = lblERDTurbineExaustPreUnit.Text
        End If

        If rdbERDTurbo.Checked Then
            lblERDType.Text = ERDTypeTurbo
            gbPressureWorkExchanger.Visible = False
            gbTurbo.Visible = True

            ' 4.35 psi is the psi form of 0.3 bar (0.3 × 14.5).
            If lblERDTurbineExaustPreUnit.Text = "psi" Then
                tbERDTurboExauPressure.Value = 4.35
            Else
                tbERDTurboExauPressure.Value = 0.3 'Turbine Exausting Pressure: 0.3 bar
            End If
            tbERDboostProTurbo.Value = 0.0
            tbERDBoostPump.Value = 0.0
        End If

    End Sub

    Private Sub tbNumberTrainsCommonForPass_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbNumberTrainsCommonForPass.Validating

        ' The edit is never cancelled here; validating the box only recalculates.
        FlowCalculationforTwoPass(False)

    End Sub

    Public Delegate Sub RefreshFloatingDiagramEventHandler()

End Class

Public Class imsUnitsFlux
    Inherits TorroNex.imsLabelUnits

    Public Sub New()
        MyBase.New()

        AddUnits("lmh")
        AddUnits("gfd")
    End Sub

    Private Sub imsUnitsFlux_ChangeUnits(ByVal OldUnit As String, ByVal NewUnit As String) Handles MyBase.ChangeUnits
        ' Buddies are handled in order, and the first one that is Nothing ends the method, so
        ' later buddies are skipped.
        If BuddyControl Is Nothing Then Exit Sub

        Dim flux As New clsFlux

        ' The one flux object is reused: it is set in the old unit and read in the new one. Val
        ' turns non-numeric text into 0, which is written back as "0.0".
        flux.ValueInUnits(OldUnit) = Val(BuddyControl.Text)
        BuddyControl.Text = flux.ValueInUnits(NewUnit).ToString("#0.0")

        If BuddyControl2 Is Nothing Then Exit Sub
        flux.ValueInUnits(OldUnit) = Val(BuddyControl2.Text)
        BuddyControl2.Text = flux.ValueInUnits(NewUnit).ToString("#0.0")

        If BuddyControl3 Is Nothing Then Exit Sub
        flux.ValueInUnits(OldUnit) = Val(BuddyControl3.Text)
        BuddyControl3.Text = flux.ValueInUnits(NewUnit).ToString("#0.0")

        If BuddyControl4 Is Nothing Then Exit Sub
        flux.ValueInUnits(OldUnit) = Val(BuddyControl4.Text)
        BuddyControl4.Text = flux.ValueInUnits(NewUnit).ToString("#0.0")
    End Sub

End Class
