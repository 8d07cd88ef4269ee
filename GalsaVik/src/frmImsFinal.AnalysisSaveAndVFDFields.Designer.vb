Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents LsLabel15 As lsLabel
    Friend WithEvents LsLabel22 As lsLabel
    Friend WithEvents rdbASFeed_2 As lsRadioButton
    Friend WithEvents rdbASPermeate_2 As lsRadioButton
    Friend WithEvents rdbASFeed_1 As lsRadioButton
    Friend WithEvents rdbASPermeate_1 As lsRadioButton
    Friend WithEvents rdbASConcentrate1_1 As lsRadioButton
    Friend WithEvents gbSaturation As System.Windows.Forms.Panel
    Friend WithEvents gbAnion As System.Windows.Forms.Panel
    Friend WithEvents gbCation As System.Windows.Forms.Panel
    Friend WithEvents gbASEnterAnalysis As System.Windows.Forms.Panel
    Friend WithEvents pnlEnterASPass2Panel As System.Windows.Forms.Panel
    Friend WithEvents lblFluxDeclineUnit As lsLabel
    Friend WithEvents rdbASRaw_1 As lsRadioButton
    Friend WithEvents rdbASRaw_2 As lsRadioButton
    Friend WithEvents tbTotalsAnionsPpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbTotalCationPpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents LsLabel28 As lsLabel
    Friend WithEvents tbPTAnionTotalPpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbPTCationTotalPpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents tbPwrVFDEfficiencyERDBoost As TorroNex.imsTextBox
    Friend WithEvents tbPwrVFDEfficiencyBoosterStage2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrVFDEfficiencyBoosterStage4 As TorroNex.imsTextBox
    Friend WithEvents tbPwrVFDEfficiencyBoosterStage3 As TorroNex.imsTextBox
    Friend WithEvents tbPwrVFDEfficiencyPass2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrVFDEfficiencyMain As TorroNex.imsTextBox
    Friend WithEvents lblVFDEfficiencyUnit As lsLabel
    Friend WithEvents lblVFDEfficiency As lsLabel
    Friend WithEvents tbPwrPowerStgPassERDBoostKw As TorroNex.imsTextBox
    Friend WithEvents lblInterStagePipeLossUnitDesign As lsLabel
    Friend WithEvents tbInterStagePipeLossDesign As TorroNex.imsTextBox
    Friend WithEvents lblInterStagePipeLossDesign As lsLabel
    Friend WithEvents pbMARemove As System.Windows.Forms.PictureBox
    Friend WithEvents pbMAAdd As System.Windows.Forms.PictureBox
    Friend WithEvents pnlPHInputs As System.Windows.Forms.Panel
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents clmnBlank As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents clmnAnalysisFile As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmnFlow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colUnit As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents clmnPercentage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblEnterAnalysisHeader As lsLabel
    Friend WithEvents lblSaturationsHeader As lsLabel
    Friend WithEvents lblAnionHeader As lsLabel
    Friend WithEvents lblCationHeader As lsLabel
    Friend WithEvents tbCalcAn2 As TorroNex.imsTextBox

End Class
