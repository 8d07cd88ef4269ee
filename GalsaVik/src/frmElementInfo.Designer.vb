<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmElementInfo
    Inherits GalsaVik.frmBaseForms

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
        Me.components = New System.ComponentModel.Container
        Me.btnSaveCustomElement = New GalsaVik.lsButton(Me.components)
        Me.btnEleClose = New GalsaVik.lsButton(Me.components)
        Me.btnEleNext = New GalsaVik.lsButton(Me.components)
        Me.btnElePrevious = New GalsaVik.lsButton(Me.components)
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.lblEILeakage = New GalsaVik.lsLabel(Me.components)
        Me.lblatc = New GalsaVik.lsLabel(Me.components)
        Me.tbRejection = New TorroNex.imsTextBox
        Me.tbProductionGpd = New TorroNex.imsTextBox
        Me.lblEILocation = New GalsaVik.lsLabel(Me.components)
        Me.lblEIElementCode = New GalsaVik.lsLabel(Me.components)
        Me.lblEIRejection = New GalsaVik.lsLabel(Me.components)
        Me.lblEIProduction = New GalsaVik.lsLabel(Me.components)
        Me.tbElementCode = New TorroNex.imsTextBox
        Me.lblEIFeedSpacer = New GalsaVik.lsLabel(Me.components)
        Me.tbLocation = New TorroNex.imsTextBox
        Me.lblEIDescription = New GalsaVik.lsLabel(Me.components)
        Me.tbDescription = New TorroNex.imsTextBox
        Me.lblEIDiameter = New GalsaVik.lsLabel(Me.components)
        Me.tbDiameterInch = New TorroNex.imsTextBox
        Me.lblEILength = New GalsaVik.lsLabel(Me.components)
        Me.tbLengthInch = New TorroNex.imsTextBox
        Me.lblEIFsal = New GalsaVik.lsLabel(Me.components)
        Me.tbFssalPpm = New TorroNex.imsTextBox
        Me.lblEITestPressure = New GalsaVik.lsLabel(Me.components)
        Me.tbTestPressurePsi = New TorroNex.imsTextBox
        Me.lblEIArea = New GalsaVik.lsLabel(Me.components)
        Me.tbAreaFt2 = New TorroNex.imsTextBox
        Me.lblEITestRecovery = New GalsaVik.lsLabel(Me.components)
        Me.tbTestRecoveryPercentage = New TorroNex.imsTextBox
        Me.lblEIPexp = New GalsaVik.lsLabel(Me.components)
        Me.tbPexp = New TorroNex.imsTextBox
        Me.lblEIPCoefficient = New GalsaVik.lsLabel(Me.components)
        Me.tbPCoefficient = New TorroNex.imsTextBox
        Me.lblEIPnet = New GalsaVik.lsLabel(Me.components)
        Me.tbPNetPsi = New TorroNex.imsTextBox
        Me.lblEIExponent = New GalsaVik.lsLabel(Me.components)
        Me.tbBExponent = New TorroNex.imsTextBox
        Me.lblEITCFFFactor = New GalsaVik.lsLabel(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.tbTCFFfactor = New TorroNex.imsTextBox
        Me.tbTCFFfactor2 = New TorroNex.imsTextBox
        Me.lblEIUvalue = New GalsaVik.lsLabel(Me.components)
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.tbUValue2 = New TorroNex.imsTextBox
        Me.tbUValue = New TorroNex.imsTextBox
        Me.tbATC = New TorroNex.imsTextBox
        Me.lblEISalt_trans = New GalsaVik.lsLabel(Me.components)
        Me.tbSaltTrans = New TorroNex.imsTextBox
        Me.tbFeedSpacermil = New TorroNex.imsTextBox
        Me.tbLeakage = New TorroNex.imsTextBox
        Me.lblCustomElement = New GalsaVik.lsLabel(Me.components)
        Me.lblElementInfoFormName = New GalsaVik.lsLabel(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnSaveCustomElement
        '
        Me.btnSaveCustomElement.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSaveCustomElement.BackgroundImage = My.Resources.Resources.save
        Me.btnSaveCustomElement.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnSaveCustomElement.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSaveCustomElement.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveCustomElement.ForeColor = System.Drawing.Color.White
        Me.btnSaveCustomElement.Location = New System.Drawing.Point(201, 309)
        Me.btnSaveCustomElement.Name = "btnSaveCustomElement"
        Me.btnSaveCustomElement.Size = New System.Drawing.Size(75, 22)
        Me.btnSaveCustomElement.TabIndex = 7
        Me.btnSaveCustomElement.Text = "  Save"
        Me.btnSaveCustomElement.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSaveCustomElement.UseVisualStyleBackColor = True
        '
        'btnEleClose
        '
        Me.btnEleClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEleClose.BackgroundImage = My.Resources.Resources.cancel_orange
        Me.btnEleClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEleClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEleClose.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEleClose.ForeColor = System.Drawing.Color.White
        Me.btnEleClose.Location = New System.Drawing.Point(284, 309)
        Me.btnEleClose.Name = "btnEleClose"
        Me.btnEleClose.Size = New System.Drawing.Size(84, 22)
        Me.btnEleClose.TabIndex = 4
        Me.btnEleClose.Text = "  Cancel"
        Me.btnEleClose.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEleClose.UseVisualStyleBackColor = True
        '
        'btnEleNext
        '
        Me.btnEleNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEleNext.BackgroundImage = My.Resources.Resources._next
        Me.btnEleNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnEleNext.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnEleNext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEleNext.ForeColor = System.Drawing.Color.White
        Me.btnEleNext.Location = New System.Drawing.Point(122, 309)
        Me.btnEleNext.Name = "btnEleNext"
        Me.btnEleNext.Size = New System.Drawing.Size(72, 22)
        Me.btnEleNext.TabIndex = 3
        Me.btnEleNext.Text = "  Next"
        Me.btnEleNext.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnEleNext.UseVisualStyleBackColor = True
        '
        'btnElePrevious
        '
        Me.btnElePrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnElePrevious.BackgroundImage = My.Resources.Resources.prev
        Me.btnElePrevious.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnElePrevious.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnElePrevious.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElePrevious.ForeColor = System.Drawing.Color.White
        Me.btnElePrevious.Location = New System.Drawing.Point(14, 309)
        Me.btnElePrevious.Name = "btnElePrevious"
        Me.btnElePrevious.Size = New System.Drawing.Size(100, 22)
        Me.btnElePrevious.TabIndex = 2
        Me.btnElePrevious.Text = "     Previous"
        Me.btnElePrevious.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 206.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblEILeakage, 0, 20)
        Me.TableLayoutPanel1.Controls.Add(Me.lblatc, 0, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.tbRejection, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.tbProductionGpd, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEILocation, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIElementCode, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIRejection, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIProduction, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.tbElementCode, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIFeedSpacer, 0, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.tbLocation, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIDescription, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.tbDescription, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIDiameter, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.tbDiameterInch, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEILength, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.tbLengthInch, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIFsal, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.tbFssalPpm, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEITestPressure, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.tbTestPressurePsi, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIArea, 0, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.tbAreaFt2, 1, 10)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEITestRecovery, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.tbTestRecoveryPercentage, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIPexp, 0, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPexp, 1, 18)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIPCoefficient, 0, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPCoefficient, 1, 17)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIPnet, 0, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.tbPNetPsi, 1, 16)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIExponent, 0, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.tbBExponent, 1, 15)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEITCFFFactor, 0, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 14)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEIUvalue, 0, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 13)
        Me.TableLayoutPanel1.Controls.Add(Me.tbATC, 1, 19)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEISalt_trans, 0, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.tbSaltTrans, 1, 11)
        Me.TableLayoutPanel1.Controls.Add(Me.tbFeedSpacermil, 1, 12)
        Me.TableLayoutPanel1.Controls.Add(Me.tbLeakage, 1, 20)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 47)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 21
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(352, 404)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'lblEILeakage
        '
        Me.lblEILeakage.AutoSize = True
        Me.lblEILeakage.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEILeakage.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEILeakage.Location = New System.Drawing.Point(3, 380)
        Me.lblEILeakage.Name = "lblEILeakage"
        Me.lblEILeakage.Size = New System.Drawing.Size(47, 24)
        Me.lblEILeakage.TabIndex = 47
        Me.lblEILeakage.Text = "Leakage"
        Me.lblEILeakage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblEILeakage.Visible = False
        '
        'lblatc
        '
        Me.lblatc.AutoSize = True
        Me.lblatc.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblatc.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblatc.Location = New System.Drawing.Point(3, 361)
        Me.lblatc.Name = "lblatc"
        Me.lblatc.Size = New System.Drawing.Size(97, 19)
        Me.lblatc.TabIndex = 46
        Me.lblatc.Text = "ATC (gpm/ft2/psi)"
        Me.lblatc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbRejection
        '
        Me.tbRejection.AllowAboveMaximum = False
        Me.tbRejection.AllowBelowMinimum = False
        Me.tbRejection.AllowBlank = False
        Me.tbRejection.AllowDecimal = False
        Me.tbRejection.AllowNegative = False
        Me.tbRejection.BackColor = System.Drawing.Color.White
        Me.tbRejection.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbRejection.CommaAsDecimal = False
        Me.tbRejection.DecimalPlaces = 2
        Me.tbRejection.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbRejection.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbRejection.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbRejection.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbRejection.FixedDecimal = True
        Me.tbRejection.Flashing = False
        Me.tbRejection.FlashSecs = 5
        Me.tbRejection.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbRejection.ForeColor = System.Drawing.Color.Black
        Me.tbRejection.frmLeft = Nothing
        Me.tbRejection.frmRight = Nothing
        Me.tbRejection.gbCalcResult = Nothing
        Me.tbRejection.IsCalculated = False
        Me.tbRejection.IsNumeric = True
        Me.tbRejection.IsPermDisabled = False
        Me.tbRejection.IsPrimary = False
        Me.tbRejection.Location = New System.Drawing.Point(149, 79)
        Me.tbRejection.Max = 32565
        Me.tbRejection.Max2 = 1.7976931348623157E+308
        Me.tbRejection.Max3 = 1.7976931348623157E+308
        Me.tbRejection.mcMonthCalender = Nothing
        Me.tbRejection.Min = 0
        Me.tbRejection.Name = "tbRejection"
        Me.tbRejection.NormalForeColor = System.Drawing.Color.Black
        Me.tbRejection.PreClickValidationPassed = False
        Me.tbRejection.ReferenceTextBoxes = Nothing
        Me.tbRejection.ResetValueAfterMessage = True
        Me.tbRejection.ReverseMax = False
        Me.tbRejection.ShowMaxError = True
        Me.tbRejection.ShowMinError = True
        Me.tbRejection.Size = New System.Drawing.Size(68, 18)
        Me.tbRejection.TabIndex = 22
        Me.tbRejection.Text = "0.00"
        Me.tbRejection.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbRejection.Value = 0
        '
        'tbProductionGpd
        '
        Me.tbProductionGpd.AllowAboveMaximum = False
        Me.tbProductionGpd.AllowBelowMinimum = False
        Me.tbProductionGpd.AllowBlank = False
        Me.tbProductionGpd.AllowDecimal = False
        Me.tbProductionGpd.AllowNegative = False
        Me.tbProductionGpd.BackColor = System.Drawing.Color.White
        Me.tbProductionGpd.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbProductionGpd.CommaAsDecimal = False
        Me.tbProductionGpd.DecimalPlaces = 1
        Me.tbProductionGpd.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbProductionGpd.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbProductionGpd.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbProductionGpd.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbProductionGpd.FixedDecimal = True
        Me.tbProductionGpd.Flashing = False
        Me.tbProductionGpd.FlashSecs = 5
        Me.tbProductionGpd.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbProductionGpd.ForeColor = System.Drawing.Color.Black
        Me.tbProductionGpd.frmLeft = Nothing
        Me.tbProductionGpd.frmRight = Nothing
        Me.tbProductionGpd.gbCalcResult = Nothing
        Me.tbProductionGpd.IsCalculated = False
        Me.tbProductionGpd.IsNumeric = True
        Me.tbProductionGpd.IsPermDisabled = False
        Me.tbProductionGpd.IsPrimary = False
        Me.tbProductionGpd.Location = New System.Drawing.Point(149, 60)
        Me.tbProductionGpd.Max = 999999
        Me.tbProductionGpd.Max2 = 1.7976931348623157E+308
        Me.tbProductionGpd.Max3 = 1.7976931348623157E+308
        Me.tbProductionGpd.MaxLength = 7
        Me.tbProductionGpd.mcMonthCalender = Nothing
        Me.tbProductionGpd.Min = 0
        Me.tbProductionGpd.Name = "tbProductionGpd"
        Me.tbProductionGpd.NormalForeColor = System.Drawing.Color.Black
        Me.tbProductionGpd.PreClickValidationPassed = False
        Me.tbProductionGpd.ReferenceTextBoxes = Nothing
        Me.tbProductionGpd.ResetValueAfterMessage = True
        Me.tbProductionGpd.ReverseMax = False
        Me.tbProductionGpd.ShowMaxError = True
        Me.tbProductionGpd.ShowMinError = True
        Me.tbProductionGpd.Size = New System.Drawing.Size(68, 18)
        Me.tbProductionGpd.TabIndex = 21
        Me.tbProductionGpd.Text = "0.0"
        Me.tbProductionGpd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbProductionGpd.Value = 0
        '
        'lblEILocation
        '
        Me.lblEILocation.AutoSize = True
        Me.lblEILocation.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEILocation.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEILocation.Location = New System.Drawing.Point(3, 0)
        Me.lblEILocation.Name = "lblEILocation"
        Me.lblEILocation.Size = New System.Drawing.Size(48, 19)
        Me.lblEILocation.TabIndex = 0
        Me.lblEILocation.Text = "Location"
        Me.lblEILocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEIElementCode
        '
        Me.lblEIElementCode.AutoSize = True
        Me.lblEIElementCode.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIElementCode.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIElementCode.Location = New System.Drawing.Point(3, 19)
        Me.lblEIElementCode.Name = "lblEIElementCode"
        Me.lblEIElementCode.Size = New System.Drawing.Size(84, 19)
        Me.lblEIElementCode.TabIndex = 1
        Me.lblEIElementCode.Text = "Membrane code"
        Me.lblEIElementCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEIRejection
        '
        Me.lblEIRejection.AutoSize = True
        Me.lblEIRejection.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIRejection.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIRejection.Location = New System.Drawing.Point(3, 76)
        Me.lblEIRejection.Name = "lblEIRejection"
        Me.lblEIRejection.Size = New System.Drawing.Size(69, 19)
        Me.lblEIRejection.TabIndex = 4
        Me.lblEIRejection.Text = "Rejection, %"
        Me.lblEIRejection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEIProduction
        '
        Me.lblEIProduction.AutoSize = True
        Me.lblEIProduction.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIProduction.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIProduction.Location = New System.Drawing.Point(3, 57)
        Me.lblEIProduction.Name = "lblEIProduction"
        Me.lblEIProduction.Size = New System.Drawing.Size(83, 19)
        Me.lblEIProduction.TabIndex = 3
        Me.lblEIProduction.Text = "Production, gpd"
        Me.lblEIProduction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbElementCode
        '
        Me.tbElementCode.AllowAboveMaximum = False
        Me.tbElementCode.AllowBelowMinimum = False
        Me.tbElementCode.AllowBlank = False
        Me.tbElementCode.AllowDecimal = False
        Me.tbElementCode.AllowNegative = False
        Me.tbElementCode.BackColor = System.Drawing.Color.White
        Me.tbElementCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbElementCode.CommaAsDecimal = False
        Me.tbElementCode.DecimalPlaces = 0
        Me.tbElementCode.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbElementCode.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbElementCode.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbElementCode.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbElementCode.FixedDecimal = True
        Me.tbElementCode.Flashing = False
        Me.tbElementCode.FlashSecs = 5
        Me.tbElementCode.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbElementCode.ForeColor = System.Drawing.Color.Black
        Me.tbElementCode.frmLeft = Nothing
        Me.tbElementCode.frmRight = Nothing
        Me.tbElementCode.gbCalcResult = Nothing
        Me.tbElementCode.IsCalculated = False
        Me.tbElementCode.IsNumeric = False
        Me.tbElementCode.IsPermDisabled = False
        Me.tbElementCode.IsPrimary = False
        Me.tbElementCode.Location = New System.Drawing.Point(149, 22)
        Me.tbElementCode.Max = 32565
        Me.tbElementCode.Max2 = 1.7976931348623157E+308
        Me.tbElementCode.Max3 = 1.7976931348623157E+308
        Me.tbElementCode.mcMonthCalender = Nothing
        Me.tbElementCode.Min = 0
        Me.tbElementCode.Name = "tbElementCode"
        Me.tbElementCode.NormalForeColor = System.Drawing.Color.Black
        Me.tbElementCode.PreClickValidationPassed = False
        Me.tbElementCode.ReferenceTextBoxes = Nothing
        Me.tbElementCode.ResetValueAfterMessage = True
        Me.tbElementCode.ReverseMax = False
        Me.tbElementCode.ShowMaxError = True
        Me.tbElementCode.ShowMinError = True
        Me.tbElementCode.Size = New System.Drawing.Size(100, 18)
        Me.tbElementCode.TabIndex = 37
        Me.tbElementCode.Text = "0"
        Me.tbElementCode.Value = 0
        '
        'lblEIFeedSpacer
        '
        Me.lblEIFeedSpacer.AutoSize = True
        Me.lblEIFeedSpacer.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIFeedSpacer.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIFeedSpacer.Location = New System.Drawing.Point(3, 228)
        Me.lblEIFeedSpacer.Name = "lblEIFeedSpacer"
        Me.lblEIFeedSpacer.Size = New System.Drawing.Size(85, 19)
        Me.lblEIFeedSpacer.TabIndex = 40
        Me.lblEIFeedSpacer.Text = "Feed Spacer mil"
        Me.lblEIFeedSpacer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbLocation
        '
        Me.tbLocation.AllowAboveMaximum = False
        Me.tbLocation.AllowBelowMinimum = False
        Me.tbLocation.AllowBlank = False
        Me.tbLocation.AllowDecimal = False
        Me.tbLocation.AllowNegative = False
        Me.tbLocation.BackColor = System.Drawing.Color.White
        Me.tbLocation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbLocation.CommaAsDecimal = False
        Me.tbLocation.DecimalPlaces = 0
        Me.tbLocation.Enabled = False
        Me.tbLocation.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbLocation.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbLocation.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbLocation.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbLocation.FixedDecimal = True
        Me.tbLocation.Flashing = False
        Me.tbLocation.FlashSecs = 5
        Me.tbLocation.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLocation.ForeColor = System.Drawing.Color.Black
        Me.tbLocation.frmLeft = Nothing
        Me.tbLocation.frmRight = Nothing
        Me.tbLocation.gbCalcResult = Nothing
        Me.tbLocation.IsCalculated = False
        Me.tbLocation.IsNumeric = False
        Me.tbLocation.IsPermDisabled = False
        Me.tbLocation.IsPrimary = False
        Me.tbLocation.Location = New System.Drawing.Point(149, 3)
        Me.tbLocation.Max = 32565
        Me.tbLocation.Max2 = 1.7976931348623157E+308
        Me.tbLocation.Max3 = 1.7976931348623157E+308
        Me.tbLocation.mcMonthCalender = Nothing
        Me.tbLocation.Min = 0
        Me.tbLocation.Name = "tbLocation"
        Me.tbLocation.NormalForeColor = System.Drawing.Color.Black
        Me.tbLocation.PreClickValidationPassed = False
        Me.tbLocation.ReferenceTextBoxes = Nothing
        Me.tbLocation.ResetValueAfterMessage = True
        Me.tbLocation.ReverseMax = False
        Me.tbLocation.ShowMaxError = True
        Me.tbLocation.ShowMinError = True
        Me.tbLocation.Size = New System.Drawing.Size(200, 18)
        Me.tbLocation.TabIndex = 36
        Me.tbLocation.Text = "0"
        Me.tbLocation.Value = 0
        '
        'lblEIDescription
        '
        Me.lblEIDescription.AutoSize = True
        Me.lblEIDescription.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIDescription.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIDescription.Location = New System.Drawing.Point(3, 38)
        Me.lblEIDescription.Name = "lblEIDescription"
        Me.lblEIDescription.Size = New System.Drawing.Size(63, 19)
        Me.lblEIDescription.TabIndex = 5
        Me.lblEIDescription.Text = "Description"
        Me.lblEIDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDescription
        '
        Me.tbDescription.AllowAboveMaximum = False
        Me.tbDescription.AllowBelowMinimum = False
        Me.tbDescription.AllowBlank = False
        Me.tbDescription.AllowDecimal = False
        Me.tbDescription.AllowNegative = False
        Me.tbDescription.BackColor = System.Drawing.Color.White
        Me.tbDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDescription.CommaAsDecimal = False
        Me.tbDescription.DecimalPlaces = 0
        Me.tbDescription.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbDescription.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbDescription.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbDescription.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbDescription.FixedDecimal = True
        Me.tbDescription.Flashing = False
        Me.tbDescription.FlashSecs = 5
        Me.tbDescription.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDescription.ForeColor = System.Drawing.Color.Black
        Me.tbDescription.frmLeft = Nothing
        Me.tbDescription.frmRight = Nothing
        Me.tbDescription.gbCalcResult = Nothing
        Me.tbDescription.IsCalculated = False
        Me.tbDescription.IsNumeric = False
        Me.tbDescription.IsPermDisabled = False
        Me.tbDescription.IsPrimary = False
        Me.tbDescription.Location = New System.Drawing.Point(149, 41)
        Me.tbDescription.Max = 32565
        Me.tbDescription.Max2 = 1.7976931348623157E+308
        Me.tbDescription.Max3 = 1.7976931348623157E+308
        Me.tbDescription.mcMonthCalender = Nothing
        Me.tbDescription.Min = 0
        Me.tbDescription.Name = "tbDescription"
        Me.tbDescription.NormalForeColor = System.Drawing.Color.Black
        Me.tbDescription.PreClickValidationPassed = False
        Me.tbDescription.ReferenceTextBoxes = Nothing
        Me.tbDescription.ResetValueAfterMessage = True
        Me.tbDescription.ReverseMax = False
        Me.tbDescription.ShowMaxError = True
        Me.tbDescription.ShowMinError = True
        Me.tbDescription.Size = New System.Drawing.Size(200, 18)
        Me.tbDescription.TabIndex = 38
        Me.tbDescription.Text = "0"
        Me.tbDescription.Value = 0
        '
        'lblEIDiameter
        '
        Me.lblEIDiameter.AutoSize = True
        Me.lblEIDiameter.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIDiameter.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIDiameter.Location = New System.Drawing.Point(3, 95)
        Me.lblEIDiameter.Name = "lblEIDiameter"
        Me.lblEIDiameter.Size = New System.Drawing.Size(78, 19)
        Me.lblEIDiameter.TabIndex = 6
        Me.lblEIDiameter.Text = "Diameter, inch"
        Me.lblEIDiameter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbDiameterInch
        '
        Me.tbDiameterInch.AllowAboveMaximum = False
        Me.tbDiameterInch.AllowBelowMinimum = False
        Me.tbDiameterInch.AllowBlank = False
        Me.tbDiameterInch.AllowDecimal = False
        Me.tbDiameterInch.AllowNegative = False
        Me.tbDiameterInch.BackColor = System.Drawing.Color.White
        Me.tbDiameterInch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbDiameterInch.CommaAsDecimal = False
        Me.tbDiameterInch.DecimalPlaces = 1
        Me.tbDiameterInch.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbDiameterInch.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbDiameterInch.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbDiameterInch.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbDiameterInch.FixedDecimal = True
        Me.tbDiameterInch.Flashing = False
        Me.tbDiameterInch.FlashSecs = 5
        Me.tbDiameterInch.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDiameterInch.ForeColor = System.Drawing.Color.Black
        Me.tbDiameterInch.frmLeft = Nothing
        Me.tbDiameterInch.frmRight = Nothing
        Me.tbDiameterInch.gbCalcResult = Nothing
        Me.tbDiameterInch.IsCalculated = False
        Me.tbDiameterInch.IsNumeric = True
        Me.tbDiameterInch.IsPermDisabled = False
        Me.tbDiameterInch.IsPrimary = False
        Me.tbDiameterInch.Location = New System.Drawing.Point(149, 98)
        Me.tbDiameterInch.Max = 20
        Me.tbDiameterInch.Max2 = 1.7976931348623157E+308
        Me.tbDiameterInch.Max3 = 1.7976931348623157E+308
        Me.tbDiameterInch.MaxLength = 2
        Me.tbDiameterInch.mcMonthCalender = Nothing
        Me.tbDiameterInch.Min = 1
        Me.tbDiameterInch.Name = "tbDiameterInch"
        Me.tbDiameterInch.NormalForeColor = System.Drawing.Color.Black
        Me.tbDiameterInch.PreClickValidationPassed = False
        Me.tbDiameterInch.ReferenceTextBoxes = Nothing
        Me.tbDiameterInch.ResetValueAfterMessage = True
        Me.tbDiameterInch.ReverseMax = False
        Me.tbDiameterInch.ShowMaxError = True
        Me.tbDiameterInch.ShowMinError = True
        Me.tbDiameterInch.Size = New System.Drawing.Size(68, 18)
        Me.tbDiameterInch.TabIndex = 23
        Me.tbDiameterInch.Text = "1.0"
        Me.tbDiameterInch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbDiameterInch.Value = 1
        '
        'lblEILength
        '
        Me.lblEILength.AutoSize = True
        Me.lblEILength.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEILength.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEILength.Location = New System.Drawing.Point(3, 114)
        Me.lblEILength.Name = "lblEILength"
        Me.lblEILength.Size = New System.Drawing.Size(66, 19)
        Me.lblEILength.TabIndex = 7
        Me.lblEILength.Text = "Length, inch"
        Me.lblEILength.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbLengthInch
        '
        Me.tbLengthInch.AllowAboveMaximum = False
        Me.tbLengthInch.AllowBelowMinimum = False
        Me.tbLengthInch.AllowBlank = False
        Me.tbLengthInch.AllowDecimal = False
        Me.tbLengthInch.AllowNegative = False
        Me.tbLengthInch.BackColor = System.Drawing.Color.Blue
        Me.tbLengthInch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbLengthInch.CommaAsDecimal = False
        Me.tbLengthInch.DecimalPlaces = 0
        Me.tbLengthInch.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbLengthInch.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbLengthInch.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbLengthInch.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbLengthInch.FixedDecimal = True
        Me.tbLengthInch.Flashing = False
        Me.tbLengthInch.FlashSecs = 5
        Me.tbLengthInch.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLengthInch.ForeColor = System.Drawing.Color.White
        Me.tbLengthInch.frmLeft = Nothing
        Me.tbLengthInch.frmRight = Nothing
        Me.tbLengthInch.gbCalcResult = Nothing
        Me.tbLengthInch.IsCalculated = False
        Me.tbLengthInch.IsNumeric = True
        Me.tbLengthInch.IsPermDisabled = False
        Me.tbLengthInch.IsPrimary = False
        Me.tbLengthInch.Location = New System.Drawing.Point(149, 117)
        Me.tbLengthInch.Max = 100
        Me.tbLengthInch.Max2 = 1.7976931348623157E+308
        Me.tbLengthInch.Max3 = 1.7976931348623157E+308
        Me.tbLengthInch.MaxLength = 3
        Me.tbLengthInch.mcMonthCalender = Nothing
        Me.tbLengthInch.Min = 1
        Me.tbLengthInch.Name = "tbLengthInch"
        Me.tbLengthInch.NormalForeColor = System.Drawing.Color.Black
        Me.tbLengthInch.PreClickValidationPassed = False
        Me.tbLengthInch.ReferenceTextBoxes = Nothing
        Me.tbLengthInch.ResetValueAfterMessage = True
        Me.tbLengthInch.ReverseMax = False
        Me.tbLengthInch.ShowMaxError = True
        Me.tbLengthInch.ShowMinError = True
        Me.tbLengthInch.Size = New System.Drawing.Size(68, 18)
        Me.tbLengthInch.TabIndex = 24
        Me.tbLengthInch.Text = "0"
        Me.tbLengthInch.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbLengthInch.Value = 0
        '
        'lblEIFsal
        '
        Me.lblEIFsal.AutoSize = True
        Me.lblEIFsal.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIFsal.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIFsal.Location = New System.Drawing.Point(3, 133)
        Me.lblEIFsal.Name = "lblEIFsal"
        Me.lblEIFsal.Size = New System.Drawing.Size(51, 19)
        Me.lblEIFsal.TabIndex = 11
        Me.lblEIFsal.Text = "fSal, ppm"
        Me.lblEIFsal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbFssalPpm
        '
        Me.tbFssalPpm.AllowAboveMaximum = False
        Me.tbFssalPpm.AllowBelowMinimum = False
        Me.tbFssalPpm.AllowBlank = False
        Me.tbFssalPpm.AllowDecimal = False
        Me.tbFssalPpm.AllowNegative = False
        Me.tbFssalPpm.BackColor = System.Drawing.Color.White
        Me.tbFssalPpm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFssalPpm.CommaAsDecimal = False
        Me.tbFssalPpm.DecimalPlaces = 1
        Me.tbFssalPpm.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFssalPpm.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFssalPpm.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbFssalPpm.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbFssalPpm.FixedDecimal = True
        Me.tbFssalPpm.Flashing = False
        Me.tbFssalPpm.FlashSecs = 5
        Me.tbFssalPpm.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFssalPpm.ForeColor = System.Drawing.Color.Black
        Me.tbFssalPpm.frmLeft = Nothing
        Me.tbFssalPpm.frmRight = Nothing
        Me.tbFssalPpm.gbCalcResult = Nothing
        Me.tbFssalPpm.IsCalculated = False
        Me.tbFssalPpm.IsNumeric = True
        Me.tbFssalPpm.IsPermDisabled = False
        Me.tbFssalPpm.IsPrimary = False
        Me.tbFssalPpm.Location = New System.Drawing.Point(149, 136)
        Me.tbFssalPpm.Max = 32565
        Me.tbFssalPpm.Max2 = 1.7976931348623157E+308
        Me.tbFssalPpm.Max3 = 1.7976931348623157E+308
        Me.tbFssalPpm.mcMonthCalender = Nothing
        Me.tbFssalPpm.Min = 0
        Me.tbFssalPpm.Name = "tbFssalPpm"
        Me.tbFssalPpm.NormalForeColor = System.Drawing.Color.Black
        Me.tbFssalPpm.PreClickValidationPassed = False
        Me.tbFssalPpm.ReferenceTextBoxes = Nothing
        Me.tbFssalPpm.ResetValueAfterMessage = True
        Me.tbFssalPpm.ReverseMax = False
        Me.tbFssalPpm.ShowMaxError = True
        Me.tbFssalPpm.ShowMinError = True
        Me.tbFssalPpm.Size = New System.Drawing.Size(68, 18)
        Me.tbFssalPpm.TabIndex = 29
        Me.tbFssalPpm.Text = "0.0"
        Me.tbFssalPpm.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFssalPpm.Value = 0
        '
        'lblEITestPressure
        '
        Me.lblEITestPressure.AutoSize = True
        Me.lblEITestPressure.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEITestPressure.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEITestPressure.Location = New System.Drawing.Point(3, 152)
        Me.lblEITestPressure.Name = "lblEITestPressure"
        Me.lblEITestPressure.Size = New System.Drawing.Size(97, 19)
        Me.lblEITestPressure.TabIndex = 16
        Me.lblEITestPressure.Text = "Test Pressure, psi"
        Me.lblEITestPressure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbTestPressurePsi
        '
        Me.tbTestPressurePsi.AllowAboveMaximum = False
        Me.tbTestPressurePsi.AllowBelowMinimum = False
        Me.tbTestPressurePsi.AllowBlank = False
        Me.tbTestPressurePsi.AllowDecimal = False
        Me.tbTestPressurePsi.AllowNegative = False
        Me.tbTestPressurePsi.BackColor = System.Drawing.Color.White
        Me.tbTestPressurePsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTestPressurePsi.CommaAsDecimal = False
        Me.tbTestPressurePsi.DecimalPlaces = 1
        Me.tbTestPressurePsi.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTestPressurePsi.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTestPressurePsi.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbTestPressurePsi.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbTestPressurePsi.FixedDecimal = True
        Me.tbTestPressurePsi.Flashing = False
        Me.tbTestPressurePsi.FlashSecs = 5
        Me.tbTestPressurePsi.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTestPressurePsi.ForeColor = System.Drawing.Color.Black
        Me.tbTestPressurePsi.frmLeft = Nothing
        Me.tbTestPressurePsi.frmRight = Nothing
        Me.tbTestPressurePsi.gbCalcResult = Nothing
        Me.tbTestPressurePsi.IsCalculated = False
        Me.tbTestPressurePsi.IsNumeric = True
        Me.tbTestPressurePsi.IsPermDisabled = False
        Me.tbTestPressurePsi.IsPrimary = False
        Me.tbTestPressurePsi.Location = New System.Drawing.Point(149, 155)
        Me.tbTestPressurePsi.Max = 32565
        Me.tbTestPressurePsi.Max2 = 1.7976931348623157E+308
        Me.tbTestPressurePsi.Max3 = 1.7976931348623157E+308
        Me.tbTestPressurePsi.mcMonthCalender = Nothing
        Me.tbTestPressurePsi.Min = 0
        Me.tbTestPressurePsi.Name = "tbTestPressurePsi"
        Me.tbTestPressurePsi.NormalForeColor = System.Drawing.Color.Black
        Me.tbTestPressurePsi.PreClickValidationPassed = False
        Me.tbTestPressurePsi.ReferenceTextBoxes = Nothing
        Me.tbTestPressurePsi.ResetValueAfterMessage = True
        Me.tbTestPressurePsi.ReverseMax = False
        Me.tbTestPressurePsi.ShowMaxError = True
        Me.tbTestPressurePsi.ShowMinError = True
        Me.tbTestPressurePsi.Size = New System.Drawing.Size(68, 18)
        Me.tbTestPressurePsi.TabIndex = 34
        Me.tbTestPressurePsi.Text = "0.0"
        Me.tbTestPressurePsi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTestPressurePsi.Value = 0
        '
        'lblEIArea
        '
        Me.lblEIArea.AutoSize = True
        Me.lblEIArea.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIArea.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIArea.Location = New System.Drawing.Point(3, 190)
        Me.lblEIArea.Name = "lblEIArea"
        Me.lblEIArea.Size = New System.Drawing.Size(49, 19)
        Me.lblEIArea.TabIndex = 14
        Me.lblEIArea.Text = "Area, ft2"
        Me.lblEIArea.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbAreaFt2
        '
        Me.tbAreaFt2.AllowAboveMaximum = False
        Me.tbAreaFt2.AllowBelowMinimum = False
        Me.tbAreaFt2.AllowBlank = False
        Me.tbAreaFt2.AllowDecimal = False
        Me.tbAreaFt2.AllowNegative = False
        Me.tbAreaFt2.BackColor = System.Drawing.Color.White
        Me.tbAreaFt2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbAreaFt2.CommaAsDecimal = False
        Me.tbAreaFt2.DecimalPlaces = 0
        Me.tbAreaFt2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbAreaFt2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbAreaFt2.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbAreaFt2.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbAreaFt2.FixedDecimal = True
        Me.tbAreaFt2.Flashing = False
        Me.tbAreaFt2.FlashSecs = 5
        Me.tbAreaFt2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbAreaFt2.ForeColor = System.Drawing.Color.Black
        Me.tbAreaFt2.frmLeft = Nothing
        Me.tbAreaFt2.frmRight = Nothing
        Me.tbAreaFt2.gbCalcResult = Nothing
        Me.tbAreaFt2.IsCalculated = False
        Me.tbAreaFt2.IsNumeric = True
        Me.tbAreaFt2.IsPermDisabled = False
        Me.tbAreaFt2.IsPrimary = False
        Me.tbAreaFt2.Location = New System.Drawing.Point(149, 193)
        Me.tbAreaFt2.Max = 32565
        Me.tbAreaFt2.Max2 = 1.7976931348623157E+308
        Me.tbAreaFt2.Max3 = 1.7976931348623157E+308
        Me.tbAreaFt2.mcMonthCalender = Nothing
        Me.tbAreaFt2.Min = 1
        Me.tbAreaFt2.Name = "tbAreaFt2"
        Me.tbAreaFt2.NormalForeColor = System.Drawing.Color.Black
        Me.tbAreaFt2.PreClickValidationPassed = False
        Me.tbAreaFt2.ReferenceTextBoxes = Nothing
        Me.tbAreaFt2.ResetValueAfterMessage = True
        Me.tbAreaFt2.ReverseMax = False
        Me.tbAreaFt2.ShowMaxError = True
        Me.tbAreaFt2.ShowMinError = True
        Me.tbAreaFt2.Size = New System.Drawing.Size(68, 18)
        Me.tbAreaFt2.TabIndex = 32
        Me.tbAreaFt2.Text = "0"
        Me.tbAreaFt2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbAreaFt2.Value = 0
        '
        'lblEITestRecovery
        '
        Me.lblEITestRecovery.AutoSize = True
        Me.lblEITestRecovery.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEITestRecovery.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEITestRecovery.Location = New System.Drawing.Point(3, 171)
        Me.lblEITestRecovery.Name = "lblEITestRecovery"
        Me.lblEITestRecovery.Size = New System.Drawing.Size(95, 19)
        Me.lblEITestRecovery.TabIndex = 17
        Me.lblEITestRecovery.Text = "Test Recovery, %"
        Me.lblEITestRecovery.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbTestRecoveryPercentage
        '
        Me.tbTestRecoveryPercentage.AllowAboveMaximum = False
        Me.tbTestRecoveryPercentage.AllowBelowMinimum = False
        Me.tbTestRecoveryPercentage.AllowBlank = False
        Me.tbTestRecoveryPercentage.AllowDecimal = False
        Me.tbTestRecoveryPercentage.AllowNegative = False
        Me.tbTestRecoveryPercentage.BackColor = System.Drawing.Color.White
        Me.tbTestRecoveryPercentage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTestRecoveryPercentage.CommaAsDecimal = False
        Me.tbTestRecoveryPercentage.DecimalPlaces = 1
        Me.tbTestRecoveryPercentage.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTestRecoveryPercentage.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTestRecoveryPercentage.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbTestRecoveryPercentage.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbTestRecoveryPercentage.FixedDecimal = True
        Me.tbTestRecoveryPercentage.Flashing = False
        Me.tbTestRecoveryPercentage.FlashSecs = 5
        Me.tbTestRecoveryPercentage.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTestRecoveryPercentage.ForeColor = System.Drawing.Color.Black
        Me.tbTestRecoveryPercentage.frmLeft = Nothing
        Me.tbTestRecoveryPercentage.frmRight = Nothing
        Me.tbTestRecoveryPercentage.gbCalcResult = Nothing
        Me.tbTestRecoveryPercentage.IsCalculated = False
        Me.tbTestRecoveryPercentage.IsNumeric = True
        Me.tbTestRecoveryPercentage.IsPermDisabled = False
        Me.tbTestRecoveryPercentage.IsPrimary = False
        Me.tbTestRecoveryPercentage.Location = New System.Drawing.Point(149, 174)
        Me.tbTestRecoveryPercentage.Max = 32565
        Me.tbTestRecoveryPercentage.Max2 = 1.7976931348623157E+308
        Me.tbTestRecoveryPercentage.Max3 = 1.7976931348623157E+308
        Me.tbTestRecoveryPercentage.mcMonthCalender = Nothing
        Me.tbTestRecoveryPercentage.Min = 0
        Me.tbTestRecoveryPercentage.Name = "tbTestRecoveryPercentage"
        Me.tbTestRecoveryPercentage.NormalForeColor = System.Drawing.Color.Black
        Me.tbTestRecoveryPercentage.PreClickValidationPassed = False
        Me.tbTestRecoveryPercentage.ReferenceTextBoxes = Nothing
        Me.tbTestRecoveryPercentage.ResetValueAfterMessage = True
        Me.tbTestRecoveryPercentage.ReverseMax = False
        Me.tbTestRecoveryPercentage.ShowMaxError = True
        Me.tbTestRecoveryPercentage.ShowMinError = True
        Me.tbTestRecoveryPercentage.Size = New System.Drawing.Size(68, 18)
        Me.tbTestRecoveryPercentage.TabIndex = 35
        Me.tbTestRecoveryPercentage.Text = "0.0"
        Me.tbTestRecoveryPercentage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTestRecoveryPercentage.Value = 0
        '
        'lblEIPexp
        '
        Me.lblEIPexp.AutoSize = True
        Me.lblEIPexp.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIPexp.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIPexp.Location = New System.Drawing.Point(3, 342)
        Me.lblEIPexp.Name = "lblEIPexp"
        Me.lblEIPexp.Size = New System.Drawing.Size(31, 19)
        Me.lblEIPexp.TabIndex = 15
        Me.lblEIPexp.Text = "PExp"
        Me.lblEIPexp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPexp
        '
        Me.tbPexp.AllowAboveMaximum = False
        Me.tbPexp.AllowBelowMinimum = False
        Me.tbPexp.AllowBlank = False
        Me.tbPexp.AllowDecimal = False
        Me.tbPexp.AllowNegative = False
        Me.tbPexp.BackColor = System.Drawing.Color.White
        Me.tbPexp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPexp.CommaAsDecimal = False
        Me.tbPexp.DecimalPlaces = 2
        Me.tbPexp.Enabled = False
        Me.tbPexp.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPexp.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPexp.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbPexp.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbPexp.FixedDecimal = True
        Me.tbPexp.Flashing = False
        Me.tbPexp.FlashSecs = 5
        Me.tbPexp.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPexp.ForeColor = System.Drawing.Color.Black
        Me.tbPexp.frmLeft = Nothing
        Me.tbPexp.frmRight = Nothing
        Me.tbPexp.gbCalcResult = Nothing
        Me.tbPexp.IsCalculated = False
        Me.tbPexp.IsNumeric = False
        Me.tbPexp.IsPermDisabled = False
        Me.tbPexp.IsPrimary = False
        Me.tbPexp.Location = New System.Drawing.Point(149, 345)
        Me.tbPexp.Max = 32565
        Me.tbPexp.Max2 = 1.7976931348623157E+308
        Me.tbPexp.Max3 = 1.7976931348623157E+308
        Me.tbPexp.mcMonthCalender = Nothing
        Me.tbPexp.Min = 0
        Me.tbPexp.Name = "tbPexp"
        Me.tbPexp.NormalForeColor = System.Drawing.Color.Black
        Me.tbPexp.PreClickValidationPassed = False
        Me.tbPexp.ReferenceTextBoxes = Nothing
        Me.tbPexp.ResetValueAfterMessage = True
        Me.tbPexp.ReverseMax = False
        Me.tbPexp.ShowMaxError = True
        Me.tbPexp.ShowMinError = True
        Me.tbPexp.Size = New System.Drawing.Size(68, 18)
        Me.tbPexp.TabIndex = 33
        Me.tbPexp.Text = "0.000"
        Me.tbPexp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPexp.Value = 0
        '
        'lblEIPCoefficient
        '
        Me.lblEIPCoefficient.AutoSize = True
        Me.lblEIPCoefficient.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIPCoefficient.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIPCoefficient.Location = New System.Drawing.Point(3, 323)
        Me.lblEIPCoefficient.Name = "lblEIPCoefficient"
        Me.lblEIPCoefficient.Size = New System.Drawing.Size(69, 19)
        Me.lblEIPCoefficient.TabIndex = 13
        Me.lblEIPCoefficient.Text = "P Coefficient"
        Me.lblEIPCoefficient.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPCoefficient
        '
        Me.tbPCoefficient.AllowAboveMaximum = False
        Me.tbPCoefficient.AllowBelowMinimum = False
        Me.tbPCoefficient.AllowBlank = False
        Me.tbPCoefficient.AllowDecimal = False
        Me.tbPCoefficient.AllowNegative = False
        Me.tbPCoefficient.BackColor = System.Drawing.Color.White
        Me.tbPCoefficient.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPCoefficient.CommaAsDecimal = False
        Me.tbPCoefficient.DecimalPlaces = 6
        Me.tbPCoefficient.Enabled = False
        Me.tbPCoefficient.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPCoefficient.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPCoefficient.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbPCoefficient.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbPCoefficient.FixedDecimal = True
        Me.tbPCoefficient.Flashing = False
        Me.tbPCoefficient.FlashSecs = 5
        Me.tbPCoefficient.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPCoefficient.ForeColor = System.Drawing.Color.Black
        Me.tbPCoefficient.frmLeft = Nothing
        Me.tbPCoefficient.frmRight = Nothing
        Me.tbPCoefficient.gbCalcResult = Nothing
        Me.tbPCoefficient.IsCalculated = False
        Me.tbPCoefficient.IsNumeric = False
        Me.tbPCoefficient.IsPermDisabled = False
        Me.tbPCoefficient.IsPrimary = False
        Me.tbPCoefficient.Location = New System.Drawing.Point(149, 326)
        Me.tbPCoefficient.Max = 32565
        Me.tbPCoefficient.Max2 = 1.7976931348623157E+308
        Me.tbPCoefficient.Max3 = 1.7976931348623157E+308
        Me.tbPCoefficient.mcMonthCalender = Nothing
        Me.tbPCoefficient.Min = 0
        Me.tbPCoefficient.Name = "tbPCoefficient"
        Me.tbPCoefficient.NormalForeColor = System.Drawing.Color.Black
        Me.tbPCoefficient.PreClickValidationPassed = False
        Me.tbPCoefficient.ReferenceTextBoxes = Nothing
        Me.tbPCoefficient.ResetValueAfterMessage = True
        Me.tbPCoefficient.ReverseMax = False
        Me.tbPCoefficient.ShowMaxError = True
        Me.tbPCoefficient.ShowMinError = True
        Me.tbPCoefficient.Size = New System.Drawing.Size(68, 18)
        Me.tbPCoefficient.TabIndex = 31
        Me.tbPCoefficient.Text = "0.000000"
        Me.tbPCoefficient.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPCoefficient.Value = 0
        '
        'lblEIPnet
        '
        Me.lblEIPnet.AutoSize = True
        Me.lblEIPnet.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIPnet.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIPnet.Location = New System.Drawing.Point(3, 304)
        Me.lblEIPnet.Name = "lblEIPnet"
        Me.lblEIPnet.Size = New System.Drawing.Size(54, 19)
        Me.lblEIPnet.TabIndex = 9
        Me.lblEIPnet.Text = "P Net, psi"
        Me.lblEIPnet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbPNetPsi
        '
        Me.tbPNetPsi.AllowAboveMaximum = False
        Me.tbPNetPsi.AllowBelowMinimum = False
        Me.tbPNetPsi.AllowBlank = False
        Me.tbPNetPsi.AllowDecimal = False
        Me.tbPNetPsi.AllowNegative = False
        Me.tbPNetPsi.BackColor = System.Drawing.Color.White
        Me.tbPNetPsi.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbPNetPsi.CommaAsDecimal = False
        Me.tbPNetPsi.DecimalPlaces = 3
        Me.tbPNetPsi.Enabled = False
        Me.tbPNetPsi.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbPNetPsi.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbPNetPsi.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbPNetPsi.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbPNetPsi.FixedDecimal = True
        Me.tbPNetPsi.Flashing = False
        Me.tbPNetPsi.FlashSecs = 5
        Me.tbPNetPsi.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPNetPsi.ForeColor = System.Drawing.Color.Black
        Me.tbPNetPsi.frmLeft = Nothing
        Me.tbPNetPsi.frmRight = Nothing
        Me.tbPNetPsi.gbCalcResult = Nothing
        Me.tbPNetPsi.IsCalculated = False
        Me.tbPNetPsi.IsNumeric = False
        Me.tbPNetPsi.IsPermDisabled = False
        Me.tbPNetPsi.IsPrimary = False
        Me.tbPNetPsi.Location = New System.Drawing.Point(149, 307)
        Me.tbPNetPsi.Max = 32565
        Me.tbPNetPsi.Max2 = 1.7976931348623157E+308
        Me.tbPNetPsi.Max3 = 1.7976931348623157E+308
        Me.tbPNetPsi.mcMonthCalender = Nothing
        Me.tbPNetPsi.Min = 0
        Me.tbPNetPsi.Name = "tbPNetPsi"
        Me.tbPNetPsi.NormalForeColor = System.Drawing.Color.Black
        Me.tbPNetPsi.PreClickValidationPassed = False
        Me.tbPNetPsi.ReferenceTextBoxes = Nothing
        Me.tbPNetPsi.ResetValueAfterMessage = True
        Me.tbPNetPsi.ReverseMax = False
        Me.tbPNetPsi.ShowMaxError = True
        Me.tbPNetPsi.ShowMinError = True
        Me.tbPNetPsi.Size = New System.Drawing.Size(68, 18)
        Me.tbPNetPsi.TabIndex = 27
        Me.tbPNetPsi.Text = "0.000"
        Me.tbPNetPsi.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbPNetPsi.Value = 0
        '
        'lblEIExponent
        '
        Me.lblEIExponent.AutoSize = True
        Me.lblEIExponent.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIExponent.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIExponent.Location = New System.Drawing.Point(3, 285)
        Me.lblEIExponent.Name = "lblEIExponent"
        Me.lblEIExponent.Size = New System.Drawing.Size(62, 19)
        Me.lblEIExponent.TabIndex = 10
        Me.lblEIExponent.Text = "B Exponent"
        Me.lblEIExponent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbBExponent
        '
        Me.tbBExponent.AllowAboveMaximum = False
        Me.tbBExponent.AllowBelowMinimum = False
        Me.tbBExponent.AllowBlank = False
        Me.tbBExponent.AllowDecimal = False
        Me.tbBExponent.AllowNegative = False
        Me.tbBExponent.BackColor = System.Drawing.Color.White
        Me.tbBExponent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbBExponent.CommaAsDecimal = False
        Me.tbBExponent.DecimalPlaces = 2
        Me.tbBExponent.Enabled = False
        Me.tbBExponent.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbBExponent.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbBExponent.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbBExponent.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbBExponent.FixedDecimal = True
        Me.tbBExponent.Flashing = False
        Me.tbBExponent.FlashSecs = 5
        Me.tbBExponent.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbBExponent.ForeColor = System.Drawing.Color.Black
        Me.tbBExponent.frmLeft = Nothing
        Me.tbBExponent.frmRight = Nothing
        Me.tbBExponent.gbCalcResult = Nothing
        Me.tbBExponent.IsCalculated = False
        Me.tbBExponent.IsNumeric = False
        Me.tbBExponent.IsPermDisabled = False
        Me.tbBExponent.IsPrimary = False
        Me.tbBExponent.Location = New System.Drawing.Point(149, 288)
        Me.tbBExponent.Max = 32565
        Me.tbBExponent.Max2 = 1.7976931348623157E+308
        Me.tbBExponent.Max3 = 1.7976931348623157E+308
        Me.tbBExponent.mcMonthCalender = Nothing
        Me.tbBExponent.Min = 0
        Me.tbBExponent.Name = "tbBExponent"
        Me.tbBExponent.NormalForeColor = System.Drawing.Color.Black
        Me.tbBExponent.PreClickValidationPassed = False
        Me.tbBExponent.ReferenceTextBoxes = Nothing
        Me.tbBExponent.ResetValueAfterMessage = True
        Me.tbBExponent.ReverseMax = False
        Me.tbBExponent.ShowMaxError = True
        Me.tbBExponent.ShowMinError = True
        Me.tbBExponent.Size = New System.Drawing.Size(68, 18)
        Me.tbBExponent.TabIndex = 28
        Me.tbBExponent.Text = "0.00"
        Me.tbBExponent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbBExponent.Value = 0
        '
        'lblEITCFFFactor
        '
        Me.lblEITCFFFactor.AutoSize = True
        Me.lblEITCFFFactor.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEITCFFFactor.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEITCFFFactor.Location = New System.Drawing.Point(3, 266)
        Me.lblEITCFFFactor.Name = "lblEITCFFFactor"
        Me.lblEITCFFFactor.Size = New System.Drawing.Size(64, 19)
        Me.lblEITCFFFactor.TabIndex = 39
        Me.lblEITCFFFactor.Text = "TCFF factor"
        Me.lblEITCFFFactor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.tbTCFFfactor, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tbTCFFfactor2, 1, 0)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(146, 266)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(153, 19)
        Me.TableLayoutPanel2.TabIndex = 43
        '
        'tbTCFFfactor
        '
        Me.tbTCFFfactor.AllowAboveMaximum = False
        Me.tbTCFFfactor.AllowBelowMinimum = False
        Me.tbTCFFfactor.AllowBlank = False
        Me.tbTCFFfactor.AllowDecimal = False
        Me.tbTCFFfactor.AllowNegative = False
        Me.tbTCFFfactor.BackColor = System.Drawing.Color.White
        Me.tbTCFFfactor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTCFFfactor.CommaAsDecimal = False
        Me.tbTCFFfactor.DecimalPlaces = 1
        Me.tbTCFFfactor.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTCFFfactor.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTCFFfactor.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbTCFFfactor.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbTCFFfactor.FixedDecimal = True
        Me.tbTCFFfactor.Flashing = False
        Me.tbTCFFfactor.FlashSecs = 5
        Me.tbTCFFfactor.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTCFFfactor.ForeColor = System.Drawing.Color.Black
        Me.tbTCFFfactor.frmLeft = Nothing
        Me.tbTCFFfactor.frmRight = Nothing
        Me.tbTCFFfactor.gbCalcResult = Nothing
        Me.tbTCFFfactor.IsCalculated = False
        Me.tbTCFFfactor.IsNumeric = True
        Me.tbTCFFfactor.IsPermDisabled = False
        Me.tbTCFFfactor.IsPrimary = False
        Me.tbTCFFfactor.Location = New System.Drawing.Point(3, 3)
        Me.tbTCFFfactor.Max = 32565
        Me.tbTCFFfactor.Max2 = 1.7976931348623157E+308
        Me.tbTCFFfactor.Max3 = 1.7976931348623157E+308
        Me.tbTCFFfactor.mcMonthCalender = Nothing
        Me.tbTCFFfactor.Min = 0
        Me.tbTCFFfactor.Name = "tbTCFFfactor"
        Me.tbTCFFfactor.NormalForeColor = System.Drawing.Color.Black
        Me.tbTCFFfactor.PreClickValidationPassed = False
        Me.tbTCFFfactor.ReferenceTextBoxes = Nothing
        Me.tbTCFFfactor.ResetValueAfterMessage = True
        Me.tbTCFFfactor.ReverseMax = False
        Me.tbTCFFfactor.ShowMaxError = True
        Me.tbTCFFfactor.ShowMinError = True
        Me.tbTCFFfactor.Size = New System.Drawing.Size(68, 18)
        Me.tbTCFFfactor.TabIndex = 41
        Me.tbTCFFfactor.Text = "0.0"
        Me.tbTCFFfactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTCFFfactor.Value = 0
        '
        'tbTCFFfactor2
        '
        Me.tbTCFFfactor2.AllowAboveMaximum = False
        Me.tbTCFFfactor2.AllowBelowMinimum = False
        Me.tbTCFFfactor2.AllowBlank = False
        Me.tbTCFFfactor2.AllowDecimal = False
        Me.tbTCFFfactor2.AllowNegative = False
        Me.tbTCFFfactor2.BackColor = System.Drawing.Color.White
        Me.tbTCFFfactor2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTCFFfactor2.CommaAsDecimal = False
        Me.tbTCFFfactor2.DecimalPlaces = 1
        Me.tbTCFFfactor2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbTCFFfactor2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbTCFFfactor2.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbTCFFfactor2.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbTCFFfactor2.FixedDecimal = True
        Me.tbTCFFfactor2.Flashing = False
        Me.tbTCFFfactor2.FlashSecs = 5
        Me.tbTCFFfactor2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbTCFFfactor2.ForeColor = System.Drawing.Color.Black
        Me.tbTCFFfactor2.frmLeft = Nothing
        Me.tbTCFFfactor2.frmRight = Nothing
        Me.tbTCFFfactor2.gbCalcResult = Nothing
        Me.tbTCFFfactor2.IsCalculated = False
        Me.tbTCFFfactor2.IsNumeric = True
        Me.tbTCFFfactor2.IsPermDisabled = False
        Me.tbTCFFfactor2.IsPrimary = False
        Me.tbTCFFfactor2.Location = New System.Drawing.Point(83, 3)
        Me.tbTCFFfactor2.Max = 32565
        Me.tbTCFFfactor2.Max2 = 1.7976931348623157E+308
        Me.tbTCFFfactor2.Max3 = 1.7976931348623157E+308
        Me.tbTCFFfactor2.mcMonthCalender = Nothing
        Me.tbTCFFfactor2.Min = 0
        Me.tbTCFFfactor2.Name = "tbTCFFfactor2"
        Me.tbTCFFfactor2.NormalForeColor = System.Drawing.Color.Black
        Me.tbTCFFfactor2.PreClickValidationPassed = False
        Me.tbTCFFfactor2.ReferenceTextBoxes = Nothing
        Me.tbTCFFfactor2.ResetValueAfterMessage = True
        Me.tbTCFFfactor2.ReverseMax = False
        Me.tbTCFFfactor2.ShowMaxError = True
        Me.tbTCFFfactor2.ShowMinError = True
        Me.tbTCFFfactor2.Size = New System.Drawing.Size(68, 18)
        Me.tbTCFFfactor2.TabIndex = 41
        Me.tbTCFFfactor2.Text = "0.0"
        Me.tbTCFFfactor2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbTCFFfactor2.Value = 0
        '
        'lblEIUvalue
        '
        Me.lblEIUvalue.AutoSize = True
        Me.lblEIUvalue.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEIUvalue.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEIUvalue.Location = New System.Drawing.Point(3, 247)
        Me.lblEIUvalue.Name = "lblEIUvalue"
        Me.lblEIUvalue.Size = New System.Drawing.Size(43, 19)
        Me.lblEIUvalue.TabIndex = 8
        Me.lblEIUvalue.Text = "U value"
        Me.lblEIUvalue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.tbUValue2, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.tbUValue, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(146, 247)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(153, 19)
        Me.TableLayoutPanel3.TabIndex = 44
        '
        'tbUValue2
        '
        Me.tbUValue2.AllowAboveMaximum = False
        Me.tbUValue2.AllowBelowMinimum = False
        Me.tbUValue2.AllowBlank = False
        Me.tbUValue2.AllowDecimal = False
        Me.tbUValue2.AllowNegative = False
        Me.tbUValue2.BackColor = System.Drawing.Color.White
        Me.tbUValue2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUValue2.CommaAsDecimal = False
        Me.tbUValue2.DecimalPlaces = 0
        Me.tbUValue2.Enabled = False
        Me.tbUValue2.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbUValue2.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbUValue2.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbUValue2.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbUValue2.FixedDecimal = True
        Me.tbUValue2.Flashing = False
        Me.tbUValue2.FlashSecs = 5
        Me.tbUValue2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUValue2.ForeColor = System.Drawing.Color.Black
        Me.tbUValue2.frmLeft = Nothing
        Me.tbUValue2.frmRight = Nothing
        Me.tbUValue2.gbCalcResult = Nothing
        Me.tbUValue2.IsCalculated = False
        Me.tbUValue2.IsNumeric = False
        Me.tbUValue2.IsPermDisabled = False
        Me.tbUValue2.IsPrimary = False
        Me.tbUValue2.Location = New System.Drawing.Point(83, 3)
        Me.tbUValue2.Max = 32565
        Me.tbUValue2.Max2 = 1.7976931348623157E+308
        Me.tbUValue2.Max3 = 1.7976931348623157E+308
        Me.tbUValue2.mcMonthCalender = Nothing
        Me.tbUValue2.Min = 0
        Me.tbUValue2.Name = "tbUValue2"
        Me.tbUValue2.NormalForeColor = System.Drawing.Color.Black
        Me.tbUValue2.PreClickValidationPassed = False
        Me.tbUValue2.ReferenceTextBoxes = Nothing
        Me.tbUValue2.ResetValueAfterMessage = True
        Me.tbUValue2.ReverseMax = False
        Me.tbUValue2.ShowMaxError = True
        Me.tbUValue2.ShowMinError = True
        Me.tbUValue2.Size = New System.Drawing.Size(68, 18)
        Me.tbUValue2.TabIndex = 27
        Me.tbUValue2.Text = "0"
        Me.tbUValue2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbUValue2.Value = 0
        '
        'tbUValue
        '
        Me.tbUValue.AllowAboveMaximum = False
        Me.tbUValue.AllowBelowMinimum = False
        Me.tbUValue.AllowBlank = False
        Me.tbUValue.AllowDecimal = False
        Me.tbUValue.AllowNegative = False
        Me.tbUValue.BackColor = System.Drawing.Color.White
        Me.tbUValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbUValue.CommaAsDecimal = False
        Me.tbUValue.DecimalPlaces = 0
        Me.tbUValue.Enabled = False
        Me.tbUValue.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbUValue.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbUValue.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbUValue.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbUValue.FixedDecimal = True
        Me.tbUValue.Flashing = False
        Me.tbUValue.FlashSecs = 5
        Me.tbUValue.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbUValue.ForeColor = System.Drawing.Color.Black
        Me.tbUValue.frmLeft = Nothing
        Me.tbUValue.frmRight = Nothing
        Me.tbUValue.gbCalcResult = Nothing
        Me.tbUValue.IsCalculated = False
        Me.tbUValue.IsNumeric = False
        Me.tbUValue.IsPermDisabled = False
        Me.tbUValue.IsPrimary = False
        Me.tbUValue.Location = New System.Drawing.Point(3, 3)
        Me.tbUValue.Max = 32565
        Me.tbUValue.Max2 = 1.7976931348623157E+308
        Me.tbUValue.Max3 = 1.7976931348623157E+308
        Me.tbUValue.mcMonthCalender = Nothing
        Me.tbUValue.Min = 0
        Me.tbUValue.Name = "tbUValue"
        Me.tbUValue.NormalForeColor = System.Drawing.Color.Black
        Me.tbUValue.PreClickValidationPassed = False
        Me.tbUValue.ReferenceTextBoxes = Nothing
        Me.tbUValue.ResetValueAfterMessage = True
        Me.tbUValue.ReverseMax = False
        Me.tbUValue.ShowMaxError = True
        Me.tbUValue.ShowMinError = True
        Me.tbUValue.Size = New System.Drawing.Size(68, 18)
        Me.tbUValue.TabIndex = 26
        Me.tbUValue.Text = "0"
        Me.tbUValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbUValue.Value = 0
        '
        'tbATC
        '
        Me.tbATC.AllowAboveMaximum = False
        Me.tbATC.AllowBelowMinimum = False
        Me.tbATC.AllowBlank = False
        Me.tbATC.AllowDecimal = False
        Me.tbATC.AllowNegative = False
        Me.tbATC.BackColor = System.Drawing.Color.White
        Me.tbATC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbATC.CommaAsDecimal = False
        Me.tbATC.DecimalPlaces = 3
        Me.tbATC.Enabled = False
        Me.tbATC.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbATC.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbATC.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbATC.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbATC.FixedDecimal = True
        Me.tbATC.Flashing = False
        Me.tbATC.FlashSecs = 5
        Me.tbATC.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbATC.ForeColor = System.Drawing.Color.Black
        Me.tbATC.frmLeft = Nothing
        Me.tbATC.frmRight = Nothing
        Me.tbATC.gbCalcResult = Nothing
        Me.tbATC.IsCalculated = False
        Me.tbATC.IsNumeric = False
        Me.tbATC.IsPermDisabled = False
        Me.tbATC.IsPrimary = False
        Me.tbATC.Location = New System.Drawing.Point(149, 364)
        Me.tbATC.Max = 32565
        Me.tbATC.Max2 = 1.7976931348623157E+308
        Me.tbATC.Max3 = 1.7976931348623157E+308
        Me.tbATC.mcMonthCalender = Nothing
        Me.tbATC.Min = 0
        Me.tbATC.Name = "tbATC"
        Me.tbATC.NormalForeColor = System.Drawing.Color.Black
        Me.tbATC.PreClickValidationPassed = False
        Me.tbATC.ReferenceTextBoxes = Nothing
        Me.tbATC.ResetValueAfterMessage = True
        Me.tbATC.ReverseMax = False
        Me.tbATC.ShowMaxError = True
        Me.tbATC.ShowMinError = True
        Me.tbATC.Size = New System.Drawing.Size(118, 18)
        Me.tbATC.TabIndex = 45
        Me.tbATC.Text = "0.000"
        Me.tbATC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbATC.Value = 0
        '
        'lblEISalt_trans
        '
        Me.lblEISalt_trans.AutoSize = True
        Me.lblEISalt_trans.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblEISalt_trans.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEISalt_trans.Location = New System.Drawing.Point(3, 209)
        Me.lblEISalt_trans.Name = "lblEISalt_trans"
        Me.lblEISalt_trans.Size = New System.Drawing.Size(60, 19)
        Me.lblEISalt_trans.TabIndex = 2
        Me.lblEISalt_trans.Text = "Salt_Trans"
        Me.lblEISalt_trans.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbSaltTrans
        '
        Me.tbSaltTrans.AllowAboveMaximum = False
        Me.tbSaltTrans.AllowBelowMinimum = False
        Me.tbSaltTrans.AllowBlank = False
        Me.tbSaltTrans.AllowDecimal = False
        Me.tbSaltTrans.AllowNegative = False
        Me.tbSaltTrans.BackColor = System.Drawing.Color.White
        Me.tbSaltTrans.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbSaltTrans.CommaAsDecimal = False
        Me.tbSaltTrans.DecimalPlaces = 0
        Me.tbSaltTrans.Enabled = False
        Me.tbSaltTrans.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbSaltTrans.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbSaltTrans.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbSaltTrans.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbSaltTrans.FixedDecimal = True
        Me.tbSaltTrans.Flashing = False
        Me.tbSaltTrans.FlashSecs = 5
        Me.tbSaltTrans.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbSaltTrans.ForeColor = System.Drawing.Color.Black
        Me.tbSaltTrans.frmLeft = Nothing
        Me.tbSaltTrans.frmRight = Nothing
        Me.tbSaltTrans.gbCalcResult = Nothing
        Me.tbSaltTrans.IsCalculated = False
        Me.tbSaltTrans.IsNumeric = False
        Me.tbSaltTrans.IsPermDisabled = False
        Me.tbSaltTrans.IsPrimary = False
        Me.tbSaltTrans.Location = New System.Drawing.Point(149, 212)
        Me.tbSaltTrans.Max = 32565
        Me.tbSaltTrans.Max2 = 1.7976931348623157E+308
        Me.tbSaltTrans.Max3 = 1.7976931348623157E+308
        Me.tbSaltTrans.mcMonthCalender = Nothing
        Me.tbSaltTrans.Min = 0
        Me.tbSaltTrans.Name = "tbSaltTrans"
        Me.tbSaltTrans.NormalForeColor = System.Drawing.Color.Black
        Me.tbSaltTrans.PreClickValidationPassed = False
        Me.tbSaltTrans.ReferenceTextBoxes = Nothing
        Me.tbSaltTrans.ResetValueAfterMessage = True
        Me.tbSaltTrans.ReverseMax = False
        Me.tbSaltTrans.ShowMaxError = True
        Me.tbSaltTrans.ShowMinError = True
        Me.tbSaltTrans.Size = New System.Drawing.Size(68, 18)
        Me.tbSaltTrans.TabIndex = 20
        Me.tbSaltTrans.Text = "0"
        Me.tbSaltTrans.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbSaltTrans.Value = 0
        '
        'tbFeedSpacermil
        '
        Me.tbFeedSpacermil.AllowAboveMaximum = False
        Me.tbFeedSpacermil.AllowBelowMinimum = False
        Me.tbFeedSpacermil.AllowBlank = False
        Me.tbFeedSpacermil.AllowDecimal = False
        Me.tbFeedSpacermil.AllowNegative = False
        Me.tbFeedSpacermil.BackColor = System.Drawing.Color.White
        Me.tbFeedSpacermil.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbFeedSpacermil.CommaAsDecimal = False
        Me.tbFeedSpacermil.DecimalPlaces = 1
        Me.tbFeedSpacermil.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbFeedSpacermil.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbFeedSpacermil.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbFeedSpacermil.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbFeedSpacermil.FixedDecimal = True
        Me.tbFeedSpacermil.Flashing = False
        Me.tbFeedSpacermil.FlashSecs = 5
        Me.tbFeedSpacermil.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbFeedSpacermil.ForeColor = System.Drawing.Color.Black
        Me.tbFeedSpacermil.frmLeft = Nothing
        Me.tbFeedSpacermil.frmRight = Nothing
        Me.tbFeedSpacermil.gbCalcResult = Nothing
        Me.tbFeedSpacermil.IsCalculated = False
        Me.tbFeedSpacermil.IsNumeric = True
        Me.tbFeedSpacermil.IsPermDisabled = False
        Me.tbFeedSpacermil.IsPrimary = False
        Me.tbFeedSpacermil.Location = New System.Drawing.Point(149, 231)
        Me.tbFeedSpacermil.Max = 32565
        Me.tbFeedSpacermil.Max2 = 1.7976931348623157E+308
        Me.tbFeedSpacermil.Max3 = 1.7976931348623157E+308
        Me.tbFeedSpacermil.mcMonthCalender = Nothing
        Me.tbFeedSpacermil.Min = 0
        Me.tbFeedSpacermil.Name = "tbFeedSpacermil"
        Me.tbFeedSpacermil.NormalForeColor = System.Drawing.Color.Black
        Me.tbFeedSpacermil.PreClickValidationPassed = False
        Me.tbFeedSpacermil.ReferenceTextBoxes = Nothing
        Me.tbFeedSpacermil.ResetValueAfterMessage = True
        Me.tbFeedSpacermil.ReverseMax = False
        Me.tbFeedSpacermil.ShowMaxError = True
        Me.tbFeedSpacermil.ShowMinError = True
        Me.tbFeedSpacermil.Size = New System.Drawing.Size(68, 18)
        Me.tbFeedSpacermil.TabIndex = 42
        Me.tbFeedSpacermil.Text = "0.0"
        Me.tbFeedSpacermil.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbFeedSpacermil.Value = 0
        '
        'tbLeakage
        '
        Me.tbLeakage.AllowAboveMaximum = False
        Me.tbLeakage.AllowBelowMinimum = False
        Me.tbLeakage.AllowBlank = False
        Me.tbLeakage.AllowDecimal = False
        Me.tbLeakage.AllowNegative = False
        Me.tbLeakage.BackColor = System.Drawing.Color.White
        Me.tbLeakage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbLeakage.CommaAsDecimal = False
        Me.tbLeakage.DecimalPlaces = 3
        Me.tbLeakage.Enabled = False
        Me.tbLeakage.ErrorForeColorMax = System.Drawing.Color.Red
        Me.tbLeakage.ErrorForeColorMin = System.Drawing.Color.Blue
        Me.tbLeakage.ErrorMessageMaximumValue = "Value more then Maximum: "
        Me.tbLeakage.ErrorMessageMinimumValue = "Value less then Minimum: "
        Me.tbLeakage.FixedDecimal = True
        Me.tbLeakage.Flashing = False
        Me.tbLeakage.FlashSecs = 5
        Me.tbLeakage.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLeakage.ForeColor = System.Drawing.Color.Black
        Me.tbLeakage.frmLeft = Nothing
        Me.tbLeakage.frmRight = Nothing
        Me.tbLeakage.gbCalcResult = Nothing
        Me.tbLeakage.IsCalculated = False
        Me.tbLeakage.IsNumeric = False
        Me.tbLeakage.IsPermDisabled = False
        Me.tbLeakage.IsPrimary = False
        Me.tbLeakage.Location = New System.Drawing.Point(149, 383)
        Me.tbLeakage.Max = 32565
        Me.tbLeakage.Max2 = 1.7976931348623157E+308
        Me.tbLeakage.Max3 = 1.7976931348623157E+308
        Me.tbLeakage.mcMonthCalender = Nothing
        Me.tbLeakage.Min = 0
        Me.tbLeakage.Name = "tbLeakage"
        Me.tbLeakage.NormalForeColor = System.Drawing.Color.Black
        Me.tbLeakage.PreClickValidationPassed = False
        Me.tbLeakage.ReferenceTextBoxes = Nothing
        Me.tbLeakage.ResetValueAfterMessage = True
        Me.tbLeakage.ReverseMax = False
        Me.tbLeakage.ShowMaxError = True
        Me.tbLeakage.ShowMinError = True
        Me.tbLeakage.Size = New System.Drawing.Size(68, 18)
        Me.tbLeakage.TabIndex = 48
        Me.tbLeakage.Text = "0.000"
        Me.tbLeakage.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tbLeakage.Value = 0
        Me.tbLeakage.Visible = False
        '
        'lblCustomElement
        '
        Me.lblCustomElement.AutoSize = True
        Me.lblCustomElement.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomElement.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomElement.ForeColor = System.Drawing.Color.Green
        Me.lblCustomElement.Location = New System.Drawing.Point(163, 28)
        Me.lblCustomElement.Name = "lblCustomElement"
        Me.lblCustomElement.Size = New System.Drawing.Size(112, 13)
        Me.lblCustomElement.TabIndex = 8
        Me.lblCustomElement.Text = "Custom Element"
        Me.lblCustomElement.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblElementInfoFormName
        '
        Me.lblElementInfoFormName.AutoSize = True
        Me.lblElementInfoFormName.BackColor = System.Drawing.Color.Transparent
        Me.lblElementInfoFormName.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElementInfoFormName.ForeColor = System.Drawing.Color.White
        Me.lblElementInfoFormName.Location = New System.Drawing.Point(16, 9)
        Me.lblElementInfoFormName.Name = "lblElementInfoFormName"
        Me.lblElementInfoFormName.Size = New System.Drawing.Size(142, 14)
        Me.lblElementInfoFormName.TabIndex = 9
        Me.lblElementInfoFormName.Text = "Element Information"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Divider
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(24, 300)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(345, 3)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'frmElementInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.Element_Info_BG_R3
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(384, 344)
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnEleNext)
        Me.Controls.Add(Me.btnSaveCustomElement)
        Me.Controls.Add(Me.btnElePrevious)
        Me.Controls.Add(Me.btnEleClose)
        Me.Controls.Add(Me.lblElementInfoFormName)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblCustomElement)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmElementInfo"
        Me.Text = "Element Info"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblEILocation As GalsaVik.lsLabel
    Friend WithEvents lblEIElementCode As GalsaVik.lsLabel
    Friend WithEvents lblEIRejection As GalsaVik.lsLabel
    Friend WithEvents lblEISalt_trans As GalsaVik.lsLabel
    Friend WithEvents lblEIProduction As GalsaVik.lsLabel
    Friend WithEvents lblEIDescription As GalsaVik.lsLabel
    Friend WithEvents lblEIDiameter As GalsaVik.lsLabel
    Friend WithEvents lblEILength As GalsaVik.lsLabel
    Friend WithEvents lblEIUvalue As GalsaVik.lsLabel
    Friend WithEvents lblEIExponent As GalsaVik.lsLabel
    Friend WithEvents lblEIPnet As GalsaVik.lsLabel
    Friend WithEvents lblEIFsal As GalsaVik.lsLabel
    Friend WithEvents lblEIPCoefficient As GalsaVik.lsLabel
    Friend WithEvents lblEIArea As GalsaVik.lsLabel
    Friend WithEvents lblEIPexp As GalsaVik.lsLabel
    Friend WithEvents lblEITestPressure As GalsaVik.lsLabel
    Friend WithEvents lblEITestRecovery As GalsaVik.lsLabel
    Friend WithEvents tbTestRecoveryPercentage As TorroNex.imsTextBox
    Friend WithEvents tbTestPressurePsi As TorroNex.imsTextBox
    Friend WithEvents tbPexp As TorroNex.imsTextBox
    Friend WithEvents tbAreaFt2 As TorroNex.imsTextBox
    Friend WithEvents tbPCoefficient As TorroNex.imsTextBox
    Friend WithEvents tbFssalPpm As TorroNex.imsTextBox
    Friend WithEvents tbBExponent As TorroNex.imsTextBox
    Friend WithEvents tbPNetPsi As TorroNex.imsTextBox
    Friend WithEvents tbUValue As TorroNex.imsTextBox
    Friend WithEvents tbRejection As TorroNex.imsTextBox
    Friend WithEvents tbProductionGpd As TorroNex.imsTextBox
    Friend WithEvents tbSaltTrans As TorroNex.imsTextBox
    Friend WithEvents tbDiameterInch As TorroNex.imsTextBox
    Friend WithEvents tbLengthInch As TorroNex.imsTextBox
    Friend WithEvents btnElePrevious As GalsaVik.lsButton
    Friend WithEvents btnEleNext As GalsaVik.lsButton
    Friend WithEvents btnEleClose As GalsaVik.lsButton
    Friend WithEvents tbLocation As TorroNex.imsTextBox
    Friend WithEvents tbElementCode As TorroNex.imsTextBox
    Friend WithEvents tbDescription As TorroNex.imsTextBox
    Friend WithEvents btnSaveCustomElement As GalsaVik.lsButton
    Friend WithEvents lblCustomElement As GalsaVik.lsLabel
    Friend WithEvents lblEIFeedSpacer As GalsaVik.lsLabel
    Friend WithEvents lblEITCFFFactor As GalsaVik.lsLabel
    Friend WithEvents tbTCFFfactor As TorroNex.imsTextBox
    Friend WithEvents tbFeedSpacermil As TorroNex.imsTextBox
    Friend WithEvents tbTCFFfactor2 As TorroNex.imsTextBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbUValue2 As TorroNex.imsTextBox
    Friend WithEvents lblElementInfoFormName As GalsaVik.lsLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblatc As GalsaVik.lsLabel
    Friend WithEvents tbATC As TorroNex.imsTextBox
    Friend WithEvents lblEILeakage As GalsaVik.lsLabel
    Friend WithEvents tbLeakage As TorroNex.imsTextBox
End Class
