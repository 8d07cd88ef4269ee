' Shows the About dialog: it fills in a version string, lets the user drag the window by pressing
' anywhere on it, and makes some labels behave like links that open a mail client or web page.
' Drag state lives in isMouseDown and mouseOffset. MouseDown records the offset, MouseMove applies
' it while the flag is set, and MouseUp clears the flag. Hover styling goes through the shared
' lblchng flag: each hover or leave handler sets it before calling a styling helper that reads it.
Imports ImsdDatabase
Imports ZenneTia
Imports System.Diagnostics

Public Class frmHelpAbout
    ''' <summary>
    ''' True while the pointer is over a link label. Only the two styling helpers read it, so
    ''' callers must set it before calling them.
    ''' </summary>
    Private lblchng As Boolean
    Private mouseOffset As Point
    ''' <summary>
    ''' True only between a left-button press and its release; it gates repositioning in MouseMove.
    ''' </summary>
    Private isMouseDown As Boolean = False

    ' For dragging the form.
    Private Sub frmHelpAbout_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        If e.Button = MouseButtons.Left Then
            ' Offset is the negated click point within the form, so the window keeps the same grip
            ' point while dragging. Clicking at (100,50) gives (-100,-50); the cursor at screen
            ' (600,400) then places the form at (500,350).
            Dim x = -e.X
            Dim y = -e.Y
            mouseOffset = New Point(x, y)
            isMouseDown = True
        End If

    End Sub

    ' For dragging.
    Private Sub frmHelpAbout_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

        ' Outside a left-button drag, mouse movement over the form does nothing.
        If isMouseDown Then
            ' Uses the cursor's screen position because e.X and e.Y are relative to the form,
            ' which itself moves during the drag.
            Dim mousePos = Control.MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If

    End Sub

    Private Sub frmHelpAbout_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Only a left release ends the drag, matching MouseDown, which only starts one on the left
        ' button.
        If e.Button = MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub

    ''' <summary>
    ''' When lblchng is set, gives lbl the hovered look: underlined, white, with a hand cursor.
    ''' Otherwise it shows regular text in dark blue. The font argument is the point size, and every
    ''' call builds a new Verdana font.
    ''' </summary>
    Public Sub linkonlabel(ByVal lbl As Label, ByVal font As Integer)
        Dim newFont As Font
        If lblchng = True Then
            newFont = New Font("Verdana", font, FontStyle.Underline)
            lbl.Cursor = Cursors.Hand
            lbl.ForeColor = Color.White
            lbl.Font = newFont
        Else
            newFont = New Font("Verdana", font, FontStyle.Regular)
            lbl.Font = newFont
            lbl.ForeColor = Color.FromArgb(2, 70, 110)

        End If
    End Sub

    ''' <summary>
    ''' Toggles only the underline, leaving the label's colour and cursor unchanged.
    ''' </summary>
    Public Sub linkonlabelCopyright(ByVal lbl As Label, ByVal font As Integer)
        Dim newFont As Font
        If lblchng = True Then
            newFont = New Font("Verdana", font, FontStyle.Underline)
            lbl.Font = newFont
        Else
            newFont = New Font("Verdana", font, FontStyle.Regular)
            lbl.Font = newFont
        End If
    End Sub

    Private Sub frmHelpAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblHelpVersion.Text = gLanguage.GetValue(LangSelected, " Version :") & " " & Application.ProductVersion & "." & ImsdData.GetVersion()
    End Sub

    Private Sub btnEleCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' DialogResult is set before Close so a caller using ShowDialog receives OK.
    ''' </summary>
    Private Sub btnEleOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEleOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click
        Dim emailProcess As New Process()
        Try
            With emailProcess
                ' The mailto: prefix followed by the label's text makes the shell open the default
                ' mail client. If no handler exists, the resulting exception is shown in a message
                ' box.
                .StartInfo.FileName = "mailto:" & Label4.Text
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Email")
        Finally
        End Try
    End Sub

    Private Sub Label4_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseHover
        lblchng = True
        ' sender is the hovered label, passed as a Label at 8 points.
        linkonlabel(sender, 8)
    End Sub

    Private Sub Label4_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseLeave
        lblchng = False
        linkonlabel(sender, 8)
    End Sub

    Private Sub lblContactUs_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim contactProcess As New Process()
        Try
            With contactProcess
                .StartInfo.FileName = "http://www.vendor.example/index.php?pagename=contactus"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Site")
        Finally
        End Try
    End Sub

    Private Sub lblContactUs_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        lblchng = True
        linkonlabel(sender, 8)
    End Sub

    Private Sub lblContactUs_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        lblchng = False
        linkonlabel(sender, 8)
    End Sub

    Private Sub Label1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseHover
        lblchng = True
        linkonlabelCopyright(sender, 7)
    End Sub

    Private Sub Label1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave
        lblchng = False
        linkonlabelCopyright(sender, 7)
    End Sub

    Private Sub Label2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseHover
        lblchng = True
        linkonlabelCopyright(sender, 7)
    End Sub

    Private Sub Label2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseLeave
        lblchng = False
        linkonlabelCopyright(sender, 7)
    End Sub

    Private Sub Label1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.Click
        Dim contactProcess As New Process()
        Try
            With contactProcess
                ' Clicking Label1 or Label2 opens the same web page through the shell, and errors
                ' are reported in a message box.
                .StartInfo.FileName = "http://www.vendor.example"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Site")
        Finally
        End Try
    End Sub

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click
        Dim contactProcess As New Process()
        Try
            With contactProcess
                .StartInfo.FileName = "http://www.vendor.example"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Site")
        Finally
        End Try
    End Sub

End Class
