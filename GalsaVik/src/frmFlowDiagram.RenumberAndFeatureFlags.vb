' Clears drawn items from the flow diagram panel, renumbers its Number labels into an unbroken
' sequence, and copies design and form settings into feature flags. The routines share the panel
' pnl and form-level fields. Renumbering only sees Number controls still on the panel, so it has
' nothing to do after LoadNew.
Imports ImsdObjects
Partial Public Class frmFlowDiagram
    Inherits GalsaVik.frmBaseForms


    Public Sub LoadNew()
        Dim m As Integer
        ' Walking backwards keeps indices of unvisited controls valid as items are removed; only
        ' controls whose type name is exactly "Panel" survive.
        For m = pnl.Controls.Count - 1 To 0 Step -1
            If pnl.Controls(m).GetType().Name = "Panel" Then

            Else

                Dim ctlRemoved As Control = pnl.Controls(m)
                pnl.Controls.Remove(ctlRemoved)
                ctlRemoved.Dispose()


            End If
        Next
    End Sub
    Public Sub RenumberingTotheNumberControl()

        Dim objNumberList As New List(Of DrawObjects.Number)
        For Each ctl As Control In pnl.Controls
            If ctl.GetType().Name = "Number" Then

                objNumberList.Add(ctl)
            End If
        Next
        Dim objList As List(Of DrawObjects.Number)
        ' Val sorts labels numerically, so "10" follows "9"; non-numeric text sorts as 0.
        objList = (From res In objNumberList Order By Val(res.Text)).ToList()
        Dim intFirstValue As String
        Dim intSecondValue As String
        Dim diff As Integer

        intFirstValue = "0"

        intSecondValue = "1"

        ' A label exactly one above the previous number is kept; any other label becomes previous
        ' plus one, so labels 1, 1, 4 become 1, 2, 3.
        For Each obj As DrawObjects.Number In objList

            intSecondValue = obj.Text
            diff = Val(intSecondValue) - Val(intFirstValue)

            If diff = 1 Then

            ElseIf diff = 0 Then
                intFirstValue = Val(intFirstValue) + 1
                obj.Text = intFirstValue
            Else
                intFirstValue = Val(intFirstValue) + 1
                obj.Text = intFirstValue
            End If

            intFirstValue = obj.Text

        Next


    End Sub
    Public Sub SetFlagsForFeatures()
        Pass1StageCount = m_Design.Passes(0).StagesList.Count
        ' Both pH values are formatted to two decimals, so the pass 2 dose flag below compares
        ' them at that precision; Pass2Ph keeps its earlier value when there is only one pass.
        Stream39Ph = Val(ROStreams(39).PH).ToString("#0.00")
        If gPassCount.PassCount = 2 Then
            Pass2StageCount = m_Design.Passes(1).StagesList.Count
            Pass2Ph = Val(m_Design.Passes(1).PH).ToString("#0.00")
        End If

        bConcRecirculationPass1Checked = m_Design.DesignOptions.ConcentrateRecirculation
        bERDChecked = CBool(m_Design.DesignOptions.ERD)
        bChemicalDosePass1Checked = Not (m_inputs.PH = m_Design.Passes(0).PH)
        bPermeateBlendingChecked = m_Design.DesignOptions.PermeateBlending
        ' Without manual mode the pump flag is left unchanged.
        If refImsForm.rbManual.Checked = True Then bPumpChecked = m_Design.DesignOptions.PumpManual
        bInterPassPumpPass2 = bInterPassPump
        bPartialPass2Checked = refImsForm.rbPartialPass2.Checked
        bSplitPartialChecked = refImsForm.rbSplitPartial.Checked
        bChemicalDosePass2Checked = Not (Pass2Ph = Stream39Ph)
        bPermeateToServiceChecked = refImsForm.chkPermeateToService.Checked
        bPostTreatmentNew = refImsForm.bPost_Treatment
    End Sub
End Class
