' Declares the controls and state fields of the element selection form, and releases the form's
' component container when the form is disposed. Two grids, several buttons, labels, picture boxes
' and the grid columns are held as fields; this code does not fill them or handle their events.
#Region "Imports directives"
Imports TorroNex.Utilities
Imports ImsdDatabase.clsElements
Imports ImsdDatabase
#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmElementSelection
    Inherits frmBaseForms

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, meaning Dispose was called
        ' explicitly and not from finalization; the Nothing check covers a form whose container
        ' was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, so the form's own resources are released even when
        ' there is no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers declared with Handles clauses follow the field, so assigning a new
    ''' grid here moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents btnEleOK As GalsaVik.lsButton
    Friend WithEvents btnEleCancel As GalsaVik.lsButton
    Friend WithEvents lblHMEM As GalsaVik.lsLabel
    Friend WithEvents Label4 As GalsaVik.lsLabel
    Friend WithEvents Label5 As GalsaVik.lsLabel
    Friend WithEvents btnWaterAll As lsButton
    Friend WithEvents btnSelectAll As lsButton
    Friend WithEvents btnReset As lsButton
    Friend WithEvents dgvSel As System.Windows.Forms.DataGridView
    Friend WithEvents pnlMembraneNotInProduction As System.Windows.Forms.Panel
    Friend WithEvents lblWarningMembraneCurrently As GalsaVik.lsLabel
    Friend WithEvents lblNotInProductionMembrane As GalsaVik.lsLabel
    Friend WithEvents lblHNBullet As GalsaVik.lsLabel
    Friend WithEvents cmdMoveToSel As System.Windows.Forms.PictureBox
    Friend WithEvents cmdMoveAvl As System.Windows.Forms.PictureBox
    Friend WithEvents LsLabel3 As GalsaVik.lsLabel
    Friend WithEvents lblSelectedMembranesMessage As GalsaVik.lsLabel
    Friend WithEvents btnClearAll As lsButton
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colModelHybrid As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblEleSpecification As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents colNotSel As DataGridViewTextBoxColumn
    Friend WithEvents colSelect As DataGridViewCheckBoxColumn
    Friend WithEvents colModel As DataGridViewTextBoxColumn
    Friend WithEvents colNomProd As DataGridViewTextBoxColumn
    Friend WithEvents colRejection As DataGridViewTextBoxColumn
    Friend WithEvents colElementType As DataGridViewTextBoxColumn
    Friend WithEvents colSize As DataGridViewTextBoxColumn
    Friend WithEvents colSqFt As DataGridViewTextBoxColumn
    Friend WithEvents colSpacerThickness As DataGridViewTextBoxColumn
    Friend WithEvents colTestPressure As DataGridViewTextBoxColumn
    Friend WithEvents colFP As DataGridViewTextBoxColumn
    Friend WithEvents colPermTds As DataGridViewTextBoxColumn

#Region "Declarations"
    ''' <summary>
    ''' Being Public, this field can be assigned by any code that holds the form; it is Nothing
    ''' until set.
    ''' </summary>
    Public txtMembraneValue As TorroNex.imsElementsTextBox

    ''' <summary>
    ''' A single statement declares both fields as Single, and each starts at 0 until assigned.
    ''' </summary>
    Private TDS, PermeateFlow As Single

    ''' <summary>
    ''' Point is a structure, so this field is never Nothing and starts at (0, 0).
    ''' </summary>
    Dim mouseOffset As Point

    ''' <summary>
    ''' Starts as False until assigned.
    ''' </summary>
    Dim lblchng As Boolean
#End Region

End Class
