Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents tbFoulingFactor2 As TorroNex.imsTextBox
    Friend WithEvents lblSPIncresePerYear As lsLabel
    Friend WithEvents tbSPincrease2 As TorroNex.imsTextBox
    Friend WithEvents tbSPincrease1 As TorroNex.imsTextBox
    Friend WithEvents lblBlendingFlow As lsLabel
    Friend WithEvents tbBlendingFlow As TorroNex.imsTextBox
    Friend WithEvents tlpChemical As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblOutputPass2 As lsLabel
    Friend WithEvents cmbChemType1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblChemType As lsLabel
    Friend WithEvents lblOutputPass1 As lsLabel
    Friend WithEvents lblChemDosingRate As lsLabel
    Friend WithEvents lblChemConcentration As lsLabel
    Friend WithEvents cmbChemType2 As System.Windows.Forms.ComboBox
    Friend WithEvents tbChemDose1 As TorroNex.imsTextBox
    Friend WithEvents tbChemDose2 As TorroNex.imsTextBox
    Friend WithEvents nudChemConc1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudChemConc2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents pnlPass1Stage2 As System.Windows.Forms.Panel
    Friend WithEvents pnlPass1Stage1 As System.Windows.Forms.Panel
    Friend WithEvents pnlPass1Stage4 As System.Windows.Forms.Panel
    Friend WithEvents tbVesselsPass1Stg4 As TorroNex.imsTextBox
    Friend WithEvents tbEleTypeStg4Pass1 As TorroNex.imsElementsTextBox
    Friend WithEvents tbElementpVesselsPass1Stg4 As TorroNex.imsTextBox
    Friend WithEvents pnlPass2Stage4 As System.Windows.Forms.Panel
    Friend WithEvents tbVesselsPass2Stg4 As TorroNex.imsTextBox
    Friend WithEvents tbElementTypeStg4Pass2 As TorroNex.imsElementsTextBox
    Friend WithEvents tbElementpVesselsPass2Stg4 As TorroNex.imsTextBox
    Friend WithEvents pnlPass1Stage3 As System.Windows.Forms.Panel
    Friend WithEvents tbVesselsPass1Stg3 As TorroNex.imsTextBox
    Friend WithEvents tbEleTypeStg3Pass1 As TorroNex.imsElementsTextBox
    Friend WithEvents tbElementpVesselsPass1Stg3 As TorroNex.imsTextBox
    Friend WithEvents pnlPass2Stage3 As System.Windows.Forms.Panel
    Friend WithEvents tbVesselsPass2Stg3 As TorroNex.imsTextBox
    Friend WithEvents tbElementTypeStg3Pass2 As TorroNex.imsElementsTextBox
    Friend WithEvents tbElementpVesselsPass2Stg3 As TorroNex.imsTextBox
    Friend WithEvents pnlPass2Stage1 As System.Windows.Forms.Panel
    Friend WithEvents tbElementpVesselsPass2Stg1 As TorroNex.imsTextBox
End Class
