Imports ErrorMessages
Imports GalsaVik.ImsSystem.Common
Imports ImsdObjects.ImsRoIcObjs
Imports ImsdObjects
Imports TorroNex
Imports ZenneTia
Imports GalsaVik.ImsSystem.CommonControls
Imports ImsdDatabase.DatabaseHandler
Imports Microsoft.Reporting.WinForms
Imports ImsdObjects.ImsDbConstants
Imports ImsdDatabase
Imports DrawObjects
Imports System.Drawing.Drawing2D
Imports System.Drawing

Partial Public Class frmImsFinal
	Inherits frmBaseForms

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart12()
		'
		'tbERDTurboExauPressure
		'
		Me.tbERDTurboExauPressure.IsPermDisabled = False
		Me.tbERDTurboExauPressure.IsPrimary = False
		Me.tbERDTurboExauPressure.Location = New System.Drawing.Point(189, 4)
		Me.tbERDTurboExauPressure.Margin = New System.Windows.Forms.Padding(4)
		Me.tbERDTurboExauPressure.Max = 999999.0R
		Me.tbERDTurboExauPressure.Max2 = Double.MaxValue
		Me.tbERDTurboExauPressure.Max3 = Double.MaxValue
		Me.tbERDTurboExauPressure.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbERDTurboExauPressure.Min = 0.0R
		Me.tbERDTurboExauPressure.Name = "tbERDTurboExauPressure"
		Me.tbERDTurboExauPressure.NormalForeColor = System.Drawing.Color.Black
		Me.tbERDTurboExauPressure.PreClickValidationPassed = False
		Me.tbERDTurboExauPressure.ReferenceTextBoxes = Nothing
		Me.tbERDTurboExauPressure.ResetValueAfterMessage = True
		Me.tbERDTurboExauPressure.ReverseMax = False
		Me.tbERDTurboExauPressure.ShowMaxError = False
		Me.tbERDTurboExauPressure.ShowMinError = False
		Me.tbERDTurboExauPressure.Size = New System.Drawing.Size(60, 21)
		Me.tbERDTurboExauPressure.TabIndex = 176
		Me.tbERDTurboExauPressure.Text = "0.00"
		Me.tbERDTurboExauPressure.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbERDTurboExauPressure.Value = 0.0R
		'
		'tbERDboostProTurbo
		'
		Me.tbERDboostProTurbo.AllowAboveMaximum = False
		Me.tbERDboostProTurbo.AllowBelowMinimum = False
		Me.tbERDboostProTurbo.AllowBlank = False
		Me.tbERDboostProTurbo.AllowDecimal = False
		Me.tbERDboostProTurbo.AllowNegative = False
		Me.tbERDboostProTurbo.BackColor = System.Drawing.Color.White
		Me.tbERDboostProTurbo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbERDboostProTurbo.CommaAsDecimal = False
		Me.tbERDboostProTurbo.DecimalPlaces = 2
		Me.tbERDboostProTurbo.Enabled = False
		Me.tbERDboostProTurbo.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbERDboostProTurbo.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbERDboostProTurbo.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbERDboostProTurbo.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbERDboostProTurbo.FixedDecimal = True
		Me.tbERDboostProTurbo.Flashing = False
		Me.tbERDboostProTurbo.FlashSecs = 5
		Me.tbERDboostProTurbo.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tbERDboostProTurbo.ForeColor = System.Drawing.Color.Black
		Me.tbERDboostProTurbo.frmLeft = Nothing
		Me.tbERDboostProTurbo.frmRight = Nothing
		Me.tbERDboostProTurbo.gbCalcResult = Nothing
		Me.tbERDboostProTurbo.IsCalculated = False
		Me.tbERDboostProTurbo.IsNumeric = True
		Me.tbERDboostProTurbo.IsPermDisabled = False
		Me.tbERDboostProTurbo.IsPrimary = False
		Me.tbERDboostProTurbo.Location = New System.Drawing.Point(189, 30)
		Me.tbERDboostProTurbo.Margin = New System.Windows.Forms.Padding(4)
		Me.tbERDboostProTurbo.Max = 999999.0R
		Me.tbERDboostProTurbo.Max2 = Double.MaxValue
		Me.tbERDboostProTurbo.Max3 = Double.MaxValue
		Me.tbERDboostProTurbo.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbERDboostProTurbo.Min = 0.0R
		Me.tbERDboostProTurbo.Name = "tbERDboostProTurbo"
		Me.tbERDboostProTurbo.NormalForeColor = System.Drawing.Color.Black
		Me.tbERDboostProTurbo.PreClickValidationPassed = False
		Me.tbERDboostProTurbo.ReferenceTextBoxes = Nothing
		Me.tbERDboostProTurbo.ResetValueAfterMessage = True
		Me.tbERDboostProTurbo.ReverseMax = False
		Me.tbERDboostProTurbo.ShowMaxError = True
		Me.tbERDboostProTurbo.ShowMinError = True
		Me.tbERDboostProTurbo.Size = New System.Drawing.Size(60, 21)
		Me.tbERDboostProTurbo.TabIndex = 177
		Me.tbERDboostProTurbo.Text = "0.00"
		Me.tbERDboostProTurbo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbERDboostProTurbo.Value = 0.0R
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label12.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label12.Location = New System.Drawing.Point(4, 0)
		Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(168, 26)
		Me.Label12.TabIndex = 69
		Me.Label12.Text = "Turbine exhaust pressure"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Dock = System.Windows.Forms.DockStyle.Left
		Me.Label13.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(4, 26)
		Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(159, 26)
		Me.Label13.TabIndex = 70
		Me.Label13.Text = "Boost provided by turbo"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblBoostPump
		'
		Me.lblBoostPump.AutoSize = True
		Me.lblBoostPump.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblBoostPump.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBoostPump.Location = New System.Drawing.Point(4, 52)
		Me.lblBoostPump.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblBoostPump.Name = "lblBoostPump"
		Me.lblBoostPump.Size = New System.Drawing.Size(160, 30)
		Me.lblBoostPump.TabIndex = 71
		Me.lblBoostPump.Text = "Boost provided by pump"
		Me.lblBoostPump.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblBoostPump.Visible = False
		'
		'tbERDBoostPump
		'
		Me.tbERDBoostPump.AllowAboveMaximum = False
		Me.tbERDBoostPump.AllowBelowMinimum = False
		Me.tbERDBoostPump.AllowBlank = False
		Me.tbERDBoostPump.AllowDecimal = False
		Me.tbERDBoostPump.AllowNegative = False
		Me.tbERDBoostPump.BackColor = System.Drawing.Color.White
		Me.tbERDBoostPump.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbERDBoostPump.CommaAsDecimal = False
		Me.tbERDBoostPump.DecimalPlaces = 2
		Me.tbERDBoostPump.Enabled = False
		Me.tbERDBoostPump.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbERDBoostPump.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbERDBoostPump.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbERDBoostPump.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbERDBoostPump.FixedDecimal = True
		Me.tbERDBoostPump.Flashing = False
		Me.tbERDBoostPump.FlashSecs = 5
		Me.tbERDBoostPump.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tbERDBoostPump.ForeColor = System.Drawing.Color.Black
		Me.tbERDBoostPump.frmLeft = Nothing
		Me.tbERDBoostPump.frmRight = Nothing
		Me.tbERDBoostPump.gbCalcResult = Nothing
		Me.tbERDBoostPump.IsCalculated = False
		Me.tbERDBoostPump.IsNumeric = True
		Me.tbERDBoostPump.IsPermDisabled = False
		Me.tbERDBoostPump.IsPrimary = False
		Me.tbERDBoostPump.Location = New System.Drawing.Point(189, 56)
		Me.tbERDBoostPump.Margin = New System.Windows.Forms.Padding(4)
		Me.tbERDBoostPump.Max = 999999.0R
		Me.tbERDBoostPump.Max2 = Double.MaxValue
		Me.tbERDBoostPump.Max3 = Double.MaxValue
		Me.tbERDBoostPump.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbERDBoostPump.Min = 0.0R
		Me.tbERDBoostPump.Name = "tbERDBoostPump"
		Me.tbERDBoostPump.NormalForeColor = System.Drawing.Color.Black
		Me.tbERDBoostPump.PreClickValidationPassed = False
		Me.tbERDBoostPump.ReferenceTextBoxes = Nothing
		Me.tbERDBoostPump.ResetValueAfterMessage = True
		Me.tbERDBoostPump.ReverseMax = False
		Me.tbERDBoostPump.ShowMaxError = True
		Me.tbERDBoostPump.ShowMinError = True
		Me.tbERDBoostPump.Size = New System.Drawing.Size(60, 21)
		Me.tbERDBoostPump.TabIndex = 178
		Me.tbERDBoostPump.Text = "0.00"
		Me.tbERDBoostPump.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbERDBoostPump.Value = 0.0R
		Me.tbERDBoostPump.Visible = False
		'
		'lblERDTurbineExaustPreUnit
		'
		Me.lblERDTurbineExaustPreUnit.AutoSize = True
		Me.lblERDTurbineExaustPreUnit.Cursor = System.Windows.Forms.Cursors.Hand
		Me.lblERDTurbineExaustPreUnit.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblERDTurbineExaustPreUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblERDTurbineExaustPreUnit.Location = New System.Drawing.Point(261, 0)
		Me.lblERDTurbineExaustPreUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblERDTurbineExaustPreUnit.Name = "lblERDTurbineExaustPreUnit"
		Me.lblERDTurbineExaustPreUnit.Size = New System.Drawing.Size(25, 26)
		Me.lblERDTurbineExaustPreUnit.TabIndex = 76
		Me.lblERDTurbineExaustPreUnit.Text = "psi"
		Me.lblERDTurbineExaustPreUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblBoosterPumpNotRequired
		'
		Me.lblBoosterPumpNotRequired.AutoSize = True
		Me.lblBoosterPumpNotRequired.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblBoosterPumpNotRequired.Location = New System.Drawing.Point(8, 88)
		Me.lblBoosterPumpNotRequired.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblBoosterPumpNotRequired.Name = "lblBoosterPumpNotRequired"
		Me.lblBoosterPumpNotRequired.Size = New System.Drawing.Size(181, 14)
		Me.lblBoosterPumpNotRequired.TabIndex = 3
		Me.lblBoosterPumpNotRequired.Text = "Booster pump not required."
		Me.lblBoosterPumpNotRequired.Visible = False
		'
		'lblTotRawWaterFlowUnit
		'
		Me.lblTotRawWaterFlowUnit.AutoSize = True
		Me.lblTotRawWaterFlowUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotRawWaterFlowUnit.Location = New System.Drawing.Point(1102, 258)
		Me.lblTotRawWaterFlowUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblTotRawWaterFlowUnit.Name = "lblTotRawWaterFlowUnit"
		Me.lblTotRawWaterFlowUnit.Size = New System.Drawing.Size(65, 14)
		Me.lblTotRawWaterFlowUnit.TabIndex = 171
		Me.lblTotRawWaterFlowUnit.Text = "Label273"
		Me.lblTotRawWaterFlowUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblTotRawWaterFlowUnit.Visible = False
		'
		'lblTotFeedFlow
		'
		Me.lblTotFeedFlow.AutoSize = True
		Me.lblTotFeedFlow.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotFeedFlow.Location = New System.Drawing.Point(927, 256)
		Me.lblTotFeedFlow.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblTotFeedFlow.Name = "lblTotFeedFlow"
		Me.lblTotFeedFlow.Size = New System.Drawing.Size(143, 14)
		Me.lblTotFeedFlow.TabIndex = 8
		Me.lblTotFeedFlow.Text = "Total Raw Water Flow"
		Me.lblTotFeedFlow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblTotFeedFlow.Visible = False
		'
		'gbSystem
		'
		Me.gbSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.gbSystem.BackgroundImage = My.Resources.Resources.System1
		Me.gbSystem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.gbSystem.Controls.Add(Me.lblpass1permeategoingtopass2feed)
		Me.gbSystem.Controls.Add(Me.TableLayoutPanel6)
		Me.gbSystem.Controls.Add(Me.LsLabel23)
		Me.gbSystem.Location = New System.Drawing.Point(913, 10)
		Me.gbSystem.Margin = New System.Windows.Forms.Padding(4)
		Me.gbSystem.Name = "gbSystem"
		Me.gbSystem.Size = New System.Drawing.Size(368, 204)
		Me.gbSystem.TabIndex = 17045
		Me.gbSystem.Visible = False
		'
		'lblpass1permeategoingtopass2feed
		'
		Me.lblpass1permeategoingtopass2feed.AutoSize = True
		Me.lblpass1permeategoingtopass2feed.BackColor = System.Drawing.Color.Transparent
		Me.lblpass1permeategoingtopass2feed.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblpass1permeategoingtopass2feed.Location = New System.Drawing.Point(17, 92)
		Me.lblpass1permeategoingtopass2feed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblpass1permeategoingtopass2feed.Name = "lblpass1permeategoingtopass2feed"
		Me.lblpass1permeategoingtopass2feed.Size = New System.Drawing.Size(174, 14)
		Me.lblpass1permeategoingtopass2feed.TabIndex = 17056
		Me.lblpass1permeategoingtopass2feed.Text = "P1 Permeate to P2 feed,%"
		Me.lblpass1permeategoingtopass2feed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblpass1permeategoingtopass2feed.Visible = False
		'
		'TableLayoutPanel6
		'
		Me.TableLayoutPanel6.BackColor = System.Drawing.Color.Transparent
		Me.TableLayoutPanel6.ColumnCount = 3
		Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 184.0!))
		Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
		Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
		Me.TableLayoutPanel6.Controls.Add(Me.tbInterStagePipeLossDesign, 2, 5)
		Me.TableLayoutPanel6.Controls.Add(Me.lblInterStagePipeLossUnitDesign, 1, 5)
		Me.TableLayoutPanel6.Controls.Add(Me.tbPass1PercGoingToPass2Feed, 2, 2)
		Me.TableLayoutPanel6.Controls.Add(Me.tbNumberTrainsCommonForPass, 2, 1)
		Me.TableLayoutPanel6.Controls.Add(Me.lblInterStagePipeLossDesign, 0, 5)
		Me.TableLayoutPanel6.Controls.Add(Me.nudPartialPass2, 1, 3)
		Me.TableLayoutPanel6.Controls.Add(Me.tbPass1PermeateToService, 2, 4)
		Me.TableLayoutPanel6.Controls.Add(Me.lblPermeateToService, 0, 4)
		Me.TableLayoutPanel6.Controls.Add(Me.lblPass1SerUnit, 1, 4)
		Me.TableLayoutPanel6.Controls.Add(Me.lblTotProduct, 0, 0)
		Me.TableLayoutPanel6.Controls.Add(Me.tbTotalProduct, 2, 0)
		Me.TableLayoutPanel6.Controls.Add(Me.lblNumberOfTrains, 0, 1)
		Me.TableLayoutPanel6.Controls.Add(Me.tbPartialPass2, 2, 3)
		Me.TableLayoutPanel6.Controls.Add(Me.lblPartialPass2, 0, 3)
		Me.TableLayoutPanel6.Controls.Add(Me.lblTotProUnit, 1, 0)
		Me.TableLayoutPanel6.Location = New System.Drawing.Point(13, 34)
		Me.TableLayoutPanel6.Margin = New System.Windows.Forms.Padding(4)
		Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
		Me.TableLayoutPanel6.RowCount = 6
		Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
		Me.TableLayoutPanel6.Size = New System.Drawing.Size(348, 166)
		Me.TableLayoutPanel6.TabIndex = 15048
		'
		'tbInterStagePipeLossDesign
		'
		Me.tbInterStagePipeLossDesign.AllowAboveMaximum = False
		Me.tbInterStagePipeLossDesign.AllowBelowMinimum = False
		Me.tbInterStagePipeLossDesign.AllowBlank = False
		Me.tbInterStagePipeLossDesign.AllowDecimal = False
		Me.tbInterStagePipeLossDesign.AllowNegative = False
		Me.tbInterStagePipeLossDesign.BackColor = System.Drawing.Color.White
		Me.tbInterStagePipeLossDesign.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbInterStagePipeLossDesign.CommaAsDecimal = False
		Me.tbInterStagePipeLossDesign.DecimalPlaces = 3
		Me.tbInterStagePipeLossDesign.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbInterStagePipeLossDesign.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbInterStagePipeLossDesign.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbInterStagePipeLossDesign.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbInterStagePipeLossDesign.FixedDecimal = True
		Me.tbInterStagePipeLossDesign.Flashing = False
		Me.tbInterStagePipeLossDesign.FlashSecs = 5
		Me.tbInterStagePipeLossDesign.ForeColor = System.Drawing.Color.Black
		Me.tbInterStagePipeLossDesign.frmLeft = Nothing
		Me.tbInterStagePipeLossDesign.frmRight = Nothing
		Me.tbInterStagePipeLossDesign.gbCalcResult = Nothing
		Me.tbInterStagePipeLossDesign.IsCalculated = False
		Me.tbInterStagePipeLossDesign.IsNumeric = True
		Me.tbInterStagePipeLossDesign.IsPermDisabled = False
		Me.tbInterStagePipeLossDesign.IsPrimary = False
		Me.tbInterStagePipeLossDesign.Location = New System.Drawing.Point(252, 134)
		Me.tbInterStagePipeLossDesign.Margin = New System.Windows.Forms.Padding(4)
		Me.tbInterStagePipeLossDesign.Max = 99.0R
		Me.tbInterStagePipeLossDesign.Max2 = Double.MaxValue
		Me.tbInterStagePipeLossDesign.Max3 = Double.MaxValue
		Me.tbInterStagePipeLossDesign.MaxLength = 10
		Me.tbInterStagePipeLossDesign.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbInterStagePipeLossDesign.Min = 0.0R
		Me.tbInterStagePipeLossDesign.Name = "tbInterStagePipeLossDesign"
		Me.tbInterStagePipeLossDesign.NormalForeColor = System.Drawing.Color.Black
		Me.tbInterStagePipeLossDesign.PreClickValidationPassed = False
		Me.tbInterStagePipeLossDesign.ReferenceTextBoxes = Nothing
		Me.tbInterStagePipeLossDesign.ResetValueAfterMessage = True
		Me.tbInterStagePipeLossDesign.ReverseMax = False
		Me.tbInterStagePipeLossDesign.ShowMaxError = True
		Me.tbInterStagePipeLossDesign.ShowMinError = True
		Me.tbInterStagePipeLossDesign.Size = New System.Drawing.Size(82, 21)
		Me.tbInterStagePipeLossDesign.TabIndex = 17044
		Me.tbInterStagePipeLossDesign.Text = "0.000"
		Me.tbInterStagePipeLossDesign.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbInterStagePipeLossDesign.Value = 0.0R
		Me.tbInterStagePipeLossDesign.Visible = False
		'
		'lblInterStagePipeLossUnitDesign
		'
		Me.lblInterStagePipeLossUnitDesign.AutoSize = True
		Me.lblInterStagePipeLossUnitDesign.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblInterStagePipeLossUnitDesign.Location = New System.Drawing.Point(188, 130)
		Me.lblInterStagePipeLossUnitDesign.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblInterStagePipeLossUnitDesign.Name = "lblInterStagePipeLossUnitDesign"
		Me.lblInterStagePipeLossUnitDesign.Size = New System.Drawing.Size(25, 36)
		Me.lblInterStagePipeLossUnitDesign.TabIndex = 17045
		Me.lblInterStagePipeLossUnitDesign.Text = "psi"
		Me.lblInterStagePipeLossUnitDesign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblInterStagePipeLossUnitDesign.Visible = False
		'
		'tbPass1PercGoingToPass2Feed
		'
		Me.tbPass1PercGoingToPass2Feed.AllowAboveMaximum = False
		Me.tbPass1PercGoingToPass2Feed.AllowBelowMinimum = False
		Me.tbPass1PercGoingToPass2Feed.AllowBlank = False
		Me.tbPass1PercGoingToPass2Feed.AllowDecimal = False
		Me.tbPass1PercGoingToPass2Feed.AllowNegative = False
		Me.tbPass1PercGoingToPass2Feed.BackColor = System.Drawing.Color.White
		Me.tbPass1PercGoingToPass2Feed.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbPass1PercGoingToPass2Feed.CommaAsDecimal = False
		Me.tbPass1PercGoingToPass2Feed.DecimalPlaces = 0
		Me.tbPass1PercGoingToPass2Feed.Enabled = False
		Me.tbPass1PercGoingToPass2Feed.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbPass1PercGoingToPass2Feed.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbPass1PercGoingToPass2Feed.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbPass1PercGoingToPass2Feed.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbPass1PercGoingToPass2Feed.FixedDecimal = True
		Me.tbPass1PercGoingToPass2Feed.Flashing = False
		Me.tbPass1PercGoingToPass2Feed.FlashSecs = 5
		Me.tbPass1PercGoingToPass2Feed.ForeColor = System.Drawing.Color.Black
		Me.tbPass1PercGoingToPass2Feed.frmLeft = Nothing
		Me.tbPass1PercGoingToPass2Feed.frmRight = Nothing
		Me.tbPass1PercGoingToPass2Feed.gbCalcResult = Nothing
		Me.tbPass1PercGoingToPass2Feed.IsCalculated = False
		Me.tbPass1PercGoingToPass2Feed.IsNumeric = True
		Me.tbPass1PercGoingToPass2Feed.IsPermDisabled = False
		Me.tbPass1PercGoingToPass2Feed.IsPrimary = False
		Me.tbPass1PercGoingToPass2Feed.Location = New System.Drawing.Point(252, 56)
		Me.tbPass1PercGoingToPass2Feed.Margin = New System.Windows.Forms.Padding(4)
		Me.tbPass1PercGoingToPass2Feed.Max = 99999999.0R
		Me.tbPass1PercGoingToPass2Feed.Max2 = Double.MaxValue
		Me.tbPass1PercGoingToPass2Feed.Max3 = Double.MaxValue
		Me.tbPass1PercGoingToPass2Feed.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbPass1PercGoingToPass2Feed.Min = 0.0R
		Me.tbPass1PercGoingToPass2Feed.Name = "tbPass1PercGoingToPass2Feed"
		Me.tbPass1PercGoingToPass2Feed.NormalForeColor = System.Drawing.Color.Black
		Me.tbPass1PercGoingToPass2Feed.PreClickValidationPassed = False
		Me.tbPass1PercGoingToPass2Feed.ReferenceTextBoxes = Nothing
		Me.tbPass1PercGoingToPass2Feed.ResetValueAfterMessage = True
		Me.tbPass1PercGoingToPass2Feed.ReverseMax = False
		Me.tbPass1PercGoingToPass2Feed.ShowMaxError = True
		Me.tbPass1PercGoingToPass2Feed.ShowMinError = True
		Me.tbPass1PercGoingToPass2Feed.Size = New System.Drawing.Size(82, 21)
		Me.tbPass1PercGoingToPass2Feed.TabIndex = 1053
		Me.tbPass1PercGoingToPass2Feed.Text = "0"
		Me.tbPass1PercGoingToPass2Feed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbPass1PercGoingToPass2Feed.Value = 0.0R
		Me.tbPass1PercGoingToPass2Feed.Visible = False
		'
		'tbNumberTrainsCommonForPass
		'
		Me.tbNumberTrainsCommonForPass.AllowAboveMaximum = False
		Me.tbNumberTrainsCommonForPass.AllowBelowMinimum = False
		Me.tbNumberTrainsCommonForPass.AllowBlank = False
		Me.tbNumberTrainsCommonForPass.AllowDecimal = False
		Me.tbNumberTrainsCommonForPass.AllowNegative = False
		Me.tbNumberTrainsCommonForPass.BackColor = System.Drawing.Color.White
		Me.tbNumberTrainsCommonForPass.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbNumberTrainsCommonForPass.CommaAsDecimal = False
		Me.tbNumberTrainsCommonForPass.DecimalPlaces = 0
		Me.tbNumberTrainsCommonForPass.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbNumberTrainsCommonForPass.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbNumberTrainsCommonForPass.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbNumberTrainsCommonForPass.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbNumberTrainsCommonForPass.FixedDecimal = True
		Me.tbNumberTrainsCommonForPass.Flashing = False
		Me.tbNumberTrainsCommonForPass.FlashSecs = 5
		Me.tbNumberTrainsCommonForPass.ForeColor = System.Drawing.Color.Black
		Me.tbNumberTrainsCommonForPass.frmLeft = Nothing
		Me.tbNumberTrainsCommonForPass.frmRight = Nothing
		Me.tbNumberTrainsCommonForPass.gbCalcResult = Nothing
		Me.tbNumberTrainsCommonForPass.IsCalculated = False
		Me.tbNumberTrainsCommonForPass.IsNumeric = True
		Me.tbNumberTrainsCommonForPass.IsPermDisabled = False
		Me.tbNumberTrainsCommonForPass.IsPrimary = False
		Me.tbNumberTrainsCommonForPass.Location = New System.Drawing.Point(252, 30)
		Me.tbNumberTrainsCommonForPass.Margin = New System.Windows.Forms.Padding(4)
		Me.tbNumberTrainsCommonForPass.Max = 99.0R
		Me.tbNumberTrainsCommonForPass.Max2 = Double.MaxValue
		Me.tbNumberTrainsCommonForPass.Max3 = Double.MaxValue
		Me.tbNumberTrainsCommonForPass.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbNumberTrainsCommonForPass.Min = 1.0R
		Me.tbNumberTrainsCommonForPass.Name = "tbNumberTrainsCommonForPass"
		Me.tbNumberTrainsCommonForPass.NormalForeColor = System.Drawing.Color.Black
		Me.tbNumberTrainsCommonForPass.PreClickValidationPassed = False
		Me.tbNumberTrainsCommonForPass.ReferenceTextBoxes = Nothing
		Me.tbNumberTrainsCommonForPass.ResetValueAfterMessage = True
		Me.tbNumberTrainsCommonForPass.ReverseMax = False
		Me.tbNumberTrainsCommonForPass.ShowMaxError = True
		Me.tbNumberTrainsCommonForPass.ShowMinError = True
		Me.tbNumberTrainsCommonForPass.Size = New System.Drawing.Size(43, 21)
		Me.tbNumberTrainsCommonForPass.TabIndex = 17055
		Me.tbNumberTrainsCommonForPass.Text = "1"
		Me.tbNumberTrainsCommonForPass.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbNumberTrainsCommonForPass.Value = 1.0R
		Me.tbNumberTrainsCommonForPass.Visible = False
		'
		'lblInterStagePipeLossDesign
		'
		Me.lblInterStagePipeLossDesign.AutoSize = True
		Me.lblInterStagePipeLossDesign.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblInterStagePipeLossDesign.Location = New System.Drawing.Point(4, 130)
		Me.lblInterStagePipeLossDesign.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblInterStagePipeLossDesign.Name = "lblInterStagePipeLossDesign"
		Me.lblInterStagePipeLossDesign.Size = New System.Drawing.Size(139, 36)
		Me.lblInterStagePipeLossDesign.TabIndex = 17044
		Me.lblInterStagePipeLossDesign.Text = "Inter-stage pipe loss"
		Me.lblInterStagePipeLossDesign.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblInterStagePipeLossDesign.Visible = False
		'
		'nudPartialPass2
		'
		Me.nudPartialPass2.AllowAboveMaximum = False
		Me.nudPartialPass2.AllowBelowMinimum = False
		Me.nudPartialPass2.AllowBlank = False
		Me.nudPartialPass2.AllowDecimal = False
		Me.nudPartialPass2.AllowNegative = False
		Me.nudPartialPass2.BackColor = System.Drawing.Color.White
		Me.nudPartialPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.nudPartialPass2.CommaAsDecimal = False
		Me.nudPartialPass2.DecimalPlaces = 0
		Me.nudPartialPass2.ErrorForeColorMax = System.Drawing.Color.Red
		Me.nudPartialPass2.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.nudPartialPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.nudPartialPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.nudPartialPass2.FixedDecimal = True
		Me.nudPartialPass2.Flashing = False
		Me.nudPartialPass2.FlashSecs = 5
		Me.nudPartialPass2.ForeColor = System.Drawing.Color.Black
		Me.nudPartialPass2.frmLeft = Nothing
		Me.nudPartialPass2.frmRight = Nothing
		Me.nudPartialPass2.gbCalcResult = Nothing
		Me.nudPartialPass2.IsCalculated = False
		Me.nudPartialPass2.IsNumeric = True
		Me.nudPartialPass2.IsPermDisabled = False
		Me.nudPartialPass2.IsPrimary = False
		Me.nudPartialPass2.Location = New System.Drawing.Point(188, 82)
		Me.nudPartialPass2.Margin = New System.Windows.Forms.Padding(4)
		Me.nudPartialPass2.Max = 99.0R
		Me.nudPartialPass2.Max2 = Double.MaxValue
		Me.nudPartialPass2.Max3 = Double.MaxValue
		Me.nudPartialPass2.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.nudPartialPass2.Min = 0.0R
		Me.nudPartialPass2.Name = "nudPartialPass2"
		Me.nudPartialPass2.NormalForeColor = System.Drawing.Color.Black
		Me.nudPartialPass2.PreClickValidationPassed = False
		Me.nudPartialPass2.ReferenceTextBoxes = Nothing
		Me.nudPartialPass2.ResetValueAfterMessage = True
		Me.nudPartialPass2.ReverseMax = False
		Me.nudPartialPass2.ShowMaxError = True
		Me.nudPartialPass2.ShowMinError = True
		Me.nudPartialPass2.Size = New System.Drawing.Size(51, 21)
		Me.nudPartialPass2.TabIndex = 17054
		Me.nudPartialPass2.Text = "0"
		Me.nudPartialPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.nudPartialPass2.Value = 0.0R
		Me.nudPartialPass2.Visible = False
		'
		'tbPass1PermeateToService
		'
		Me.tbPass1PermeateToService.AllowAboveMaximum = False
		Me.tbPass1PermeateToService.AllowBelowMinimum = False
		Me.tbPass1PermeateToService.AllowBlank = False
		Me.tbPass1PermeateToService.AllowDecimal = False
		Me.tbPass1PermeateToService.AllowNegative = False
		Me.tbPass1PermeateToService.BackColor = System.Drawing.Color.White
		Me.tbPass1PermeateToService.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbPass1PermeateToService.CommaAsDecimal = False
		Me.tbPass1PermeateToService.DecimalPlaces = 0
		Me.tbPass1PermeateToService.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbPass1PermeateToService.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbPass1PermeateToService.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbPass1PermeateToService.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbPass1PermeateToService.FixedDecimal = True
		Me.tbPass1PermeateToService.Flashing = False
		Me.tbPass1PermeateToService.FlashSecs = 5
		Me.tbPass1PermeateToService.ForeColor = System.Drawing.Color.Black
		Me.tbPass1PermeateToService.frmLeft = Nothing
		Me.tbPass1PermeateToService.frmRight = Nothing
		Me.tbPass1PermeateToService.gbCalcResult = Nothing
		Me.tbPass1PermeateToService.IsCalculated = False
		Me.tbPass1PermeateToService.IsNumeric = True
		Me.tbPass1PermeateToService.IsPermDisabled = False
		Me.tbPass1PermeateToService.IsPrimary = False
		Me.tbPass1PermeateToService.Location = New System.Drawing.Point(252, 108)
		Me.tbPass1PermeateToService.Margin = New System.Windows.Forms.Padding(4)
		Me.tbPass1PermeateToService.Max = 999999.0R
		Me.tbPass1PermeateToService.Max2 = Double.MaxValue
		Me.tbPass1PermeateToService.Max3 = Double.MaxValue
		Me.tbPass1PermeateToService.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbPass1PermeateToService.Min = 0.0R
		Me.tbPass1PermeateToService.Name = "tbPass1PermeateToService"
		Me.tbPass1PermeateToService.NormalForeColor = System.Drawing.Color.Black
		Me.tbPass1PermeateToService.PreClickValidationPassed = False
		Me.tbPass1PermeateToService.ReferenceTextBoxes = Nothing
		Me.tbPass1PermeateToService.ResetValueAfterMessage = True
		Me.tbPass1PermeateToService.ReverseMax = False
		Me.tbPass1PermeateToService.ShowMaxError = True
		Me.tbPass1PermeateToService.ShowMinError = True
		Me.tbPass1PermeateToService.Size = New System.Drawing.Size(82, 21)
		Me.tbPass1PermeateToService.TabIndex = 168
		Me.tbPass1PermeateToService.Text = "0"
		Me.tbPass1PermeateToService.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbPass1PermeateToService.Value = 0.0R
		Me.tbPass1PermeateToService.Visible = False
		'
		'lblPermeateToService
		'
		Me.lblPermeateToService.AutoSize = True
		Me.lblPermeateToService.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblPermeateToService.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPermeateToService.Location = New System.Drawing.Point(4, 104)
		Me.lblPermeateToService.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblPermeateToService.Name = "lblPermeateToService"
		Me.lblPermeateToService.Size = New System.Drawing.Size(134, 26)
		Me.lblPermeateToService.TabIndex = 3
		Me.lblPermeateToService.Text = "Permeate to Service"
		Me.lblPermeateToService.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblPermeateToService.Visible = False
		'
		'lblPass1SerUnit
		'
		Me.lblPass1SerUnit.AutoSize = True
		Me.lblPass1SerUnit.BackColor = System.Drawing.Color.Transparent
		Me.lblPass1SerUnit.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblPass1SerUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPass1SerUnit.Location = New System.Drawing.Point(188, 104)
		Me.lblPass1SerUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblPass1SerUnit.Name = "lblPass1SerUnit"
		Me.lblPass1SerUnit.Size = New System.Drawing.Size(49, 26)
		Me.lblPass1SerUnit.TabIndex = 0
		Me.lblPass1SerUnit.Text = "Label10"
		Me.lblPass1SerUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblPass1SerUnit.Visible = False
		'
		'lblTotProduct
		'
		Me.lblTotProduct.AutoSize = True
		Me.lblTotProduct.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblTotProduct.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotProduct.Location = New System.Drawing.Point(4, 0)
		Me.lblTotProduct.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblTotProduct.Name = "lblTotProduct"
		Me.lblTotProduct.Size = New System.Drawing.Size(159, 26)
		Me.lblTotProduct.TabIndex = 0
		Me.lblTotProduct.Text = "Total plant product flow,"
		Me.lblTotProduct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'tbTotalProduct
		'
		Me.tbTotalProduct.AllowAboveMaximum = False
		Me.tbTotalProduct.AllowBelowMinimum = False
		Me.tbTotalProduct.AllowBlank = False
		Me.tbTotalProduct.AllowDecimal = False
		Me.tbTotalProduct.AllowNegative = False
		Me.tbTotalProduct.BackColor = System.Drawing.Color.White
		Me.tbTotalProduct.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbTotalProduct.CommaAsDecimal = False
		Me.tbTotalProduct.DecimalPlaces = 2
		Me.tbTotalProduct.Enabled = False
		Me.tbTotalProduct.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbTotalProduct.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbTotalProduct.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbTotalProduct.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbTotalProduct.FixedDecimal = True
		Me.tbTotalProduct.Flashing = False
		Me.tbTotalProduct.FlashSecs = 5
		Me.tbTotalProduct.ForeColor = System.Drawing.Color.Black
		Me.tbTotalProduct.frmLeft = Nothing
		Me.tbTotalProduct.frmRight = Nothing
		Me.tbTotalProduct.gbCalcResult = Nothing
		Me.tbTotalProduct.IsCalculated = False
		Me.tbTotalProduct.IsNumeric = True
		Me.tbTotalProduct.IsPermDisabled = False
		Me.tbTotalProduct.IsPrimary = False
		Me.tbTotalProduct.Location = New System.Drawing.Point(252, 4)
		Me.tbTotalProduct.Margin = New System.Windows.Forms.Padding(4)
		Me.tbTotalProduct.Max = 7200000.0R
		Me.tbTotalProduct.Max2 = Double.MaxValue
		Me.tbTotalProduct.Max3 = Double.MaxValue
		Me.tbTotalProduct.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbTotalProduct.Min = 0.0R
		Me.tbTotalProduct.Name = "tbTotalProduct"
		Me.tbTotalProduct.NormalForeColor = System.Drawing.Color.Black
		Me.tbTotalProduct.PreClickValidationPassed = False
		Me.tbTotalProduct.ReferenceTextBoxes = Nothing
		Me.tbTotalProduct.ResetValueAfterMessage = True
		Me.tbTotalProduct.ReverseMax = False
		Me.tbTotalProduct.ShowMaxError = True
		Me.tbTotalProduct.ShowMinError = True
		Me.tbTotalProduct.Size = New System.Drawing.Size(82, 21)
		Me.tbTotalProduct.TabIndex = 163
		Me.tbTotalProduct.Text = "0.00"
		Me.tbTotalProduct.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbTotalProduct.Value = 0.0R
		'
		'lblNumberOfTrains
		'
		Me.lblNumberOfTrains.AutoSize = True
		Me.lblNumberOfTrains.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblNumberOfTrains.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNumberOfTrains.Location = New System.Drawing.Point(4, 26)
		Me.lblNumberOfTrains.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblNumberOfTrains.Name = "lblNumberOfTrains"
		Me.lblNumberOfTrains.Size = New System.Drawing.Size(113, 26)
		Me.lblNumberOfTrains.TabIndex = 0
		Me.lblNumberOfTrains.Text = "Number of Trains"
		Me.lblNumberOfTrains.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'tbPartialPass2
		'
		Me.tbPartialPass2.AllowAboveMaximum = False
		Me.tbPartialPass2.AllowBelowMinimum = False
		Me.tbPartialPass2.AllowBlank = False
		Me.tbPartialPass2.AllowDecimal = False
		Me.tbPartialPass2.AllowNegative = False
		Me.tbPartialPass2.BackColor = System.Drawing.Color.White
		Me.tbPartialPass2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbPartialPass2.CommaAsDecimal = False
		Me.tbPartialPass2.DecimalPlaces = 1
		Me.tbPartialPass2.Enabled = False
		Me.tbPartialPass2.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbPartialPass2.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbPartialPass2.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbPartialPass2.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbPartialPass2.FixedDecimal = True
		Me.tbPartialPass2.Flashing = False
		Me.tbPartialPass2.FlashSecs = 5
		Me.tbPartialPass2.ForeColor = System.Drawing.Color.Black
		Me.tbPartialPass2.frmLeft = Nothing
		Me.tbPartialPass2.frmRight = Nothing
		Me.tbPartialPass2.gbCalcResult = Nothing
		Me.tbPartialPass2.IsCalculated = False
		Me.tbPartialPass2.IsNumeric = True
		Me.tbPartialPass2.IsPermDisabled = False
		Me.tbPartialPass2.IsPrimary = False
		Me.tbPartialPass2.Location = New System.Drawing.Point(252, 82)
		Me.tbPartialPass2.Margin = New System.Windows.Forms.Padding(4)
		Me.tbPartialPass2.Max = 99999999.0R
		Me.tbPartialPass2.Max2 = Double.MaxValue
		Me.tbPartialPass2.Max3 = Double.MaxValue
		Me.tbPartialPass2.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbPartialPass2.Min = 0.0R
		Me.tbPartialPass2.Name = "tbPartialPass2"
		Me.tbPartialPass2.NormalForeColor = System.Drawing.Color.Black
		Me.tbPartialPass2.PreClickValidationPassed = False
		Me.tbPartialPass2.ReferenceTextBoxes = Nothing
		Me.tbPartialPass2.ResetValueAfterMessage = True
		Me.tbPartialPass2.ReverseMax = False
		Me.tbPartialPass2.ShowMaxError = True
		Me.tbPartialPass2.ShowMinError = True
		Me.tbPartialPass2.Size = New System.Drawing.Size(82, 21)
		Me.tbPartialPass2.TabIndex = 167
		Me.tbPartialPass2.Text = "0.0"
		Me.tbPartialPass2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbPartialPass2.Value = 0.0R
		Me.tbPartialPass2.Visible = False
		'
		'lblPartialPass2
		'
		Me.lblPartialPass2.AutoSize = True
		Me.lblPartialPass2.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblPartialPass2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblPartialPass2.Location = New System.Drawing.Point(4, 78)
		Me.lblPartialPass2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblPartialPass2.Name = "lblPartialPass2"
		Me.lblPartialPass2.Size = New System.Drawing.Size(78, 26)
		Me.lblPartialPass2.TabIndex = 4
		Me.lblPartialPass2.Text = "Split Partial"
		Me.lblPartialPass2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.lblPartialPass2.Visible = False
		'
		'lblTotProUnit
		'
		Me.lblTotProUnit.AutoSize = True
		Me.lblTotProUnit.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblTotProUnit.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotProUnit.Location = New System.Drawing.Point(188, 0)
		Me.lblTotProUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblTotProUnit.Name = "lblTotProUnit"
		Me.lblTotProUnit.Size = New System.Drawing.Size(49, 26)
		Me.lblTotProUnit.TabIndex = 84
		Me.lblTotProUnit.Text = "Label9"
		Me.lblTotProUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LsLabel23
		'
		Me.LsLabel23.AutoSize = True
		Me.LsLabel23.BackColor = System.Drawing.Color.Transparent
		Me.LsLabel23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.LsLabel23.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LsLabel23.ForeColor = System.Drawing.Color.White
		Me.LsLabel23.Location = New System.Drawing.Point(13, 3)
		Me.LsLabel23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.LsLabel23.Name = "LsLabel23"
		Me.LsLabel23.Size = New System.Drawing.Size(71, 18)
		Me.LsLabel23.TabIndex = 2025
		Me.LsLabel23.Text = "System"
		Me.LsLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'gbTrains
		'
		Me.gbTrains.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(235, Byte), Integer))
		Me.gbTrains.BackgroundImage = My.Resources.Resources.Trains2
		Me.gbTrains.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
		Me.gbTrains.Controls.Add(Me.TableLayoutPanel3)
		Me.gbTrains.Controls.Add(Me.TableLayoutPanel12)
		Me.gbTrains.Controls.Add(Me.Panel13)
		Me.gbTrains.Controls.Add(Me.Panel1)
		Me.gbTrains.Controls.Add(Me.tlpPasses)
		Me.gbTrains.Controls.Add(Me.tlpChemical)
		Me.gbTrains.Controls.Add(Me.tlpDesignOutput)
		Me.gbTrains.Controls.Add(Me.tlpDesignInput)
		Me.gbTrains.Location = New System.Drawing.Point(10, 10)
		Me.gbTrains.Margin = New System.Windows.Forms.Padding(4)
		Me.gbTrains.Name = "gbTrains"
		Me.gbTrains.Size = New System.Drawing.Size(886, 250)
		Me.gbTrains.TabIndex = 17044
		'
		'TableLayoutPanel3
		'
		Me.TableLayoutPanel3.BackColor = System.Drawing.Color.Transparent
		Me.TableLayoutPanel3.ColumnCount = 4
		Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
		Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 98.0!))
		Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 96.0!))
		Me.TableLayoutPanel3.Controls.Add(Me.lblMemAge, 0, 0)
		Me.TableLayoutPanel3.Controls.Add(Me.tbElementAge1, 2, 0)
		Me.TableLayoutPanel3.Controls.Add(Me.tbElementAge2, 3, 0)
		Me.TableLayoutPanel3.Controls.Add(Me.lblYearsDays, 1, 0)
		Me.TableLayoutPanel3.Location = New System.Drawing.Point(460, 111)
		Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(4)
		Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
		Me.TableLayoutPanel3.RowCount = 1
		Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 29.0!))
		Me.TableLayoutPanel3.Size = New System.Drawing.Size(409, 29)
		Me.TableLayoutPanel3.TabIndex = 15015
		'
		'lblMemAge
		'
		Me.lblMemAge.AutoSize = True
		Me.lblMemAge.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblMemAge.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblMemAge.Location = New System.Drawing.Point(4, 0)
		Me.lblMemAge.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
		Me.lblMemAge.Name = "lblMemAge"
		Me.lblMemAge.Size = New System.Drawing.Size(105, 29)
		Me.lblMemAge.TabIndex = 2029
		Me.lblMemAge.Text = "Membrane age,"
		Me.lblMemAge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'tbElementAge1
		'
		Me.tbElementAge1.AllowAboveMaximum = False
		Me.tbElementAge1.AllowBelowMinimum = False
		Me.tbElementAge1.AllowBlank = False
		Me.tbElementAge1.AllowDecimal = False
		Me.tbElementAge1.AllowNegative = False
		Me.tbElementAge1.BackColor = System.Drawing.Color.White
		Me.tbElementAge1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbElementAge1.CommaAsDecimal = False
		Me.tbElementAge1.DecimalPlaces = 1
		Me.tbElementAge1.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbElementAge1.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbElementAge1.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbElementAge1.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbElementAge1.FixedDecimal = True
		Me.tbElementAge1.Flashing = False
		Me.tbElementAge1.FlashSecs = 5
		Me.tbElementAge1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.tbElementAge1.ForeColor = System.Drawing.Color.Black
		Me.tbElementAge1.frmLeft = Nothing
		Me.tbElementAge1.frmRight = Nothing
		Me.tbElementAge1.gbCalcResult = Nothing
		Me.tbElementAge1.IsCalculated = False
		Me.tbElementAge1.IsNumeric = True
		Me.tbElementAge1.IsPermDisabled = False
		Me.tbElementAge1.IsPrimary = False
		Me.tbElementAge1.Location = New System.Drawing.Point(219, 4)
		Me.tbElementAge1.Margin = New System.Windows.Forms.Padding(4)
		Me.tbElementAge1.Max = 10.0R
		Me.tbElementAge1.Max2 = Double.MaxValue
		Me.tbElementAge1.Max3 = Double.MaxValue
		Me.tbElementAge1.MaxLength = 6
		Me.tbElementAge1.mcMonthCalender = CType(Nothing, System.Windows.Forms.MonthCalendar)
		Me.tbElementAge1.Min = 0.0R
		Me.tbElementAge1.Name = "tbElementAge1"
		Me.tbElementAge1.NormalForeColor = System.Drawing.Color.Black
		Me.tbElementAge1.PreClickValidationPassed = False
		Me.tbElementAge1.ReferenceTextBoxes = Nothing
		Me.tbElementAge1.ResetValueAfterMessage = True
		Me.tbElementAge1.ReverseMax = False
		Me.tbElementAge1.ShowMaxError = True
		Me.tbElementAge1.ShowMinError = True
		Me.tbElementAge1.Size = New System.Drawing.Size(88, 21)
		Me.tbElementAge1.TabIndex = 1015
		Me.tbElementAge1.Text = "0.0"
		Me.tbElementAge1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.tbElementAge1.Value = 0.0R
		'
		'tbElementAge2
		'
		Me.tbElementAge2.AllowAboveMaximum = False
		Me.tbElementAge2.AllowBelowMinimum = False
		Me.tbElementAge2.AllowBlank = False
		Me.tbElementAge2.AllowDecimal = False
		Me.tbElementAge2.AllowNegative = False
		Me.tbElementAge2.BackColor = System.Drawing.Color.White
		Me.tbElementAge2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.tbElementAge2.CommaAsDecimal = False
		Me.tbElementAge2.DecimalPlaces = 1
		Me.tbElementAge2.ErrorForeColorMax = System.Drawing.Color.Red
		Me.tbElementAge2.ErrorForeColorMin = System.Drawing.Color.Blue
		Me.tbElementAge2.ErrorMessageMaximumValue = "Value more than Maximum: "
		Me.tbElementAge2.ErrorMessageMinimumValue = "Value less than Minimum: "
		Me.tbElementAge2.FixedDecimal = True
		Me.tbElementAge2.Flashing = False
		Me.tbElementAge2.FlashSecs = 5
		Me.tbElementAge2.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
	End Sub

End Class
