Imports Xunit
Imports GalsaVik
Imports ImsdObjects

Namespace GalsaVikTests

    ''' <summary>
    ''' The design tab's inputs on the main window as the program's start makes it. A value is
    ''' typed as the user does: the box takes the focus and the text, then the focus moves on.
    ''' </summary>
    Public Class DesignInputTests
        Implements IDisposable

        Private ReadOnly f As frmImsFinal

        Public Sub New()
            f = MainWindow.Open()
            f.DesignScreenTabSelection()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            MainWindow.Close()
        End Sub

        Private Sub Type(ByVal tb As TextBox, ByVal text As String, ByVal nextBox As Control)
            tb.Focus()
            tb.Text = text
            nextBox.Focus()
            Application.DoEvents()
        End Sub

        ''' <summary>
        ''' A user's click, through the control's own mouse event.
        ''' </summary>
        Private Shared Sub Click(ByVal c As Control)
            GetType(Control).GetMethod("OnMouseUp", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        End Sub

        <Fact>
        Public Sub VesselsAndElementsPerVesselOfTwoStagesGiveTheElementCountAndTheAverageFlux()
            Dim element As ImsdDatabase.clsElements = modMain.ImsdData.ElementList.Records.First
            f.nudStagesPass1.Value = 2
            f.tbEleTypeStg1Pass1.AddElement(element.id)
            f.tbEleTypeStg2Pass1.AddElement(element.id)
            f.cmbPermeateFlow.Text = "gpm"
            f.tbPermeateFlowPass1.Value = 100

            Type(f.tbElementpVesselsPass1Stg1, "6", f.tbVesselsPass1Stg1)
            Type(f.tbVesselsPass1Stg1, "4", f.tbElementpVesselsPass1Stg2)
            Type(f.tbElementpVesselsPass1Stg2, "6", f.tbVesselsPass1Stg2)
            Type(f.tbVesselsPass1Stg2, "2", f.tbProjectName2)

            Assert.Equal(36, f.tbNumberOfElement.Value)
            Dim flux As New clsFlux
            flux.ValueInUnits("gfd") = CSng(100 * 1440 / (36 * element.area))
            Assert.Equal(flux.ValueInUnits(f.lblAvgFluxUnit.Text), f.tbAverageFluxRate1.Value, 1)
        End Sub

        <Fact>
        Public Sub AnElementChosenInTheSelectionLandsInItsStageBox()
            Dim chosen As ImsdDatabase.clsElements = Nothing
            Using tmr As New Timer With {.Interval = 200}
                AddHandler tmr.Tick, Sub()
                                         Dim s As frmElementSelection = Application.OpenForms.OfType(Of frmElementSelection).FirstOrDefault
                                         If s Is Nothing OrElse Not s.Visible Then Exit Sub
                                         tmr.Stop()
                                         s.dgv.CurrentCell = s.dgv.Rows(1).Cells(2)
                                         chosen = s.dgv.Rows(1).Tag
                                         s.btnEleOK.PerformClick()
                                     End Sub
                tmr.Start()
                Click(f.tbEleTypeStg2Pass1)
            End Using

            Assert.Same(chosen, f.tbEleTypeStg2Pass1.ElementsList.Single)
            Assert.Equal(chosen.Ename, f.tbEleTypeStg2Pass1.Text)
            Assert.Empty(f.tbEleTypeStg1Pass1.ElementsList)
        End Sub

        <Fact>
        Public Sub AVesselCountOf0ForStage1IsRefusedWithTheProgramsMessage()
            f.tbEleTypeStg1Pass1.AddElement(modMain.ImsdData.ElementList.Records.First.id)
            Type(f.tbElementpVesselsPass1Stg1, "6", f.tbVesselsPass1Stg1)
            Dim caption As String = Nothing
            Using tmr As New Timer With {.Interval = 200}
                AddHandler tmr.Tick, Sub()
                                         For Each w As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                             If w.Text = "RO Design" Then
                                                 caption = w.Text
                                                 w.Close()
                                             End If
                                         Next
                                     End Sub
                tmr.Start()
                Type(f.tbVesselsPass1Stg1, "0", f.tbProjectName2)
            End Using

            Assert.Equal("RO Design", caption)
            Assert.True(f.tbVesselsPass1Stg1.Focused)
        End Sub

        <Fact>
        Public Sub TheStagesSpinnerShowsItsDigitsBesideItsArrows()
            Dim digits As Control = f.nudStagesPass1.Controls.OfType(Of TextBox).Single
            Assert.True(digits.Right <= f.nudStagesPass1.Controls.Cast(Of Control).Single(Function(c) c IsNot digits).Left)
        End Sub

        <Fact>
        Public Sub AUnitChangedOnTheFlowComboConvertsTheShownFlows()
            f.cmbPermeateFlow.Text = "gpm"
            f.tbPermeateFlowPass1.Value = 100
            f.tbFeedFlow1.Value = 125

            f.cmbPermeateFlow.Text = "m3/h"

            Assert.Equal(100 * 1440 / 6340.8, f.tbPermeateFlowPass1.Value, 2)
            Assert.Equal(125 * 1440 / 6340.8, f.tbFeedFlow1.Value, 1)
            Assert.Equal("m3/h", f.lblFeedFlowUnit.Text)
        End Sub

    End Class

End Namespace
