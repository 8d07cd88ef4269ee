Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

End Class
