Imports System.Net
Imports System.ComponentModel

Public Class frmHelpDownloadOption

    ''' <summary>
    ''' Both the existence check before a download and the deletes after an error or a cancel use
    ''' this one path, so changing it here changes all three.
    ''' </summary>
    Dim Path As String = gAppPath & "WebHelp.zip"
    ''' <summary>
    ''' Only Cancel sets this; once it is true, any later progress event shows 0% instead of the
    ''' reported percentage.
    ''' </summary>
    Dim bFlag As Boolean = False
    ''' <summary>
    ''' The running download, which Cancel stops.
    ''' </summary>
    Dim wcDownload As WebClient

    ''' <summary>
    ''' The progress bar and Cancel button first become visible on a progress event, and progress
    ''' events come only from a started download, so Cancel can be pressed only after wcDownload has
    ''' been assigned.
    ''' </summary>
    Public Sub pchanged(ByVal sender As Object, ByVal e As DownloadProgressChangedEventArgs)
        ProgBar.Visible = True
        btnDownloadCancel.Visible = True
        If bFlag = True Then
            ProgBar.Value = 0D
            lblProgress.Text = "0% Complete"
        Else
            ProgBar.Value = e.ProgressPercentage
        End If

        ' This runs in both branches, so the label ends up matching the bar: a reported 42 shows
        ' "42% Complete", and after Cancel it shows "0% Complete".
        lblProgress.Text = ProgBar.Value.ToString + "% Complete"
    End Sub

    Public Sub done(ByVal sender As Object, ByVal e As AsyncCompletedEventArgs)
        ' The form closes only on success; after an error it stays open so the user can retry, and
        ' the file Mono leaves (empty) is deleted so the retry is not refused as existing.
        If e.Error Is Nothing Then
            MsgBox("Download completed!", , "Download Help")
            Me.Close()
        Else
            System.IO.File.Delete(Path)
            MsgBox(e.Error.Message)
        End If
    End Sub

    Private Sub btnHelpDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpDownload.Click
        ' An existing zip at Path refuses a new download, which is why a failed or cancelled
        ' download deletes its file.
        If System.IO.File.Exists(Path) Then
            MsgBox("File already Exist.")
        Else
            Using wc As New WebClient()
                AddHandler wc.DownloadProgressChanged, AddressOf pchanged
                AddHandler wc.DownloadFileCompleted, AddressOf done
                wcDownload = wc
                ' This call returns at once, and the later progress and completion reach pchanged
                ' and done through the handlers added above.
                wc.DownloadFileAsync(New Uri("http://downloads.example/help/WebHelp.zip"), Path)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' One help page opens, chosen by the phase option checked on the main form; if none is
    ''' checked, nothing opens but the form still closes.
    ''' </summary>
    Private Sub btnHelpOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelpOnline.Click
        Dim helpPath As String = "http://www.helpsite.example/webhelp/"
        ' The branches differ only in the page path joined to helpPath, and a failed start is
        ' reported through the main form without stopping the close below.
        If gMainForm.rbtAnalysis.Checked = True Then
            Dim p As New Process
            Try
                With p
                    .StartInfo.FileName = helpPath & "\Analysis\Analysis.htm"
                    .Start()
                End With
            Catch ex As Exception
                gMainForm.ShowErrorMessage("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
            End Try

        ElseIf gMainForm.rbtDesign.Checked = True Then
            Dim p As New Process
            Try
                With p
                    .StartInfo.FileName = helpPath & "\RO_Design\Design_Phase.htm"
                    .Start()
                End With
            Catch ex As Exception
                gMainForm.ShowErrorMessage("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
            End Try

        ElseIf gMainForm.rbtCalculation.Checked = True Then
            Dim p As New Process
            Try
                With p
                    .StartInfo.FileName = helpPath & "\Calculation\Calculation.htm"
                    .Start()
                End With
            Catch ex As Exception
                gMainForm.ShowErrorMessage("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
            End Try

        ElseIf gMainForm.rbtPostTreatment.Checked = True Then
            Dim p As New Process
            Try
                With p
                    .StartInfo.FileName = helpPath & "\Post_Treatment\Post_Treatment.htm"
                    .Start()
                End With
            Catch ex As Exception
                gMainForm.ShowErrorMessage("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
            End Try
        End If
        Me.Close()
    End Sub

    Private Sub frmHelpDownloadOption_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The label is cleared and the progress controls stay hidden until the first progress
        ' event.
        Me.lblProgress.Text = String.Empty
        Me.ProgBar.Visible = False
        Me.btnDownloadCancel.Visible = False
    End Sub

    Private Sub pbAnalysisSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbAnalysisSaveClose.Click
        Me.Close()
    End Sub

    Private Sub btnDownloadCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDownloadCancel.Click
        ' The stop is requested, any partial file at Path is removed so a later download is not
        ' refused as existing, and the form closes.
        btnDownloadCancel.Visible = False
        bFlag = True
        wcDownload.CancelAsync()
        If System.IO.File.Exists(Path) Then
            System.IO.File.Delete(Path)
        End If
        Me.Close()
    End Sub
End Class
