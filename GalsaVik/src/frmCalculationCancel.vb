''' <summary>
''' A progress dialog for a running calculation that lets the user or a timeout stop it; the caller
''' must set tmpCalc before any cancel fires. On load it localizes its text and starts two timers.
''' Timer1 reveals the cancel button once. Cancelling sets stop flags on the engine and on each
''' inner core that exists, then sets bCancelled for the caller to read.
''' </summary>
Public Class frmCalculationCancel
    Public tmpCalc As ZenneTia.clsCalculationEngine
    Public bCancelled As Boolean = False
    Public bExitFlag As Boolean = False
#Region "Form Initialization"
    Private Sub frmCalculationCancel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Focus()
        Timer1.Enabled = True
        tmrExit.Enabled = True
        cmdCancel.Text = gLanguage.GetValue(LangSelected, "Cancel")
        lblCalculationStatus.Text = gLanguage.GetValue(LangSelected, "Calculation in progress") & "........."
    End Sub
#End Region
#Region "Form Events"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling first makes this tick run only once.
        Timer1.Enabled = False
        Me.cmdCancel.Visible = True
        Me.Refresh()
    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        lblCalculationStatus.Text = "Calculation Cancelled........"
        cmdCancel.Enabled = False
        tmpCalc.StopCalcEng = True
        'The following gives a chance to break out of the calc engine upon hangs in the cluster.
        If Not tmpCalc.tmpCalIC1 Is Nothing Then tmpCalc.tmpCalIC1.StopInnerCore = True
        If Not tmpCalc.tmpCalIC2 Is Nothing Then tmpCalc.tmpCalIC2.StopInnerCore = True
        bCancelled = True
    End Sub

    Private Sub tmrExit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrExit.Tick
        ' The first tick only arms bExitFlag, so the automatic cancel fires on the second tick,
        ' about two tmrExit intervals after load.
        If bExitFlag Then cmdCancel.PerformClick()
        bExitFlag = True
    End Sub
#End Region
End Class
