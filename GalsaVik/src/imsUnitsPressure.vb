' Pressure unit label offering psi and bar that, on a unit switch, converts its buddy text box's
' value from the old unit to the new one through clsPressure.
Imports ImsdObjects
Imports TorroNex
Public Class imsUnitsPressure
    Inherits imsLabelUnits
    Private Sub imsUnitsPressure_ChangeUnits(ByVal OldUnit As String, ByVal NewUnit As String) Handles MyBase.ChangeUnits
        ' Without a buddy only the label's unit changes.
        If BuddyControl Is Nothing Then Exit Sub

        Dim txtBuddy As imsTextBox = CType(BuddyControl, imsTextBox)
        Dim tmpValue As New clsPressure

        ' The value passes through Single, so double precision is lost on each conversion.
        tmpValue.ValueInUnits(OldUnit) = CSng(txtBuddy.Value)
        txtBuddy.Value = CDbl(tmpValue.ValueInUnits(NewUnit))
    End Sub
    Public Sub New()
        AddUnits("psi")
        AddUnits("bar")
    End Sub
End Class
