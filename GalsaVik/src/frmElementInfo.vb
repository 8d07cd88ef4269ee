' Shows the membrane element data of every stage and pass in the design, one entry at a time, and
' lets users with enough access edit the starting entry and save it as a custom element. The
' caller sets txtMembraneValue before the form loads. Load then builds UniqueMembranesList from
' the main form's stage and pass boxes and calls ShowData with that box's pass and stage to pick
' the first entry, recording its index in tmpPrevNxt. Previous and Next move lstIndex and
' redisplay; editing is re-enabled only when lstIndex is back on tmpPrevNxt. Leaving the
' production, area or net pressure box recomputes ATC into the current entry. Save copies every
' box into the entry, registers it through ImsdData, and rewrites the caller's box before hiding
' the form.
Imports ImsdDatabase

Public Class frmElementInfo
    ''' <summary>
    ''' Position in UniqueMembranesList of the entry on screen. ShowData(pass, stage) sets it, the
    ''' arrow buttons move it, and both the ATC recompute and Save write into the entry at this
    ''' index.
    ''' </summary>
    Private lstIndex As Integer = 0
    Private CurDisplayID As Integer = 0
    ''' <summary>
    ''' Index of the entry the form opened on. The navigation handlers compare lstIndex with it, so
    ''' at levels 1 and 2 only this entry is editable and can be saved.
    ''' </summary>
    Private tmpPrevNxt As Integer
    ''' <summary>
    ''' Filled in Load in a fixed order: stages 1 to 6 of pass 1, then stages 1 to 6 of pass 2, with
    ''' one entry per element of each included box.
    ''' </summary>
    Private UniqueMembranesList As New List(Of clsUniqueMembrane)
    ''' <summary>
    ''' Must be assigned before the form loads, because Load reads its PassNo and StageNo. A
    ''' successful save replaces its Text and its ElementsList.
    ''' </summary>
    Public txtMembraneValue As TorroNex.imsElementsTextBox
    Private mouseOffset As Point
    ''' <summary>
    ''' True from a left-button press until a left-button release; MouseMove drags the form only
    ''' while it is set.
    ''' </summary>
    Private isMouseDown As Boolean = False


    Private Sub frmElementInfo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Stores the negated click point. Example: a click at (50, 10) gives an offset of (-50,
            ' -10). Adding it to the screen mouse position moves the form's top-left corner.
            Dim x As Integer = 0 - e.X
            Dim y As Integer = 0 - e.Y
            mouseOffset = New Point(x, y)
            isMouseDown = True
        End If
    End Sub

    Private Sub frmElementInfo_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If isMouseDown Then
            ' Control.MousePosition is in screen coordinates, so adding the negated click point
            ' keeps the clicked spot under the cursor. Example: a click at (50, 10) with the
            ' cursor later at (650, 310) puts Location at (600, 300).
            Dim mousePos As Point = Control.MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub

    Private Sub frmElementInfo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Only a left release ends the drag, matching the button checked in MouseDown.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            isMouseDown = False
        End If
    End Sub

    Public Sub SetLanguageForElementInfo()
        ' Each text is looked up by key in gLanguage for LangSelected. The leading spaces inside
        ' keys such as "  Next" are part of the key, while Previous gets its padding outside the
        ' lookup.
        lblElementInfoFormName.Text = gLanguage.GetValue(LangSelected, "Element Information")
        btnElePrevious.Text = "     " & gLanguage.GetValue(LangSelected, "Previous")
        btnEleNext.Text = gLanguage.GetValue(LangSelected, "  Next")
        btnSaveCustomElement.Text = gLanguage.GetValue(LangSelected, "  Save")
        btnEleClose.Text = gLanguage.GetValue(LangSelected, "  Cancel")
        ' Uses the label's current text as the key. ShowData has already set it to "Custom
        ' Element" or "Standard element" before Load calls this method.
        lblCustomElement.Text = gLanguage.GetValue(LangSelected, lblCustomElement.Text)

        lblEIElementCode.Text = gLanguage.GetValue(LangSelected, "Membrane code")
        lblEIProduction.Text = gLanguage.GetValue(LangSelected, "Production, gpd")
        lblEIRejection.Text = gLanguage.GetValue(LangSelected, "Rejection, %")
        lblEIDiameter.Text = gLanguage.GetValue(LangSelected, "Diameter, inch")
        lblEILength.Text = gLanguage.GetValue(LangSelected, "Length, inch")
        lblEITestPressure.Text = gLanguage.GetValue(LangSelected, "Test pressure, psi")
        lblEITestRecovery.Text = gLanguage.GetValue(LangSelected, "Test recovery, %")
        lblEIArea.Text = gLanguage.GetValue(LangSelected, "Area, ft2")
        lblEIFeedSpacer.Text = gLanguage.GetValue(LangSelected, "Feed spacer mil")

    End Sub

    '=====================================================================
    'PROCEDURE:     AddUniqueMembrane
    'DESCRIPTION:   Adds a new unique membrane definition to the list
    '=====================================================================

    Public Sub AddUniqueMembrane(ByVal refMembrane As clsElements, ByVal inStageNo As Integer, ByVal inPassNo As Integer, Optional ByVal inElementNo As Integer = 1)
        ' The new entry's Element is filled from refMembrane through CopyData and tagged with its
        ' location. Entries are appended, so the list keeps the order of the calls, and ElementNo
        ' is 1 unless given.
        Dim newUniqueMembrane As New clsUniqueMembrane
        newUniqueMembrane.Element.CopyData(refMembrane)

        newUniqueMembrane.PassNo = inPassNo
        newUniqueMembrane.StageNo = inStageNo
        newUniqueMembrane.ElementNo = inElementNo

        Me.UniqueMembranesList.Add(newUniqueMembrane)
    End Sub

    '=====================================================================
    'PROCEDURE:     btnEleClose_Click
    'DESCRIPTION:   Close Form
    '=====================================================================
    Private Sub btnEleClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEleClose.Click
        ' Marks the dialog as cancelled and clears bCustomEle, which Save sets to True on success.
        Me.DialogResult = DialogResult.Cancel
        bCustomEle = False
        Me.Close()
    End Sub

    '=====================================================================
    'PROCEDURE:     frmElementInfo_Load
    'DESCRIPTION:   Set Language for the form
    '=====================================================================
    Private Sub frmElementInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim inPassNo, inStageNo As Integer
        Dim bAllowCustomElementAccess As Boolean = False

        ' Reads the system setting, falling back to False when it is absent.
        bAllowCustomElementAccess = gSysdata.GetData("IS_CUSTOM_ELEMENT_ACCESS", False)

        ' Levels 1 and 2, or the setting, get the Save button and editable fields unless the stage
        ' 1 pass 1 box is hybrid, in which case everything is locked. Any other level loses Save,
        ' has its basic fields disabled and has its advanced rows hidden.
        If gLevel = 1 Or gLevel = 2 Or bAllowCustomElementAccess Then
            If gMainForm.tbEleTypeStg1Pass1.IsHybrid Then
                Me.btnSaveCustomElement.Visible = False
                DataEnableDisableforLevel1(False)
            Else
                Me.btnSaveCustomElement.Visible = True
                DataEnableDisableforLevel1(True)
            End If
        Else 'Level 3,4,5
            Me.btnSaveCustomElement.Visible = False
            DataVisibility(False)
        End If

        ' Read before the list is built; ShowData uses them to choose the entry shown first.
        inPassNo = Me.txtMembraneValue.PassNo
        inStageNo = Me.txtMembraneValue.StageNo

        'Build the unique membrane list
        'Stage 1, pass 1
        Me.UniqueMembranesList.Clear()

        Dim indx As Integer = 1
        Dim newUniqueMembrane As clsUniqueMembrane

        Dim UniqMem As clsElements

        ' Stage 1 pass 1 is always read, and its elements are numbered in order, so three elements
        ' get ElementNo 1, 2 and 3, and the location text can show the element number. Each
        ' element is looked up by id in ImsdData.ElementList.
        For Each EleInfo In gMainForm.tbEleTypeStg1Pass1.ElementsList
            UniqMem = ImsdData.ElementList.ElementDataByID(EleInfo.id)
            newUniqueMembrane = New clsUniqueMembrane
            newUniqueMembrane.Element.CopyData(UniqMem)
            newUniqueMembrane.PassNo = 1
            newUniqueMembrane.StageNo = 1
            newUniqueMembrane.ElementNo = indx
            AddUniqueMembrane(newUniqueMembrane.Element, 1, 1, indx)
            indx += 1
        Next

        'Stage 2, pass 1
        Dim Stage2Pass1Element As clsElements

        ' The other stages are included only when their box is visible. Each of their entries gets
        ' ElementNo 1, so their location text shows only pass and stage.
        If gMainForm.tbEleTypeStg2Pass1.Visible Then
            For Each EleInfo In gMainForm.tbEleTypeStg2Pass1.ElementsList
                Stage2Pass1Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage2Pass1Element)
                newUniqueMembrane.PassNo = 1
                newUniqueMembrane.StageNo = 2
                AddUniqueMembrane(newUniqueMembrane.Element, 2, 1, 1)
            Next
        End If

        'Stage 3, pass 1
        Dim Stage3Pass1Element As clsElements

        If gMainForm.tbEleTypeStg3Pass1.Visible Then
            For Each EleInfo In gMainForm.tbEleTypeStg3Pass1.ElementsList
                Stage3Pass1Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage3Pass1Element)
                newUniqueMembrane.PassNo = 1
                newUniqueMembrane.StageNo = 3
                AddUniqueMembrane(newUniqueMembrane.Element, 3, 1, 1)
            Next
        End If


        'Stage 4, pass 1
        Dim Stage4Pass1Element As clsElements

        If gMainForm.tbEleTypeStg4Pass1.Visible Then
            For Each EleInfo In gMainForm.tbEleTypeStg4Pass1.ElementsList
                Stage4Pass1Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage4Pass1Element)
                newUniqueMembrane.PassNo = 1
                newUniqueMembrane.StageNo = 4
                AddUniqueMembrane(newUniqueMembrane.Element, 4, 1, 1)
            Next
        End If


        'Stage 5, pass 1
        Dim Stage5Pass1Element As clsElements

        If gMainForm.tbEleTypeStg5Pass1.Visible Then
            For Each EleInfo In gMainForm.tbEleTypeStg5Pass1.ElementsList
                Stage5Pass1Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage5Pass1Element)
                newUniqueMembrane.PassNo = 1
                newUniqueMembrane.StageNo = 5
                AddUniqueMembrane(newUniqueMembrane.Element, 5, 1, 1)
            Next
        End If


        'Stage 6, pass 1
        Dim Stage6Pass1Element As clsElements

        If gMainForm.tbEleTypeStg6Pass1.Visible Then
            For Each EleInfo In gMainForm.tbEleTypeStg6Pass1.ElementsList
                Stage6Pass1Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage6Pass1Element)
                newUniqueMembrane.PassNo = 1
                newUniqueMembrane.StageNo = 6
                AddUniqueMembrane(newUniqueMembrane.Element, 6, 1, 1)
            Next
        End If

        'Stage 1, pass 2
        Dim Stage1Pass2Element As clsElements

        ' Stage 1 of pass 2 also needs non-empty text in its box before its elements are added.
        If gMainForm.tbElementTypeStg1Pass2.Visible Then
            If gMainForm.tbElementTypeStg1Pass2.Visible Then
                If gMainForm.tbElementTypeStg1Pass2.Text <> "" Then
                    For Each EleInfo In gMainForm.tbElementTypeStg1Pass2.ElementsList
                        Stage1Pass2Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                        newUniqueMembrane = New clsUniqueMembrane
                        newUniqueMembrane.Element.CopyData(Stage1Pass2Element)
                        newUniqueMembrane.PassNo = 2
                        newUniqueMembrane.StageNo = 1
                        AddUniqueMembrane(newUniqueMembrane.Element, 1, 2, 1)
                    Next
                End If
            End If
        End If


        'Stage 2, pass2
        Dim Stage2Pass2Element As clsElements

        If gMainForm.tbElementTypeStg2Pass2.Visible Then
            For Each EleInfo In gMainForm.tbElementTypeStg2Pass2.ElementsList
                Stage2Pass2Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage2Pass2Element)
                newUniqueMembrane.PassNo = 2
                newUniqueMembrane.StageNo = 2
                AddUniqueMembrane(newUniqueMembrane.Element, 2, 2, 1)
            Next
        End If


        'Stage 3, pass 2
        Dim Stage3Pass2Element As clsElements

        If gMainForm.tbElementTypeStg3Pass2.Visible Then
            For Each EleInfo In gMainForm.tbElementTypeStg3Pass2.ElementsList
                Stage3Pass2Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage3Pass2Element)
                newUniqueMembrane.PassNo = 2
                newUniqueMembrane.StageNo = 3
                AddUniqueMembrane(newUniqueMembrane.Element, 3, 2, 1)
            Next
        End If


        'Stage 4, pass 2
        Dim Stage4Pass2Element As clsElements

        If gMainForm.tbElementTypeStg4Pass2.Visible Then
            For Each EleInfo In gMainForm.tbElementTypeStg4Pass2.ElementsList
                Stage4Pass2Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage4Pass2Element)
                newUniqueMembrane.PassNo = 2
                newUniqueMembrane.StageNo = 4
                AddUniqueMembrane(newUniqueMembrane.Element, 4, 2, 1)
            Next
        End If


        'Stage 5, pass 2
        Dim Stage5Pass2Element As clsElements

        If gMainForm.tbElementTypeStg5Pass2.Visible Then
            For Each EleInfo In gMainForm.tbElementTypeStg5Pass2.ElementsList
                Stage5Pass2Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage5Pass2Element)
                newUniqueMembrane.PassNo = 2
                newUniqueMembrane.StageNo = 5
                AddUniqueMembrane(newUniqueMembrane.Element, 5, 2, 1)
            Next
        End If


        'Stage 6, pass 2
        Dim Stage6Pass2Element As clsElements

        If gMainForm.tbElementTypeStg6Pass2.Visible Then
            For Each EleInfo In gMainForm.tbElementTypeStg6Pass2.ElementsList
                Stage6Pass2Element = ImsdData.ElementList.ElementDataByID(EleInfo.id)
                newUniqueMembrane = New clsUniqueMembrane
                newUniqueMembrane.Element.CopyData(Stage6Pass2Element)
                newUniqueMembrane.PassNo = 2
                newUniqueMembrane.StageNo = 6
                AddUniqueMembrane(newUniqueMembrane.Element, 6, 2, 1)
            Next
        End If

        ' Runs only after the list is complete, since it searches the whole list for the starting
        ' pass and stage.
        Call ShowData(inPassNo, inStageNo)

        Call SetLanguageForElementInfo()

        ' Levels 1 and 2 get a fixed height of 480 so the advanced rows fit. Other levels are
        ' shrunk to 345 only when taller than that.
        If gLevel <= 2 Then
            Dim tempWidth As Integer = Width
            Me.Size = New System.Drawing.Size(tempWidth, 480)
        Else
            If (Height > 345) Then Me.Size = New System.Drawing.Size(Width, 345)
        End If

        ' Rejection shows two decimals at levels 1 and 2 and one elsewhere. This is set after
        ' ShowData has already filled the box.
        If gLevel = 1 Or gLevel = 2 Then
            Me.tbRejection.DecimalPlaces = 2
        Else
            Me.tbRejection.DecimalPlaces = 1
        End If

        Me.tbRejection.Refresh()

    End Sub

    '=====================================================================
    'PROCEDURE:     DataEnableDisableforLevel1
    'DESCRIPTION:   Enable or Disable Controls
    '=====================================================================
    Sub DataEnableDisableforLevel1(ByVal bVisible As Boolean)

        ' DataVisibility handles the basic fields and, above level 2, hides the advanced rows. The
        ' advanced boxes are then enabled or disabled here.
        Call DataVisibility(bVisible)

        Me.tbSaltTrans.Enabled = bVisible
        Me.tbUValue.Enabled = bVisible
        Me.tbUValue2.Enabled = bVisible
        Me.tbPNetPsi.Enabled = bVisible
        Me.tbBExponent.Enabled = bVisible
        Me.tbPCoefficient.Enabled = bVisible
        Me.tbPexp.Enabled = bVisible
        Me.tbLeakage.Enabled = bVisible
        Me.tbATC.Enabled = bVisible
    End Sub

    '=====================================================================
    'PROCEDURE:     DataVisibility
    'DESCRIPTION:   Enable or Disable Controls
    '=====================================================================
    Sub DataVisibility(ByVal bVisible As Boolean)
        ' bVisible only sets Enabled. Visibility is only ever turned off below, so nothing in this
        ' form shows hidden rows again.
        Me.tbElementCode.Enabled = bVisible
        Me.tbProductionGpd.Enabled = bVisible
        Me.tbRejection.Enabled = bVisible
        Me.tbDescription.Enabled = bVisible
        Me.tbDiameterInch.Enabled = bVisible
        Me.tbLengthInch.Enabled = bVisible
        Me.tbFssalPpm.Enabled = bVisible
        Me.tbAreaFt2.Enabled = bVisible
        Me.tbTestPressurePsi.Enabled = bVisible
        Me.tbTestRecoveryPercentage.Enabled = bVisible
        Me.tbFeedSpacermil.Enabled = bVisible
        Me.tbTCFFfactor.Enabled = bVisible
        Me.tbTCFFfactor2.Enabled = bVisible

        ' Above level 2 the coefficient, exponent, leakage, ATC and feed spacer rows are hidden
        ' whatever bVisible is.
        If gLevel > 2 Then
            Me.lblEIUvalue.Visible = False
            Me.tbUValue.Visible = False
            Me.tbUValue2.Visible = False

            Me.lblEITCFFFactor.Visible = False
            Me.tbTCFFfactor.Visible = False
            Me.tbTCFFfactor2.Visible = False

            Me.lblEIExponent.Visible = False
            Me.tbBExponent.Visible = False

            Me.lblEIPnet.Visible = False
            Me.tbPNetPsi.Visible = False

            Me.lblEIPCoefficient.Visible = False
            Me.tbPCoefficient.Visible = False

            Me.lblEIPexp.Visible = False
            Me.tbPexp.Visible = False

            Me.tbLeakage.Visible = False
            Me.lblatc.Visible = False
            Me.tbATC.Visible = False
            Me.tbFeedSpacermil.Visible = False
            Me.lblEIFeedSpacer.Visible = False
        End If
    End Sub

    '=====================================================================
    'PROCEDURE:     ShowData
    'DESCRIPTION:   Displays element information
    '=====================================================================
    Private Sub ShowData(ByVal DisIdPassNo As Integer, ByVal DisIdStageNo As Integer)
        Dim tmpUniqMem As clsUniqueMembrane

        Dim i As Integer
        ' Takes the first entry whose pass and stage match. For stage 1 pass 1 this is element 1.
        ' If nothing matches, lstIndex keeps its earlier value, which is 0 on a new form.
        For i = 0 To Me.UniqueMembranesList.Count - 1
            If (Me.UniqueMembranesList(i).PassNo = DisIdPassNo) And (Me.UniqueMembranesList(i).StageNo = DisIdStageNo) Then
                Me.lstIndex = i
                Exit For
            End If
        Next

        ' Remembers where the form opened so that navigation can tell when the user is back on the
        ' editable entry.
        tmpPrevNxt = Me.lstIndex
        ' Needs at least one entry: with an empty list this index throws
        ' ArgumentOutOfRangeException.
        tmpUniqMem = Me.UniqueMembranesList(Me.lstIndex)

        ' Only stage 1 pass 1 entries after the first have ElementNo above 1, so only they add the
        ' element number.
        If (tmpUniqMem.ElementNo > 1) Then
            tbLocation.Text = gLanguage.GetValue(LangSelected, "Pass:") & " " & (tmpUniqMem.PassNo) & ",  " & gLanguage.GetValue(LangSelected, "stage:") & " " & (tmpUniqMem.StageNo) & ", Element: " & (tmpUniqMem.ElementNo)
        Else
            tbLocation.Text = gLanguage.GetValue(LangSelected, "Pass:") & " " & (tmpUniqMem.PassNo) & ",  " & gLanguage.GetValue(LangSelected, "stage:") & " " & (tmpUniqMem.StageNo)
        End If

        Dim dat As clsElements = tmpUniqMem.Element

        Me.tbElementCode.Text = dat.Ename
        Me.tbSaltTrans.Value = dat.salt_trans
        Me.tbProductionGpd.Value = dat.nprod
        ' Val parses nrej as a Double and the format keeps two decimals, so 99.7 becomes "99.70"
        ' before it is assigned to the box.
        Me.tbRejection.Value = Val(dat.nrej).ToString("#0.00")
        Me.tbDescription.Text = dat.description
        Me.tbDiameterInch.Value = dat.diam
        Me.tbLengthInch.Value = dat.length
        Me.tbUValue.Value = dat.U_Upto25
        Me.tbUValue2.Value = dat.U_Above25
        Me.tbPNetPsi.Value = dat.pnetn
        Me.tbBExponent.Value = dat.bexp
        Me.tbFssalPpm.Value = dat.fsal
        Me.tbPCoefficient.Value = dat.pcoef
        Me.tbAreaFt2.Value = dat.area
        Me.tbPexp.Value = dat.pexp
        Me.tbLeakage.Value = dat.leak
        Me.tbTestPressurePsi.Value = dat.fpres
        Me.tbTestRecoveryPercentage.Value = dat.prec
        Me.tbTCFFfactor.Value = dat.tcff_u_25
        Me.tbTCFFfactor2.Value = dat.tcff_a_25
        Me.tbFeedSpacermil.Value = dat.mil
        Me.tbATC.Value = dat.atc

        ' Count - 1 = 0 means a single entry, so both arrows are off. Otherwise the last entry
        ' disables Next, the first disables Previous, and any middle entry enables both. Example:
        ' with 4 entries at index 3, only Previous is enabled.
        If Me.UniqueMembranesList.Count - 1 = 0 Then
            Me.btnElePrevious.Enabled = False
            Me.btnEleNext.Enabled = False
        ElseIf Me.lstIndex = Me.UniqueMembranesList.Count - 1 Then
            Me.btnElePrevious.Enabled = True
            Me.btnEleNext.Enabled = False
        ElseIf Me.lstIndex = 0 Then
            Me.btnElePrevious.Enabled = False
            Me.btnEleNext.Enabled = True
        Else
            Me.btnElePrevious.Enabled = True
            Me.btnEleNext.Enabled = True
        End If

        ' The label is decided by whether the element name ends in "S".
        If Me.tbElementCode.Text.EndsWith("S") Then
            Me.lblCustomElement.ForeColor = Color.Green
            Me.lblCustomElement.Text = gLanguage.GetValue(LangSelected, "Custom Element")
        Else
            Me.lblCustomElement.ForeColor = Color.FromArgb(9, 89, 138)
            Me.lblCustomElement.Text = gLanguage.GetValue(LangSelected, "Standard element")
        End If
    End Sub

    '=====================================================================
    'PROCEDURE:     ShowData
    'DESCRIPTION:   Displays element information
    '=====================================================================
    Private Sub ShowData(ByVal ind As Integer)

        ' Used by the arrow buttons. It changes neither lstIndex nor the arrow states; the click
        ' handlers manage both.
        Dim tmpUniqMem As clsUniqueMembrane
        tmpUniqMem = Me.UniqueMembranesList(ind)

        ' The label is first chosen by id above 10000, but the name-suffix check at the end sets
        ' it again. The label therefore ends up reflecting the "S" suffix.
        If tmpUniqMem.Element.id > 10000 Then
            Me.lblCustomElement.ForeColor = Color.Green
            Me.lblCustomElement.Text = gLanguage.GetValue(LangSelected, "Custom Element")
        Else
            Me.lblCustomElement.ForeColor = Color.FromArgb(9, 89, 138)
            Me.lblCustomElement.Text = gLanguage.GetValue(LangSelected, "Standard element")
        End If
        If (tmpUniqMem.ElementNo > 1) Then
            ' Unlike the other overload, no space is inserted after the translated "Pass:".
            tbLocation.Text = gLanguage.GetValue(LangSelected, "Pass:") & tmpUniqMem.PassNo & ",  " & gLanguage.GetValue(LangSelected, "stage:") & " " & (tmpUniqMem.StageNo) & ", Element: " & (tmpUniqMem.ElementNo)
        Else
            tbLocation.Text = gLanguage.GetValue(LangSelected, "Pass:") & tmpUniqMem.PassNo & ",  " & gLanguage.GetValue(LangSelected, "stage:") & " " & (tmpUniqMem.StageNo)
        End If

        Dim data As clsElements = tmpUniqMem.Element

        tbElementCode.Text = data.Ename
        ' Several advanced boxes are filled through Text with CStr rather than through Value.
        tbSaltTrans.Text = CStr(data.salt_trans)
        tbProductionGpd.Value = data.nprod
        tbRejection.Value = Val(data.nrej).ToString("#0.00")
        tbDescription.Text = data.description
        tbDiameterInch.Value = data.diam
        tbLengthInch.Value = data.length
        tbUValue.Text = CStr(data.U_Upto25)
        tbUValue2.Text = CStr(data.U_Above25)
        tbPNetPsi.Text = CStr(data.pnetn)
        tbBExponent.Text = CStr(data.bexp)
        tbFssalPpm.Value = data.fsal
        tbPCoefficient.Text = CStr(data.pcoef)
        tbAreaFt2.Value = data.area
        tbPexp.Text = CStr(data.pexp)
        tbLeakage.Text = CStr(data.leak)
        tbTestPressurePsi.Value = data.fpres
        tbTestRecoveryPercentage.Value = data.prec
        tbTCFFfactor.Value = data.tcff_u_25
        tbTCFFfactor2.Value = data.tcff_a_25
        tbFeedSpacermil.Value = data.mil
        tbATC.Value = data.atc

        If Me.tbElementCode.Text.EndsWith("S") Then
            Me.lblCustomElement.ForeColor = Color.Green
            Me.lblCustomElement.Text = gLanguage.GetValue(LangSelected, "Custom Element")
        Else
            Me.lblCustomElement.ForeColor = Color.FromArgb(9, 89, 138)
            Me.lblCustomElement.Text = gLanguage.GetValue(LangSelected, "Standard element")
        End If
    End Sub


    '=====================================================================
    'PROCEDURE:     btnElePrevious_Click
    'DESCRIPTION:   Display PRevious element information
    '=====================================================================
    Private Sub btnElePrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElePrevious.Click

        ' At the first entry nothing is redisplayed.
        If (Me.lstIndex > 0) Then
            Me.lstIndex -= 1
            Call ShowData(Me.lstIndex)
        End If

        ' Unlike Load, the custom access setting is not read here. Only levels 1 and 2 keep
        ' editing, and only on the starting entry. Example: after opening on index 2, moving to 1
        ' locks the fields and going back to 2 unlocks them.
        If gLevel = 1 Or gLevel = 2 Then
            If gMainForm.tbEleTypeStg1Pass1.IsHybrid Then
                Me.btnSaveCustomElement.Visible = False
                DataEnableDisableforLevel1(False)
            Else
                If Me.lstIndex = Me.tmpPrevNxt Then
                    Me.btnSaveCustomElement.Visible = True
                    DataEnableDisableforLevel1(True)
                Else
                    Me.btnSaveCustomElement.Visible = False
                    DataEnableDisableforLevel1(False)
                End If
            End If
        Else 'Level 3,4,5
            Me.btnSaveCustomElement.Visible = False
            DataVisibility(False)
        End If

        ' At index 0 Previous turns off. Otherwise Next comes back on when stepping back from the
        ' last entry: with 5 entries, moving from 4 to 3 gives lstIndex = Count - 2.
        If (Me.lstIndex = 0) Then
            Me.btnElePrevious.Enabled = False
            Me.btnEleNext.Enabled = True
        Else
            If (Me.lstIndex = Me.UniqueMembranesList.Count - 1 - 1) And Not (Me.btnEleNext.Enabled) Then
                Me.btnEleNext.Enabled = True
            End If
        End If

        ' Level 5 always ends with Save hidden and the fields locked.
        If gLevel = 5 Then
            Me.btnSaveCustomElement.Visible = False
            DataVisibility(False)
        End If


    End Sub

    '=====================================================================
    'PROCEDURE:     btnEleNext_Click
    'DESCRIPTION:   Display Next element information
    '=====================================================================
    Private Sub btnEleNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEleNext.Click

        ' At the last entry nothing is redisplayed.
        If (Me.lstIndex < Me.UniqueMembranesList.Count - 1) Then
            Me.lstIndex += 1
            Call ShowData(Me.lstIndex)
        End If

        If gLevel = 1 Or gLevel = 2 Then
            If gMainForm.tbEleTypeStg1Pass1.IsHybrid Then
                Me.btnSaveCustomElement.Visible = False
                DataEnableDisableforLevel1(False)
            Else
                If Me.lstIndex = Me.tmpPrevNxt Then
                    Me.btnSaveCustomElement.Visible = True
                    DataEnableDisableforLevel1(True)
                Else
                    Me.btnSaveCustomElement.Visible = False
                    DataEnableDisableforLevel1(False)
                End If
            End If
        Else     'Level 3,4,5
            Me.btnSaveCustomElement.Visible = False
            DataVisibility(False)
        End If

        ' Mirrors Previous: at the last entry Next turns off, and moving from 0 to 1 turns
        ' Previous back on.
        If (Me.lstIndex = Me.UniqueMembranesList.Count - 1) Then
            Me.btnElePrevious.Enabled = True
            Me.btnEleNext.Enabled = False
        Else
            If (Me.lstIndex = 1) And Not (Me.btnElePrevious.Enabled) Then
                Me.btnElePrevious.Enabled = True
            End If
        End If

        If gLevel = 5 Then
            Me.btnSaveCustomElement.Visible = False
            DataVisibility(False)
        End If
    End Sub

    Public Sub CalculateATCValueWhenCustomElement()
        ' Writes into the list entry itself, so these values stay with the entry even if Save is
        ' never pressed, and ShowData shows them again when the user navigates back.
        Dim tmpUniqMem As clsUniqueMembrane = Me.UniqueMembranesList(Me.lstIndex)

        Dim dat As clsElements = tmpUniqMem.Element

        dat.nprod = Me.tbProductionGpd.Value
        ' A net pressure of 0 is not taken, as the box takes no text that is no number: it shows
        ' the element's value again. The area's box refuses 0 itself (its minimum is 1).
        If Me.tbPNetPsi.Value = 0 Then Me.tbPNetPsi.Value = dat.pnetn
        dat.pnetn = Me.tbPNetPsi.Value
        dat.area = Me.tbAreaFt2.Value
        ' Recomputes the ATC coefficient from the three edited boxes. Example: nprod 10000, pnetn
        ' 200, area 400 gives 10000 * 69.44 / (200 * 400) = 8.68.
        dat.atc = (dat.nprod * 69.44) / (dat.pnetn * dat.area)

        tbATC.Value = dat.atc
    End Sub

    Private Sub tbProductionGpd_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbProductionGpd.Validating
        ' Validating fires as focus leaves the box, so the ATC box follows every change to
        ' production, area or net pressure.
        Call CalculateATCValueWhenCustomElement()
    End Sub

    Private Sub tbAreaFt2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbAreaFt2.Validating
        Call CalculateATCValueWhenCustomElement()
    End Sub

    Private Sub tbPNetPsi_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbPNetPsi.Validating
        Call CalculateATCValueWhenCustomElement()
    End Sub

    Private Sub btnSaveCustomElement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCustomElement.Click
        ' Save works on the entry at lstIndex, which the navigation rules keep at the starting
        ' entry whenever Save is visible.
        Dim tmpUniqMem As clsUniqueMembrane = Me.UniqueMembranesList(Me.lstIndex)

        Dim data As clsElements = tmpUniqMem.Element
        data.code = data.code
        data.Ename = Me.tbElementCode.Text
        data.salt_trans = Me.tbSaltTrans.Value
        data.nprod = Me.tbProductionGpd.Value
        data.nrej = Me.tbRejection.Value
        data.description = Me.tbDescription.Text
        data.diam = Me.tbDiameterInch.Value
        data.length = Me.tbLengthInch.Value
        data.U_Upto25 = Me.tbUValue.Value
        data.U_Above25 = Me.tbUValue2.Value
        data.pnetn = Me.tbPNetPsi.Value
        data.bexp = Me.tbBExponent.Value
        data.fsal = Me.tbFssalPpm.Value
        data.pcoef = Me.tbPCoefficient.Value
        data.area = Me.tbAreaFt2.Value
        data.leak = Me.tbLeakage.Value
        data.pexp = Me.tbPexp.Value
        data.fpres = Me.tbTestPressurePsi.Value
        data.prec = Me.tbTestRecoveryPercentage.Value
        data.tcff_u_25 = Me.tbTCFFfactor.Value
        data.tcff_a_25 = Me.tbTCFFfactor2.Value
        data.mil = Me.tbFeedSpacermil.Value
        data.atc = Me.tbATC.Value
        ' oe_id is given the entry's current id before the element is handed to ImsdData.
        data.oe_id = data.id
        Try
            ' Only a True result updates the caller's box and hides the form. A False result
            ' leaves the form open with no message.
            If ImsdData.AddCustomElement(data) Then
                ' The caller's list is reduced to the single element found by name in
                ' ImsdData.ElementList after the add.
                If txtMembraneValue.ElementsList Is Nothing Then txtMembraneValue.ElementsList = New List(Of clsElements)
                txtMembraneValue.ElementsList.Clear()
                ' Any exception in this inner block is caught and ignored. The form still hides,
                ' and bCustomEle stays unchanged if the lookup fails.
                Try
                    txtMembraneValue.Text = data.Ename
                    data = ImsdData.ElementList.ElementDataByName(data.Ename)
                    txtMembraneValue.ElementsList.Add(data)
                    bCustomEle = True
                Catch ex As Exception
                End Try

                ' Hides instead of closing and leaves DialogResult unset; the caller reads
                ' bCustomEle and txtMembraneValue afterwards.
                Me.Hide()
            End If

        Catch ex As Exception
            ' Errors from AddCustomElement land here. The message is shown and the form stays open
            ' for another try.
            MsgBox("Error: Saving Custom Element" & vbCrLf & ex.Message, MsgBoxStyle.Critical, "Custom Element")
        End Try
    End Sub

    Private Sub btnSaveCustomElement_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveCustomElement.MouseHover
        ToolTip1.SetToolTip(btnSaveCustomElement, "This will save Custom element.")
    End Sub

    ''' <summary>
    ''' The number boxes call this on their form for an entry out of their range; the message and
    ''' the title are language keys.
    ''' </summary>
    Public Sub ShowErrorMessage(ByVal _ErrMsg As String, ByRef mbs As MsgBoxStyle, ByVal _ErrTitle As String)
        ' mbs is passed ByRef but is only read here.
        MsgBox(gLanguage.GetValue(LangSelected, _ErrMsg), mbs, gLanguage.GetValue(LangSelected, _ErrTitle))
    End Sub

End Class
