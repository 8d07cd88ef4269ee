Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents cmbBlendingFlowUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As lsBaseForms.lsLabel
    Friend WithEvents ImsTextBox4 As TorroNex.imsTextBox
    Friend WithEvents lblOsmoPressureUnit As lsBaseForms.lsLabel
    Friend WithEvents lblBoosterPumpNotRequired As lsBaseForms.lsLabel
    Friend WithEvents lblStage2BypassFlowUnit As lsBaseForms.lsLabel
    Friend WithEvents lblSpecificInvestment As lsBaseForms.lsLabel
    Friend WithEvents tbSpecificInvestment As TorroNex.imsTextBox
    Friend WithEvents lblAcidDosing As lsBaseForms.lsLabel
    Friend WithEvents lblPwrPumpFeedFlow As lsBaseForms.lsLabel
    Friend WithEvents lblTotProUnit As lsBaseForms.lsLabel
    Friend WithEvents lblTotalPumpingPwrUnitKw As lsBaseForms.lsLabel
    Friend WithEvents lblPowerStagePassUnitkw As lsBaseForms.lsLabel
    Friend WithEvents Label27 As lsBaseForms.lsLabel
    Friend WithEvents Label9 As lsBaseForms.lsLabel
    Friend WithEvents Label158 As lsBaseForms.lsLabel
    Friend WithEvents TableLayoutPanel21 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblAvgFluxUnit As lsBaseForms.lsLabel
End Class
