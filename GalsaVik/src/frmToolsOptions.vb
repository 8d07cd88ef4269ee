' Options form holding references to an frmImsFinal form and a clsDesign object.
Imports ImsdObjects
Public Class frmToolsOptions
    Inherits GalsaVik.frmBaseForms
    Public refImsFinal As frmImsFinal
    Public m_design As clsDesign


End Class
