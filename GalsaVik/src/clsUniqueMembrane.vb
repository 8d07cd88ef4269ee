' Public fields pair stage and pass numbers with one element.
Imports ImsdDatabase

Public Class clsUniqueMembrane
  Public StageNo As Integer = 0
  Public PassNo As Integer = 0
  Public Element As New clsElements
  Public ElementNo As Integer = 1
End Class
