Imports Xunit
Imports TorroNex

Namespace ControlsTests

    Public Class CustomIonsTests

        ' The calls frmImsFinal.ComboSel makes for cmbCation1 and its sibling cmbCation2.
        <Fact>
        Public Sub APickedIonLeavesTheSiblingAndComesBackWhenThePickChanges()
            Dim sibling As New imsCmbCustomIons(Nothing)
            sibling.Items.AddRange({"", "Li", "Fe"})
            sibling.RemoveTextFromCombo("Li")
            Assert.Equal({"", "Fe"}, sibling.Items.Cast(Of String))
            sibling.AddTextToCombo("Li")
            sibling.RemoveTextFromCombo("Fe")
            Assert.Equal({"", "Li"}, sibling.Items.Cast(Of String))
            ' Clearing a pick that was blank gives nothing back.
            sibling.AddTextToCombo("")
            Assert.Equal(2, sibling.Items.Count)
        End Sub

    End Class

End Namespace
