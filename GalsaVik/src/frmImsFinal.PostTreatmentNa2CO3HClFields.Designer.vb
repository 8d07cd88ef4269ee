Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents pnlPTCO2 As System.Windows.Forms.Panel
    Friend WithEvents pnlPTNa2CO3 As System.Windows.Forms.Panel
    Friend WithEvents tbPTChem_SolConc_Na2CO3 As TorroNex.imsTextBox
    Friend WithEvents LsLabel2 As lsLabel
    Friend WithEvents tbPTChem_SpecGravity_Na2CO3 As TorroNex.imsTextBox
    Friend WithEvents tbPTChemDose_Na2CO3 As TorroNex.imsTextBox
    Friend WithEvents tbPTChemConsumption_Na2CO3 As TorroNex.imsTextBox
    Friend WithEvents pnlPTHCl As System.Windows.Forms.Panel
    Friend WithEvents tbPTChem_SolConc_HCl As TorroNex.imsTextBox
    Friend WithEvents LsLabel4 As lsLabel
    Friend WithEvents tbPTChem_SpecGravity_HCl As TorroNex.imsTextBox
    Friend WithEvents tbPTChemConsumption_HCl As TorroNex.imsTextBox
    Friend WithEvents tbPTChemDose_HCl As TorroNex.imsTextBox
    Friend WithEvents tbPTChem_SolCost_CO2 As TorroNex.imsTextBox
    Friend WithEvents tbPTChem_SolCost_HCl As TorroNex.imsTextBox
    Friend WithEvents tbPTChem_SolCost_Na2CO3 As TorroNex.imsTextBox
    Friend WithEvents nudPTNaOCl As NumericUpDown
    Friend WithEvents lblPTNaOCl As lsLabel
    Friend WithEvents lblAnionTotal As lsLabel
    Friend WithEvents lblAnionTotalUnit As lsLabel
    Friend WithEvents lblCationTotalUnit As lsLabel
    Friend WithEvents lblCationTotal As lsLabel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents rdbASConcentrate4_2 As lsRadioButton
    Friend WithEvents rdbASConcentrate3_2 As lsRadioButton
    Friend WithEvents rdbASConcentrate2_2 As lsRadioButton
    Friend WithEvents rdbASConcentrate1_2 As lsRadioButton
    Friend WithEvents rdbASConcentrate4_1 As lsRadioButton
    Friend WithEvents rdbASConcentrate3_1 As lsRadioButton
    Friend WithEvents rdbASConcentrate2_1 As lsRadioButton

End Class
