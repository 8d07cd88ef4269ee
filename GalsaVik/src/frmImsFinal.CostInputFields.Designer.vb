Imports TorroNex
Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents lblMembraneCost As lsLabel
    Friend WithEvents tbPlantLife As TorroNex.imsTextBox
    Friend WithEvents tbMembraneLife As TorroNex.imsTextBox
    Friend WithEvents tbMembraneCost As TorroNex.imsTextBox
    Friend WithEvents tbNumberOfElement As TorroNex.imsTextBox
    Friend WithEvents lblInhibitorCost As lsLabel
    Friend WithEvents lblInhibitorDosing As lsLabel
    Friend WithEvents cmbInhibitorDosing As System.Windows.Forms.ComboBox
    Friend WithEvents tbInhibitorCost As TorroNex.imsTextBox
    Friend WithEvents tbInhibitorDosing As TorroNex.imsTextBox
    Friend WithEvents tbAcidCost As TorroNex.imsTextBox
    Friend WithEvents cmbAcidCost As System.Windows.Forms.ComboBox
    Friend WithEvents cmbInhibitorCost As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAcidDosing As System.Windows.Forms.ComboBox
    Friend WithEvents tbAcidDosing As TorroNex.imsTextBox
    Friend WithEvents tlpCost1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblMaintenance As lsLabel
    Friend WithEvents cmbPlantCapcityUnit As System.Windows.Forms.ComboBox
    Friend WithEvents lblPlantCapcity As lsLabel
    Friend WithEvents lblInvestment As lsLabel
    Friend WithEvents lblPlantFactor As lsLabel
    Friend WithEvents lblInterestRate As lsLabel
    Friend WithEvents tbPlantCapacity As TorroNex.imsTextBox
    Friend WithEvents tbInvestment As TorroNex.imsTextBox
    Friend WithEvents tbInterestRate As TorroNex.imsTextBox
    Friend WithEvents tbPlantFactor As TorroNex.imsTextBox
    Friend WithEvents lblPowerCost As lsLabel
    Friend WithEvents lblPowerConsumption As lsLabel
    Friend WithEvents cmbPwrConsumption As System.Windows.Forms.ComboBox
    Friend WithEvents tbPowerCost As TorroNex.imsTextBox
    Friend WithEvents tbPwrConsumption As TorroNex.imsTextBox
    Friend WithEvents tbMaintenance As TorroNex.imsTextBox
    Friend WithEvents lblMain As lsLabel
    Friend WithEvents lblStage2 As lsLabel
    Friend WithEvents lblBooster2 As lsLabel
    Friend WithEvents lblBooster1 As lsLabel
    Friend WithEvents lblBoosterStage1 As lsLabel
    Friend WithEvents lblPASS2 As lsLabel
    Friend WithEvents lblERDBoost As lsLabel
    Friend WithEvents tbPwrMotorEfficiencyMain As TorroNex.imsTextBox
    Friend WithEvents tbTrainsCountPass2 As TorroNex.imsTextBox
    Friend WithEvents tbTrainsCountPass1 As TorroNex.imsTextBox
    Friend WithEvents lblNumberOfTrains As lsLabel
    Friend WithEvents lblNumberOfTrainsPass1 As lsLabel
    Friend WithEvents lblNumberOfTrainsPass2 As lsLabel
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
End Class
