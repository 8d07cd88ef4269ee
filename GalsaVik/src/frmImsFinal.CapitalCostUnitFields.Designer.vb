Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents cmbCapitalCostUnit As GalsaVik.lsLabel
End Class
