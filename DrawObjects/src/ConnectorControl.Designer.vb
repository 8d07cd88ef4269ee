<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ConnectorControl
    Inherits doControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing Then
                If Not components Is Nothing Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        _InstanceCnt += 1
        Name = Me.GetType().Name & _InstanceCnt.ToString()
    End Sub

    Private cn As System.Windows.Forms.Control
    Private cnR As System.Windows.Forms.Control
    Private cnReject As System.Windows.Forms.Control
    Private cnDown As System.Windows.Forms.Control
    Private cnRD As System.Windows.Forms.Control
    Private cnLD As System.Windows.Forms.Control
    Private cnLU As System.Windows.Forms.Control
    Private cnLUp As System.Windows.Forms.Control
    Private cnRU As System.Windows.Forms.Control
    Private cnRUVertical As System.Windows.Forms.Control
    Private cnMiddleRight As System.Windows.Forms.Control
    Private cnTurbo As System.Windows.Forms.Control

End Class
