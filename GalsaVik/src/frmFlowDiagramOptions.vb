Imports ImsdObjects

''' <summary>
''' Flow diagram setup: which values, besides flow, pressure and TDS, the flow diagram shows for
''' each stream (up to four: pH, conductivity, Langelier index or ions of the feed). The caller
''' reads dgvFlowOptions (column 0 the tick, column 1 the name) after OK.
''' </summary>
Public Class frmFlowDiagramOptions

    Public refDesForm As frmImsFinal
    Public f_Inputs As clsSegment
    Public lstFlowIonsPrinting As String = ""

    ''' <summary>
    ''' Lists pH, conductivity and Langelier index, then the ions of the feed analysis and those
    ''' already shown, ticking the shown ones.
    ''' </summary>
    Private Sub frmFlowDiagramOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lstSelected As List(Of String) = lstFlowIonsPrinting.Split(","c).ToList
        For Each OptionName As String In New String() {"pH", "Econd (µs/cm)", refDesForm.LangelierText}
            dgvFlowOptions.Rows.Add(lstSelected.Contains(OptionName), OptionName)
        Next
        For i As Integer = 0 To 50
            Dim IonName As String = ImsdData.IonsDataName(i)
            If IonName <> "" And (f_Inputs.Ion(i) > 0 Or lstSelected.Contains(IonName)) Then dgvFlowOptions.Rows.Add(lstSelected.Contains(IonName), IonName)
        Next
    End Sub

    ''' <summary>
    ''' The flow diagram and its report have four rows for these values, and a design file needs at
    ''' least one.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim nTicked As Integer = frmPrintSetupForPermeateIon.CountTicked(dgvFlowOptions)
        If nTicked < 1 Or nTicked > 4 Then
            MsgBox(GetLanguageText("Select one to four values to show."), MsgBoxStyle.Information, Me.Text)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
