''' <summary>
''' Runs the start page dialog. It shows localized captions and up to six recent projects from the
''' shared RecentProject table, then closes with DialogResult OK or Cancel. OK follows starting a
''' new project, choosing a design file, or clicking a recent entry; Cancel follows Exit. Load fills
''' the version label, then calls SetLanguage, then SetPrvProjects. Hovering a recent-project label
''' fills one shared details panel from the same RecentProject row, and clicking it copies that
''' row's path into DesxFileName and sets the global OpenFile flag. Every link label shares the
''' lblchng flag with linkonlabel to switch its styling, and the three mouse handlers share
''' isMouseDown and mouseOffset so the user can drag the form.
''' </summary>
Public Class frmBubbleStartPage

    ''' <summary>
    ''' Hover state read by linkonlabel. Each hover handler sets it True and each leave handler sets
    ''' it False immediately before calling linkonlabel, so the flag only has meaning for the call
    ''' that follows it.
    ''' </summary>
    Private lblchng As Boolean
    ''' <summary>
    ''' Hover state read by linkonlabel on a picture box, set by the picture-box hover and leave
    ''' handlers just before each call, in the same way lblchng is used for labels.
    ''' </summary>
    Private pbchng As Boolean

    ''' <summary>
    ''' Restyles a label according to lblchng: hovered labels get an underlined white Verdana font
    ''' and a hand cursor, while others get a regular Verdana font in a dark blue. The font argument
    ''' is an Integer, so callers passing 8.25 have it converted to 8 before the Font is built.
    ''' </summary>
    Public Sub linkonlabel(ByVal lbl As Label, ByVal font As Integer)
        ' The previous font is captured first so it can be released once the new font is in place.
        Dim oldFont As Font = lbl.Font
        If lblchng Then
            Dim ft As New Font("Verdana", font, System.Drawing.FontStyle.Underline)
            lbl.Cursor = Cursors.Hand

            lbl.ForeColor = Color.White
            lbl.Font = ft
        Else
            Dim ft As New Font("Verdana", font, System.Drawing.FontStyle.Regular)
            lbl.Font = ft
            lbl.ForeColor = Color.FromArgb(2, 70, 110)
        End If
        ' Disposes the replaced font only if it is a different object from the new one and is not
        ' the parent's font. A label with no font of its own reports its parent's font, and
        ' disposing that shared object would break the parent and its other children.
        If oldFont IsNot Nothing AndAlso oldFont IsNot lbl.Font AndAlso (lbl.Parent Is Nothing OrElse oldFont IsNot lbl.Parent.Font) Then
            oldFont.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Highlights a picture box in crimson with a hand cursor while pbchng is True, and returns it
    ''' to light gray otherwise. The cursor is only changed in the hover branch.
    ''' </summary>
    Public Sub linkonPictureBox(ByVal pb As PictureBox)
        If pbchng Then
            pb.Cursor = Cursors.Hand
            pb.BackColor = Color.Crimson
        Else
            pb.BackColor = Color.LightGray
        End If
    End Sub

    ''' <summary>
    ''' Applies the selected language to every caption on the page. It picks the title font size
    ''' first and then sets each control's text from gLanguage.GetValue, passing LangSelected and
    ''' the English caption as the key.
    ''' </summary>
    Private Sub SetLanguage()
        ' The language test is case-insensitive because of ToLower, so "Spanish" or "SPANISH" both
        ' give a 14-point title; any other language gets 20 points.
        If LangSelected.ToLower = "spanish" Then
            Dim ft As New Font("Trebuchet MS", 14, System.Drawing.FontStyle.Bold)
            lblROProjectsTitle.Font = ft
        Else
            Dim ft As New Font("Trebuchet MS", 20, System.Drawing.FontStyle.Bold)
            lblROProjectsTitle.Font = ft
        End If

        lblROProjectsTitle.Text = gLanguage.GetValue(LangSelected, "RO Projects")
        lblHelpTitle.Text = gLanguage.GetValue(LangSelected, "Online Help")

        lblNewProject.Text = gLanguage.GetValue(LangSelected, "New Project")
        lblOpenProject.Text = gLanguage.GetValue(LangSelected, "Open Project")

        lblRecent.Text = gLanguage.GetValue(LangSelected, "Recent RO Projects")

        lblDateCreated.Text = gLanguage.GetValue(LangSelected, "Date Created :")
        lblTimeCreated.Text = gLanguage.GetValue(LangSelected, "Time Created :")
        lblCreated.Text = gLanguage.GetValue(LangSelected, "Created by :")
        lblRemark.Text = gLanguage.GetValue(LangSelected, "Title :")

        lblTechApp.Text = gLanguage.GetValue(LangSelected, "Technical Application Bulletin")
        lblTechSer.Text = gLanguage.GetValue(LangSelected, "Technical Services Bulletin")
        lblAllTopics.Text = gLanguage.GetValue(LangSelected, "RO Design Help Topics")
        lblROData.Text = gLanguage.GetValue(LangSelected, "ROdata Normalization Program")
        lblDesignGuide.Text = gLanguage.GetValue(LangSelected, "Design Guidelines and Limitations")
        lblEleSpecification.Text = gLanguage.GetValue(LangSelected, "Elements Specification Sheets")
        lblTechPapers.Text = gLanguage.GetValue(LangSelected, "Technical Papers")

        ' The Exit button's caption is translated here as well, so btnOptionsCancel shows the
        ' localized word for Exit.
        btnOptionsCancel.Text = gLanguage.GetValue(LangSelected, "Exit")

        lblFilePath.Text = gLanguage.GetValue(LangSelected, "File Path :")

        lblWebsite.Text = gLanguage.GetValue(LangSelected, "Website")

        lblNewFeaturesInIMSD1.Text = gLanguage.GetValue(LangSelected, "New Features in MelriTix 2018")
        lblQuickStartGuide.Text = gLanguage.GetValue(LangSelected, "Quick Start Guide")
    End Sub

    ''' <summary>
    ''' Fills the six recent-project labels from column 1 of RecentProject, rows 1 to 6, and shows
    ''' each row's picture box only when its name is not empty. All the updates share one Try block,
    ''' so an exception in any row stops the remaining label and picture-box updates without any
    ''' message.
    ''' </summary>
    Private Sub SetPrvProjects()
        Try
            ' Names shorter than 25 characters are shown whole; longer ones are cut to 25 and
            ' followed by four dots. For example, a 30-character name shows its first 25
            ' characters plus "....". A name of exactly 25 characters takes the else branch and
            ' still gets the dots.
            If RecentProject(1, 1).ToString.Length < 25 Then
                lblRecentProject1.Text = RecentProject(1, 1)
                ' The Tag records the row number, from 1 to 6, that this label shows.
                lblRecentProject1.Tag = 1
            Else
                lblRecentProject1.Text = RecentProject(1, 1).ToString.Substring(0, 25) & "...."
                lblRecentProject1.Tag = 1
            End If

            If RecentProject(2, 1).ToString.Length < 25 Then
                lblRecentProject2.Text = RecentProject(2, 1)
                lblRecentProject2.Tag = 2
            Else
                lblRecentProject2.Text = RecentProject(2, 1).ToString.Substring(0, 25) & "...."
                lblRecentProject2.Tag = 2
            End If

            If RecentProject(3, 1).ToString.Length < 25 Then
                lblRecentProject3.Text = RecentProject(3, 1)
                lblRecentProject3.Tag = 3
            Else
                lblRecentProject3.Text = RecentProject(3, 1).ToString.Substring(0, 25) & "...."
                lblRecentProject3.Tag = 3
            End If

            If RecentProject(4, 1).ToString.Length < 25 Then
                lblRecentProject4.Text = RecentProject(4, 1)
                lblRecentProject4.Tag = 4
            Else
                lblRecentProject4.Text = RecentProject(4, 1).ToString.Substring(0, 25) & "...."
                lblRecentProject4.Tag = 4
            End If

            If RecentProject(5, 1).ToString.Length < 25 Then
                lblRecentProject5.Text = RecentProject(5, 1)
                lblRecentProject5.Tag = 5
            Else
                lblRecentProject5.Text = RecentProject(5, 1).ToString.Substring(0, 25) & "...."
                lblRecentProject5.Tag = 5
            End If

            If RecentProject(6, 1).ToString.Length < 25 Then
                lblRecentProject6.Text = RecentProject(6, 1)
                lblRecentProject6.Tag = 6
            Else
                lblRecentProject6.Text = RecentProject(6, 1).ToString.Substring(0, 25) & "...."
                lblRecentProject6.Tag = 6
            End If

            ' Visibility is decided from the full name rather than the label text, so a row whose
            ' name is empty has its picture box hidden.
            If RecentProject(1, 1) <> "" Then
                pbRecentProject1.Visible = True
            Else
                pbRecentProject1.Visible = False
            End If

            If RecentProject(2, 1) <> "" Then
                pbRecentProject2.Visible = True
            Else
                pbRecentProject2.Visible = False
            End If

            If RecentProject(3, 1) <> "" Then
                pbRecentProject3.Visible = True
            Else
                pbRecentProject3.Visible = False
            End If

            If RecentProject(4, 1) <> "" Then
                pbRecentProject4.Visible = True
            Else
                pbRecentProject4.Visible = False
            End If

            If RecentProject(5, 1) <> "" Then
                pbRecentProject5.Visible = True
            Else
                pbRecentProject5.Visible = False
            End If

            If RecentProject(6, 1) <> "" Then
                pbRecentProject6.Visible = True
            Else
                pbRecentProject6.Visible = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clicking the New Project label ends the dialog with OK through StartNewProject.
    ''' </summary>
    Private Sub lblNewProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNewProject.Click
        StartNewProject()
    End Sub

    Private Sub lblNewProject_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNewProject.MouseHover
        lblchng = True
        ' The 8.25 passed here becomes the Integer 8 inside linkonlabel, so hovered and plain
        ' labels both use an 8-point Verdana font.
        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblNewProject_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNewProject.MouseLeave
        lblchng = False
        linkonlabel(sender, 8.25)
    End Sub

    Private Sub pbNewProject_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        StartNewProject()
    End Sub
    ''' <summary>
    ''' Ends the dialog with OK without setting DesxFileName or OpenFile. Those two values are the
    ''' only state this form sets differently for a new project and for an opened one.
    ''' </summary>
    Public Sub StartNewProject()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Hide ends the display without disposing the form, so the caller can still read its
        ' properties after the dialog returns.
        Me.Hide()
    End Sub
    Private Sub pbNewProject_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        pbchng = True
        linkonPictureBox(sender)
    End Sub

    Private Sub pbNewProject_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        pbchng = False
        linkonPictureBox(sender)
    End Sub

    Private Sub lblOpenProject_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOpenProject.Click
        OpenProjectFiles()
    End Sub
    Private Sub lblOpenProject_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOpenProject.MouseHover

        lblchng = True
        linkonlabel(sender, 8.25)
    End Sub
    Private Sub lblOpenProject_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOpenProject.MouseLeave
        lblchng = False
        linkonlabel(sender, 8.25)
    End Sub

    Private Sub pbOpenProject_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        OpenProjectFiles()
    End Sub
    ''' <summary>
    ''' Backing field and property for a file name. The code shown here neither sets nor reads it.
    ''' </summary>
    Private _AnaxFileName As String
    Public Property AnaxFileName() As String
        Get
            Return _AnaxFileName
        End Get
        Set(ByVal value As String)
            _AnaxFileName = value
        End Set
    End Property
    ''' <summary>
    ''' Full path of the design file to open. It is set by OpenProjectFiles and by the
    ''' recent-project click handlers, and it is reset to an empty string when a recent file is
    ''' missing.
    ''' </summary>
    Private _DesxFileName As String
    Public Property DesxFileName() As String
        Get
            Return _DesxFileName
        End Get
        Set(ByVal value As String)
            _DesxFileName = value
        End Set
    End Property
    ''' <summary>
    ''' File name that goes with DesxFileName. From the open dialog this is the name without its
    ''' folder, but the recent-project click handlers store the full path here.
    ''' </summary>
    Private _SafeFileName As String
    Public Property SafeFileName() As String
        Get
            Return _SafeFileName
        End Get
        Set(ByVal value As String)
            _SafeFileName = value
        End Set
    End Property

    ''' <summary>
    ''' Shows an open-file dialog limited to design files. On a valid choice it stores the path and
    ''' name and ends the start page with OK. It leaves the OpenFile flag unchanged, unlike the
    ''' recent-project clicks.
    ''' </summary>
    Public Sub OpenProjectFiles()
        Try

            Dim oDlg As OpenFileDialog = New OpenFileDialog()
            ' Set dialog filters
            oDlg.Filter = "All Design Files|*.des;*.desx|Design File(Old)|*.des|Design File|*.desx"

            ' Show the dialog
            If oDlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

            ' The extension check is repeated after the dialog because the user can type a name
            ' the filter does not match. Upper-casing makes ".desx" and ".DesX" pass alike. Both
            ' EndsWith calls run because Or does not short-circuit.
            If oDlg.FileName.ToUpper.EndsWith(".DESX") Or oDlg.FileName.ToUpper.EndsWith(".DES") Then
                DesxFileName = oDlg.FileName
                SafeFileName = oDlg.SafeFileName
            Else
                MsgBox("Unknown format." & Chr(13) & Chr(10) & "Select either DESX or DES only", vbCritical, "Open")
                Exit Sub
            End If

            ' Only reached with a valid extension. Cancel in the dialog or a rejected extension
            ' returns first and leaves the start page open.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Hide()

        Catch ex As Exception
        End Try

    End Sub
    Private Sub pbOpenProject_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs)
        pbchng = True
        linkonPictureBox(sender)
    End Sub
    Private Sub pbOpenProject_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        pbchng = False
        linkonPictureBox(sender)
    End Sub


    Private Sub lblMembranescom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblWebsite.Click
        ' Clicking the Website label starts a process on the site's address, and any failure to
        ' start it is shown in a critical message box with the exception text.
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = "www.vendor-site.example"
                .Start()
            End With

        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try

    End Sub

    Private Sub lblMembranescom_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWebsite.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblMembranescom_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblWebsite.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    ''' <summary>
    ''' Shows or hides the details panel shown on hover: the project table, the name label and the
    ''' project image together.
    ''' </summary>
    Sub ProjectDetailsVisibility(ByVal PDVisibility As Boolean)
        tlpProjects.Visible = PDVisibility
        lblProjects.Visible = PDVisibility
        pbProjectImage.Visible = PDVisibility
    End Sub

    ''' <summary>
    ''' Picks the project image by searching column 7 of row i for substrings, checked in a fixed
    ''' order where the first match wins. For example, a value "Sea Well" gets the "Sea" image. The
    ''' search is case-sensitive, and a value matching none of the substrings leaves whatever image
    ''' the picture box already had.
    ''' </summary>
    Sub SetProjectImage(ByVal i As Integer)
        If RecentProject(i, 7).Contains("Sea") Then
            pbProjectImage.Image = My.Resources.rsz_19031_water_ocean_wave
        ElseIf RecentProject(i, 7).Contains("Well") Then
            pbProjectImage.Image = My.Resources.rsz_wellwater
        ElseIf RecentProject(i, 7).Contains("Surface") Then
            pbProjectImage.Image = My.Resources.rsz_surfacewater
        ElseIf RecentProject(i, 7).Contains("Waste") Then
            pbProjectImage.Image = My.Resources.rsz_1wastewater
        ElseIf RecentProject(i, 7).Contains("RO") Then
            pbProjectImage.Image = My.Resources.rsz_ro_permeate
        End If
    End Sub

    ''' <summary>
    ''' Full project name from the last hovered row, kept before it is shortened for display.
    ''' </summary>
    Dim strProjectName As String
    ''' <summary>
    ''' Full title from the last hovered row, kept before it is shortened for display.
    ''' </summary>
    Dim strTitleName As String
    ''' <summary>
    ''' Maximum number of path characters shown in the details panel before "..." is added.
    ''' </summary>
    Dim FilePathTextRestriction As Integer = 22
    ''' <summary>
    ''' Maximum number of title characters shown in the details panel before "..." is added.
    ''' </summary>
    Dim TitleTextRestriction As Integer = 22
    ''' <summary>
    ''' Fills the details panel from row 1 of RecentProject. Column 1 holds the name, 2 the date, 3
    ''' the creator, 4 the title, 5 the file path, 6 the time and 7 the text that selects the image.
    ''' The rows 2 to 6 handlers below repeat these steps with their own row number.
    ''' </summary>
    Private Sub lblRecentProject1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject1.MouseHover
        lblchng = True
        linkonlabel(sender, 8.25)
        lblRecentProject1.Cursor = Cursors.Hand
        ' The panel is made visible before the empty-name check, so hovering an empty slot shows
        ' the panel with the details from the previously hovered row still in it.
        ProjectDetailsVisibility(True)

        If RecentProject(1, 1) = "" Then Exit Sub
        strProjectName = RecentProject(1, 1)
        ' Names longer than 40 characters are cut to 40 and given "..."; for example, a
        ' 45-character name shows 40 characters plus three dots.
        If RecentProject(1, 1).ToString.Length > 40 Then
            lblProjects.Text = RecentProject(1, 1).ToString.Substring(0, 40) & "..."
        Else
            lblProjects.Text = RecentProject(1, 1)
        End If

        lblDatePro.Text = RecentProject(1, 2)
        lblCreatedBy.Text = RecentProject(1, 3)

        strTitleName = RecentProject(1, 4)
        ' A title longer than TitleTextRestriction (22) shows its first 22 characters and "...";
        ' one of 22 or fewer is shown whole.
        If RecentProject(1, 4).ToString.Length > TitleTextRestriction Then
            lblRemarks.Text = RecentProject(1, 4).ToString.Substring(0, TitleTextRestriction) & "..."
        Else
            lblRemarks.Text = RecentProject(1, 4)
        End If

        lblTimePro.Text = RecentProject(1, 6)
        ' The path is checked on disk every time the label is hovered. IO.File.Exists returns
        ' False for an empty path as well, so an empty column 5 also shows the bold "File does not
        ' exist." text.
        If Not IO.File.Exists(RecentProject(1, 5)) Then
            lblFileName.Text = "File does not exist."
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Bold)
        Else
            ' A path longer than FilePathTextRestriction is shortened from the front. For example,
            ' a 30-character path shows its first 22 characters plus "...", so the file name at
            ' the end is usually the part that gets cut.
            If RecentProject(1, 5).ToString.Length > FilePathTextRestriction Then
                lblFileName.Text = RecentProject(1, 5).ToString.Substring(0, FilePathTextRestriction) & "..."
            Else
                lblFileName.Text = RecentProject(1, 5)
            End If
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Regular)

        End If

        ' The image is chosen last, after the early exit for an empty name, so an empty slot keeps
        ' the previous image as well.
        SetProjectImage(1)


    End Sub
    ''' <summary>
    ''' Same details-panel fill as the row 1 handler, for row 2 of RecentProject.
    ''' </summary>
    Private Sub lblTelsarexElmevik_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject2.MouseHover
        lblchng = True
        linkonlabel(sender, 8.25)
        lblRecentProject2.Cursor = Cursors.Hand
        ProjectDetailsVisibility(True)

        If RecentProject(2, 1) = "" Then Exit Sub
        strProjectName = RecentProject(2, 1)
        If RecentProject(2, 1).ToString.Length > 40 Then
            lblProjects.Text = RecentProject(2, 1).ToString.Substring(0, 40) & "..."
        Else
            lblProjects.Text = RecentProject(2, 1)
        End If

        lblDatePro.Text = RecentProject(2, 2)
        lblCreatedBy.Text = RecentProject(2, 3)

        strTitleName = RecentProject(2, 4)
        If RecentProject(2, 4).ToString.Length > TitleTextRestriction Then
            lblRemarks.Text = RecentProject(2, 4).ToString.Substring(0, TitleTextRestriction) & "..."
        Else
            lblRemarks.Text = RecentProject(2, 4)
        End If

        lblTimePro.Text = RecentProject(2, 6)
        If Not IO.File.Exists(RecentProject(2, 5)) Then
            lblFileName.Text = "File does not exist."
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Bold)
        Else
            If RecentProject(2, 5).ToString.Length > FilePathTextRestriction Then
                lblFileName.Text = RecentProject(2, 5).ToString.Substring(0, FilePathTextRestriction) & "..."
            Else
                lblFileName.Text = RecentProject(2, 5)
            End If
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Regular)
        End If

        SetProjectImage(2)

    End Sub

    ''' <summary>
    ''' Same details-panel fill as the row 1 handler, for row 3 of RecentProject.
    ''' </summary>
    Private Sub lblTelsarexDorrora_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject3.MouseHover
        lblchng = True
        linkonlabel(sender, 8.25)
        lblRecentProject3.Cursor = Cursors.Hand
        ProjectDetailsVisibility(True)

        If RecentProject(3, 1) = "" Then Exit Sub
        strProjectName = RecentProject(3, 1)
        If RecentProject(3, 1).ToString.Length > 40 Then
            lblProjects.Text = RecentProject(3, 1).ToString.Substring(0, 40) & "..."
        Else
            lblProjects.Text = RecentProject(3, 1)
        End If

        lblDatePro.Text = RecentProject(3, 2)
        lblCreatedBy.Text = RecentProject(3, 3)

        strTitleName = RecentProject(3, 4)
        If RecentProject(3, 4).ToString.Length > TitleTextRestriction Then
            lblRemarks.Text = RecentProject(3, 4).ToString.Substring(0, TitleTextRestriction) & "..."
        Else
            lblRemarks.Text = RecentProject(3, 4)
        End If

        lblTimePro.Text = RecentProject(3, 6)
        If Not IO.File.Exists(RecentProject(3, 5)) Then
            lblFileName.Text = "File does not exist."
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Bold)
        Else
            If RecentProject(3, 5).ToString.Length > FilePathTextRestriction Then
                lblFileName.Text = RecentProject(3, 5).ToString.Substring(0, FilePathTextRestriction) & "..."
            Else
                lblFileName.Text = RecentProject(3, 5)
            End If
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Regular)
        End If

        SetProjectImage(3)

    End Sub

    ''' <summary>
    ''' Same details-panel fill as the row 1 handler, for row 4 of RecentProject.
    ''' </summary>
    Private Sub lblEvbefenTlemcen_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject4.MouseHover
        lblchng = True
        linkonlabel(sender, 8.25)
        lblRecentProject4.Cursor = Cursors.Hand
        ProjectDetailsVisibility(True)

        If RecentProject(4, 1) = "" Then Exit Sub
        strProjectName = RecentProject(4, 1)
        If RecentProject(4, 1).ToString.Length > 40 Then
            lblProjects.Text = RecentProject(4, 1).ToString.Substring(0, 40) & "..."
        Else
            lblProjects.Text = RecentProject(4, 1)
        End If

        lblDatePro.Text = RecentProject(4, 2)
        lblCreatedBy.Text = RecentProject(4, 3)

        strTitleName = RecentProject(4, 4)
        If RecentProject(4, 4).ToString.Length > TitleTextRestriction Then
            lblRemarks.Text = RecentProject(4, 4).ToString.Substring(0, TitleTextRestriction) & "..."
        Else
            lblRemarks.Text = RecentProject(4, 4)
        End If

        lblTimePro.Text = RecentProject(4, 6)
        If Not IO.File.Exists(RecentProject(4, 5)) Then
            lblFileName.Text = "File does not exist."
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Bold)
        Else
            If RecentProject(4, 5).ToString.Length > FilePathTextRestriction Then
                lblFileName.Text = RecentProject(4, 5).ToString.Substring(0, FilePathTextRestriction) & "..."
            Else
                lblFileName.Text = RecentProject(4, 5)
            End If
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Regular)
        End If

        SetProjectImage(4)

    End Sub

    ''' <summary>
    ''' Same details-panel fill as the row 1 handler, for row 5 of RecentProject.
    ''' </summary>
    Private Sub lblMINOVANChennai_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject5.MouseHover
        lblchng = True
        linkonlabel(sender, 8.25)
        lblRecentProject5.Cursor = Cursors.Hand
        ProjectDetailsVisibility(True)

        If RecentProject(5, 1) = "" Then Exit Sub
        strProjectName = RecentProject(5, 1)
        If RecentProject(5, 1).ToString.Length > 40 Then
            lblProjects.Text = RecentProject(5, 1).ToString.Substring(0, 40) & "..."
        Else
            lblProjects.Text = RecentProject(5, 1)
        End If

        lblDatePro.Text = RecentProject(5, 2)
        lblCreatedBy.Text = RecentProject(5, 3)

        strTitleName = RecentProject(5, 4)
        If RecentProject(5, 4).ToString.Length > TitleTextRestriction Then
            lblRemarks.Text = RecentProject(5, 4).ToString.Substring(0, TitleTextRestriction) & "..."
        Else
            lblRemarks.Text = RecentProject(5, 4)
        End If

        lblTimePro.Text = RecentProject(5, 6)
        If Not IO.File.Exists(RecentProject(5, 5)) Then
            lblFileName.Text = "File does not exist."
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Bold)
        Else
            If RecentProject(5, 5).ToString.Length > FilePathTextRestriction Then
                lblFileName.Text = RecentProject(5, 5).ToString.Substring(0, FilePathTextRestriction) & "..."
            Else
                lblFileName.Text = RecentProject(5, 5)
            End If
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Regular)
        End If

        SetProjectImage(5)

    End Sub

    ''' <summary>
    ''' Same details-panel fill as the row 1 handler, for row 6 of RecentProject.
    ''' </summary>
    Private Sub lblAlvoLin_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject6.MouseHover
        lblchng = True
        linkonlabel(sender, 8.25)
        lblRecentProject6.Cursor = Cursors.Hand
        ProjectDetailsVisibility(True)

        If RecentProject(6, 1) = "" Then Exit Sub
        strProjectName = RecentProject(6, 1)
        If RecentProject(6, 1).ToString.Length > 40 Then
            lblProjects.Text = RecentProject(6, 1).ToString.Substring(0, 40) & "..."
        Else
            lblProjects.Text = RecentProject(6, 1)
        End If

        lblDatePro.Text = RecentProject(6, 2)
        lblCreatedBy.Text = RecentProject(6, 3)

        strTitleName = RecentProject(6, 4)
        If RecentProject(6, 4).ToString.Length > TitleTextRestriction Then
            lblRemarks.Text = RecentProject(6, 4).ToString.Substring(0, TitleTextRestriction) & "..."
        Else
            lblRemarks.Text = RecentProject(6, 4)
        End If

        lblTimePro.Text = RecentProject(6, 6)
        If Not IO.File.Exists(RecentProject(6, 5)) Then
            lblFileName.Text = "File does not exist."
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Bold)
        Else
            If RecentProject(6, 5).ToString.Length > FilePathTextRestriction Then
                lblFileName.Text = RecentProject(6, 5).ToString.Substring(0, FilePathTextRestriction) & "..."
            Else
                lblFileName.Text = RecentProject(6, 5)
            End If
            lblFileName.Font = New Font("Verdana", 8, FontStyle.Regular)
        End If

        SetProjectImage(6)
    End Sub

    ''' <summary>
    ''' This hover and leave pair, and each pair down to the New Features label, only sets lblchng
    ''' and restyles the sending label through linkonlabel.
    ''' </summary>
    Private Sub lblTechSer_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTechSer.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblTechSer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTechSer.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblTechApp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTechApp.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblTechApp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTechApp.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblDesignGuide_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesignGuide.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblDesignGuide_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesignGuide.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblEleSpecification_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEleSpecification.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblEleSpecification_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEleSpecification.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblTechPapers_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTechPapers.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblTechPapers_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTechPapers.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblROData_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblROData.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblROData_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblROData.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblAllTopics_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAllTopics.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblAllTopics_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAllTopics.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblNewFeaturesInIMSD1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNewFeaturesInIMSD1.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblNewFeaturesInIMSD1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNewFeaturesInIMSD1.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub
    ''' <summary>
    ''' Opens row 1's file from the recent list. Column 5's path is checked on disk when the label
    ''' is clicked; only an existing file ends the dialog with OK. The handlers for rows 2 to 6
    ''' below repeat these steps with their own row.
    ''' </summary>
    Private Sub lblValrobex2Desal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject1.Click
        DesxFileName = RecentProject(1, 5)
        ' Unlike the open dialog, this stores the full path in SafeFileName rather than just the
        ' file name.
        SafeFileName = RecentProject(1, 5)
        If Not IO.File.Exists(DesxFileName) Then
            MsgBox("File does not exist" & Chr(13) & Chr(10) & DesxFileName, vbCritical, "Open")
            ' Clearing DesxFileName on a missing file keeps the rejected path out of the result.
            ' SafeFileName keeps the rejected path, and the form stays open.
            DesxFileName = ""
            Exit Sub
        End If
        ' OpenFile is set only on this recent-list path. OpenProjectFiles does not touch it, so it
        ' is left unchanged when a file is chosen through the dialog.
        OpenFile = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()

    End Sub
    ''' <summary>
    ''' Opens row 2's file from the recent list in the same way as the row 1 handler.
    ''' </summary>
    Private Sub lblTelsarexElmevik_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject2.Click
        DesxFileName = RecentProject(2, 5)
        SafeFileName = RecentProject(2, 5)
        If Not IO.File.Exists(DesxFileName) Then
            MsgBox("File does not exist" & Chr(13) & Chr(10) & DesxFileName, vbCritical, "Open")
            DesxFileName = ""
            Exit Sub
        End If
        OpenFile = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Opens row 3's file from the recent list in the same way as the row 1 handler.
    ''' </summary>
    Private Sub lblTelsarexDorrora_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject3.Click
        DesxFileName = RecentProject(3, 5)
        SafeFileName = RecentProject(3, 5)
        If Not IO.File.Exists(DesxFileName) Then
            MsgBox("File does not exist" & Chr(13) & Chr(10) & DesxFileName, vbCritical, "Open")
            DesxFileName = ""
            Exit Sub
        End If
        OpenFile = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Opens row 4's file from the recent list in the same way as the row 1 handler.
    ''' </summary>
    Private Sub lblEvbefenTlemcen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject4.Click
        DesxFileName = RecentProject(4, 5)
        SafeFileName = RecentProject(4, 5)
        If Not IO.File.Exists(DesxFileName) Then
            MsgBox("File does not exist" & Chr(13) & Chr(10) & DesxFileName, vbCritical, "Open")
            DesxFileName = ""
            Exit Sub
        End If
        OpenFile = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Opens row 5's file from the recent list in the same way as the row 1 handler.
    ''' </summary>
    Private Sub lblMINOVANChennai_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject5.Click
        DesxFileName = RecentProject(5, 5)
        SafeFileName = RecentProject(5, 5)
        If Not IO.File.Exists(DesxFileName) Then
            MsgBox("File does not exist" & Chr(13) & Chr(10) & DesxFileName, vbCritical, "Open")
            DesxFileName = ""
            Exit Sub
        End If
        OpenFile = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Opens row 6's file from the recent list in the same way as the row 1 handler.
    ''' </summary>
    Private Sub lblAlvoLin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject6.Click
        DesxFileName = RecentProject(6, 5)
        SafeFileName = RecentProject(6, 5)
        If Not IO.File.Exists(DesxFileName) Then
            MsgBox("File does not exist" & Chr(13) & Chr(10) & DesxFileName, vbCritical, "Open")
            DesxFileName = ""
            Exit Sub
        End If
        OpenFile = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each link handler from here builds a new Process, puts a fixed address in StartInfo.FileName
    ''' and starts it. Any exception, such as no handler being available for the address, is shown
    ''' in a critical message box titled "Site".
    ''' </summary>
    Private Sub lblROData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblROData.Click
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = "http://www.vendor-site.example/index.php?pagename=rodata"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try

    End Sub

    Private Sub lblTechSer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTechSer.Click
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = "http://vendor-site.example/knowledge-center/technical-service-bulletin-tsb/"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error : " & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try
    End Sub

    Private Sub lblTechApp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTechApp.Click
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = "http://vendor-site.example/knowledge-center/technical-application-bulletins/"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error : " & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try


    End Sub

    Private Sub lblTechPapers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTechPapers.Click
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = "http://vendor-site.example/knowledge-center/technical-papers/"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try

    End Sub

    Private Sub lblEleSpecification_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblEleSpecification.Click
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = "http://vendor-site.example/knowledge-center/element-specification-sheets/"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try

    End Sub

    ''' <summary>
    ''' The help address is built at click time from the public WebhelpPath field, so a caller that
    ''' changes the field before this click changes where the link points.
    ''' </summary>
    Private Sub lblAllTopics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAllTopics.Click
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = WebhelpPath + "IMSD_OnlineHelp.htm"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try
    End Sub
    ''' <summary>
    ''' Base address for the online help pages. The help page file name is appended to it, so the
    ''' value must end with a slash.
    ''' </summary>
    Public WebhelpPath As String = "http://www.design-projections.example/imsd/webhelp/"
    Private Sub lblDesignGuide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDesignGuide.Click
        Dim psi As New Process
        Try
            With psi
                ' The guide is opened from a local help folder under
                ' Application.CommonAppDataPath, the application's shared data folder. If the file
                ' is missing there, the start fails and the error appears in the message box.
                .StartInfo.FileName = Application.CommonAppDataPath & "\help\helpfiles-en\Design-Process-Design-Parameters-Affecting-Performance.htm"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try
    End Sub

    Private Sub lblNewFeaturesInIMSD1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNewFeaturesInIMSD1.Click
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = "http://vendor-site.example/wp-content/uploads/2017/01/New-Features-in-IMSD-2017-Press-Release-draft-011717wb.pdf"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try
    End Sub


    ''' <summary>
    ''' Opens the contact page with the same start-and-report pattern as the other link labels.
    ''' </summary>
    Private Sub lblContactUs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContactUs.Click
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = "http://www.vendor-site.example/index.php?pagename=contactus"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error: " & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try
    End Sub

    Private Sub lblContactUs_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContactUs.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblContactUs_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContactUs.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub
    ''' <summary>
    ''' True from a left-button press on the form until the left button is released; MouseMove only
    ''' moves the form while it is set.
    ''' </summary>
    Private isMouseDown As Boolean = False
    ''' <summary>
    ''' Negative client position of the grab point, added to the screen cursor position to get the
    ''' new form location.
    ''' </summary>
    Private mouseOffset As Point

    ''' <summary>
    ''' Starts a drag on a left-button press over the form's own surface. Presses on child controls
    ''' do not reach this handler.
    ''' </summary>
    Private Sub frmBubbleStartPage_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The offset is the negative client grab point. Example: a press at (100, 50) gives
            ' (-100, -50).
            Dim x As Integer = -e.X
            Dim y As Integer = -e.Y

            mouseOffset = New Point(x, y)
            isMouseDown = True
        End If
    End Sub

    ''' <summary>
    ''' Moves the form so the grab point stays under the cursor. For example, with an offset of
    ''' (-100, -50) and the cursor at screen point (400, 300), the form moves to (300, 250). The
    ''' screen position is read from Control.MousePosition because the event's coordinates are
    ''' relative to the form, which is itself moving.
    ''' </summary>
    Private Sub frmBubbleStartPage_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown = True Then
            Dim mousePos As Point = System.Windows.Forms.Control.MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Me.Location = mousePos
        End If
    End Sub

    ''' <summary>
    ''' Ends the drag only on a left-button release, matching the button that started it in
    ''' MouseDown.
    ''' </summary>
    Private Sub frmBubbleStartPage_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub

    ''' <summary>
    ''' Ends the dialog with Cancel, the same way as the Exit button's handler.
    ''' </summary>
    Private Sub btnStartupPageCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Builds the version label, then localizes the captions, then fills the recent-project list.
    ''' SetPrvProjects runs last so the project labels are written after SetLanguage.
    ''' </summary>
    Private Sub frmBubbleStartPage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strVersionArray() As String = Application.ProductVersion.Split(".")
        Dim strVersionNo = strVersionArray(0) + "." + strVersionArray(1)
        ' The label joins the localized "Version :" text, the two-part version,
        ' ImsdData.GetVersion() and indicateLevel, with a dot and spaces between them.
        lblVer.Text = gLanguage.GetValue(LangSelected, "Version :") & " " & strVersionNo & "." & ImsdData.GetVersion() & " " & indicateLevel
        SetLanguage()
        SetPrvProjects()

    End Sub

    ''' <summary>
    ''' Opens the same online help page as the All Topics label, built from WebhelpPath.
    ''' </summary>
    Private Sub lblHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = WebhelpPath + "IMSD_OnlineHelp.htm"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try
    End Sub

    ''' <summary>
    ''' This leave handler and the ones for rows 2 to 6 only restore the plain label style. The
    ''' details panel stays visible after the cursor leaves.
    ''' </summary>
    Private Sub lblValrobex2Desal_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject1.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblTelsarexElmevik_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject2.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblTelsarexDorrora_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject3.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblEvbefenTlemcen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject4.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblMINOVANChennai_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject5.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblAlvoLin_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRecentProject6.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub


    ''' <summary>
    ''' Exit ends the dialog with Cancel and leaves DesxFileName and SafeFileName as they were.
    ''' </summary>
    Private Sub btnOptionsCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptionsCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Hide()
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
    End Sub

    Private Sub tlpHelpOptions_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles tlpHelpOptions.Paint

    End Sub

    ''' <summary>
    ''' Opens the quick start guide document with the same start-and-report pattern as the other
    ''' link labels.
    ''' </summary>
    Private Sub lblQuickStartGuide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblQuickStartGuide.Click
        Dim psi As New Process
        Try
            With psi
                .StartInfo.FileName = "http://www.design-projections.example/imsd/downloads/IMSD-QuickStartGuide.pdf"
                .Start()
            End With
        Catch ex As Exception
            MsgBox("Error :" & ex.Message, MsgBoxStyle.Critical, "Site")
        End Try
    End Sub

    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click

    End Sub

    Private Sub lblQuickStartGuide_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuickStartGuide.MouseHover
        lblchng = True

        linkonlabel(sender, 8.25)
    End Sub

    Private Sub lblQuickStartGuide_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblQuickStartGuide.MouseLeave
        lblchng = False

        linkonlabel(sender, 8.25)
    End Sub

End Class
