Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents clsPostTreatmentAnions As System.Windows.Forms.BindingSource
    Friend WithEvents ImsTextBox17 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox18 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox19 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox20 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox21 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox22 As TorroNex.imsTextBox
    Friend WithEvents Label112 As lsLabel
    Friend WithEvents Label113 As lsLabel
    Friend WithEvents Label114 As lsLabel
    Friend WithEvents Label115 As lsLabel
    Friend WithEvents Label116 As lsLabel
    Friend WithEvents Label117 As lsLabel
    Friend WithEvents Label118 As lsLabel
    Friend WithEvents Label119 As lsLabel
    Friend WithEvents Label120 As lsLabel
    Friend WithEvents Label121 As lsLabel
    Friend WithEvents ImsTextBox23 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox24 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox25 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox26 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox27 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox28 As TorroNex.imsTextBox
    Friend WithEvents ImsTextBox29 As TorroNex.imsTextBox
    Friend WithEvents tbPTAnCIon1Ppm As TorroNex.imsTextBox
    Friend WithEvents tbPTAnCIon1PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbPTAnionTotal As TorroNex.imsTextBox
    Friend WithEvents tbPTAnCIon2Ppm As TorroNex.imsTextBox
    Friend WithEvents tbPTAnCIon2PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbPTEcond As TorroNex.imsTextBox
    Friend WithEvents tbPTAlklinity As TorroNex.imsTextBox
    Friend WithEvents tbPTCO2 As TorroNex.imsTextBox
    Friend WithEvents tbPTpH As TorroNex.imsTextBox
    Friend WithEvents tbPTCO3 As TorroNex.imsTextBox
    Friend WithEvents lblPTOsmoticPressureUnit As lsLabel
    Friend WithEvents lblPTAnion1 As lsLabel
    Friend WithEvents lblPTAnion2 As lsLabel
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cmbChemicalDoseRateUnit As System.Windows.Forms.ComboBox
    Friend WithEvents lblNotCompleteDataset As lsLabel
End Class
