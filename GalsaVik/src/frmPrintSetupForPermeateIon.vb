Imports ImsdObjects

''' <summary>
''' Print setup of the design report: which permeate ions it prints (up to five, the report's
''' ion columns) and how the permeate quality is cumulated. The caller reads dgvIonList (column 0
''' the tick, column 1 the ion) and the three radio buttons after OK.
''' </summary>
Public Class frmPrintSetupForPermeateIon

    Public refDesForm As frmImsFinal
    Public p_inputs As clsSegment
    Public lstIonsPrinting As String = ""
    ''' <summary>
    ''' 0 individual element, 1 stagewise cumulative, 2 passwise cumulative.
    ''' </summary>
    Public PermeateIonsQuality As Integer = 1

    ''' <summary>
    ''' Lists the ions of the feed analysis and those already printed, ticking the printed ones.
    ''' </summary>
    Private Sub frmPrintSetupForPermeateIon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lstSelected As List(Of String) = lstIonsPrinting.Split(","c).ToList
        For i As Integer = 0 To 50
            Dim IonName As String = ImsdData.IonsDataName(i)
            If IonName <> "" And (p_inputs.Ion(i) > 0 Or lstSelected.Contains(IonName)) Then dgvIonList.Rows.Add(lstSelected.Contains(IonName), IonName)
        Next
        rdbIndividualElement.Checked = (PermeateIonsQuality = 0)
        rdbStagewiseCumulative.Checked = (PermeateIonsQuality = 1)
        rdbPasswiseCumulative.Checked = (PermeateIonsQuality = 2)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If CountTicked(dgvIonList) > 5 Then
            MsgBox(GetLanguageText("Select up to five ions to print."), MsgBoxStyle.Information, Me.Text)
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The rows whose tick (column 0) is set; a tick still being edited counts too.
    ''' </summary>
    Public Shared Function CountTicked(ByVal dgv As DataGridView) As Integer
        dgv.EndEdit()
        Return (From r As DataGridViewRow In dgv.Rows Where CBool(r.Cells(0).Value)).Count
    End Function
End Class
