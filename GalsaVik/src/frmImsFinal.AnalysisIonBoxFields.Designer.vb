Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    Friend WithEvents tbNH4PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbBaPpm As TorroNex.imsTextBox
    Friend WithEvents tbSrPpm As TorroNex.imsTextBox
    Friend WithEvents tbCIon1Ppm As TorroNex.imsTextBox
    Friend WithEvents tbCIon1PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbTotalCations As TorroNex.imsTextBox
    Friend WithEvents tbSrPpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbBaPpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbSO4Ppm As TorroNex.imsTextBox
    Friend WithEvents tbSO4PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbClPpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbFPpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbNO3PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbAnCIon1Ppm As TorroNex.imsTextBox
    Friend WithEvents tbNO3Ppm As TorroNex.imsTextBox
    Friend WithEvents tbClPpm As TorroNex.imsTextBox
    Friend WithEvents tbSiO2Ppm As TorroNex.imsTextBox
    Friend WithEvents tbPO4Ppm As TorroNex.imsTextBox
    Friend WithEvents tbFPpm As TorroNex.imsTextBox
    Friend WithEvents tbBPpm As TorroNex.imsTextBox
    Friend WithEvents tbAnCIon1PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbPO4PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents lblCaF2Unit As lsLabel
    Friend WithEvents tpPowerRequirement As System.Windows.Forms.TabPage
    Friend WithEvents tlpPwrReq1 As System.Windows.Forms.TableLayoutPanel
End Class
