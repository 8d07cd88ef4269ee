' Handles the flow diagram form's load, printing and clipboard copy. On load the caption is
' translated and the diagram is built. Printing captures the diagram into the shared imgOrg field,
' sets the watermark, and opens a landscape page setup before a maximized preview of
' PrintPreviewDocument. Copying hides the form's buttons, draws the form into a bitmap with the
' stacking reversed and then restored, and puts the bitmap on the clipboard. Panel1 takes focus
' when the mouse enters it, so wheel scrolling reaches it.
#Region "Imports"

Imports DrawObjects
Imports ImsdLibrary.Objects
Imports System.Text
Imports lsButton
Imports System.Drawing.Printing
Imports ImsdLibrary
Imports ImsdLibrary.AppControls.XtrmFilter
Imports ImsdLibrary.AppControls.MathNode
Imports System.Drawing.Imaging
Imports Microsoft.Reporting.WinForms
Imports ImsdLibrary.AppControls

#End Region

Partial Public Class frmFlowDiagram
    Inherits frmBaseForms


#Region "Form Event"

    Private Sub frmFlowDiagram_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The current caption is the lookup key, so the translation depends on the designer text.
        Me.Text = gLanguage.GetValue(LangSelected, Me.Text)
        LoadFlowDiagram(False)

    End Sub

    ''' <summary>
    ''' Copies the panel's screen pixels with BitBlt, so only the part currently visible on screen
    ''' ends up in the bitmap.
    ''' </summary>
    Private Function GetFormImage1() As Bitmap

        Dim gSrc As Graphics = pnl.CreateGraphics()
        Dim bmp As New Bitmap(pnl.ClientSize.Width, pnl.ClientSize.Height, gSrc)
        With Graphics.FromImage(bmp)
            Dim hDC As IntPtr = .GetHdc
            Dim hDestDC As IntPtr = gSrc.GetHdc
            BitBlt(hDC, 0, 0, pnl.ClientSize.Width, pnl.ClientSize.Height, hDestDC, 0, 0, SRCCOPY)
            ' Both device contexts are released before their Graphics objects are disposed, as
            ' GDI+ requires.
            gSrc.ReleaseHdc(hDestDC)
            .ReleaseHdc(hDC)
            .Dispose()
            gSrc.Dispose()
            Return bmp
        End With

    End Function

    Private Sub btnFlDgPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlDgPrint.Click

        Dim pp As New PrintPreviewDocument

        ' imgOrg and imgCompanyLogo are set before the preview opens, so both hold the images for
        ' this print.
        imgOrg = GetFormImage(True)
        imgCompanyLogo = My.Resources.WatermarkFinal2015

        pp.f = Me
        pp.refdesForm = Me.refImsForm

        Dim ppd As New PrintPreviewDialog

        Dim psd As New PageSetupDialog

        Dim pdgPrintDiagram As New PrintDialog

        psd.PageSettings = New System.Drawing.Printing.PageSettings
        psd.PageSettings.Landscape = True
        psd.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        psd.AllowOrientation = True
        psd.AllowPrinter = True

        pp.PrintDocument1.PrinterSettings = psd.PrinterSettings

        If psd.ShowDialog = Windows.Forms.DialogResult.OK Then

            Debug.WriteLine("Margin", Me.PrintDocument1.DefaultPageSettings.Margins.ToString)

            ' Only an OK result shows the preview; on cancel the settings are still copied into
            ' pp's document, but nothing is printed.
            pp.PrintDocument1.DefaultPageSettings = psd.PageSettings
            ppd.Document = pp.PrintDocument1

            ppd.WindowState = FormWindowState.Maximized
            ppd.ShowDialog()

        Else

            Debug.WriteLine("Margin", Me.PrintDocument1.DefaultPageSettings.Margins.ToString)

            psd.PageSettings.Margins = PrinterUnitConvert.Convert(value:= _
           psd.PageSettings.Margins, fromunit:=PrinterUnit.HundredthsOfAMillimeter, _
           tounit:=PrinterUnit.HundredthsOfAMillimeter)

            With pp.PrintDocument1
                .PrinterSettings = psd.PrinterSettings
                .DefaultPageSettings = psd.PageSettings

            End With

        End If

        ppd.Dispose()
        psd.Dispose()
        pdgPrintDiagram.Dispose()

    End Sub

    Private Sub btnFlDgClipboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFlDgClipboard.Click


        ' The buttons are hidden so that they do not appear in the copied image, and they are
        ' shown again afterwards.
        btnFlDgClipboard.Visible = False
        btnFlDgClose.Visible = False
        btnFlDgPrint.Visible = False

        Dim r As New Rectangle(Me.Bounds().Location, Me.Bounds().Size())
        ' The size is kept, but the origin is moved to 0,0 so the rectangle covers the bitmap, not
        ' the form's screen position.
        r.X = 0
        r.Y = 0
        Dim bmp As New Bitmap(r.Width, r.Height)

        ' Drawn while the diagram's stacking is reversed, as for the print (GetFormImage), so the
        ' front shapes (a stream number over its line) are painted last.
        Me.Reverse()
        DrawToBitmapWithChildren(Me, bmp, r)
        Me.Reverse()
        My.Computer.Clipboard.SetImage(bmp)

        btnFlDgClipboard.Visible = True
        btnFlDgClose.Visible = True
        btnFlDgPrint.Visible = True

        Dim frm As New GalsaVik.frmClipboard
        frm.lblMessage.Text = gLanguage.GetValue(LangSelected, "Flow diagram copied to Clipboard")

        ' The confirmation dialog appears only when bAllowClipboardMessage is False.
        If bAllowClipboardMessage = False Then
            If frm.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                frm.Close()
            End If
        Else

        End If
        frm.Dispose()

    End Sub

#End Region

#Region "Panel1 event"

    Private Sub Panel1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.MouseEnter

        ' WinForms sends MouseWheel to the focused control, so focusing on enter lets the wheel
        ' work without a click.
        Panel1.Focus()

    End Sub

    Private Sub Panel1_MouseWheel(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseWheel

        Panel1.Invalidate()

    End Sub

#End Region

    Private Sub frmFlowDiagram_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
    End Sub
End Class
