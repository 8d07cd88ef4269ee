' Builds the right-side header table for the first page of a two-pass design report. The table is
' a grid with four string columns: label, pass 1 value, pass 2 value and unit. During pass 1 the
' loop adds and labels every row. Pass 2 then goes back to the same rows by index and fills only
' the pass 2 column, so both branches must test the same conditions in the same order, or pass 2
' values land beside the wrong labels. Values come from the design model, the stream list and
' controls on the design and main forms, and are formatted as text in the selected flow unit.
Option Strict Off
Option Explicit On

Imports ImsdObjects
Imports ZenneTia

Partial Public Class frmDesignReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds dtHeader2 from nothing on every call, so rows from an earlier call never carry
    ''' over.
    ''' </summary>
    Public Sub FirstPagePassDataRightSideTwoPass()

        Dim row As System.Int32
        Dim increase, i As Integer
        Dim cmn As String

        ' Reset drops columns as well as rows, so the Count check below finds zero columns and
        ' re-adds the four string columns each time.
        dtHeader2.Reset()
        With dtHeader2.Columns
            If .Count <= 0 Then
                .Add("fldName", System.Type.GetType("System.String"))
                .Add("fldPass1Value", System.Type.GetType("System.String"))
                .Add("fldPass2Value", System.Type.GetType("System.String"))
                .Add("fldUnit", System.Type.GetType("System.String"))
            End If
        End With
        '''''''dtHeader2, set path###########
        row = dtHeader2.Rows.Count
        ' row was read after Reset, so it starts at 0. It is advanced after each Add so that it
        ' indexes the row just added.
        With dtHeader2.Rows
            .Clear()
            For i = 1 To m_Design.PassCount
                If i = 1 Then 'first pass
                    Call FlowFormat()
                    ' Rows are added in this order: permeate flow, then total product and trains
                    ' if there are several trains, raw water flow, the P1-to-P2 percentage and the
                    ' blended flow when those options are on, recovery, system recovery, element
                    ' age, flux decline, fouling factor and SP increase. The pass 2 branch relies
                    ' on this order.
                    .Add()
                    .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "Permeate flow/train")
                    .Item(row)("fldPass1Value") = m_Design.Passes(i - 1).PermeateFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                    .Item(row)("fldUnit") = refDesForm.cmbPermeateFlow.Text
                    row = row + 1
                    'Nov. 07/05
                    If noOfTrain > 1 Then
                        ' Total product flow and number of trains get an empty pass 1 value here;
                        ' the pass 2 branch fills both from main form boxes.
                        .Add()
                        .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "Total product flow")
                        .Item(row)("fldPass1Value") = ""
                        .Item(row)("fldUnit") = refDesForm.cmbPermeateFlow.Text
                        row = row + 1
                        .Add()
                        .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "Number of trains")
                        .Item(row)("fldPass1Value") = ""
                        .Item(row)("fldUnit") = ""
                        row = row + 1
                    End If
                    .Add()
                    .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "Raw water flow/train")
                    ' Raw water flow is taken from stream 1, which the pass 2 branch also uses as
                    ' the denominator of total system recovery.
                    .Item(row)("fldPass1Value") = CType(ROStreams(1), clsImsdPoint).Flow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                    .Item(row)("fldUnit") = refDesForm.cmbPermeateFlow.Text
                    row = row + 1
                    If gPassCount.PassCount = 2 Then
                        If gMainform.rbPartialPass2.Checked Or gMainform.rbSplitPartial.Checked Then
                            .Add()
                            .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "P1 Permeate to P2 Feed")
                            .Item(row)("fldPass1Value") = ""
                            .Item(row)("fldUnit") = "%"
                            'Nov. 07/05
                            row = row + 1
                        End If
                    End If
                    ' No pass 1 value is written for blended permeate flow; the pass 2 branch puts
                    ' the total plant product flow in this row.
                    If refDesForm.rbSplitPartial.Checked Or refDesForm.rbPartialPass2.Checked Then
                        .Add()
                        .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "Blended permeate flow")
                        .Item(row)("fldUnit") = refDesForm.cmbPermeateFlow.Text
                        row = row + 1
                    End If
                    '' add Permeate recovery
                    .Add()
                    .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "Permeate recovery")
                    .Item(row)("fldPass1Value") = m_Design.Passes(i - 1).PermeateRecoveryPercentage.ToString("#0.00")
                    .Item(row)("fldUnit") = "%"
                    row = row + 1
                    .Add()
                    .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "Total system recovery")
                    .Item(row)("fldPass1Value") = ""
                    .Item(row)("fldUnit") = "%"
                    row = row + 1
                    .Add()
                    .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "Element age")
                    .Item(row)("fldPass1Value") = Val(refDesForm.tbElementAge1.Value).ToString("#0.0")
                    .Item(row)("fldUnit") = refDesForm.lblYearsDays.Text
                    row = row + 1

                    .Add()
                    cmn = gLanguage.GetValue(LangSelected, "Flux decline %") & ", " & refDesForm.lblFluxDeclineUnit.Text
                    ' The label joins the translated "Flux decline %" text with the unit label,
                    ' and the joined text is then passed through the language lookup a second
                    ' time.
                    .Item(row)("fldName") = gLanguage.GetValue(LangSelected, cmn)
                    .Item(row)("fldPass1Value") = m_Design.Passes(i - 1).FluxDeclinePercentage.ToString("#0.0")
                    .Item(row)("fldUnit") = ""
                    row = row + 1
                    .Add()
                    .Item(row)("fldName") = gLanguage.GetValue(LangSelected, refDesForm.lblFoulingFactor.Text)
                    .Item(row)("fldPass1Value") = Val(refDesForm.tbFoulingFactor1.Value).ToString("#0.00")
                    ' The fouling factor is shown without a unit when FForFluxLoss is 1 and as a
                    ' percentage for any other value.
                    If m_Design.Passes(i - 1).FForFluxLoss = 1 Then
                        .Item(row)("fldUnit") = ""
                    Else
                        .Item(row)("fldUnit") = "%"
                    End If
                    row = row + 1
                    .Add()
                    .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "SP increase, per year")
                    .Item(row)("fldPass1Value") = m_Design.Passes(i - 1).SPIncrease.ToString("#0.0")
                    .Item(row)("fldUnit") = " %"
                    row = row + 1
                    ' Inter-stage pipe loss is added only when either pass has more than one
                    ' stage. It writes straight into the pass 2 column, and because it is the last
                    ' row the pass 2 branch never reaches its index.
                    If m_Design.Passes(0).StagesList.Count > 1 Or m_Design.Passes(1).StagesList.Count > 1 Then
                        .Add()
                        .Item(row)("fldName") = gLanguage.GetValue(LangSelected, "Inter-stage pipe loss")
                        .Item(row)("fldPass2Value") = refDesForm.tbInterStagePipeLossDesign.Value.ToString("#0.000")
                        .Item(row)("fldUnit") = refDesForm.lblInterStagePipeLossUnitDesign.Text
                        row = row + 1
                    End If

                Else
                    ' increase walks the rows added in pass 1 from index 0, and each condition
                    ' below mirrors pass 1 to keep the index aligned. For example, with noOfTrain
                    ' = 3 and neither partial option checked, the raw water flow value lands at
                    ' index 3, after permeate flow, total product and trains.
                    increase = 0
                    .Item(increase)("fldPass2Value") = m_Design.Passes(i - 1).PermeateFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                    increase = increase + 1
                    If noOfTrain > 1 Then
                        ' The number of trains is formatted with "#0", so any fraction is rounded
                        ' to a whole number.
                        .Item(increase)("fldPass2Value") = Val(gMainForm.tbTotalProduct.Value).ToString("#0.00")
                        increase = increase + 1
                        .Item(increase)("fldPass2Value") = Val(gMainForm.tbNumberTrainsCommonForPass.Value).ToString("#0") ' for combined pass
                        increase = increase + 1
                    End If
                    ' The pass 2 value for the raw water row comes from stream 28 rather than
                    ' stream 1.
                    .Item(increase)("fldPass2Value") = CType(ROStreams(28), clsImsdPoint).Flow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                    increase = increase + 1
                    If gPassCount.PassCount = 2 Then
                        If gMainform.rbPartialPass2.Checked Or gMainform.rbSplitPartial.Checked Then
                            ' This fills the percentage row only when pass 1 added it under the
                            ' same pass-count and radio-button test.
                            .Item(increase)("fldPass2Value") = Val(gMainform.PercentagePass1PermeateGoingToPass2Feed).ToString("#0.0")
                            increase = increase + 1
                        End If
                    End If
                    If refDesForm.rbSplitPartial.Checked Or refDesForm.rbPartialPass2.Checked Then
                        .Item(increase)("fldPass2Value") = m_Design.TotalPlantProductFlow.ValueInUnits(refDesForm.cmbPermeateFlow.Text).ToString(strFormatFlow)
                        increase = increase + 1
                    End If

                    .Item(increase)("fldPass2Value") = m_Design.Passes(i - 1).PermeateRecoveryPercentage.ToString("#0.00")
                    increase = increase + 1
                    ' Total system recovery is the flow of stream 35 divided by the flow of stream
                    ' 1, times 100, with both flows in the selected unit. For example, 75 over 100
                    ' gives "75.0".
                    .Item(increase)("fldPass2Value") = Val(CType(ROStreams(35), clsImsdPoint).Flow.ValueInUnits(refDesForm.cmbPermeateFlow.Text) / CType(ROStreams(1), clsImsdPoint).Flow.ValueInUnits(refDesForm.cmbPermeateFlow.Text) * 100).ToString("#0.0")
                    increase = increase + 1
                    .Item(increase)("fldPass2Value") = Val(refDesForm.tbElementAge2.Value).ToString("#0.0")
                    increase = increase + 1

                    ' Flux decline, fouling factor and SP increase are the last three rows pass 2
                    ' fills, in the same order pass 1 labelled them.
                    .Item(increase)("fldPass2Value") = m_Design.Passes(i - 1).FluxDeclinePercentage.ToString("#0.0")
                    increase = increase + 1
                    .Item(increase)("fldPass2Value") = Val(refDesForm.tbFoulingFactor2.Value).ToString("#0.00")
                    increase = increase + 1
                    .Item(increase)("fldPass2Value") = m_Design.Passes(i - 1).SPIncrease.ToString("#0.0")
                    increase = increase + 1
                End If
            Next
        End With

    End Sub
End Class
