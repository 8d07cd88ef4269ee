Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    Friend WithEvents GroupBox15 As GalsaVik.lsGroupBox
End Class
