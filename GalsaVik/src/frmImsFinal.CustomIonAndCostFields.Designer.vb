Imports TorroNex
Imports System.Drawing.Printing
Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents lblVesselsPass1 As lsLabel
    Friend WithEvents lblElementVesselsPass1 As lsLabel
    Friend WithEvents lblElementTypePass1 As lsLabel
    Friend WithEvents btnRecalcArray1 As lsButton
    Friend WithEvents lblStagesPass1 As lsLabel
    Friend WithEvents lblStages1 As lsLabel
    Friend WithEvents lblCO2Unit As lsLabel
    Friend WithEvents lblCO2 As lsLabel
    Friend WithEvents lblCO3Unit As lsLabel
    Friend WithEvents lblCO3 As lsLabel
    Friend WithEvents lblAlknityUnit As lsLabel
    Friend WithEvents lblAlknity As lsLabel
    Friend WithEvents lblAnapH As lsLabel
    Friend WithEvents lblEcondUnit As lsLabel
    Friend WithEvents lblEcond As lsLabel
    Friend WithEvents tbEleTypeStg1Pass1 As imsElementsTextBox
    Friend WithEvents cmbCation1 As TorroNex.imsCmbCustomIons
    Friend WithEvents lblPermeatePressPass2 As lsLabel
    Friend WithEvents cmbAnion1 As TorroNex.imsCmbCustomIons
    Friend WithEvents tbVesselsPass1Stg1 As TorroNex.imsTextBox
    Friend WithEvents tbElementpVesselsPass1Stg1 As TorroNex.imsTextBox
    Friend WithEvents tbTotalAnions As TorroNex.imsTextBox
    Friend WithEvents cmbCation2 As TorroNex.imsCmbCustomIons
    Friend WithEvents cmbCation3 As TorroNex.imsCmbCustomIons
    Friend WithEvents tbCIon2Ppm As TorroNex.imsTextBox
    Friend WithEvents tbCIon2PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbCIon3Ppm As TorroNex.imsTextBox
    Friend WithEvents tbCIon3PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents cmbAnion2 As TorroNex.imsCmbCustomIons
    Friend WithEvents tbAnCIon2Ppm As TorroNex.imsTextBox
    Friend WithEvents tbAnCIon2PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tpCost As System.Windows.Forms.TabPage
    Friend WithEvents pnlCost As System.Windows.Forms.Panel
    Friend WithEvents tlpCostCalculation As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbCapitalCost As imsTextBox
    Friend WithEvents lblCapitalCost As lsLabel
    Friend WithEvents lblPwrCost As lsLabel
    Friend WithEvents lblMembraneReplacement As lsLabel
    Friend WithEvents lblChemicalCost As lsLabel
    Friend WithEvents tbCalculatePowerCost As imsTextBox
    Friend WithEvents tbChemCost As imsTextBox
    Friend WithEvents tbMembraneReplacement As imsTextBox
    Friend WithEvents lblCalcMaintenance As lsLabel
    Friend WithEvents lblTotWaterCost As lsLabel
    Friend WithEvents tbCalcMaintenance As imsTextBox
    Friend WithEvents tbTotWtrCost As imsTextBox
    Friend WithEvents tlpCost2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblAcidCost As lsLabel
    Friend WithEvents lblPlantLife As lsLabel
    Friend WithEvents lblMembraneLife As lsLabel
    Friend WithEvents lblNumberOfElement As lsLabel
End Class
