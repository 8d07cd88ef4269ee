Imports System.Reflection
Imports GalsaVik

Namespace GalsaVikTests

    Public Module Designs

        ''' <summary>
        ''' A click on a control of the window, as the mouse gives it.
        ''' </summary>
        Public Sub Click(ByVal w As Form, ByVal Name As String)
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(w.Controls.Find(Name, True)(0), {EventArgs.Empty})
            Application.DoEvents()
        End Sub

        ''' <summary>
        ''' Enters a brackish well water (Ca 60, Mg 20, Na 300, HCO3 200, SO4 150, Cl 450, SiO2 15
        ''' mg/l, pH 7.5, 25 °C) and one pass of two stages, 4 + 2 vessels of six GEN-BW8040-400, for
        ''' 100 gpm of permeate at 75 % recovery, on the design screen.
        ''' </summary>
        Public Sub EnterTwoStageBrackish(ByVal f As frmImsFinal)
            f.tbProjectName2.Text = "Plant A"
            f.tbCalculatedby2.Text = "Ada"
            CType(f.GetType().GetField("_NotSoftendToolStripMenuItem", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), ToolStripMenuItem).PerformClick()
            ' Typed into the ion boxes, which hold the analysis.
            For Each typed As KeyValuePair(Of TorroNex.imsTextBox, String) In New Dictionary(Of TorroNex.imsTextBox, String) From {{f.tbCaPpm, "60"}, {f.tbMgPpm, "20"}, {f.tbNaPpm, "300"}, {f.tbHCO3Ppm, "200"}, {f.tbSO4Ppm, "150"}, {f.tbClPpm, "450"}, {f.tbSiO2Ppm, "15"}}
                typed.Key.Text = typed.Value
            Next
            f.tbAnaPH.Value = 7.5
            f.m_Inputs.PH = 7.5
            f.tbTemp.Value = 25
            f.Autobalance()
            f.CalculateAlklinityCO3HCO3(f.tbAnaPH, 0)
            Click(f, "rbtDesign")
            f.cmbPermeateFlow.Text = "gpm"
            f.tbDesPh1.Value = 7.5
            f.tbPermeateRecoveryPass1.Value = 75
            f.tbPermeateFlowPass1.Value = 100
            f.tbFeedFlow1.Value = 133.33
            f.tbRejectFlow1.Value = 33.33
            f.nudStagesPass1.Value = 2
            Dim element As Integer = ImsdData.ElementList.ElementDataByName("GEN-BW8040-400").id
            f.tbEleTypeStg1Pass1.AddElement(element)
            f.tbEleTypeStg2Pass1.AddElement(element)
            f.tbVesselsPass1Stg1.Text = "4"
            f.tbElementpVesselsPass1Stg1.Text = "6"
            f.tbVesselsPass1Stg2.Text = "2"
            f.tbElementpVesselsPass1Stg2.Text = "6"
        End Sub

    End Module

End Namespace
