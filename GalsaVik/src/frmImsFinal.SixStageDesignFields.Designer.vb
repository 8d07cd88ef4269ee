Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents pnlSixStageDesign As System.Windows.Forms.Panel
    Friend WithEvents tbPermeatePressPass2Stg6 As TorroNex.imsTextBox
    Friend WithEvents pnlPass2Stage5 As System.Windows.Forms.Panel
    Friend WithEvents tbVesselsPass2Stg5 As TorroNex.imsTextBox
    Friend WithEvents tbElementTypeStg5Pass2 As TorroNex.imsElementsTextBox
    Friend WithEvents tbElementpVesselsPass2Stg5 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass2Stg5 As TorroNex.imsTextBox
    Friend WithEvents pnlPass2Stage6 As System.Windows.Forms.Panel
    Friend WithEvents tbVesselsPass2Stg6 As TorroNex.imsTextBox
    Friend WithEvents tbElementTypeStg6Pass2 As TorroNex.imsElementsTextBox
    Friend WithEvents tbElementpVesselsPass2Stg6 As TorroNex.imsTextBox
    Friend WithEvents tbBoosterPrePass1stage6 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass1Stg6 As TorroNex.imsTextBox
    Friend WithEvents tbBoosterPrePass1stage5 As TorroNex.imsTextBox
    Friend WithEvents pnlPass1Stage5 As System.Windows.Forms.Panel
    Friend WithEvents tbVesselsPass1Stg5 As TorroNex.imsTextBox
    Friend WithEvents tbEleTypeStg5Pass1 As TorroNex.imsElementsTextBox
    Friend WithEvents tbElementpVesselsPass1Stg5 As TorroNex.imsTextBox
    Friend WithEvents tbPermeatePressPass1Stg5 As TorroNex.imsTextBox
    Friend WithEvents pnlPass1Stage6 As System.Windows.Forms.Panel
    Friend WithEvents tbVesselsPass1Stg6 As TorroNex.imsTextBox
    Friend WithEvents tbEleTypeStg6Pass1 As TorroNex.imsElementsTextBox
    Friend WithEvents tbElementpVesselsPass1Stg6 As TorroNex.imsTextBox
    Friend WithEvents lblStageDisplay2 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplay1 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplay3 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplay4 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplay5 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplay6 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplayPass21 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplayPass24 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplayPass22 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplayPass23 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplayPass25 As System.Windows.Forms.Label
    Friend WithEvents lblStageDisplayPass26 As System.Windows.Forms.Label
    Friend WithEvents lblDegasserOutletCO2 As System.Windows.Forms.Label
    Friend WithEvents tbDegasserOutletCO2 As TorroNex.imsTextBox
    Friend WithEvents lblDegasserOutletPH As System.Windows.Forms.Label
End Class
