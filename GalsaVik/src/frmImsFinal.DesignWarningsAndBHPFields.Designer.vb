Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox17 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMARemove As lsLabel
    Friend WithEvents lblMAAdd As lsLabel
    Friend WithEvents pbAnalysisSaveClose As System.Windows.Forms.PictureBox
    Friend WithEvents tlpDesignScreenWarnings As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblAntiscalentRequired As lsLabel
    Friend WithEvents lblDesignLimitsExceeded As lsLabel
    Friend WithEvents lblInterPassPumpHasbeenDisabled As lsLabel
    Friend WithEvents lblPwrPerFlowUnit As ComboBox
    Friend WithEvents lblPowerStagePassUnitBHP As lsLabel
    Friend WithEvents tbPwrPowerStgPassERDBoostBHP As TorroNex.imsTextBox
    Friend WithEvents tbPwrPowerStgPassBoosterStage2BHP As TorroNex.imsTextBox
    Friend WithEvents tbPwrPowerStgPassBoosterStage4BHP As TorroNex.imsTextBox
    Friend WithEvents tbPwrPowerStgPassBoosterStage3BHP As TorroNex.imsTextBox
    Friend WithEvents tbPwrPowerStgPass2BHP As TorroNex.imsTextBox
    Friend WithEvents tbPwrPowerStgPassMainBHP As TorroNex.imsTextBox
    Friend WithEvents lblTotalPumpingPwrUnitBHP As lsLabel
    Friend WithEvents tbPwrTotalPumpPowerMainBHP As TorroNex.imsTextBox
    Friend WithEvents rdbASBackPermeate_1 As lsRadioButton
    Friend WithEvents rdbASFrontPermeate_1 As lsRadioButton
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents TableLayoutPanel38 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblAntiscalentSupplier As lsLabel
    Friend WithEvents pnlDesignScreenWarnings As Panel
    Friend WithEvents LsLabel35 As lsLabel
    Friend WithEvents nudPartialPass2 As TorroNex.imsTextBox
End Class
