' Contract shared by the drawing controls: a show flag, integer connection coordinates and three
' links to other Windows Forms controls.
Imports System.Drawing.Drawing2D

Public Interface ControlInterface
    Property showObject() As Boolean
    Property connLeft() As Integer
    Property connTop() As Integer

    Property connectorRej As System.Windows.Forms.Control
    Property connect As System.Windows.Forms.Control
    Property connectUp As System.Windows.Forms.Control


End Interface
