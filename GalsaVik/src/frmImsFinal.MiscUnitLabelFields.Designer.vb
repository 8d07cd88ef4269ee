Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents cmbBlendingFlowUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As GalsaVik.lsLabel
    Friend WithEvents ImsTextBox4 As TorroNex.imsTextBox
    Friend WithEvents lblOsmoPressureUnit As GalsaVik.lsLabel
    Friend WithEvents lblBoosterPumpNotRequired As GalsaVik.lsLabel
    Friend WithEvents lblStage2BypassFlowUnit As GalsaVik.lsLabel
    Friend WithEvents lblSpecificInvestment As GalsaVik.lsLabel
    Friend WithEvents tbSpecificInvestment As TorroNex.imsTextBox
    Friend WithEvents lblAcidDosing As GalsaVik.lsLabel
    Friend WithEvents lblPwrPumpFeedFlow As GalsaVik.lsLabel
    Friend WithEvents lblTotProUnit As GalsaVik.lsLabel
    Friend WithEvents lblTotalPumpingPwrUnitKw As GalsaVik.lsLabel
    Friend WithEvents lblPowerStagePassUnitkw As GalsaVik.lsLabel
    Friend WithEvents Label27 As GalsaVik.lsLabel
    Friend WithEvents Label9 As GalsaVik.lsLabel
    Friend WithEvents Label158 As GalsaVik.lsLabel
    Friend WithEvents TableLayoutPanel21 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblAvgFluxUnit As GalsaVik.lsLabel
End Class
