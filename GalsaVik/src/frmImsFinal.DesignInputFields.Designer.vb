Partial Class frmImsFinal
    Inherits frmBaseForms

    Friend WithEvents tbPartialPass2 As TorroNex.imsTextBox
    Friend WithEvents tbPass1PermeateToService As TorroNex.imsTextBox
    Friend WithEvents lblTotProduct As lsLabel
    Friend WithEvents lblPermeateToService As lsLabel
    Friend WithEvents lblPartialPass2 As lsLabel
    Friend WithEvents tbTotalProduct As TorroNex.imsTextBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblMemAge As lsLabel
    Friend WithEvents tbElementAge1 As TorroNex.imsTextBox
    Friend WithEvents tbElementAge2 As TorroNex.imsTextBox
    Friend WithEvents lblYearsDays As lsLabel
    Friend WithEvents tlpPasses As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblInputPass2 As lsLabel
    Friend WithEvents lblInputPass1 As lsLabel
    Friend WithEvents tlpDesignInput As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblRecFlow As lsLabel
    Friend WithEvents lblRejectFlow As lsLabel
    Friend WithEvents lblFeedFlow As lsLabel
    Friend WithEvents lblAvrageFlux As lsLabel
    Friend WithEvents lblPermeateFlow As lsLabel
    Friend WithEvents lblPermeateRecovery As lsLabel
    Friend WithEvents lblDesignPH As lsLabel
    Friend WithEvents tbDesPh1 As TorroNex.imsTextBox
    Friend WithEvents tbPermeateRecoveryPass1 As TorroNex.imsTextBox
    Friend WithEvents tbPermeateFlowPass1 As TorroNex.imsTextBox
    Friend WithEvents tbAverageFluxRate1 As TorroNex.imsTextBox
    Friend WithEvents tbFeedFlow1 As TorroNex.imsTextBox
    Friend WithEvents tbRejectFlow1 As TorroNex.imsTextBox
    Friend WithEvents tbRecFlow1 As TorroNex.imsTextBox
    Friend WithEvents tbDesPh2 As TorroNex.imsTextBox
    Friend WithEvents tbPermeateRecoveryPass2 As TorroNex.imsTextBox
    Friend WithEvents tbPermeateFlowPass2 As TorroNex.imsTextBox
    Friend WithEvents tbAverageFluxRate2 As TorroNex.imsTextBox
    Friend WithEvents tbFeedFlow2 As TorroNex.imsTextBox
    Friend WithEvents tbRejectFlow2 As TorroNex.imsTextBox
    Friend WithEvents tbRecFlow2 As TorroNex.imsTextBox
    Friend WithEvents tlpDesignOutput As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbFluxDecline1 As TorroNex.imsTextBox
    Friend WithEvents tbFluxDecline2 As TorroNex.imsTextBox
    Friend WithEvents lblFluxDecline As lsLabel
    Friend WithEvents lblFoulingFactor As lsLabel
    Friend WithEvents tbFoulingFactor1 As TorroNex.imsTextBox
End Class
