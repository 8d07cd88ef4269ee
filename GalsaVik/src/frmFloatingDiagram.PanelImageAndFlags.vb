' Renders the diagram panel's child controls into a bitmap, shows it in PictureBox1 and writes a
' copy to the common application data folder; it also clears, renumbers and reads form options for
' the diagram. SavePanel calls GetFormImage, which sizes the bitmap and calls Reverse before and
' after drawing. SetFlagsForFeatures copies option selections from refImsFinalForm into flag and
' pH fields.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Partial Public Class frmFloatingDiagram
    Inherits System.Windows.Forms.Form

    Private Function GetFormImage(ByVal include_borders As Boolean) As Bitmap
        Dim hmax As Integer = 0
        Dim wmax As Integer = 0

        Dim xmin As Integer = 999999
        Dim ymin As Integer = 999999

        For Each c As Control In pnlDia.Controls
            If c.Left < xmin Then xmin = c.Left
            If c.Left + c.Width > wmax Then wmax = c.Left + c.Width
            If c.Top < ymin Then ymin = c.Top
            If c.Top + c.Height > hmax Then hmax = c.Top + c.Height
        Next c

        ' Draw the Panel into a Bitmap.
        Application.DoEvents()
        Me.pnlDia.Refresh()
        ' Reverse runs once before drawing and once after, so the second call puts the children
        ' back in their original order.
        Me.Reverse()

        ' The bitmap spans from the panel origin to the furthest right and bottom edge of any
        ' child, plus 10 pixels; a child at Left 50 with Width 100 gives a width of 160.
        Dim dRect As New Rectangle(0, 0, wmax + 10, hmax + 10)
        Dim r1 As New Rectangle(0, 0, wmax + 10, hmax + 10)

        Dim bm As New Bitmap(dRect.Width, dRect.Height)

        ' Drawing errors are swallowed, so a blank or partly drawn bitmap is still returned.
        Try
            DrawToBitmapWithChildren(Me.pnlDia, bm, r1)
        Catch ex As Exception
        End Try
        Me.Reverse()
        Return bm

    End Function

    Public Sub Reverse()
        ' Children are visited in ascending child index, and each BringToFront moves it to index
        ' 0, so the order flips: A, B, C becomes C, B, A.
        For Each c As Control In Me.pnlDia.Controls.OfType(Of Control).OrderBy(Function(x)
                                                                                    Return (Me.pnlDia.Controls.GetChildIndex(x))
                                                                               End Function)
            c.BringToFront()
        Next
    End Sub

    Public Sub LoadNew()

        ' Runs backward because each removal shifts the indexes after it. Only controls whose
        ' runtime type name is exactly "Panel" are kept; all others are removed and disposed.
        For i As Integer = Me.pnlDia.Controls.Count - 1 To 0 Step -1
            Dim ctlItem As Control = Me.pnlDia.Controls.Item(i)
            If ctlItem.[GetType]().Name = "Panel" Then
            Else
                Me.pnlDia.Controls.Remove(ctlItem)
                ctlItem.Dispose()
            End If
        Next

    End Sub

    Public Sub RenumberingTotheNumberControl()
        Dim lstnum = New List(Of DrawObjects.Number)()

        For Each ctrlItem As Control In Me.pnlDia.Controls
            If ctrlItem.[GetType]().Name = "Number" Then
                lstnum.Add(DirectCast(ctrlItem, DrawObjects.Number))
            End If
        Next

        ' Val turns non-numeric text into 0, so such items sort first. Each item then becomes one
        ' more than the previous whenever it is not already exactly one more. Duplicates and gaps
        ' close up: texts 1, 1, 4 become 1, 2, 3.
        Dim itemNew As List(Of DrawObjects.Number) = (From x As DrawObjects.Number In lstnum
                                                     Order By Val((x).Text)
                                                     Select x).ToList()
        Dim strFirst As String = "0"
        Dim strSecond As String = "1"

        Dim differentBetween As Integer
        For Each item As DrawObjects.Number In itemNew
            strSecond = item.Text
            differentBetween = Val(strSecond) - Val(strFirst)
            If differentBetween = 1 Then
            ElseIf differentBetween = 0 Then
                strFirst = Val(strFirst) + 1
                item.Text = strFirst
            Else
                strFirst = Val(strFirst) + 1
                item.Text = strFirst
            End If
            strFirst = item.Text
        Next
    End Sub

    Public Sub SetFlagsForFeatures()
        Pass1StageCount = Convert.ToInt32(refImsFinalForm.nudStagesPass1.Value)
        If gPassCount.PassCount = 2 Then
            If ROStreams IsNot Nothing AndAlso ROStreams(39) IsNot Nothing Then
                Stream39Ph = Val(DirectCast(ROStreams(39), ImsdObjects.clsImsdPoint).PH)
            End If

        End If

        If gPassCount.PassCount = 2 Then
            Pass2StageCount = Convert.ToInt32(refImsFinalForm.nudStagesPass2.Value)
            If m_Design.Passes.Count = 2 Then
                Pass2Ph = Val(m_Design.Passes(1).PH)
            End If

        End If

        bConcRecirculationPass1Checked = refImsFinalForm.rbConcRec.Checked

        bERDChecked = refImsFinalForm.rbERD.Checked

        ' The pass-1 dose flag is true whenever the two trackbar pH values differ.
        bChemicalDosePass1Checked = IIf(refImsFinalForm.tbAnaPH.Value = refImsFinalForm.tbDesPh1.Value, False, True)

        bPermeateBlendingChecked = refImsFinalForm.rbPerBlend.Checked
        ' bPumpChecked is only ever set to True here, so it otherwise keeps its earlier value.
        If refImsFinalForm.rbManual.Checked Then
            bPumpChecked = refImsFinalForm.rbManual.Checked
        End If
        bInterPassPumpPass2 = bInterPassPump

        bPartialPass2Checked = refImsFinalForm.rbPartialPass2.Checked

        bSplitPartialChecked = refImsFinalForm.rbSplitPartial.Checked

        If gPassCount.PassCount = 2 Then
            If (refImsFinalForm.cmbChemType2.Text = "None") Then
                bChemicalDosePass2Checked = False
            Else
                ' Pass2Ph and Stream39Ph are only refreshed in the two-pass case, so this
                ' comparison can use values from earlier calls.
                bChemicalDosePass2Checked = IIf(Pass2Ph = Stream39Ph, False, True)
            End If
        End If


        bPermeateToServiceChecked = refImsFinalForm.chkPermeateToService.Checked
        bPostTreatmentNew = refImsFinalForm.bPost_Treatment
    End Sub
    Public Sub SavePanel(Optional ByVal bflag As Boolean = False)
        ' The previous picture box image is disposed only after the new one is assigned, and not
        ' when it is the same object.
        imgOrg = Me.GetFormImage(True)
        imgOrg.Save(Application.CommonAppDataPath & "\abc.bmp")
        Dim oldImage As Image = Me.PictureBox1.Image
        Me.PictureBox1.Image = imgOrg
        If oldImage IsNot Nothing AndAlso oldImage IsNot imgOrg Then oldImage.Dispose()

    End Sub


End Class
