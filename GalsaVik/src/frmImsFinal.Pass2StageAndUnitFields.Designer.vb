Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    Friend WithEvents tbVesselsPass2Stg1 As TorroNex.imsTextBox
    Friend WithEvents tbElementTypeStg1Pass2 As TorroNex.imsElementsTextBox
    Friend WithEvents pnlPass2Stage2 As System.Windows.Forms.Panel
    Friend WithEvents tbVesselsPass2Stg2 As TorroNex.imsTextBox
    Friend WithEvents tbElementTypeStg2Pass2 As TorroNex.imsElementsTextBox
    Friend WithEvents tbElementpVesselsPass2Stg2 As TorroNex.imsTextBox
    Friend WithEvents lblTotFeedFlow As lsLabel
    Friend WithEvents tbTotalRawWaterFlow As TorroNex.imsTextBox
    Friend WithEvents lblPass1SerUnit As lsLabel
    Friend WithEvents rbRODesign1 As System.Windows.Forms.CheckBox
    Friend WithEvents rbUFDesign1 As System.Windows.Forms.CheckBox
    Friend WithEvents rbRODesign As System.Windows.Forms.CheckBox
    Friend WithEvents rbUFDesign As System.Windows.Forms.CheckBox
    Friend WithEvents tpClosePage As System.Windows.Forms.TabPage
    Friend WithEvents lblAutobalanceErrmsg As lsLabel
    Friend WithEvents lblRejectFlowUnit As lsLabel
    Friend WithEvents cmbPermeateFlow As System.Windows.Forms.ComboBox
    Friend WithEvents lblFeedFlowUnit As lsLabel
    Friend WithEvents Label14 As lsLabel
    Friend WithEvents ClsBaseCationsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ClsBaseAnionsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblBoosterPreUnit1 As lsLabel
    Friend WithEvents lblPermeatePressUnitPass1 As lsLabel
    Friend WithEvents lblPermeatePressUnitPass2 As lsLabel
    Friend WithEvents lblRecirculationFlowUnit As lsLabel

End Class
