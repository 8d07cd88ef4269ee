Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents cmbCapitalCostUnit As TorroNex.lsLabel
End Class
