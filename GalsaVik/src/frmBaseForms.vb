''' <summary>
''' Empty form base class that frmFlowDiagram inherits from; it declares no members of its own.
''' </summary>
Public Class frmBaseForms

End Class
