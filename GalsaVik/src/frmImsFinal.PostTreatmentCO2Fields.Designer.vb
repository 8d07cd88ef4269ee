Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    Friend WithEvents tbPTChemConsumption_CO2 As TorroNex.imsTextBox
    Friend WithEvents tbPTChemDose_CO2 As TorroNex.imsTextBox
    Friend WithEvents lblPT_CC_CO2 As lsLabel
    Friend WithEvents lblTotRawWaterFlowUnit As lsLabel
End Class
