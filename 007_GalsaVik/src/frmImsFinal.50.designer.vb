Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    Friend WithEvents GroupBox15 As TorroNex.lsGroupBox
End Class
