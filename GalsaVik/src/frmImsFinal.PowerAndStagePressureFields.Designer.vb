Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    Friend WithEvents tbPwrMotorEfficiencyBoosterstage2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrPumpFeedFlowBoosterStage2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrPumpEfficiencyBoosterStage2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrFeedPressureBoosterStage2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrPowerStgPass2Kw As TorroNex.imsTextBox
    Friend WithEvents tbPwrMotorEfficiencyPass2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrPumpFeedFlowPass2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrPermeateFlowPass2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrPumpEfficiencyPass2 As TorroNex.imsTextBox
    Friend WithEvents tbPwrFeedPressurePass2 As TorroNex.imsTextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label8 As GalsaVik.lsLabel
    Friend WithEvents lblCalcResultFluxUnit As lsLabel
    Friend WithEvents lblCalcResultPressureUnit As lsLabel
    Friend WithEvents cmbCalcuResultFlowUnit As System.Windows.Forms.ComboBox
    Friend WithEvents pnlPwrPass2 As System.Windows.Forms.Panel
    Friend WithEvents lblPwrSpecificEnergyUnit As GalsaVik.lsLabel
    Friend WithEvents tbBoosterPrePass1stage4 As TorroNex.imsTextBox
    Friend WithEvents tbBoosterPrePass1stage3 As TorroNex.imsTextBox
    Friend WithEvents tbBoosterPrePass1stage2 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass2Stg4 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass2Stg3 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass2Stg2 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass2Stg1 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass1Stg4 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass1Stg3 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass1Stg2 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass1Stg1 As TorroNex.imsTextBox
    Friend WithEvents pnlPwrErdBoost As System.Windows.Forms.Panel
    Friend WithEvents Label28 As GalsaVik.lsLabel
    Friend WithEvents Panel22 As System.Windows.Forms.Panel
    Friend WithEvents pnlPwrBoosterstage2 As System.Windows.Forms.Panel
    Friend WithEvents pnlPwrBoosterstage4 As System.Windows.Forms.Panel
    Friend WithEvents lblStage4 As GalsaVik.lsLabel
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents pnlPwrBoosterstage3 As System.Windows.Forms.Panel
    Friend WithEvents lblStage3 As GalsaVik.lsLabel
    Friend WithEvents tbCo3PpmCaCO3 As TorroNex.imsTextBox
    Friend WithEvents lblCalciumPhosphate As GalsaVik.lsLabel
    Friend WithEvents tbCalcCaF2 As TorroNex.imsTextBox
    Friend WithEvents tbCalcCa3PO42 As TorroNex.imsTextBox
    Friend WithEvents lblCalcCaF2 As GalsaVik.lsLabel
    Friend WithEvents lblCalcPermeateTotTDSUnit As lsLabel
End Class
