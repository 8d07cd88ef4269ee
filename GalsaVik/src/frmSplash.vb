''' <summary>
''' Splash form with status and version labels drawn over PictureBox1. SetStatus forces an immediate
''' repaint so new text appears even while startup work blocks the UI thread. Load reparents both
''' labels onto the picture box with transparent backgrounds so the image shows behind them.
''' </summary>
Public Class frmSplash

    Public Sub SetStatus(message As String)
        lblStatus.Text = message
        lblStatus.Refresh()
        Me.Refresh()
    End Sub

    Private Sub frmSplash_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        lblVer.Text = ""
        lblVer.Parent = PictureBox1
        lblVer.BackColor = Color.Transparent
        lblVer.BringToFront()

        lblStatus.Parent = PictureBox1
        lblStatus.BackColor = Color.Transparent
        lblStatus.BringToFront()
    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox1.Click

    End Sub
End Class
