<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintSetupForPermeateIon
    Inherits frmBaseForms

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dgvIonList = New System.Windows.Forms.DataGridView()
        Me.colPrint = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.colIon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbPermeateQuality = New GalsaVik.lsGroupBox(Me.components)
        Me.rdbIndividualElement = New GalsaVik.lsRadioButton(Me.components)
        Me.rdbStagewiseCumulative = New GalsaVik.lsRadioButton(Me.components)
        Me.rdbPasswiseCumulative = New GalsaVik.lsRadioButton(Me.components)
        Me.btnOK = New GalsaVik.lsButton(Me.components)
        Me.btnCancel = New GalsaVik.lsButton(Me.components)
        CType(Me.dgvIonList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPermeateQuality.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvIonList
        '
        Me.dgvIonList.AllowUserToAddRows = False
        Me.dgvIonList.AllowUserToDeleteRows = False
        Me.dgvIonList.BackgroundColor = System.Drawing.Color.White
        Me.dgvIonList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvIonList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colPrint, Me.colIon})
        Me.dgvIonList.Location = New System.Drawing.Point(12, 12)
        Me.dgvIonList.Name = "dgvIonList"
        Me.dgvIonList.RowHeadersVisible = False
        Me.dgvIonList.Size = New System.Drawing.Size(180, 230)
        Me.dgvIonList.TabIndex = 0
        '
        'colPrint
        '
        Me.colPrint.HeaderText = "Print"
        Me.colPrint.Name = "colPrint"
        Me.colPrint.Width = 50
        '
        'colIon
        '
        Me.colIon.HeaderText = "Ion"
        Me.colIon.Name = "colIon"
        Me.colIon.ReadOnly = True
        Me.colIon.Width = 105
        '
        'gbPermeateQuality
        '
        Me.gbPermeateQuality.Controls.Add(Me.rdbIndividualElement)
        Me.gbPermeateQuality.Controls.Add(Me.rdbStagewiseCumulative)
        Me.gbPermeateQuality.Controls.Add(Me.rdbPasswiseCumulative)
        Me.gbPermeateQuality.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbPermeateQuality.Location = New System.Drawing.Point(204, 12)
        Me.gbPermeateQuality.Name = "gbPermeateQuality"
        Me.gbPermeateQuality.Size = New System.Drawing.Size(190, 100)
        Me.gbPermeateQuality.TabIndex = 1
        Me.gbPermeateQuality.TabStop = False
        Me.gbPermeateQuality.Text = "Permeate quality"
        '
        'rdbIndividualElement
        '
        Me.rdbIndividualElement.AutoSize = True
        Me.rdbIndividualElement.Location = New System.Drawing.Point(10, 22)
        Me.rdbIndividualElement.Name = "rdbIndividualElement"
        Me.rdbIndividualElement.TabIndex = 0
        Me.rdbIndividualElement.Text = "Individual element"
        '
        'rdbStagewiseCumulative
        '
        Me.rdbStagewiseCumulative.AutoSize = True
        Me.rdbStagewiseCumulative.Location = New System.Drawing.Point(10, 46)
        Me.rdbStagewiseCumulative.Name = "rdbStagewiseCumulative"
        Me.rdbStagewiseCumulative.TabIndex = 1
        Me.rdbStagewiseCumulative.Text = "Stagewise cumulative"
        '
        'rdbPasswiseCumulative
        '
        Me.rdbPasswiseCumulative.AutoSize = True
        Me.rdbPasswiseCumulative.Location = New System.Drawing.Point(10, 70)
        Me.rdbPasswiseCumulative.Name = "rdbPasswiseCumulative"
        Me.rdbPasswiseCumulative.TabIndex = 2
        Me.rdbPasswiseCumulative.Text = "Passwise cumulative"
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOK.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(228, 220)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 22)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(314, 220)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 22)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmPrintSetupForPermeateIon
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(406, 254)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbPermeateQuality)
        Me.Controls.Add(Me.dgvIonList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintSetupForPermeateIon"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print setup"
        CType(Me.dgvIonList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPermeateQuality.ResumeLayout(False)
        Me.gbPermeateQuality.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvIonList As System.Windows.Forms.DataGridView
    Friend WithEvents colPrint As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents colIon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents gbPermeateQuality As GalsaVik.lsGroupBox
    Friend WithEvents rdbIndividualElement As GalsaVik.lsRadioButton
    Friend WithEvents rdbStagewiseCumulative As GalsaVik.lsRadioButton
    Friend WithEvents rdbPasswiseCumulative As GalsaVik.lsRadioButton
    Friend WithEvents btnOK As GalsaVik.lsButton
    Friend WithEvents btnCancel As GalsaVik.lsButton
End Class
