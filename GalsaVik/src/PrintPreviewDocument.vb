' Prints a landscape report of the results grid f.dgvCalculationResult, spreading its data columns
' over several pages. PrintDocument1_PrintPage picks PrintMainPage, PrintSecondPage or
' PrintThirdPage from curColumn, bPrintThirdPage and f.cntNumbers. Each of those routines redraws
' the same header block, diagram image, title and ruled table frame, draws one slice of the
' columns, and sets ep.HasMorePages to ask for another call. The slices are chained through class
' fields: curColumn holds the first column still to print, tmpval holds a column count one page
' splits off for the next, and pagecount, set by the main page, feeds every "Page n of m" label.
' The number of comma-separated entries in f.lstFlowIonsPrinting decides how many ruled rows the
' frame gets. PrintColumns instead stacks up to three column bands on one page without the image,
' and every cell text reaches the page through WriteLabel.
Imports System.Drawing.Printing

Imports IMSD2
Imports ImsdDatabase
Imports DrawObjects
Imports lsBaseForms
Imports GalsaVik.CtrlCommon
Imports TorroNex
Imports System.Drawing.Drawing2D

''' <summary>
''' A form that owns PrintDocument1 and lays out each printed page by hand with System.Drawing
''' calls. Positions are in the page Graphics' units. Some are offsets from ep.MarginBounds, while
''' others are fixed from the sheet's top-left corner: the header texts, logo, page label, row
''' labels and value columns. Changing the margins therefore moves only part of a page. Callers must
''' assign f and refdesForm before a print or preview starts, because every page routine reads both.
''' </summary>
Public Class PrintPreviewDocument
    ''' <summary>
    ''' Source of everything on the page except the header fields: the grid dgvCalculationResult,
    ''' the count cntNumbers, the comma list lstFlowIonsPrinting, the bitmaps imgCompanyLogo and
    ''' imgOrg, and the label lblFlowDiagramTitle. It is read without a Nothing check, so printing
    ''' before it is assigned throws a NullReferenceException in the PrintPage handler.
    ''' </summary>
    Public f As frmFlowDiagram
    ''' <summary>
    ''' Supplies the header texts: tbProjectName2, lblDateActual, tbTemp with lblTempUnits, and the
    ''' element ages tbElementAge1 and tbElementAge2 with lblYearsDays.
    ''' </summary>
    Public refdesForm As frmImsFinal
    ''' <summary>
    ''' Index of the grid column the next page begins at. 0 means the main page has not yet moved
    ''' it, and PrintPage uses that to send the call to PrintMainPage. The value loops set it to the
    ''' first column that did not fit: after a main page holding 15 columns it is 16.
    ''' </summary>
    Dim curColumn As Integer = 0
    ''' <summary>
    ''' The m in "Page m of n" labels is PageNo; this field is the n. Only PrintMainPage assigns it:
    ''' 3 when f.cntNumbers is above 31, 2 when its columns overflowed, otherwise 1. The later
    ''' routines print whatever the main page left here.
    ''' </summary>
    Dim pagecount As Integer = 1
    ''' <summary>
    ''' Number printed before "of" in the page label. PrintPage sets it to 1, 2 or 3 just before
    ''' calling the matching routine.
    ''' </summary>
    Dim PageNo As Integer = 1
    ''' <summary>
    ''' Index of the grid's last column, refreshed on every PrintPage call. Only PrintColumns reads
    ''' it, to decide whether its second band (above 30) and third band (above 45) are drawn.
    ''' </summary>
    Dim TotalColumn As Integer
    ''' <summary>
    ''' Column count that one page routine records when it splits a range in half, so the next
    ''' routine can print the rest. PrintMainPage stores its k when f.cntNumbers is 17 to 29, and
    ''' PrintSecondPage then prints f.cntNumbers - 1 - tmpval columns. PrintSecondPage stores its
    ''' own k when f.cntNumbers is 32 to 44, and PrintThirdPage subtracts it again.
    ''' </summary>
    Dim tmpval As Integer = 0
    ''' <summary>
    ''' Variables for eliminating hard code value of Version
    ''' </summary>
    ''' <remarks></remarks>
    Dim RevAppProdVersion() As String = Application.ProductVersion.Split(".")
    ''' <summary>
    ''' Keeps only the first two dot-separated parts of the product version, so a version of the
    ''' form major.minor.build.revision prints as major.minor. The page headers then append a dot
    ''' and ImsdData.GetVersion(). A product version without a dot would put index 1 out of range
    ''' while the form is being created.
    ''' </summary>
    Dim RevAppProdVersionfinal As String = RevAppProdVersion(0) & "." & RevAppProdVersion(1)

    ''' <summary>
    ''' Alternates the pages after the main one. PrintPage sends a call to PrintSecondPage while
    ''' this is False and raises it afterwards when f.cntNumbers exceeds 31. The next call then goes
    ''' to PrintThirdPage, which clears it again.
    ''' </summary>
    Dim bPrintThirdPage As Boolean = False

    Private Sub PrintPreviewDocument_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Set once on DefaultPageSettings, so every page of every later print or preview from this
        ' form is landscape. The MarginBounds that all margin-relative layout below is measured
        ' from then describes the landscape sheet.
        PrintDocument1.DefaultPageSettings.Landscape = True
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As _
       System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        ' Runs once before the first page of each print or preview run. A second run, such as
        ' printing after a preview, therefore starts again at the main page with a page count of 1
        ' instead of continuing from the column the last run stopped at.
        curColumn = 0
        pagecount = 1
        PageNo = 1
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal ep As _
       System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Refreshed on every page so that PrintColumns sees the grid's current last column index.
        ' The main page's value loop reads data columns from index 1 up to this index.
        TotalColumn = f.dgvCalculationResult.ColumnCount - 1
        ' curColumn is 0 only until the main page's value loop moves it, so the first call of a
        ' run prints the main page and later calls take the Else branch. Example with f.cntNumbers
        ' 40: call 1 prints the main page and leaves curColumn at 16; call 2 prints the second
        ' page and raises bPrintThirdPage; call 3 finds the flag set and prints the third page.
        If curColumn = 0 Then
            PageNo = 1
            PrintMainPage(ep)
        Else
            ' PageNo is set before each routine runs because every routine prints it in its page
            ' label.
            If bPrintThirdPage = False Then
                PageNo = 2
                PrintSecondPage(ep)
                ' The flag is raised under the same test PrintSecondPage uses to set HasMorePages,
                ' so the page it requests is routed to the third-page branch.
                If f.cntNumbers > 31 Then
                    bPrintThirdPage = True
                Else
                    bPrintThirdPage = False
                End If
            Else
                ' The flag is cleared before the third page prints, so any further call would
                ' return to the second-page branch. PrintThirdPage ends the run by setting
                ' HasMorePages to False when curColumn exceeds its k.
                If f.cntNumbers > 31 Then
                    bPrintThirdPage = False
                    PageNo = 3
                    PrintThirdPage(ep)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Draws page 1: the header block, diagram, title and table frame, then headers and values for
    ''' grid columns 1 to k, where k comes from f.cntNumbers. When columns remain, it leaves
    ''' curColumn at k + 1, sets pagecount for the whole run, and requests another page only when
    ''' curColumn ended above k.
    ''' </summary>
    Public Sub PrintMainPage(ByVal ep As System.Drawing.Printing.PrintPageEventArgs)

        Dim TitleWidth As Single = 0
        Dim TitleFont As _
           New Font("Verdana", 13, FontStyle.Bold)
        Dim fmcalRescont As _
         New Font("Verdana", 9, FontStyle.Regular)
        Dim Fmcallogo As New Font("Verdana", 11, FontStyle.Bold)
        Dim leftMargin As Single = ep.MarginBounds.Left
        Dim topMargin As Single = ep.MarginBounds.Top
        Dim myGraphics As Graphics = ep.Graphics
        Dim MyBounds As New RectangleF()
        Dim myCustomMargins As Integer

        'Fake Empty Width
        MyBounds.X = ep.MarginBounds.Left
        ' MyBounds starts at the margin's top-left corner. It is later reused as the moving draw
        ' position handed to WriteLabel, and only its X and Y matter there.
        MyBounds.Y = ep.MarginBounds.Top
        MyBounds.Width = ep.MarginBounds.Right - MyBounds.X
        MyBounds.Height = ep.MarginBounds.Right - MyBounds.Y

        ' Set the current left offset for the title printing 
        Dim currentLeftX As Single = leftMargin + 10
        ' These starting offsets are replaced before the title is drawn; the title is then centred
        ' from its measured width instead.
        Dim currentLeftY As Single = topMargin + 10


        'Printing Some Sub Headings

        myGraphics.DrawString("Integrated Membranes Solutions Design Software, 2017        " + gLanguage.GetValue(LangSelected, " Version :") + " " + RevAppProdVersionfinal & "." + CStr(ImsdData.GetVersion()) & " " & indicateLevel, fmcalRescont, Brushes.Black, 30, 15)
        ' The header texts sit at fixed sheet positions (x 30 and 200, y 15 to 55) rather than at
        ' margin offsets. The software text above joins the translated "Version :" label,
        ' RevAppProdVersionfinal, ImsdData.GetVersion() and indicateLevel. The same header block
        ' is repeated in every page routine, so a change to it has to be made in each of them.
        myGraphics.DrawString("Project name : " & refdesForm.tbProjectName2.Text.Trim, fmcalRescont, Brushes.Black, 30, 35)
        myGraphics.DrawString("Date : " & refdesForm.lblDateActual.Text, fmcalRescont, Brushes.Black, 30, 55)

        Dim sElementAge As String
        ' A gPassCount.PassCount of 1 prints only the first element age. Any other value prints
        ' both ages as "first/second", followed by the single unit label they share.
        If gPassCount.PassCount = 1 Then
            sElementAge = gLanguage.GetValue(LangSelected, "Element age") & ", P1 : " & refdesForm.tbElementAge1.Value & " " & refdesForm.lblYearsDays.Text

        Else
            sElementAge = gLanguage.GetValue(LangSelected, "Element age") & ", P1/P2 : " & refdesForm.tbElementAge1.Value & "/" & refdesForm.tbElementAge2.Value & " " & refdesForm.lblYearsDays.Text
        End If

        ' Drawn at x 200 on the same y 55 row as the date, with the element age text appended
        ' after a run of spaces.
        myGraphics.DrawString(gLanguage.GetValue(LangSelected, "Temperature") & " : " & refdesForm.tbTemp.Value & " " & refdesForm.lblTempUnits.Text & "        " & sElementAge, fmcalRescont, Brushes.Black, 200, 55)

        ' The title text comes from the label on f. Its character count, not its measured width,
        ' picks the font below.
        Dim myTitle As String = f.lblFlowDiagramTitle.Text

        ''Printing the Horizontal line
        myGraphics.DrawLine(New Pen(Color.Black), 20, 75, ep.MarginBounds.Width + 180, 75)

        'print company logo at the right most top corner of the printed page
        Dim x_offset As Single = 0.0F
        Dim y_offset As Single = 0.0F
        Dim myImg As Bitmap = f.imgCompanyLogo
        ' SmoothingMode affects the antialiasing of lines and shape edges. Image scaling quality
        ' is governed by InterpolationMode, which is left at the Graphics' setting.
        myGraphics.SmoothingMode = SmoothingMode.HighQuality
        ' The whole logo bitmap, from pixel (0, 0) to its full size, is scaled into a fixed 360 by
        ' 60 box at x 700, y 5, whatever its own aspect ratio.
        myGraphics.DrawImage(myImg, New Rectangle(700, 5, 360, 60), x_offset, y_offset, myImg.Width, myImg.Height, GraphicsUnit.Pixel)


        Dim myTitleLength As Integer = CInt(myTitle.Length)
        ' Centres the title as if it were drawn in the 13 pt TitleFont: start = left margin + half
        ' the margin width - half the measured width. With a left margin of 100, a margin width of
        ' 900 and a measured width of 400, the title starts at 100 + 450 - 200 = 350.
        currentLeftX = (leftMargin + ((ep.MarginBounds.Width / 2) - (myGraphics.MeasureString(myTitle, TitleFont).Width / 2)))
        ' The title sits 20 units above the top margin. The same currentLeftY also sets the border
        ' height, the diagram height and every ruled-line position below, so moving the title
        ' moves all of them.
        currentLeftY = topMargin - 20
        ' Longer titles get smaller fonts, checked from the longest band down. 120 or more
        ' characters use 8.5 pt shifted 190 right; 105 to 119 use 9.5 pt shifted 130; 80 to 104
        ' use the 11 pt Fmcallogo shifted 50; shorter titles use 13 pt at the centred start. Each
        ' shift moves the narrower text back toward the centre implied by the 13 pt measurement.
        If myTitleLength >= 120 Then
            Fmcallogo = New Font("Verdana", 8.5, FontStyle.Bold)
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 190, currentLeftY)
        ElseIf myTitleLength >= 105 Then
            Fmcallogo = New Font("Verdana", 9.5, FontStyle.Bold)
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 130, currentLeftY)
        ElseIf myTitleLength >= 80 Then
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 50, currentLeftY)
        Else
            myGraphics.DrawString(myTitle, TitleFont, Brushes.Black, currentLeftX, currentLeftY)
        End If


        ' The black border starts 50 left of the margin and 15 below its top, and is 100 wider
        ' than the margin box. With margins of 100 that spans x 50 to 1050.
        myCustomMargins = CInt(MyBounds.X - 50)
        Dim myCustomMargins1 As Integer = CInt(MyBounds.Y + 15)


        'My Printing Border
        myGraphics.DrawRectangle(New Pen(Color.Black), myCustomMargins, myCustomMargins1, ep.MarginBounds.Width + 100, (currentLeftY) + myGraphics.MeasureString(myTitle, TitleFont).Height + 400)

        'print the flow diagram image
        Dim MyImgorg As Bitmap = f.imgOrg
        ' SmoothingMode is set again here, though it was already HighQuality from the logo step.
        myGraphics.SmoothingMode = SmoothingMode.HighQuality
        ' The whole diagram bitmap is scaled into a box 10 right of and 20 below the margin
        ' corner, 100 narrower than the margin width and currentLeftY + 400 tall. With margins of
        ' 100 that is 800 by 480 at (110, 120), inside the black border. The bitmap's aspect ratio
        ' is not preserved.
        myGraphics.DrawImage(MyImgorg, New Rectangle(CInt(MyBounds.X + 10), CInt(MyBounds.Y + 20), ep.MarginBounds.Width - 100, CInt(currentLeftY + 400)), 0, 0, MyImgorg.Width, MyImgorg.Height, GraphicsUnit.Pixel)

        ' Split turns the comma list into its entries. An empty string still yields one empty
        ' entry, which is why the empty case is tested on the string itself further down.
        Dim FlowIonDirections As List(Of String) = f.lstFlowIonsPrinting.Split(",").ToList

        ' One less than the number of entries: "a,b" gives 1 and "a,b,c,d,e" gives 4. Only the
        ' empty string and counts 1 to 4 have a frame branch. A single entry with no comma, or six
        ' or more entries, matches none of them.
        Dim myIonCount As Integer = FlowIonDirections.Count - 1
        ' Starts at f.cntNumbers. When no frame branch runs, k keeps this value and bounds the
        ' header and value loops below, while myTextCentre and myGridSpacingCentre stay 0.
        Dim k As Integer = f.cntNumbers
        Dim myTextCentre As Single
        Dim myGridSpacingCentre As Single


        ' Every branch draws the same kind of frame and differs only in height. This empty-list
        ' branch has three horizontal rules 20 apart. Each additional list entry in the branches
        ' below adds one more rule and about 20 units to the gray box and the vertical rules.
        If f.lstFlowIonsPrinting = "" Then

            ' The gray box spans the same x range as the black border and starts 523 below the
            ' margin top. Its height, currentLeftY + title height - 25, ties it to the title
            ' position.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 25)

            ''Print Ruled Lines
            Dim myWidth As Single = ep.MarginBounds.Width + 50
            ' Rules are placed at currentLeftY + title height + 539 and then every 20 units. With
            ' a top margin of 100, currentLeftY is 80, so the first rule lies 619 units plus the
            ' title height down the sheet.
            Dim myRowHeight As Integer = 539
            ' Horizontal rules run from 50 left of the margin to x = margin width + 150. With a
            ' left margin of 100, both ends match the gray box at 50 and 1050.
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)

            ' Offset of the first vertical rule from MyBounds.X. Row labels are drawn at the fixed
            ' x 52, which lies left of this rule when the left margin is 100. The width shared by
            ' the data columns is the margin width + 50 minus this offset.
            Dim LeftSpace As Integer = 75
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
            ' k is how many data columns this page holds. From 17 to 29 the columns are split in
            ' half, and the half is kept in tmpval for the second page. 30 and above take 15 here,
            ' and 16 or fewer take all f.cntNumbers - 1. The halving divides as Double and rounds
            ' to even on the way into the Integer: 18 gives 17 / 2 = 8.5, which becomes 8; 20
            ' gives 19 / 2 = 9.5, which becomes 10.
            If f.cntNumbers > 16 And f.cntNumbers < 30 Then
                k = (f.cntNumbers - 1) / 2
                tmpval = k

            ElseIf f.cntNumbers > 16 Then
                k = 15
            Else
                k = (f.cntNumbers - 1)

            End If

            Dim myColWidth As Integer
            ' Rounds each column's share to whole units. A margin width of 900 gives 950 - 75 =
            ' 875 units, and with k = 15 that is 58.33, rounded to 58. k must be at least 1: an
            ' f.cntNumbers of 1 makes k 0, the division yields infinity, and CInt throws an
            ' OverflowException.
            myColWidth = CInt(myGridSpacing / k)
            ' The rounding leftover is added to the left offset so that the k columns end at the
            ' full width. In the example 875 - 58 * 15 = 5, which moves the first rule from 75 to
            ' 80. When CInt rounded up, the leftover is negative and the rules shift left instead.
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            ' Half of the first column's right-edge offset: (58 + 80) / 2 = 69 in the example, and
            ' an odd sum keeps its .5. It is the horizontal start for both the header row and the
            ' value rows. myGridSpacingCentre is the step between their columns.
            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                ' One rule per column, at the left edge of each: MyBounds.X + 80, + 138, + 196 and
                ' so on in the example, running from 523 to 602 below the margin top. LeftSpace,
                ' not the loop counter, carries the position.
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 602, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 4 Then
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 55)

            ' .Add ruler lines in height direction now
            Dim myWidth As Single = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 120, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 120)

            Dim LeftSpace As Integer = 75
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            ' The same page-1 column split as in the empty branch, including the tmpval store.
            ' Only the frame height depends on the entry count, so a change to this rule must be
            ' made in all five branches.
            If f.cntNumbers > 16 And f.cntNumbers < 30 Then
                k = (f.cntNumbers - 1) / 2
                tmpval = k
            ElseIf f.cntNumbers > 16 Then
                k = 15
            Else
                k = (f.cntNumbers - 1)

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 682, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 3 Then
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 36)

            ' .Add ruler lines in height direction now
            Dim myWidth As Single = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100)
            Dim LeftSpace As Integer = 75
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            ' Same split and tmpval store as the other branches.
            If f.cntNumbers > 16 And f.cntNumbers < 30 Then
                k = (f.cntNumbers - 1) / 2
                tmpval = k
            ElseIf f.cntNumbers > 16 Then
                k = 15
            Else
                k = (f.cntNumbers - 1)

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 665, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 2 Then
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 17)

            ' .Add ruler lines in height direction now
            Dim myWidth As Single = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            Dim LeftSpace As Integer = 75
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            ' Same split and tmpval store as the other branches.
            If f.cntNumbers > 16 And f.cntNumbers < 30 Then
                k = (f.cntNumbers - 1) / 2
                tmpval = k
            ElseIf f.cntNumbers > 16 Then
                k = 15
            Else
                k = (f.cntNumbers - 1)

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 642, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 1 Then
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 3)

            ' .Add ruler lines in height direction now
            Dim myWidth As Single = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            Dim LeftSpace As Integer = 75
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            ' Same split and tmpval store as the other branches.
            If f.cntNumbers > 16 And f.cntNumbers < 30 Then
                k = (f.cntNumbers - 1) / 2
                tmpval = k
            ElseIf f.cntNumbers > 16 Then
                k = 15
            Else
                k = (f.cntNumbers - 1)

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 625, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next

        End If
        ' The header row starts 30 right of MyBounds.X + myTextCentre and is rounded to whole
        ' units. With a left margin of 100 and the example centre of 69, the first header is at x
        ' 199.
        Dim differnceX As Integer = CInt(MyBounds.X + myTextCentre + 30)
        MyBounds.X = differnceX
        ' Headers sit 528 below the margin top, 5 below the gray box's top edge at 523. With a top
        ' margin of 100 that is y 628, and the value rows below start at the fixed y 648.
        MyBounds.Y += 528
        Dim myHeadingLoop As Integer
        myHeadingLoop = f.cntNumbers - 1
        Dim newVarArrPassedCnt As Integer
        ' Headers come from grid columns 1 onward, one per page column, and stop at k even when
        ' f.cntNumbers - 1 is larger. Column 0 gets no header on this page.
        For newVarArrPassedCnt = 1 To myHeadingLoop
            If newVarArrPassedCnt > k Then Exit For

            ' A fresh TextBox carries the text because WriteLabel reads Text and Location from an
            ' object. A new TextBox's Location is (0, 0), so the text lands exactly at MyBounds.
            Dim myHeading As New TextBox
            myHeading.Text = f.dgvCalculationResult.Columns(newVarArrPassedCnt).HeaderText
            WriteLabel(myHeading, myGraphics, MyBounds, True)
            ' The header x advances by the integer column width, so the headers keep the same
            ' spacing as the vertical rules.
            differnceX = CInt(differnceX + myGridSpacingCentre)
            MyBounds.X = differnceX

        Next
        ' MyBounds is zeroed because the rows below are placed at absolute sheet positions (x 52,
        ' y 648 plus 20 per row), not at margin offsets.
        MyBounds.X = 0
        MyBounds.Y = 0

        Dim myCountRow As Integer
        Dim myCountcol As Integer

        ' One printed row per grid row, 20 units apart, starting at y 648. The number of rows
        ' drawn comes from RowCount, not from the number of rules in the frame.
        For rowcnt As Integer = 0 To f.dgvCalculationResult.RowCount - 1
            Dim lblRowNo As New TextBox
            Dim txtRowVal As New TextBox
            ' myCountcol is never assigned, so every row label starts at x 52.
            MyBounds.X = 52 + myCountcol
            MyBounds.Y = 648 + myCountRow
            ' The row label is taken from the grid's "dgvArray" cell of the same row.
            lblRowNo.Text = f.dgvCalculationResult.Rows(rowcnt).Cells("dgvArray").Value
            WriteLabel(lblRowNo, myGraphics, MyBounds, True)
            ' Values start at the fixed x myTextCentre + 120, an absolute position unlike the
            ' margin-relative headers, and advance by the same column step.
            Dim myStartX As Integer = CInt(myTextCentre + 100 + 20)
            MyBounds.X = CInt(myStartX)
            For Colcount As Integer = 1 To f.dgvCalculationResult.ColumnCount - 1
                ' Leaving the loop at the first column past k records k + 1 as the page's
                ' continuation point. Every row stores the same value, and later rows are
                ' unaffected because this loop starts at column 1, not at curColumn. When all
                ' remaining columns fit, the loop ends normally and curColumn stays 0.
                If Colcount > k Then
                    curColumn = Colcount
                    Exit For
                End If
                ' Val reads the leading number of the cell text and gives 0 for text that does not
                ' start with a number. The main page prints the result with the same "#0.00" format
                ' the later pages use.
                txtRowVal.Text = Val(f.dgvCalculationResult.Rows(rowcnt).Cells("dgvROStream" & Colcount).Value).ToString("#0.00")
                WriteLabel(txtRowVal, myGraphics, MyBounds, True)
                myStartX = CInt(myStartX + myGridSpacingCentre)
                MyBounds.X = myStartX
            Next
            ' The row offset grows by 20 per grid row, matching the 20-unit spacing of the frame's
            ' horizontal rules.
            myCountRow = myCountRow + 20
        Next
        ' Examples: 40 gives 3. 20 gives 2, because curColumn is 11 and k is 10. 10, with all its
        ' columns fitting, leaves curColumn at 0 and gives 1. The three-page case is decided from
        ' f.cntNumbers, not from the grid's column count.
        If f.cntNumbers > 31 Then
            pagecount = 3
        ElseIf curColumn > k Then
            pagecount = 2
        Else
            pagecount = 1
        End If

        ' The page label sits at the fixed (980, 82), just below the black header rule at y 75.
        myGraphics.DrawString("Page " & PageNo & " of " & pagecount, fmcalRescont, Brushes.Black, 980, 82)
        ' curColumn is only above k when the value loop found columns left over. A grid whose
        ' columns all fit, or one with no rows, ends the run after this page.
        If curColumn > k Then
            ep.HasMorePages = True
        Else
            ep.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' Draws page 2 with the same header, diagram and frame as the main page, then k columns
    ''' starting at curColumn, with k chosen by the rule below. It moves curColumn on for a third
    ''' page and asks for that page only when f.cntNumbers exceeds 31.
    ''' </summary>
    Public Sub PrintSecondPage(ByVal ep As System.Drawing.Printing.PrintPageEventArgs)

        Dim TitleWidth As Single = 0
        Dim TitleFont As _
           New Font("Verdana", 13, FontStyle.Bold)
        Dim fmcalRescont As _
         New Font("Verdana", 9, FontStyle.Regular)
        Dim Fmcallogo As New Font("Verdana", 11, FontStyle.Bold)
        Dim leftMargin As Single = ep.MarginBounds.Left
        Dim topMargin As Single = ep.MarginBounds.Top
        Dim myGraphics As Graphics = ep.Graphics
        Dim MyBounds As New RectangleF()
        Dim myCustomMargins As Integer

        'Fake Empty Width
        MyBounds.X = ep.MarginBounds.Left
        MyBounds.Y = ep.MarginBounds.Top
        MyBounds.Width = ep.MarginBounds.Right - MyBounds.X
        MyBounds.Height = ep.MarginBounds.Right - MyBounds.Y

        ' Set the current left offset for the title printing 
        Dim currentLeftX As Single = leftMargin + 10
        Dim currentLeftY As Single = topMargin + 10

        'Printing Some Sub Headings

        myGraphics.DrawString("Integrated Membranes Solutions Design Software, 2017        " + gLanguage.GetValue(LangSelected, " Version :") + " " + RevAppProdVersionfinal & "." + CStr(ImsdData.GetVersion()) & " " & indicateLevel, fmcalRescont, Brushes.Black, 30, 15)
        ' This header block is a copy of the main page's, so both pages carry the same project,
        ' date, temperature and element age texts.
        myGraphics.DrawString("Project name : " & refdesForm.tbProjectName2.Text.Trim, fmcalRescont, Brushes.Black, 30, 35)
        myGraphics.DrawString("Date : " & refdesForm.lblDateActual.Text, fmcalRescont, Brushes.Black, 30, 55)

        Dim sElementAge As String
        If gPassCount.PassCount = 1 Then
            sElementAge = gLanguage.GetValue(LangSelected, "Element age") & ", P1 : " & refdesForm.tbElementAge1.Value & " " & refdesForm.lblYearsDays.Text

        Else
            sElementAge = gLanguage.GetValue(LangSelected, "Element age") & ", P1/P2 : " & refdesForm.tbElementAge1.Value & "/" & refdesForm.tbElementAge2.Value & " " & refdesForm.lblYearsDays.Text
        End If

        myGraphics.DrawString(gLanguage.GetValue(LangSelected, "Temperature") & " : " & refdesForm.tbTemp.Value & " " & refdesForm.lblTempUnits.Text & "        " & sElementAge, fmcalRescont, Brushes.Black, 200, 55)

        Dim myTitle As String = f.lblFlowDiagramTitle.Text

        ''Printing the Horizontal line
        myGraphics.DrawLine(New Pen(Color.Black), 20, 75, ep.MarginBounds.Width + 180, 75)

        'print company logo at the right most top corner of the printed page
        Dim x_offset As Single = 0.0F
        Dim y_offset As Single = 0.0F
        Dim myImg As Bitmap = f.imgCompanyLogo
        myGraphics.SmoothingMode = SmoothingMode.HighQuality
        myGraphics.DrawImage(myImg, New Rectangle(700, 5, 360, 60), x_offset, y_offset, myImg.Width, myImg.Height, GraphicsUnit.Pixel)


        Dim myTitleLength As Integer = CInt(myTitle.Length)
        currentLeftX = (leftMargin + ((ep.MarginBounds.Width / 2) - (myGraphics.MeasureString(myTitle, TitleFont).Width / 2)))
        currentLeftY = topMargin - 20
        If myTitleLength >= 120 Then
            Fmcallogo = New Font("Verdana", 8.5, FontStyle.Bold)
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 190, currentLeftY)
        ElseIf myTitleLength >= 105 Then
            Fmcallogo = New Font("Verdana", 9.5, FontStyle.Bold)
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 130, currentLeftY)
        ElseIf myTitleLength >= 80 Then
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 50, currentLeftY)
        Else
            myGraphics.DrawString(myTitle, TitleFont, Brushes.Black, currentLeftX, currentLeftY)
        End If


        myCustomMargins = CInt(MyBounds.X - 50)
        Dim myCustomMargins1 As Integer = CInt(MyBounds.Y + 15)


        'My Printing Border
        myGraphics.DrawRectangle(New Pen(Color.Black), myCustomMargins, myCustomMargins1, ep.MarginBounds.Width + 100, (currentLeftY) + myGraphics.MeasureString(myTitle, TitleFont).Height + 400)

        'print the flow diagram image
        Dim MyImgorg As Bitmap = f.imgOrg
        myGraphics.SmoothingMode = SmoothingMode.HighQuality
        myGraphics.DrawImage(MyImgorg, New Rectangle(CInt(MyBounds.X + 10), CInt(MyBounds.Y + 20), ep.MarginBounds.Width - 100, CInt(currentLeftY + 400)), 0, 0, MyImgorg.Width, MyImgorg.Height, GraphicsUnit.Pixel)

        ' The list is split exactly as on the main page, so both pages get frames of the same
        ' height for the same list.
        Dim FlowIonDirections As List(Of String) = f.lstFlowIonsPrinting.Split(",").ToList

        Dim myIonCount As Integer = FlowIonDirections.Count - 1
        ' k starts at 0 here, unlike on the main page. If no frame branch matches the entry count,
        ' the header loop prints nothing and each value loop exits at its first column, leaving
        ' only the row labels.
        Dim k As Integer
        Dim myTextCentre As Single
        Dim myGridSpacingCentre As Single



        If f.lstFlowIonsPrinting = "" Then

            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 25)

            ''Print Ruled Lines
            Dim myWidth As Integer = ep.MarginBounds.Width + 50
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)

            ' The data area starts 80 from MyBounds.X on this page, 5 more than on the main page.
            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
            ' k for the columns after the main page's 15 or tmpval. From 32 to 44 the remaining
            ' f.cntNumbers - 16 columns are halved and the half is kept in tmpval for page 3 (40
            ' gives 24 / 2 = 12). From 17 to 29 k is what the main page left (20 gives 19 - 10 =
            ' 9). 45 and above take 15. 30 and 31 reach the last case, f.cntNumbers - 16, giving
            ' 14 and 15.
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = (f.cntNumbers - 1 - 15) / 2
                tmpval = k
            ElseIf (f.cntNumbers - 1) > 15 And f.cntNumbers < 30 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 31 Then
                k = 15
            Else : k = f.cntNumbers - 16

            End If

            Dim myColWidth As Integer
            ' With a margin width of 900 and k = 9, the share is 870 / 9 = 96.67, rounded to 97.
            ' The leftover 870 - 873 = -3 moves the first rule from 80 to 77, and the centre
            ' becomes (97 + 77) / 2 = 87.
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 602, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 4 Then
            ' Five list entries on page 2. The frame geometry matches the main page's five-entry
            ' frame, so pages printed from the same list have frames of equal height.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 55)

            ' .Add ruler lines in height direction now
            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 120, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 120)

            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            ' Same page-2 split as the empty branch. Each entry-count branch repeats it, so a
            ' change must be made in all five.
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = (f.cntNumbers - 1 - 15) / 2
                tmpval = k
            ElseIf (f.cntNumbers - 1) > 15 And f.cntNumbers < 30 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 31 Then
                k = 15
            Else : k = f.cntNumbers - 16

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 682, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 3 Then
            ' Four list entries: six horizontal rules and vertical rules down to 665, as on the
            ' main page.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 36)

            ' .Add ruler lines in height direction now
            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100)
            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            ' Same page-2 split, repeated for the four-entry frame.
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = (f.cntNumbers - 1 - 15) / 2
                tmpval = k
            ElseIf (f.cntNumbers - 1) > 15 And f.cntNumbers < 30 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 31 Then
                k = 15
            Else : k = f.cntNumbers - 16

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 665, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 2 Then
            ' Three list entries. Here the vertical rules end at 645 instead of the main page's
            ' 642, while the box and horizontal rules match the main page.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 17)

            ' .Add ruler lines in height direction now
            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            ' Same page-2 split, repeated for the three-entry frame.
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = (f.cntNumbers - 1 - 15) / 2
                tmpval = k
            ElseIf (f.cntNumbers - 1) > 15 And f.cntNumbers < 30 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 31 Then
                k = 15
            Else : k = f.cntNumbers - 16

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 645, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 1 Then
            ' Two list entries: four horizontal rules and vertical rules down to 625, as on the
            ' main page.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 3)

            ' .Add ruler lines in height direction now
            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
            Dim myGridSpacing2 As Single

            ' This branch's fallback is f.cntNumbers - 15 rather than - 16, so 30 gives 15 columns
            ' here and 31 gives 16.
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = (f.cntNumbers - 1 - 15) / 2
                tmpval = k
            ElseIf (f.cntNumbers - 1) > 15 And f.cntNumbers < 30 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 31 Then
                k = 15
            Else : k = f.cntNumbers - 15

            End If

            ' Unlike the other branches, the column width is kept as a Single, so columns are
            ' spaced by the exact share (870 / 9 = 96.67). The leftover below is then only float
            ' rounding, which becomes 0 once converted to Integer in the example.
            myGridSpacing2 = CSng(myGridSpacing / k)
            Dim ReminderSpaceExtra As Integer = myGridSpacing - (myGridSpacing2 * k)
            LeftSpace += ReminderSpaceExtra

            myTextCentre = (myGridSpacing2 + LeftSpace) / 2
            myGridSpacingCentre = myGridSpacing2

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 625, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                ' The rule position is rounded at each step: 80, then 176.67 rounded to 177, then
                ' 273.67 rounded to 274, and so on.
                LeftSpace = CInt(LeftSpace + myGridSpacing2)
            Next

        End If

        ' The header x is computed as on the main page; only the column range differs.
        Dim differnceX As Integer = CInt(MyBounds.X + myTextCentre + 30)
        MyBounds.X = differnceX
        MyBounds.Y += 528
        Dim newVarArrPassedCnt As Integer
        Dim heedrCnt As Integer
        heedrCnt = 1
        ' Headers start at the saved curColumn and stop after k of them, counted by heedrCnt,
        ' because the column index itself no longer starts at 1.
        For newVarArrPassedCnt = curColumn To f.dgvCalculationResult.ColumnCount - 1
            If heedrCnt > k Then Exit For

            Dim myHeading As New TextBox
            myHeading.Text = f.dgvCalculationResult.Columns(newVarArrPassedCnt).HeaderText
            WriteLabel(myHeading, myGraphics, MyBounds, True)
            differnceX = CInt(differnceX + myGridSpacingCentre)
            MyBounds.X = differnceX
            heedrCnt = heedrCnt + 1

        Next
        ' Zeroed again, because the row positions below are absolute sheet positions.
        MyBounds.X = 0
        MyBounds.Y = 0

        Dim myCountRow As Integer
        Dim myCountcol As Integer
        Dim Colcnt As Integer
        For rowcnt As Integer = 0 To f.dgvCalculationResult.RowCount - 1
            Dim lblRowNo As New TextBox
            Dim txtRowVal As New TextBox
            MyBounds.X = 52 + myCountcol
            MyBounds.Y = 648 + myCountRow
            lblRowNo.Text = f.dgvCalculationResult.Rows(rowcnt).Cells("dgvArray").Value
            WriteLabel(lblRowNo, myGraphics, MyBounds, True)
            Dim myStartX As Integer = CInt(myTextCentre + 100 + 20)
            MyBounds.X = CInt(myStartX)
            ' Colcnt counts the columns printed on this row, since Col_count starts at curColumn
            ' and cannot be compared with k directly.
            Colcnt = 1
            For Col_count As Integer = curColumn To f.dgvCalculationResult.ColumnCount - 1
                ' curColumn is also the start of this loop for every later row, so it is moved on
                ' only one row. That is index 4 with three list entries, 3 with two entries, and 2
                ' otherwise. A grid with fewer rows than that index + 1 leaves curColumn where it
                ' was for the third page.
                If Colcnt > k Then
                    If myIonCount = 2 Then
                        If rowcnt = 4 Then
                            curColumn = Col_count
                        End If
                    ElseIf (myIonCount = 1) Then
                        If (rowcnt = 3) Then
                            curColumn = Col_count
                        End If
                    Else
                        If rowcnt = 2 Then
                            curColumn = Col_count
                        End If
                    End If
                    Exit For
                End If
                ' Cells are addressed by name, "dgvROStream" plus the column index, so every index
                ' in the printed range needs a matching named column in the grid.
                txtRowVal.Text = Val(f.dgvCalculationResult.Rows(rowcnt).Cells("dgvROStream" & Col_count).Value).ToString("#0.00")
                WriteLabel(txtRowVal, myGraphics, MyBounds, True)
                myStartX = CInt(myStartX + myGridSpacingCentre)
                MyBounds.X = myStartX
                Colcnt = Colcnt + 1
            Next
            myCountRow = myCountRow + 20
        Next
        ' pagecount still holds the value PrintMainPage set for this run.
        myGraphics.DrawString("Page " & PageNo & " of " & pagecount, fmcalRescont, Brushes.Black, 980, 82)
        ' Requests the third page under the same test PrintPage uses to raise bPrintThirdPage.
        If f.cntNumbers > 31 Then
            ep.HasMorePages = True
        Else
            ep.HasMorePages = False
        End If

    End Sub

    ''' <summary>
    ''' Draws page 3, which PrintPage calls only when f.cntNumbers exceeds 31. It draws the same
    ''' header, diagram and frame, then up to k columns from curColumn. It ends the run when
    ''' curColumn is above k and otherwise leaves ep.HasMorePages as it is.
    ''' </summary>
    Public Sub PrintThirdPage(ByVal ep As System.Drawing.Printing.PrintPageEventArgs)

        Dim TitleWidth As Single = 0
        Dim TitleFont As _
           New Font("Verdana", 13, FontStyle.Bold)
        Dim fmcalRescont As _
         New Font("Verdana", 9, FontStyle.Regular)
        Dim Fmcallogo As New Font("Verdana", 11, FontStyle.Bold)
        Dim leftMargin As Single = ep.MarginBounds.Left
        Dim topMargin As Single = ep.MarginBounds.Top
        Dim myGraphics As Graphics = ep.Graphics
        Dim MyBounds As New RectangleF()
        Dim myCustomMargins As Integer

        'Fake Empty Width
        MyBounds.X = ep.MarginBounds.Left
        MyBounds.Y = ep.MarginBounds.Top
        MyBounds.Width = ep.MarginBounds.Right - MyBounds.X
        MyBounds.Height = ep.MarginBounds.Right - MyBounds.Y

        ' Set the current left offset for the title printing 
        Dim currentLeftX As Single = leftMargin + 10
        Dim currentLeftY As Single = topMargin + 10

        'Printing Some Sub Headings

        myGraphics.DrawString("Integrated Membranes Solutions Design Software, 2017        " + gLanguage.GetValue(LangSelected, " Version :") + " " + RevAppProdVersionfinal & "." + CStr(ImsdData.GetVersion()) & " " & indicateLevel, fmcalRescont, Brushes.Black, 30, 15)
        myGraphics.DrawString("Project name : " & refdesForm.tbProjectName2.Text.Trim, fmcalRescont, Brushes.Black, 30, 35)
        myGraphics.DrawString("Date : " & refdesForm.lblDateActual.Text, fmcalRescont, Brushes.Black, 30, 55)
        Dim sElementAge As String

        If gPassCount.PassCount = 1 Then
            sElementAge = gLanguage.GetValue(LangSelected, "Element age") & ", P1 : " & refdesForm.tbElementAge1.Value & " " & refdesForm.lblYearsDays.Text

        Else
            sElementAge = gLanguage.GetValue(LangSelected, "Element age") & ", P1/P2 : " & refdesForm.tbElementAge1.Value & "/" & refdesForm.tbElementAge2.Value & " " & refdesForm.lblYearsDays.Text
        End If

        myGraphics.DrawString(gLanguage.GetValue(LangSelected, "Temperature") & " : " & refdesForm.tbTemp.Value & " " & refdesForm.lblTempUnits.Text & "        " & sElementAge, fmcalRescont, Brushes.Black, 200, 55)

        Dim myTitle As String = f.lblFlowDiagramTitle.Text

        ''Printing the Horizontal line
        myGraphics.DrawLine(New Pen(Color.Black), 20, 75, ep.MarginBounds.Width + 180, 75)

        'print company logo at the right most top corner of the printed page
        Dim x_offset As Single = 0.0F
        Dim y_offset As Single = 0.0F
        Dim myImg As Bitmap = f.imgCompanyLogo
        myGraphics.SmoothingMode = SmoothingMode.HighQuality
        myGraphics.DrawImage(myImg, New Rectangle(700, 5, 360, 60), x_offset, y_offset, myImg.Width, myImg.Height, GraphicsUnit.Pixel)


        Dim myTitleLength As Integer = CInt(myTitle.Length)
        currentLeftX = (leftMargin + ((ep.MarginBounds.Width / 2) - (myGraphics.MeasureString(myTitle, TitleFont).Width / 2)))
        currentLeftY = topMargin - 20
        If myTitleLength >= 120 Then
            Fmcallogo = New Font("Verdana", 8.5, FontStyle.Bold)
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 190, currentLeftY)
        ElseIf myTitleLength >= 105 Then
            Fmcallogo = New Font("Verdana", 9.5, FontStyle.Bold)
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 130, currentLeftY)
        ElseIf myTitleLength >= 80 Then
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 50, currentLeftY)
        Else
            myGraphics.DrawString(myTitle, TitleFont, Brushes.Black, currentLeftX, currentLeftY)
        End If


        myCustomMargins = CInt(MyBounds.X - 50)
        Dim myCustomMargins1 As Integer = CInt(MyBounds.Y + 15)


        'My Printing Border
        myGraphics.DrawRectangle(New Pen(Color.Black), myCustomMargins, myCustomMargins1, ep.MarginBounds.Width + 100, (currentLeftY) + myGraphics.MeasureString(myTitle, TitleFont).Height + 400)

        'print the flow diagram image
        Dim MyImgorg As Bitmap = f.imgOrg
        myGraphics.SmoothingMode = SmoothingMode.HighQuality
        myGraphics.DrawImage(MyImgorg, New Rectangle(CInt(MyBounds.X + 10), CInt(MyBounds.Y + 20), ep.MarginBounds.Width - 100, CInt(currentLeftY + 400)), 0, 0, MyImgorg.Width, MyImgorg.Height, GraphicsUnit.Pixel)

        Dim FlowIonDirections As List(Of String) = f.lstFlowIonsPrinting.Split(",").ToList

        ' Entry count from the same list, so the third page's frame height matches the first two
        ' pages.
        Dim myIonCount As Integer = FlowIonDirections.Count - 1
        Dim k As Integer
        Dim myTextCentre As Single
        Dim myGridSpacingCentre As Single


        ' Empty list on page 3: the same three-rule frame as on the earlier pages.
        If f.lstFlowIonsPrinting = "" Then

            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 25)

            ''Print Ruled Lines
            Dim myWidth As Integer = ep.MarginBounds.Width + 50
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)

            Dim LeftSpace As Integer = 80

            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
            ' k for what remains after 15 columns on page 1 and tmpval columns on page 2. For
            ' example, 40 gives 39 - 15 - 12 = 12, covering columns 28 to 39. From 45 up, this
            ' branch takes 16 columns.
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = (f.cntNumbers - 1 - 15 - tmpval)
            ElseIf f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 31 Then
                k = 16
            Else : k = f.cntNumbers - 31
            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 602, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 4 Then
            ' Five list entries: the seven-rule frame again.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 55)

            ' .Add ruler lines in height direction now
            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 120, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 120)

            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            ' The entry-count branches on this page take 16 columns only above 46. At 45 and 46
            ' they fall to f.cntNumbers - 31, giving 14 and 15.
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = f.cntNumbers - 1 - 15 - tmpval
            ElseIf f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 46 Then
                k = 16
            Else : k = f.cntNumbers - 31

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 682, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 3 Then
            ' Four list entries: six rules and vertical rules down to 665.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 36)

            ' .Add ruler lines in height direction now
            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 100)
            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = f.cntNumbers - 1 - 15 - tmpval
            ElseIf f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 46 Then
                k = 16
            Else : k = f.cntNumbers - 31

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 665, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 2 Then
            ' Three list entries: five rules and vertical rules down to 645, matching page 2
            ' rather than the main page.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 17)

            ' .Add ruler lines in height direction now
            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)

            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = f.cntNumbers - 1 - 15 - tmpval
            ElseIf f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 46 Then
                k = 16
            Else : k = f.cntNumbers - 31

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CInt(myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 645, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = LeftSpace + myColWidth
            Next
        ElseIf myIonCount = 1 Then
            ' Two list entries: four rules and vertical rules down to 625.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 523, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 3)

            ' .Add ruler lines in height direction now
            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 539
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
            Dim myGridSpacing2 As Single

            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = f.cntNumbers - 1 - 15 - tmpval
            ElseIf f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 46 Then
                k = 16
            Else : k = f.cntNumbers - 31

            End If


            ' Single-width spacing, as in PrintSecondPage's two-entry branch, so the columns keep
            ' the exact fractional share.
            myGridSpacing2 = CSng(myGridSpacing / k)
            Dim ReminderSpaceExtra As Integer = myGridSpacing - (myGridSpacing2 * k)
            LeftSpace += ReminderSpaceExtra

            myTextCentre = (myGridSpacing2 + LeftSpace) / 2
            myGridSpacingCentre = myGridSpacing2

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 625, MyBounds.X + LeftSpace, MyBounds.Y + 523)
                LeftSpace = CInt(LeftSpace + myGridSpacing2)
            Next

        End If
        Dim differnceX As Integer = CInt(MyBounds.X + myTextCentre + 30)
        MyBounds.X = differnceX
        MyBounds.Y += 528
        Dim newVarArrPassedCnt As Integer
        Dim heedrCnt As Integer
        heedrCnt = 1
        ' Headers again start at curColumn, which page 2 left at its first unprinted column, and
        ' stop after k.
        For newVarArrPassedCnt = curColumn To f.dgvCalculationResult.ColumnCount - 1
            If heedrCnt > k Then Exit For

            Dim myHeading As New TextBox
            myHeading.Text = f.dgvCalculationResult.Columns(newVarArrPassedCnt).HeaderText
            WriteLabel(myHeading, myGraphics, MyBounds, True)
            differnceX = CInt(differnceX + myGridSpacingCentre)
            MyBounds.X = differnceX
            heedrCnt = heedrCnt + 1
        Next
        MyBounds.X = 0
        MyBounds.Y = 0

        Dim myCountRow As Integer
        Dim myCountcol As Integer
        Dim Colcnt As Integer

        ' Rows use the same absolute positions as on pages 1 and 2, so a row's labels line up
        ' across pages.
        For rowcnt As Integer = 0 To f.dgvCalculationResult.RowCount - 1
            Dim lblRowNo As New TextBox
            Dim txtRowVal As New TextBox
            MyBounds.X = 52 + myCountcol
            MyBounds.Y = 648 + myCountRow
            lblRowNo.Text = f.dgvCalculationResult.Rows(rowcnt).Cells("dgvArray").Value
            WriteLabel(lblRowNo, myGraphics, MyBounds, True)
            Dim myStartX As Integer = CInt(myTextCentre + 100 + 20)
            MyBounds.X = CInt(myStartX)
            Colcnt = 1
            ' Uses the same row-specific move of curColumn as page 2. After this page the moved
            ' value only feeds the HasMorePages test below.
            For Col_count As Integer = curColumn To f.dgvCalculationResult.ColumnCount - 1

                If Colcnt > k Then
                    If myIonCount = 2 Then
                        If rowcnt = 4 Then
                            curColumn = Col_count
                        End If
                    ElseIf (myIonCount = 1) Then
                        If (rowcnt = 3) Then
                            curColumn = Col_count
                        End If
                    Else
                        If rowcnt = 2 Then
                            curColumn = Col_count
                        End If
                    End If
                    Exit For
                End If
                txtRowVal.Text = Val(f.dgvCalculationResult.Rows(rowcnt).Cells("dgvROStream" & Col_count).Value).ToString("#0.00")
                WriteLabel(txtRowVal, myGraphics, MyBounds, True)
                myStartX = CInt(myStartX + myGridSpacingCentre)
                MyBounds.X = myStartX
                Colcnt = Colcnt + 1
            Next
            myCountRow = myCountRow + 20
        Next

        myGraphics.DrawString("Page " & PageNo & " of " & pagecount, fmcalRescont, Brushes.Black, 980, 82)
        ' With 40 columns, curColumn here is at least 28 and k is 12, so the run ends. When
        ' curColumn is not above k, the flag keeps the value the event arguments arrived with.
        If curColumn > k Then
            ep.HasMorePages = False
        End If

    End Sub

    ''' <summary>
    ''' Draws a compact page with no diagram: the header texts, the title, and up to three stacked
    ''' column bands, each with its own frame. The first band starts at curColumn with the page-2
    ''' column rule. The second band is drawn when TotalColumn exceeds 30 and the third when it
    ''' exceeds 45, each continuing from the curColumn the band before it left. Only empty,
    ''' two-entry and three-entry lists get frames here. HasMorePages ends False on every path.
    ''' </summary>
    Public Sub PrintColumns(ByVal ep As System.Drawing.Printing.PrintPageEventArgs)

        Dim TitleWidth As Single = 0
        Dim TitleFont As _
           New Font("Verdana", 13, FontStyle.Bold)
        Dim fmcalRescont As _
         New Font("Verdana", 9, FontStyle.Regular)
        Dim Fmcallogo As _
         New Font("Verdana", 11, FontStyle.Bold)
        Dim leftMargin As Single = ep.MarginBounds.Left
        Dim topMargin As Single = ep.MarginBounds.Top
        Dim myGraphics As Graphics = ep.Graphics
        Dim MyBounds As New RectangleF()

        'Fake Empty Width
        MyBounds.X = ep.MarginBounds.Left
        MyBounds.Y = ep.MarginBounds.Top
        MyBounds.Width = ep.MarginBounds.Right - MyBounds.X
        ' Unlike the page routines, the height here is measured to the margin's bottom edge.
        MyBounds.Height = ep.MarginBounds.Bottom - MyBounds.Y

        ' Set the current left offset for the title printing 
        Dim currentLeftX As Single = leftMargin + 10
        Dim currentLeftY As Single = topMargin + 10

        'Printing Some Sub Headings

        myGraphics.DrawString("Integrated Membranes Solutions Design Software, 2014", fmcalRescont, Brushes.Black, 30, 15)
        myGraphics.DrawString("Project name : " & refdesForm.tbProjectName2.Text.Trim, fmcalRescont, Brushes.Black, 30, 35)
        myGraphics.DrawString("Date : " & refdesForm.lblDateActual.Text, fmcalRescont, Brushes.Black, 30, 55)
        ' This page puts the version on the date row at x 200 instead of in the first header text,
        ' and has no temperature or element age text.
        myGraphics.DrawString(gLanguage.GetValue(LangSelected, " Version :") + " " + RevAppProdVersionfinal & "." + CStr(ImsdData.GetVersion()) & " " & indicateLevel, fmcalRescont, Brushes.Black, 200, 55)

        Dim myTitle As String = f.lblFlowDiagramTitle.Text

        ''Printing the Horizontal line
        myGraphics.DrawLine(New Pen(Color.Black), 20, 75, ep.MarginBounds.Width + 180, 75)

        'print company logo at the right most top corner of the printed page
        Dim x_offset As Single = 0.0F
        Dim y_offset As Single = 0.0F
        Dim myImg As Bitmap = f.imgCompanyLogo
        myGraphics.SmoothingMode = SmoothingMode.HighQuality
        myGraphics.DrawImage(myImg, New Rectangle(700, 5, 360, 60), x_offset, y_offset, myImg.Width, myImg.Height, GraphicsUnit.Pixel)


        Dim myTitleLength As Integer = CInt(myTitle.Length)
        currentLeftX = (leftMargin + ((ep.MarginBounds.Width / 2) - (myGraphics.MeasureString(myTitle, TitleFont).Width / 2)))
        currentLeftY = topMargin - 20
        If myTitleLength >= 120 Then
            Fmcallogo = New Font("Verdana", 8.5, FontStyle.Bold)
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 190, currentLeftY)
        ElseIf myTitleLength >= 105 Then
            Fmcallogo = New Font("Verdana", 9.5, FontStyle.Bold)
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 130, currentLeftY)
        ElseIf myTitleLength >= 80 Then
            myGraphics.DrawString(myTitle, Fmcallogo, Brushes.Black, currentLeftX + 50, currentLeftY)
        Else
            myGraphics.DrawString(myTitle, TitleFont, Brushes.Black, currentLeftX, currentLeftY)
        End If

        ' Entry count as on the other pages, but only 0, 1 and 2 have frame branches below. With
        ' any other count, k stays 0 and the first band prints only row labels.
        Dim FlowIonDirections As List(Of String) = f.lstFlowIonsPrinting.Split(",").ToList

        Dim myIonCount As Integer = FlowIonDirections.Count - 1
        Dim k As Integer
        Dim myTextCentre As Single
        Dim myGridSpacingCentre As Single

        ' The first band's frame sits 10 below the margin top, right under the title, since no
        ' diagram is drawn on this page.
        If f.lstFlowIonsPrinting = "" Then
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 10, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 25)

            Dim myWidth As Integer = ep.MarginBounds.Width + 50
            ' Rules start at currentLeftY + title height + 26 and step 20, the same step as the
            ' band's rows. The other two branches use 27 and 25.
            Dim myRowHeight As Integer = 26

            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)

            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
            ' Band one uses PrintSecondPage's column rule. For 17 to 29 it relies on the tmpval a
            ' main page left, and for 32 to 44 it stores a new tmpval that band two subtracts.
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = (f.cntNumbers - 1 - 15) / 2
                tmpval = k
            ElseIf (f.cntNumbers - 1) > 15 And f.cntNumbers < 30 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 31 Then
                k = 15
            Else : k = f.cntNumbers - 16

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = CSng((myColWidth + LeftSpace) / 2)
            myGridSpacingCentre = myColWidth
            ''Print Ruled Lines

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                ' Vertical rules span 80 units starting 10 below the margin top. The spans are 120
                ' in the three-entry branch and 100 in the two-entry branch.
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 10, MyBounds.X + LeftSpace, MyBounds.Y + 90)
                LeftSpace = CInt(LeftSpace + myColWidth)
            Next

        ElseIf myIonCount = 2 Then

            ' Three list entries: five horizontal rules.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 10, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 17)

            ' .Add ruler lines in height direction now

            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 27
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = (f.cntNumbers - 1 - 15) / 2
                tmpval = k
            ElseIf (f.cntNumbers - 1) > 15 And f.cntNumbers < 30 Then
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 31 Then
                k = 15
            Else : k = f.cntNumbers - 16

            End If

            Dim myColWidth As Integer
            myColWidth = CInt(myGridSpacing / k)
            Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
            LeftSpace += ReminderSpace

            myTextCentre = (myColWidth + LeftSpace) / 2
            myGridSpacingCentre = myColWidth

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 10, MyBounds.X + LeftSpace, MyBounds.Y + 130)
                LeftSpace += myColWidth
            Next
        ElseIf myIonCount = 1 Then

            ' Two list entries: four horizontal rules, with rules spaced by a Single share as in
            ' PrintSecondPage.
            myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 10, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 5)

            ' .Add ruler lines in height direction now

            Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
            Dim myRowHeight As Integer = 25
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
            myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
            Dim LeftSpace As Integer = 80
            Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
            Dim myGridSpacing2 As Single
            If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                k = (f.cntNumbers - 1 - 15) / 2
                tmpval = k
            ElseIf (f.cntNumbers - 1) > 15 And f.cntNumbers < 30 Then
                ' Same page-2 split with the two-entry fallback of f.cntNumbers - 15.
                k = f.cntNumbers - 1 - tmpval
            ElseIf f.cntNumbers > 31 Then
                k = 15
            Else : k = f.cntNumbers - 15

            End If


            myGridSpacing2 = CSng(myGridSpacing / k)
            Dim ReminderSpaceExtra As Integer = myGridSpacing - (myGridSpacing2 * k)
            LeftSpace += ReminderSpaceExtra

            myTextCentre = CSng((myGridSpacing2 + LeftSpace) / 2)
            myGridSpacingCentre = myGridSpacing2

            Dim myLineLoop As Integer = k
            'Draw Vertical Lines
            For expn As Integer = 1 To myLineLoop
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 10, MyBounds.X + LeftSpace, MyBounds.Y + 110)
                LeftSpace = CInt(LeftSpace + myGridSpacing2)
            Next

        End If
        ' The header x follows the frame's centre offset as on the other pages, but the headers
        ' sit 15 below the margin top.
        Dim differnceX As Integer = CInt(MyBounds.X + myTextCentre + 30)
        MyBounds.X = differnceX

        MyBounds.Y += 15
        Dim k1 As Integer = 1
        Dim newVarArrPassedCnt As Integer
        ' At most k headers from curColumn, counted by k1.
        For newVarArrPassedCnt = curColumn To f.dgvCalculationResult.ColumnCount - 1
            If k1 > k Then Exit For

            Dim myHeading As New TextBox
            myHeading.Text = f.dgvCalculationResult.Columns(newVarArrPassedCnt).HeaderText
            WriteLabel(myHeading, myGraphics, MyBounds, True)
            differnceX = CInt(differnceX + myGridSpacingCentre)
            MyBounds.X = differnceX
            k1 = k1 + 1
        Next
        ' Row labels start at the fixed x 55, 20 below the header row, and each row steps down 20.
        MyBounds.X = 55
        MyBounds.Y += 20
        For rowcnt As Integer = 0 To f.dgvCalculationResult.RowCount - 1

            Dim lblRowNo As New TextBox
            Dim txtRowVal As New TextBox
            lblRowNo.Text = f.dgvCalculationResult.Rows(rowcnt).Cells("dgvArray").Value
            WriteLabel(lblRowNo, myGraphics, MyBounds, True)
            Dim myStartX As Integer = CInt(myTextCentre + 100 + 20)
            MyBounds.X = CInt(myStartX)
            Dim Colcnt As Integer = 1
            ' Same per-row rule for moving curColumn as PrintSecondPage. Band two reads the moved
            ' value as its start.
            For Col_count As Integer = curColumn To f.dgvCalculationResult.ColumnCount - 1
                If Colcnt > k Then
                    If myIonCount = 2 Then
                        If rowcnt = 4 Then
                            curColumn = Col_count
                        End If
                    ElseIf (myIonCount = 1) Then
                        If (rowcnt = 3) Then
                            curColumn = Col_count
                        End If
                    Else
                        If rowcnt = 2 Then
                            curColumn = Col_count
                        End If
                    End If
                    Exit For

                End If
                txtRowVal.Text = Val(f.dgvCalculationResult.Rows(rowcnt).Cells("dgvROStream" & Col_count).Value).ToString("#0.00")
                WriteLabel(txtRowVal, myGraphics, MyBounds, True)
                myStartX = CInt(myStartX + myGridSpacingCentre)
                MyBounds.X = myStartX
                Colcnt = Colcnt + 1
            Next

            MyBounds.X = 55
            MyBounds.Y += 20

        Next

        ' Set before the optional bands, which set it to False again, so this page never asks for
        ' another.
        ep.HasMorePages = False

        ' Band two. MyBounds is reset to the margin box because the band-one rows left it at x 55
        ' below their last row.
        If TotalColumn > 30 Then
            MyBounds.X = ep.MarginBounds.Left
            MyBounds.Y = ep.MarginBounds.Top
            MyBounds.Width = ep.MarginBounds.Right - MyBounds.X
            MyBounds.Height = ep.MarginBounds.Bottom - MyBounds.Y
            myGraphics.SmoothingMode = SmoothingMode.HighQuality

            If f.lstFlowIonsPrinting = "" Then
                ' The frame sits 240 below the margin top, which is y 340 with a top margin of
                ' 100.
                myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 240, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 25)

                ' .Add ruler lines in height direction now

                Dim myWidth As Single = ep.MarginBounds.Width + 50 ''Set page margins here
                Dim myRowHeight As Integer = 255
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
                Dim LeftSpace As Integer = 80
                Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
                ' Same k rule as PrintThirdPage, so with 40 it subtracts 15 and the tmpval band
                ' one stored.
                If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                    k = f.cntNumbers - 1 - 15 - tmpval
                ElseIf f.cntNumbers > 31 And f.cntNumbers < 45 Then
                    k = f.cntNumbers - 1 - tmpval
                ElseIf f.cntNumbers > 31 Then
                    k = 16
                Else : k = f.cntNumbers - 31

                End If

                Dim myColWidth As Integer
                myColWidth = CInt(myGridSpacing / k)
                Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
                LeftSpace += ReminderSpace

                myTextCentre = CSng((myColWidth + LeftSpace) / 2)
                myGridSpacingCentre = myColWidth
                ''Print Ruled Lines

                Dim myLineLoop As Integer = k
                'Draw Vertical Lines
                For expn As Integer = 1 To myLineLoop
                    myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 320, MyBounds.X + LeftSpace, MyBounds.Y + 240)
                    LeftSpace = CInt(LeftSpace + myColWidth)
                Next
            ElseIf myIonCount = 2 Then
                ' Three list entries: five rules, with vertical rules spanning 120 units.
                myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 240, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 17)

                ' .Add ruler lines in height direction now

                Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
                Dim myRowHeight As Integer = 257
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 80)
                Dim LeftSpace As Integer = 80
                Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
                ' The three-entry branch takes 16 only above 46, as on the third page.
                If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                    k = f.cntNumbers - 1 - 15 - tmpval
                ElseIf f.cntNumbers > 31 And f.cntNumbers < 45 Then
                    k = f.cntNumbers - 1 - tmpval
                ElseIf f.cntNumbers > 46 Then
                    k = 16
                Else : k = f.cntNumbers - 31

                End If


                Dim myColWidth As Integer
                myColWidth = CInt(myGridSpacing / k)
                Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
                LeftSpace += ReminderSpace

                myTextCentre = CSng((myColWidth + LeftSpace) / 2)
                myGridSpacingCentre = myColWidth
                'Print Ruled Lines

                Dim myLineLoop As Integer = k
                'Draw Vertical Lines
                For expn As Integer = 1 To myLineLoop
                    myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 360, MyBounds.X + LeftSpace, MyBounds.Y + 240)
                    LeftSpace = CInt(LeftSpace + myColWidth)
                Next
            ElseIf myIonCount = 1 Then
                ' Two list entries: four rules and a 100-unit vertical span.
                myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 240, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height - 3)

                ' .Add ruler lines in height direction now

                Dim myWidth As Integer = ep.MarginBounds.Width + 50 ''Set page margins here
                Dim myRowHeight As Integer = 255
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 20)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 40)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + myRowHeight + 60)
                ' This branch starts its rules 75 from MyBounds.X, like the main page, where the
                ' other band-two branches use 80.
                Dim LeftSpace As Integer = 75
                Dim myGridSpacing As Integer = CInt(myWidth - LeftSpace)
                If f.cntNumbers > 31 And f.cntNumbers < 45 Then
                    k = f.cntNumbers - 1 - 15 - tmpval
                ElseIf f.cntNumbers > 31 And f.cntNumbers < 45 Then
                    k = f.cntNumbers - 1 - tmpval
                ElseIf f.cntNumbers > 46 Then
                    k = 16
                Else : k = f.cntNumbers - 31

                End If

                Dim myColWidth As Integer
                myColWidth = CInt(myGridSpacing / k)
                Dim ReminderSpace As Integer = myGridSpacing - (myColWidth * k)
                LeftSpace += ReminderSpace

                myTextCentre = CSng((myColWidth + LeftSpace) / 2)
                myGridSpacingCentre = myColWidth

                Dim myLineLoop As Integer = k
                'Draw Vertical Lines
                For expn As Integer = 1 To myLineLoop
                    myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + LeftSpace, MyBounds.Y + 340, MyBounds.X + LeftSpace, MyBounds.Y + 240)
                    LeftSpace = CInt(LeftSpace + myColWidth)
                Next

            End If

            ' Not rounded here: the header x accumulates myTextCentre + 30 and each column step as
            ' a Single.
            MyBounds.X = MyBounds.X + myTextCentre + 30
            ' Headers sit 5 below this band's frame top at 240.
            MyBounds.Y += 245
            Dim k2 As Integer = 1
            For newVarArrPassedCnt = curColumn To f.dgvCalculationResult.ColumnCount - 1
                ' This band limits its headers to 45 rather than to k, while the value loop below
                ' stops after column index 45.
                If k2 > 45 Then Exit For

                Dim myHeading As New TextBox
                myHeading.Text = f.dgvCalculationResult.Columns(newVarArrPassedCnt).HeaderText
                WriteLabel(myHeading, myGraphics, MyBounds, True)
                MyBounds.X = MyBounds.X + myGridSpacingCentre
                MyBounds.X = MyBounds.X
                k2 = k2 + 1
            Next
            MyBounds.X = 55
            ' Rows start 20 below the header row, at the fixed x 55.
            MyBounds.Y += 20
            For rowcnt As Integer = 0 To f.dgvCalculationResult.RowCount - 1

                Dim lblRowNo As New TextBox
                Dim txtRowVal As New TextBox
                lblRowNo.Text = f.dgvCalculationResult.Rows(rowcnt).Cells("dgvArray").Value
                WriteLabel(lblRowNo, myGraphics, MyBounds, True)
                Dim myStartX As Integer = CInt(myTextCentre + 100 + 20)
                MyBounds.X = CInt(myStartX)
                For Col_count As Integer = curColumn To f.dgvCalculationResult.ColumnCount - 1
                    ' Compares the absolute column index, so values stop after column 45 wherever
                    ' curColumn started. curColumn then becomes the first index above 45, on the
                    ' row picked by the entry count.
                    If Col_count > 45 Then
                        If myIonCount = 2 Then
                            If rowcnt = 4 Then
                                curColumn = Col_count
                            End If
                        ElseIf (myIonCount = 1) Then
                            If (rowcnt = 3) Then
                                curColumn = Col_count
                            End If
                        Else
                            If rowcnt = 2 Then
                                curColumn = Col_count
                            End If
                        End If
                        Exit For

                    End If
                    txtRowVal.Text = Val(f.dgvCalculationResult.Rows(rowcnt).Cells("dgvROStream" & Col_count).Value).ToString("#0.00")
                    WriteLabel(txtRowVal, myGraphics, MyBounds, True)
                    myStartX = CInt(myStartX + myGridSpacingCentre)
                    MyBounds.X = myStartX
                Next
                MyBounds.X = 55
                MyBounds.Y += 20

            Next

            ' This band, like band one, requests no further page.
            ep.HasMorePages = False
        End If

        ' Band three uses fixed 80-unit columns instead of a computed share. Any TotalColumn above
        ' 45 is also above 30, so band two has already run and k still holds the count it
        ' computed.
        If TotalColumn > 45 Then
            MyBounds.X = ep.MarginBounds.Left
            MyBounds.Y = ep.MarginBounds.Top
            MyBounds.Width = ep.MarginBounds.Right - MyBounds.X
            MyBounds.Height = ep.MarginBounds.Bottom - MyBounds.Y
            myGraphics.SmoothingMode = SmoothingMode.HighQuality

            If f.lstFlowIonsPrinting = "" Then
                myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 470, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 65)

                ' .Add ruler lines in height direction now
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 530, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 530)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 565, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 565)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 600, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 600)

                ''Added border now

                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 140, MyBounds.Y + 610, MyBounds.X + 140, MyBounds.Y + 470)
                ' Ten vertical rules every 80 units, from MyBounds.X + 140 to + 860. The list
                ' entry count changes only their length (down to 610, 680 or 645 below the margin
                ' top) and the number of horizontal rules, which are 35 apart.
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 220, MyBounds.Y + 610, MyBounds.X + 220, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 300, MyBounds.Y + 610, MyBounds.X + 300, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 380, MyBounds.Y + 610, MyBounds.X + 380, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 460, MyBounds.Y + 610, MyBounds.X + 460, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 540, MyBounds.Y + 610, MyBounds.X + 540, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 620, MyBounds.Y + 610, MyBounds.X + 620, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 700, MyBounds.Y + 610, MyBounds.X + 700, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 780, MyBounds.Y + 610, MyBounds.X + 780, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 860, MyBounds.Y + 610, MyBounds.X + 860, MyBounds.Y + 470)
            ElseIf myIonCount = 2 Then
                ' Three list entries: five horizontal rules and the tallest band-three frame.
                myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 470, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 135)

                ' .Add ruler lines in height direction now
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 530, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 530)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 565, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 565)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 600, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 600)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 635, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 635)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 670, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 670)

                ''Added border now
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 140, MyBounds.Y + 680, MyBounds.X + 140, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 220, MyBounds.Y + 680, MyBounds.X + 220, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 300, MyBounds.Y + 680, MyBounds.X + 300, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 380, MyBounds.Y + 680, MyBounds.X + 380, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 460, MyBounds.Y + 680, MyBounds.X + 460, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 540, MyBounds.Y + 680, MyBounds.X + 540, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 620, MyBounds.Y + 680, MyBounds.X + 620, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 700, MyBounds.Y + 680, MyBounds.X + 700, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 780, MyBounds.Y + 680, MyBounds.X + 780, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 860, MyBounds.Y + 680, MyBounds.X + 860, MyBounds.Y + 470)
            ElseIf myIonCount = 1 Then
                ' Two list entries: four horizontal rules.
                myGraphics.DrawRectangle(New Pen(Color.LightGray), MyBounds.X - 50, MyBounds.Y + 470, ep.MarginBounds.Width + 100, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 100)

                ' .Add ruler lines in height direction now
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 530, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 530)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 565, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 565)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 600, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 600)
                myGraphics.DrawLine(New Pen(Color.LightGray), ep.MarginBounds.Left - 50, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 635, ep.MarginBounds.Width + 150, currentLeftY + myGraphics.MeasureString(myTitle, TitleFont).Height + 635)


                ''Added border now
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 140, MyBounds.Y + 645, MyBounds.X + 140, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 220, MyBounds.Y + 645, MyBounds.X + 220, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 300, MyBounds.Y + 645, MyBounds.X + 300, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 380, MyBounds.Y + 645, MyBounds.X + 380, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 460, MyBounds.Y + 645, MyBounds.X + 460, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 540, MyBounds.Y + 645, MyBounds.X + 540, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 620, MyBounds.Y + 645, MyBounds.X + 620, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 700, MyBounds.Y + 645, MyBounds.X + 700, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 780, MyBounds.Y + 645, MyBounds.X + 780, MyBounds.Y + 470)
                myGraphics.DrawLine(New Pen(Color.LightGray), MyBounds.X + 860, MyBounds.Y + 645, MyBounds.X + 860, MyBounds.Y + 470)
            End If

            ' Headers start 165 right of the margin's left edge and step 80, placed 480 below the
            ' margin top.
            MyBounds.X = MyBounds.X + 165
            MyBounds.Y += 480
            Dim k3 As Integer = 1
            ' Captured before any row can move curColumn.
            Dim bandStart As Integer = curColumn
            For newVarArrPassedCnt = curColumn To f.dgvCalculationResult.ColumnCount - 1
                ' k is still band two's count, because this band does not compute its own.
                If k3 > k Then Exit For

                Dim myHeading As New TextBox
                myHeading.Text = f.dgvCalculationResult.Columns(newVarArrPassedCnt).HeaderText
                WriteLabel(myHeading, myGraphics, MyBounds, True)
                MyBounds.X = MyBounds.X + 80
                k3 = k3 + 1
            Next
            MyBounds.X = 55
            ' Rows step 35 here, matching the 35-unit spacing of this band's horizontal rules.
            MyBounds.Y += 35
            For rowcnt As Integer = 0 To f.dgvCalculationResult.RowCount - 1

                Dim lblRowNo As New TextBox
                Dim txtRowVal As New TextBox
                lblRowNo.Text = f.dgvCalculationResult.Rows(rowcnt).Cells("dgvArray").Value
                WriteLabel(lblRowNo, myGraphics, MyBounds, True)
                ' Values start at the fixed x 255 and step 80, like the headers.
                MyBounds.X = 255
                ' Values in this band are read from the same start column as its headers, at
                ' most k of them.
                For Col_count As Integer = bandStart To f.dgvCalculationResult.ColumnCount - 1
                    ' On every row that has more columns, curColumn becomes bandStart + k. Rows
                    ' read from bandStart, so this does not shift later rows.
                    If Col_count - bandStart >= k Then
                        curColumn = Col_count
                        Exit For
                    End If
                    txtRowVal.Text = Val(f.dgvCalculationResult.Rows(rowcnt).Cells("dgvROStream" & Col_count).Value).ToString("#0.00")
                    WriteLabel(txtRowVal, myGraphics, MyBounds, True)
                    MyBounds.X = MyBounds.X + 80
                Next
                MyBounds.X = 55
                MyBounds.Y += 35

            Next

            ' The band ends the run like the rest of this page.
            ep.HasMorePages = False
        End If

        ' pagecount and PageNo are whatever the last PrintPage dispatch left.
        myGraphics.DrawString("Page " & PageNo & " of " & pagecount, fmcalRescont, Brushes.Black, 980, 82)
    End Sub

    ''' <summary>
    ''' Write the content Objects. It can be displayer or text box.
    ''' </summary>
    ''' <param name="obj"></param>
    ''' <param name="g"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub WriteLabel(ByRef obj As Object, ByRef g As Graphics, ByVal e As RectangleF, Optional ByVal bSkip As Boolean = False)
        Dim titleWidth As Single = 0
        ' Each call creates a new 7 pt Verdana font for the text.
        Dim textFont As Font = _
           New Font("Verdana", 7, FontStyle.Regular)
        Dim leftMargin As Single = e.Left
        Dim topMargin As Single = e.Top
        Dim currentLabel As String
        ' obj is late-bound: it needs Text, Font and Location members, as a TextBox has, and a
        ' missing member fails at run time.
        currentLabel = obj.Text
        ' Assigning the font changes the passed object itself, and the draw below reads it back
        ' from obj.Font.
        obj.Font = textFont

        ' Set the current left offset for the text printing 
        Dim currentLeft As Single = leftMargin + obj.Location.X
        ' The object's Location is added to the rectangle's corner. The page routines pass fresh
        ' TextBoxes at (0, 0), so the text starts exactly at e.Left, e.Top, and the rectangle's
        ' size is not used.
        Dim currentTop As Single = topMargin + obj.Location.Y

        ' Draw the text on the page
        If bSkip Then
            g.DrawString(currentLabel, obj.Font, _
            Brushes.Black, _
            currentLeft, _
            currentTop)
        Else
            g.DrawString(currentLabel, obj.Font, _
            Brushes.Black, _
            currentLeft, _
            currentTop)
        End If
    End Sub


    ''' <summary>
    ''' Draws the given string, not obj.Text, at the corner of e offset by obj.Location, using the
    ''' font obj already has.
    ''' </summary>
    Public Sub WriteText(ByVal content As String, ByRef obj As Object, ByRef g As Graphics, ByVal e As RectangleF, Optional ByVal bSkip As Boolean = False)
        Dim titleWidth As Single = 0
        Dim textFont As Font = _
           New Font("Verdana", 7, FontStyle.Regular)
        Dim leftMargin As Single = e.Left
        Dim topMargin As Single = e.Top


        ' The 7 pt font made above is replaced by obj.Font, so the output uses the object's own
        ' font, and obj is left unchanged.
        textFont = obj.Font


        ' Set the current left offset for the text printing 
        Dim currentLeft As Single = leftMargin + obj.Location.X
        ' Positioning works as in WriteLabel: the rectangle's corner plus the object's Location.
        Dim currentTop As Single = topMargin + obj.Location.Y

        ' Draw the text on the page
        If bSkip Then
            g.DrawString(content, textFont, _
            Brushes.Black, _
            currentLeft, _
            currentTop)
        Else
            g.DrawString(content, textFont, _
            Brushes.Black, _
            currentLeft, _
            currentTop)
        End If
    End Sub
End Class
