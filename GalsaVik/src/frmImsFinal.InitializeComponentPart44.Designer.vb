Partial Class frmImsFinal
    Inherits GalsaVik.frmBaseForms

    'NOTE: The following procedure is REQUIRED by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart44()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImsFinal))
        Me.rbStandardCalculator.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbStandardCalculator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbStandardCalculator.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbStandardCalculator.ForeColor = System.Drawing.Color.Black
        Me.rbStandardCalculator.Image = My.Resources.Resources.IMSD_Standard_Calculator
        Me.rbStandardCalculator.Location = New System.Drawing.Point(68, 1)
        Me.rbStandardCalculator.Margin = New System.Windows.Forms.Padding(0)
        Me.rbStandardCalculator.Name = "rbStandardCalculator"
        Me.rbStandardCalculator.Size = New System.Drawing.Size(87, 97)
        Me.rbStandardCalculator.TabIndex = 39
        Me.rbStandardCalculator.Text = "Standard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Calculator"
        Me.rbStandardCalculator.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbStandardCalculator.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PictureBox34
        '
        Me.PictureBox34.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox34.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox34.BackgroundImage = CType(resources.GetObject("PictureBox34.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox34.ErrorImage = Nothing
        Me.PictureBox34.InitialImage = Nothing
        Me.PictureBox34.Location = New System.Drawing.Point(919, 0)
        Me.PictureBox34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox34.Name = "PictureBox34"
        Me.PictureBox34.Size = New System.Drawing.Size(6, 105)
        Me.PictureBox34.TabIndex = 24
        Me.PictureBox34.TabStop = False
        '
        'rbpDesignOptions
        '
        Me.rbpDesignOptions.AutoSize = True
        Me.rbpDesignOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.rbpDesignOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbpDesignOptions.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpDesignOptions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.rbpDesignOptions.Location = New System.Drawing.Point(0, 105)
        Me.rbpDesignOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.rbpDesignOptions.Name = "rbpDesignOptions"
        Me.rbpDesignOptions.Size = New System.Drawing.Size(305, 19)
        Me.rbpDesignOptions.TabIndex = 1062
        Me.rbpDesignOptions.Text = "Options"
        Me.rbpDesignOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbpDesignActions
        '
        Me.rbpDesignActions.AutoSize = True
        Me.rbpDesignActions.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.rbpDesignActions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbpDesignActions.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpDesignActions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.rbpDesignActions.Location = New System.Drawing.Point(316, 105)
        Me.rbpDesignActions.Margin = New System.Windows.Forms.Padding(0)
        Me.rbpDesignActions.Name = "rbpDesignActions"
        Me.rbpDesignActions.Size = New System.Drawing.Size(419, 19)
        Me.rbpDesignActions.TabIndex = 1064
        Me.rbpDesignActions.Text = "Actions"
        Me.rbpDesignActions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpCalculationRibbon
        '
        Me.tpCalculationRibbon.BackgroundImage = CType(resources.GetObject("tpCalculationRibbon.BackgroundImage"), System.Drawing.Image)
        Me.tpCalculationRibbon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpCalculationRibbon.Controls.Add(Me.TableLayoutPanel50)
        Me.tpCalculationRibbon.Location = New System.Drawing.Point(4, 21)
        Me.tpCalculationRibbon.Margin = New System.Windows.Forms.Padding(4)
        Me.tpCalculationRibbon.Name = "tpCalculationRibbon"
        Me.tpCalculationRibbon.Padding = New System.Windows.Forms.Padding(4)
        Me.tpCalculationRibbon.Size = New System.Drawing.Size(1130, 125)
        Me.tpCalculationRibbon.TabIndex = 2
        Me.tpCalculationRibbon.Text = "Calculation"
        Me.tpCalculationRibbon.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel50
        '
        Me.TableLayoutPanel50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel50.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TableLayoutPanel50.ColumnCount = 5
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel50.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel50.Controls.Add(Me.PictureBox97, 3, 1)
        Me.TableLayoutPanel50.Controls.Add(Me.PictureBox96, 1, 1)
        Me.TableLayoutPanel50.Controls.Add(Me.RibbonPanel1, 2, 1)
        Me.TableLayoutPanel50.Controls.Add(Me.tlpPanelCalculationOptions, 2, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.PictureBox64, 3, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel50.Controls.Add(Me.tlpPanelCalculations, 0, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.PictureBox70, 1, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.Label71, 4, 0)
        Me.TableLayoutPanel50.Controls.Add(Me.Label98, 4, 1)
        Me.TableLayoutPanel50.Font = New System.Drawing.Font("Verdana", 6.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel50.Location = New System.Drawing.Point(6, -1)
        Me.TableLayoutPanel50.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel50.Name = "TableLayoutPanel50"
        Me.TableLayoutPanel50.RowCount = 2
        Me.TableLayoutPanel50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel50.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel50.Size = New System.Drawing.Size(1116, 124)
        Me.TableLayoutPanel50.TabIndex = 3
        '
        'PictureBox97
        '
        Me.PictureBox97.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox97.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox97.BackgroundImage = CType(resources.GetObject("PictureBox97.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox97.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox97.ErrorImage = Nothing
        Me.PictureBox97.InitialImage = Nothing
        Me.PictureBox97.Location = New System.Drawing.Point(716, 105)
        Me.PictureBox97.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox97.Name = "PictureBox97"
        Me.PictureBox97.Size = New System.Drawing.Size(3, 19)
        Me.PictureBox97.TabIndex = 41
        Me.PictureBox97.TabStop = False
        '
        'PictureBox96
        '
        Me.PictureBox96.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox96.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox96.BackgroundImage = CType(resources.GetObject("PictureBox96.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox96.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox96.ErrorImage = Nothing
        Me.PictureBox96.InitialImage = Nothing
        Me.PictureBox96.Location = New System.Drawing.Point(259, 105)
        Me.PictureBox96.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox96.Name = "PictureBox96"
        Me.PictureBox96.Size = New System.Drawing.Size(3, 19)
        Me.PictureBox96.TabIndex = 22
        Me.PictureBox96.TabStop = False
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.AutoSize = True
        Me.RibbonPanel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonPanel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.RibbonPanel1.Location = New System.Drawing.Point(266, 105)
        Me.RibbonPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Size = New System.Drawing.Size(446, 19)
        Me.RibbonPanel1.TabIndex = 2
        Me.RibbonPanel1.Text = "Options"
        Me.RibbonPanel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpPanelCalculationOptions
        '
        Me.tlpPanelCalculationOptions.AutoSize = True
        Me.tlpPanelCalculationOptions.BackColor = System.Drawing.Color.Transparent
        Me.tlpPanelCalculationOptions.ColumnCount = 3
        Me.tlpPanelCalculationOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelCalculationOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelCalculationOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 321.0!))
        Me.tlpPanelCalculationOptions.Controls.Add(Me.rbCalculationPrint, 0, 0)
        Me.tlpPanelCalculationOptions.Controls.Add(Me.TableLayoutPanel37, 2, 0)
        Me.tlpPanelCalculationOptions.Controls.Add(Me.rbDefaultValues, 1, 0)
        Me.tlpPanelCalculationOptions.Location = New System.Drawing.Point(270, 4)
        Me.tlpPanelCalculationOptions.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPanelCalculationOptions.Name = "tlpPanelCalculationOptions"
        Me.tlpPanelCalculationOptions.RowCount = 1
        Me.tlpPanelCalculationOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanelCalculationOptions.Size = New System.Drawing.Size(438, 76)
        Me.tlpPanelCalculationOptions.TabIndex = 28
        '
        'rbCalculationPrint
        '
        Me.rbCalculationPrint.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCalculationPrint.AutoSize = True
        Me.rbCalculationPrint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbCalculationPrint.FlatAppearance.BorderSize = 0
        Me.rbCalculationPrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbCalculationPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbCalculationPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbCalculationPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbCalculationPrint.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbCalculationPrint.ForeColor = System.Drawing.Color.Black
        Me.rbCalculationPrint.Image = My.Resources.Resources.IMSD_Ana_Print
        Me.rbCalculationPrint.Location = New System.Drawing.Point(4, 4)
        Me.rbCalculationPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.rbCalculationPrint.Name = "rbCalculationPrint"
        Me.rbCalculationPrint.Size = New System.Drawing.Size(43, 55)
        Me.rbCalculationPrint.TabIndex = 47
        Me.rbCalculationPrint.Text = "Print"
        Me.rbCalculationPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCalculationPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TableLayoutPanel37
        '
        Me.TableLayoutPanel37.AutoSize = True
        Me.TableLayoutPanel37.ColumnCount = 1
        Me.TableLayoutPanel37.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel37.Controls.Add(Me.cmbCalculationSelectCurrency, 0, 0)
        Me.TableLayoutPanel37.Controls.Add(Me.LsLabel29, 0, 1)
        Me.TableLayoutPanel37.Location = New System.Drawing.Point(121, 13)
        Me.TableLayoutPanel37.Margin = New System.Windows.Forms.Padding(4, 13, 4, 4)
        Me.TableLayoutPanel37.Name = "TableLayoutPanel37"
        Me.TableLayoutPanel37.RowCount = 2
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel37.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel37.Size = New System.Drawing.Size(313, 47)
        Me.TableLayoutPanel37.TabIndex = 48
        '
        'cmbCalculationSelectCurrency
        '
        Me.cmbCalculationSelectCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCalculationSelectCurrency.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCalculationSelectCurrency.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCalculationSelectCurrency.FormattingEnabled = True
        Me.cmbCalculationSelectCurrency.Items.AddRange(New Object() {"AFA - Afghanistan", "ALL - Albania", "DZD - Algeria", "USD - American Samoa", "EUR - Andorra", "AON - Angola", "XCD - Anguilla", "XCD - Antarctica", "XCD - Antigua and Barbuda", "ARS - Argentina", "AMD - Armenia", "AWG - Aruba", "AUD - Australia", "EUR - Austria", "AZM - Azerbaijan", "BSD - Bahamas", "BHD - Bahrain", "BDT - Bangladesh", "BBD - Barbados", "BYB - Belarus", "EUR - Belgium", "BZD - Belize", "XOF - Benin", "BMD - Bermuda", "BTN - Bhutan", "BOB - Bolivia", "BAM - Bosnia-Herzegovina", "BWP - Botswana", "NOK - Bouvet Island", "BRL - Brazil", "USD - British Indian Ocean Territory", "BND - Brunei Darussalam", "BGL - Bulgaria", "XOF - Burkina Faso", "BIF - Burundi", "KHR - Cambodia", "XAF - Cameroon", "CAD - Canada", "CVE - Cape Verde", "KYD - Cayman Islands", "XAF - Central African Republic", "XAF - Chad", "CLP - Chile", "CNY - China", "AUD - Christmas Island", "AUD - Cocos (Keeling) Islands", "COP - Colombia", "KMF - Comoros", "XAF - Congo", "CDF - Congo, Dem. Republic", "NZD - Cook Islands", "CRC - Costa Rica", "HRK - Croatia", "CUP - Cuba", "CYP - Cyprus", "CZK - Czech Rep.", "DKK - Denmark", "DJF - Djibouti", "XCD - Dominica", "DOP - Dominican Republic", "ECS - Ecuador", "EGP - Egypt", "SVC - El Salvador", "XAF - Equatorial Guinea", "ERN - Eritrea", "EEK - Estonia", "ETB - Ethiopia", "EUR - European Union", "FKP - Falkland Islands (Malvinas)", "DKK - Faroe Islands", "FJD - Fiji", "EUR - Finland", "EUR - France", "EUR - French Guiana", "EUR - French Southern Territories", "XAF - Gabon", "GMD - Gambia", "GEL - Georgia", "EUR - Germany", "GHC - Ghana", "GIP - Gibraltar", "GBP - Great Britain", "EUR - Greece", "DKK - Greenland", "XCD - Grenada", "EUR - Guadeloupe (French)", "USD - Guam (USA)", "QTQ - Guatemala", "GBP - Guernsey", "GNF - Guinea", "GWP - Guinea Bissau", "GYD - Guyana", "HTG - Haiti", "AUD - Heard Island and McDonald Islands", "HNL - Honduras", "HKD - Hong Kong", "HUF - Hungary", "ISK - Iceland", "INR - India", "IDR - Indonesia", "IRR - Iran", "IQD - Iraq", "EUR - Ireland", "GBP - Isle of Man", "ILS - Israel", "EUR - Italy", "XOF - Ivory Coast", "JMD - Jamaica", "JPY - Japan", "GBP - Jersey", "JOD - Jordan", "KZT - Kazakhstan", "KES - Kenya", "AUD - Kiribati", "KPW - Korea-North", "KRW - Korea-South", "KWD - Kuwait", "KGS - Kyrgyzstan", "LAK - Laos", "LVL - Latvia", "LBP - Lebanon", "LSL - Lesotho", "LRD - Liberia", "LYD - Libya", "CHF - Liechtenstein", "LTL - Lithuania", "EUR - Luxembourg", "MOP - Macau", "MKD - Macedonia", "MGF - Madagascar", "MWK - Malawi", "MYR - Malaysia", "MVR - Maldives", "XOF - Mali", "MTL - Malta", "USD - Marshall Islands", "EUR - Martinique (French)", "MRO - Mauritania", "MUR - Mauritius", "EUR - Mayotte", "MXN - Mexico", "USD - Micronesia", "MDL - Moldova", "EUR - Monaco", "MNT - Mongolia", "EUR - Montenegro", "XCD - Montserrat", "MAD - Morocco", "MZM - Mozambique", "MMK - Myanmar", "NAD - Namibia", "AUD - Nauru", "NPR - Nepal", "EUR - Netherlands", "ANG - Netherlands Antilles", "XPF - New Caledonia (French)", "NZD - New Zealand", "NIC - Nicaragua", "XOF - Niger", "NGN - Nigeria", "NZD - Niue", "AUD - Norfolk Island", "USD - Northern Mariana Islands", "NOK - Norway", "OMR - Oman", "PKR - Pakistan", "USD - Palau", "PAB - Panama", "PGK - Papua New Guinea", "PYG - Paraguay", "PEN - Peru", "PHP - Philippines", "NZD - Pitcairn Island", "PLZ - Poland", "XPF - Polynesia (French)", "EUR - Portugal", "USD - Puerto Rico", "QAR - Qatar", "EUR - Reunion (French)", "ROL - Romania", "RUR - Russia", "RWF - Rwanda", "SHP - Saint Helena", "XCD - Saint Kitts & Nevis Anguilla", "XCD - Saint Lucia", "EUR - Saint Pierre and Miquelon", "XCD - Saint Vincent & Grenadines", "WST - Samoa", "ITL - San Marino", "STD - Sao Tome and Principe", "SAR - Saudi Arabia", "XOF - Senegal", "RSD - Serbia", "SCR - Seychelles", "SLL - Sierra Leone", "SGD - Singapore", "SKK - Slovakia", "SIT - Slovenia", "SBD - Solomon Islands", "SOD - Somalia", "ZAR - South Africa", "GBP - South Georgia & South Sandwich Islands", "SSP - South Sudan", "EUR - Spain", "LKR - Sri Lanka", "SDD - Sudan", "SRG - Suriname", "NOK - Svalbard and Jan Mayen Islands", "SZL - Swaziland", "SEK - Sweden", "CHF - Switzerland", "SYP - Syria", "TWD - Taiwan", "TJR - Tajikistan", "TZS - Tanzania", "THB - Thailand", "XOF - Togo", "NZD - Tokelau", "TOP - Tonga", "TTD - Trinidad and Tobago", "TND - Tunisia", "TRL - Turkey", "TMM - Turkmenistan", "USD - Turks and Caicos Islands", "AUD - Tuvalu", "GBP - U.K.", "UGS - Uganda", "UAG - Ukraine", "AED - United Arab Emirates", "UYP - Uruguay", "USD - USA", "USD - USA Minor Outlying Islands", "UZS - Uzbekistan", "VUV - Vanuatu", "EUR - Vatican", "VUB - Venezuela", "VND - Vietnam", "USD - Virgin Islands (British)", "USD - Virgin Islands (USA)", "XPF - Wallis and Futuna Islands", "MAD - Western Sahara", "YER - Yemen", "ZMK - Zambia", "ZWD - Zimbabwe"})
        Me.cmbCalculationSelectCurrency.Location = New System.Drawing.Point(4, 4)
        Me.cmbCalculationSelectCurrency.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCalculationSelectCurrency.Name = "cmbCalculationSelectCurrency"
        Me.cmbCalculationSelectCurrency.Size = New System.Drawing.Size(313, 25)
        Me.cmbCalculationSelectCurrency.TabIndex = 49
        '
        'LsLabel29
        '
        Me.LsLabel29.AutoSize = True
        Me.LsLabel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LsLabel29.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LsLabel29.Location = New System.Drawing.Point(4, 33)
        Me.LsLabel29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LsLabel29.Name = "LsLabel29"
        Me.LsLabel29.Size = New System.Drawing.Size(313, 14)
        Me.LsLabel29.TabIndex = 0
        Me.LsLabel29.Text = "Select Currency"
        Me.LsLabel29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbDefaultValues
        '
        Me.rbDefaultValues.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDefaultValues.AutoSize = True
        Me.rbDefaultValues.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbDefaultValues.FlatAppearance.BorderSize = 0
        Me.rbDefaultValues.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbDefaultValues.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbDefaultValues.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbDefaultValues.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbDefaultValues.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbDefaultValues.ForeColor = System.Drawing.Color.Black
        Me.rbDefaultValues.Image = My.Resources.Resources.IMSD_Calculation__Default_Value
        Me.rbDefaultValues.Location = New System.Drawing.Point(55, 4)
        Me.rbDefaultValues.Margin = New System.Windows.Forms.Padding(4)
        Me.rbDefaultValues.Name = "rbDefaultValues"
        Me.rbDefaultValues.Size = New System.Drawing.Size(58, 68)
        Me.rbDefaultValues.TabIndex = 38
        Me.rbDefaultValues.Text = "Default" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Values"
        Me.rbDefaultValues.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDefaultValues.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PictureBox64
        '
        Me.PictureBox64.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox64.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox64.BackgroundImage = CType(resources.GetObject("PictureBox64.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox64.ErrorImage = Nothing
        Me.PictureBox64.InitialImage = Nothing
        Me.PictureBox64.Location = New System.Drawing.Point(716, 0)
        Me.PictureBox64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox64.Name = "PictureBox64"
        Me.PictureBox64.Size = New System.Drawing.Size(3, 105)
        Me.PictureBox64.TabIndex = 24
        Me.PictureBox64.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 105)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(255, 19)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Calculations"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tlpPanelCalculations
        '
        Me.tlpPanelCalculations.AutoSize = True
        Me.tlpPanelCalculations.BackColor = System.Drawing.Color.Transparent
        Me.tlpPanelCalculations.ColumnCount = 3
        Me.tlpPanelCalculations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelCalculations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelCalculations.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelCalculations.Controls.Add(Me.rbChemicalRequirement, 1, 0)
        Me.tlpPanelCalculations.Controls.Add(Me.rbCost, 2, 0)
        Me.tlpPanelCalculations.Controls.Add(Me.rbPwrReq, 0, 0)
        Me.tlpPanelCalculations.Location = New System.Drawing.Point(4, 4)
        Me.tlpPanelCalculations.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPanelCalculations.Name = "tlpPanelCalculations"
        Me.tlpPanelCalculations.RowCount = 1
        Me.tlpPanelCalculations.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanelCalculations.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 76.0!))
        Me.tlpPanelCalculations.Size = New System.Drawing.Size(247, 76)
        Me.tlpPanelCalculations.TabIndex = 8
        '
        'rbChemicalRequirement
        '
        Me.rbChemicalRequirement.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbChemicalRequirement.AutoSize = True
        Me.rbChemicalRequirement.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbChemicalRequirement.FlatAppearance.BorderSize = 0
        Me.rbChemicalRequirement.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbChemicalRequirement.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbChemicalRequirement.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbChemicalRequirement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbChemicalRequirement.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbChemicalRequirement.ForeColor = System.Drawing.Color.Black
        Me.rbChemicalRequirement.Image = My.Resources.Resources.Chemical__Requirement_R1
        Me.rbChemicalRequirement.Location = New System.Drawing.Point(102, 4)
        Me.rbChemicalRequirement.Margin = New System.Windows.Forms.Padding(4)
        Me.rbChemicalRequirement.Name = "rbChemicalRequirement"
        Me.rbChemicalRequirement.Size = New System.Drawing.Size(90, 68)
        Me.rbChemicalRequirement.TabIndex = 45
        Me.rbChemicalRequirement.Text = "Chemical" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Requirement"
        Me.rbChemicalRequirement.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbChemicalRequirement.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbCost
        '
        Me.rbCost.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCost.AutoSize = True
        Me.rbCost.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbCost.FlatAppearance.BorderSize = 0
        Me.rbCost.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbCost.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbCost.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbCost.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbCost.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbCost.ForeColor = System.Drawing.Color.Black
        Me.rbCost.Image = My.Resources.Resources.IMSD_Calculation_Cost
        Me.rbCost.Location = New System.Drawing.Point(200, 4)
        Me.rbCost.Margin = New System.Windows.Forms.Padding(4)
        Me.rbCost.Name = "rbCost"
        Me.rbCost.Size = New System.Drawing.Size(43, 55)
        Me.rbCost.TabIndex = 44
        Me.rbCost.Text = "Cost"
        Me.rbCost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCost.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbPwrReq
        '
        Me.rbPwrReq.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbPwrReq.AutoSize = True
        Me.rbPwrReq.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbPwrReq.FlatAppearance.BorderSize = 0
        Me.rbPwrReq.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPwrReq.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPwrReq.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbPwrReq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbPwrReq.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbPwrReq.ForeColor = System.Drawing.Color.Black
        Me.rbPwrReq.Image = My.Resources.Resources.IMSD_Calculation_Power_Requirement
        Me.rbPwrReq.Location = New System.Drawing.Point(4, 4)
        Me.rbPwrReq.Margin = New System.Windows.Forms.Padding(4)
        Me.rbPwrReq.Name = "rbPwrReq"
        Me.rbPwrReq.Size = New System.Drawing.Size(90, 68)
        Me.rbPwrReq.TabIndex = 46
        Me.rbPwrReq.Text = "Power" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Requirement"
        Me.rbPwrReq.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbPwrReq.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PictureBox70
        '
        Me.PictureBox70.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox70.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox70.BackgroundImage = CType(resources.GetObject("PictureBox70.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox70.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox70.ErrorImage = Nothing
        Me.PictureBox70.InitialImage = Nothing
        Me.PictureBox70.Location = New System.Drawing.Point(259, 0)
        Me.PictureBox70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox70.Name = "PictureBox70"
        Me.PictureBox70.Size = New System.Drawing.Size(3, 105)
        Me.PictureBox70.TabIndex = 21
        Me.PictureBox70.TabStop = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.FromArgb(CType(CType(70, Byte), Integer), CType(CType(183, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label71.Location = New System.Drawing.Point(727, 0)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(0, 13)
        Me.Label71.TabIndex = 42
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label98.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label98.Location = New System.Drawing.Point(723, 105)
        Me.Label98.Margin = New System.Windows.Forms.Padding(0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(393, 19)
        Me.Label98.TabIndex = 43
        '
        'tpPostTreatmentRibbon
        '
        Me.tpPostTreatmentRibbon.BackgroundImage = CType(resources.GetObject("tpPostTreatmentRibbon.BackgroundImage"), System.Drawing.Image)
        Me.tpPostTreatmentRibbon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpPostTreatmentRibbon.Controls.Add(Me.TableLayoutPanel55)
        Me.tpPostTreatmentRibbon.Location = New System.Drawing.Point(4, 21)
        Me.tpPostTreatmentRibbon.Margin = New System.Windows.Forms.Padding(4)
        Me.tpPostTreatmentRibbon.Name = "tpPostTreatmentRibbon"
        Me.tpPostTreatmentRibbon.Padding = New System.Windows.Forms.Padding(4)
        Me.tpPostTreatmentRibbon.Size = New System.Drawing.Size(1130, 125)
        Me.tpPostTreatmentRibbon.TabIndex = 3
        Me.tpPostTreatmentRibbon.Text = "Post Treatment"
        Me.tpPostTreatmentRibbon.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel55
        '
        Me.TableLayoutPanel55.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel55.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TableLayoutPanel55.ColumnCount = 3
        Me.TableLayoutPanel55.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel55.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel55.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel55.Controls.Add(Me.PictureBox103, 1, 1)
        Me.TableLayoutPanel55.Controls.Add(Me.tlpPanelPostTreatmentOptions, 0, 0)
        Me.TableLayoutPanel55.Controls.Add(Me.rbpTreatmentOptions, 0, 1)
        Me.TableLayoutPanel55.Controls.Add(Me.PictureBox71, 1, 0)
        Me.TableLayoutPanel55.Controls.Add(Me.Label23, 2, 1)
        Me.TableLayoutPanel55.Font = New System.Drawing.Font("Verdana", 6.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel55.Location = New System.Drawing.Point(6, -1)
        Me.TableLayoutPanel55.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel55.Name = "TableLayoutPanel55"
        Me.TableLayoutPanel55.RowCount = 2
        Me.TableLayoutPanel55.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel55.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel55.Size = New System.Drawing.Size(1116, 124)
        Me.TableLayoutPanel55.TabIndex = 4
        '
        'PictureBox103
        '
        Me.PictureBox103.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox103.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox103.BackgroundImage = My.Resources.Resources.icon_seprator
        Me.PictureBox103.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox103.ErrorImage = Nothing
        Me.PictureBox103.InitialImage = Nothing
        Me.PictureBox103.Location = New System.Drawing.Point(211, 105)
        Me.PictureBox103.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox103.Name = "PictureBox103"
        Me.PictureBox103.Size = New System.Drawing.Size(3, 19)
        Me.PictureBox103.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox103.TabIndex = 22
        Me.PictureBox103.TabStop = False
        '
        'tlpPanelPostTreatmentOptions
        '
        Me.tlpPanelPostTreatmentOptions.AutoSize = True
        Me.tlpPanelPostTreatmentOptions.BackColor = System.Drawing.Color.Transparent
        Me.tlpPanelPostTreatmentOptions.ColumnCount = 3
        Me.tlpPanelPostTreatmentOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelPostTreatmentOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelPostTreatmentOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.tlpPanelPostTreatmentOptions.Controls.Add(Me.rbDegasser, 0, 0)
        Me.tlpPanelPostTreatmentOptions.Controls.Add(Me.rbTreatRestore, 0, 0)
        Me.tlpPanelPostTreatmentOptions.Controls.Add(Me.rbTreatPrint, 1, 0)
        Me.tlpPanelPostTreatmentOptions.Controls.Add(Me.rbSave_PostTreatment, 2, 0)
        Me.tlpPanelPostTreatmentOptions.Location = New System.Drawing.Point(4, 4)
        Me.tlpPanelPostTreatmentOptions.Margin = New System.Windows.Forms.Padding(4)
        Me.tlpPanelPostTreatmentOptions.Name = "tlpPanelPostTreatmentOptions"
        Me.tlpPanelPostTreatmentOptions.RowCount = 1
        Me.tlpPanelPostTreatmentOptions.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.tlpPanelPostTreatmentOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 94.0!))
        Me.tlpPanelPostTreatmentOptions.Size = New System.Drawing.Size(199, 97)
        Me.tlpPanelPostTreatmentOptions.TabIndex = 8
        '
        'rbDegasser
        '
        Me.rbDegasser.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbDegasser.AutoSize = True
        Me.rbDegasser.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbDegasser.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbDegasser.FlatAppearance.BorderSize = 0
        Me.rbDegasser.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbDegasser.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbDegasser.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbDegasser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbDegasser.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbDegasser.ForeColor = System.Drawing.Color.Black
        Me.rbDegasser.Image = My.Resources.Resources.IMSD_PostTreatment_Restore_Dosing
        Me.rbDegasser.Location = New System.Drawing.Point(73, 4)
        Me.rbDegasser.Margin = New System.Windows.Forms.Padding(4)
        Me.rbDegasser.Name = "rbDegasser"
        Me.rbDegasser.Size = New System.Drawing.Size(71, 55)
        Me.rbDegasser.TabIndex = 42
        Me.rbDegasser.Text = "Degasser"
        Me.rbDegasser.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbDegasser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbTreatRestore
        '
        Me.rbTreatRestore.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTreatRestore.AutoSize = True
        Me.rbTreatRestore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbTreatRestore.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbTreatRestore.FlatAppearance.BorderSize = 0
        Me.rbTreatRestore.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbTreatRestore.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbTreatRestore.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbTreatRestore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbTreatRestore.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbTreatRestore.ForeColor = System.Drawing.Color.Black
        Me.rbTreatRestore.Image = My.Resources.Resources.IMSD_PostTreatment_Restore_Dosing
        Me.rbTreatRestore.Location = New System.Drawing.Point(4, 4)
        Me.rbTreatRestore.Margin = New System.Windows.Forms.Padding(4)
        Me.rbTreatRestore.Name = "rbTreatRestore"
        Me.rbTreatRestore.Size = New System.Drawing.Size(61, 68)
        Me.rbTreatRestore.TabIndex = 39
        Me.rbTreatRestore.Text = "Restore" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dosing"
        Me.rbTreatRestore.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbTreatRestore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbTreatPrint
        '
        Me.rbTreatPrint.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbTreatPrint.AutoSize = True
        Me.rbTreatPrint.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbTreatPrint.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbTreatPrint.FlatAppearance.BorderSize = 0
        Me.rbTreatPrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbTreatPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbTreatPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbTreatPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbTreatPrint.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbTreatPrint.ForeColor = System.Drawing.Color.Black
        Me.rbTreatPrint.Image = My.Resources.Resources.IMSD_Ana_Print
        Me.rbTreatPrint.Location = New System.Drawing.Point(152, 4)
        Me.rbTreatPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.rbTreatPrint.Name = "rbTreatPrint"
        Me.rbTreatPrint.Size = New System.Drawing.Size(43, 55)
        Me.rbTreatPrint.TabIndex = 40
        Me.rbTreatPrint.Text = "Print"
        Me.rbTreatPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbTreatPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbSave_PostTreatment
        '
        Me.rbSave_PostTreatment.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbSave_PostTreatment.AutoSize = True
        Me.rbSave_PostTreatment.Dock = System.Windows.Forms.DockStyle.Top
        Me.rbSave_PostTreatment.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(254, Byte), Integer))
        Me.rbSave_PostTreatment.FlatAppearance.BorderSize = 0
        Me.rbSave_PostTreatment.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbSave_PostTreatment.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbSave_PostTreatment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbSave_PostTreatment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbSave_PostTreatment.Font = New System.Drawing.Font("Verdana", 6.5!)
        Me.rbSave_PostTreatment.ForeColor = System.Drawing.Color.Black
        Me.rbSave_PostTreatment.Image = My.Resources.Resources.IMSD_Ana_Save
        Me.rbSave_PostTreatment.Location = New System.Drawing.Point(4, 80)
        Me.rbSave_PostTreatment.Margin = New System.Windows.Forms.Padding(4)
        Me.rbSave_PostTreatment.Name = "rbSave_PostTreatment"
        Me.rbSave_PostTreatment.Size = New System.Drawing.Size(61, 55)
        Me.rbSave_PostTreatment.TabIndex = 41
        Me.rbSave_PostTreatment.Text = "Save"
        Me.rbSave_PostTreatment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbSave_PostTreatment.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbpTreatmentOptions
        '
        Me.rbpTreatmentOptions.AutoSize = True
        Me.rbpTreatmentOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.rbpTreatmentOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbpTreatmentOptions.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpTreatmentOptions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.rbpTreatmentOptions.Location = New System.Drawing.Point(0, 105)
        Me.rbpTreatmentOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.rbpTreatmentOptions.Name = "rbpTreatmentOptions"
        Me.rbpTreatmentOptions.Size = New System.Drawing.Size(207, 19)
        Me.rbpTreatmentOptions.TabIndex = 0
        Me.rbpTreatmentOptions.Text = "Options"
        Me.rbpTreatmentOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox71
        '
        Me.PictureBox71.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox71.BackgroundImage = My.Resources.Resources.icon_seprator
        Me.PictureBox71.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox71.Location = New System.Drawing.Point(211, 0)
        Me.PictureBox71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox71.Name = "PictureBox71"
        Me.PictureBox71.Size = New System.Drawing.Size(3, 105)
        Me.PictureBox71.TabIndex = 28
        Me.PictureBox71.TabStop = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Location = New System.Drawing.Point(218, 105)
        Me.Label23.Margin = New System.Windows.Forms.Padding(0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(898, 19)
        Me.Label23.TabIndex = 29
        '
        'tpHelpRibbon
        '
        Me.tpHelpRibbon.BackgroundImage = CType(resources.GetObject("tpHelpRibbon.BackgroundImage"), System.Drawing.Image)
        Me.tpHelpRibbon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tpHelpRibbon.Controls.Add(Me.TableLayoutPanel58)
        Me.tpHelpRibbon.Location = New System.Drawing.Point(4, 21)
        Me.tpHelpRibbon.Margin = New System.Windows.Forms.Padding(4)
        Me.tpHelpRibbon.Name = "tpHelpRibbon"
        Me.tpHelpRibbon.Padding = New System.Windows.Forms.Padding(4)
        Me.tpHelpRibbon.Size = New System.Drawing.Size(1130, 125)
        Me.tpHelpRibbon.TabIndex = 4
        Me.tpHelpRibbon.Text = "Help"
        Me.tpHelpRibbon.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel58
        '
        Me.TableLayoutPanel58.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel58.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TableLayoutPanel58.ColumnCount = 5
        Me.TableLayoutPanel58.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel58.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel58.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel58.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel58.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel58.Controls.Add(Me.rbpHlpRegistration, 2, 1)
        Me.TableLayoutPanel58.Controls.Add(Me.TableLayoutPanel61, 0, 0)
        Me.TableLayoutPanel58.Controls.Add(Me.rbpHelpOptions, 0, 1)
        Me.TableLayoutPanel58.Controls.Add(Me.PictureBox101, 1, 1)
        Me.TableLayoutPanel58.Controls.Add(Me.PictureBox102, 3, 1)
        Me.TableLayoutPanel58.Controls.Add(Me.PictureBox75, 3, 0)
        Me.TableLayoutPanel58.Controls.Add(Me.PictureBox77, 1, 0)
        Me.TableLayoutPanel58.Controls.Add(Me.TableLayoutPanel59, 2, 0)
        Me.TableLayoutPanel58.Controls.Add(Me.Label10, 4, 0)
        Me.TableLayoutPanel58.Controls.Add(Me.Label111, 4, 1)
        Me.TableLayoutPanel58.Font = New System.Drawing.Font("Verdana", 6.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TableLayoutPanel58.Location = New System.Drawing.Point(6, -1)
        Me.TableLayoutPanel58.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel58.Name = "TableLayoutPanel58"
        Me.TableLayoutPanel58.RowCount = 2
        Me.TableLayoutPanel58.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 105.0!))
        Me.TableLayoutPanel58.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 13.0!))
        Me.TableLayoutPanel58.Size = New System.Drawing.Size(1116, 124)
        Me.TableLayoutPanel58.TabIndex = 5
        '
        'rbpHlpRegistration
        '
        Me.rbpHlpRegistration.AutoSize = True
        Me.rbpHlpRegistration.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.rbpHlpRegistration.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbpHlpRegistration.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpHlpRegistration.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.rbpHlpRegistration.Location = New System.Drawing.Point(213, 105)
        Me.rbpHlpRegistration.Margin = New System.Windows.Forms.Padding(0)
        Me.rbpHlpRegistration.Name = "rbpHlpRegistration"
        Me.rbpHlpRegistration.Size = New System.Drawing.Size(109, 19)
        Me.rbpHlpRegistration.TabIndex = 1
        Me.rbpHlpRegistration.Text = "Option"
        Me.rbpHlpRegistration.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel61
        '
        Me.TableLayoutPanel61.AutoSize = True
        Me.TableLayoutPanel61.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel61.ColumnCount = 3
        Me.TableLayoutPanel61.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel61.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel61.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel61.Controls.Add(Me.rbHelp, 2, 0)
        Me.TableLayoutPanel61.Controls.Add(Me.rbWebsite, 1, 0)
        Me.TableLayoutPanel61.Controls.Add(Me.rbAbout, 0, 0)
        Me.TableLayoutPanel61.Location = New System.Drawing.Point(4, 4)
        Me.TableLayoutPanel61.Margin = New System.Windows.Forms.Padding(4)
        Me.TableLayoutPanel61.Name = "TableLayoutPanel61"
        Me.TableLayoutPanel61.RowCount = 1
        Me.TableLayoutPanel61.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel61.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel61.Size = New System.Drawing.Size(191, 64)
        Me.TableLayoutPanel61.TabIndex = 8
        '
        'rbHelp
        '
        Me.rbHelp.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbHelp.AutoSize = True
        Me.rbHelp.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbHelp.FlatAppearance.BorderSize = 0
        Me.rbHelp.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbHelp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbHelp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbHelp.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbHelp.ForeColor = System.Drawing.Color.Black
        Me.rbHelp.Image = My.Resources.Resources.IMSD_Help_Help
        Me.rbHelp.Location = New System.Drawing.Point(142, 4)
        Me.rbHelp.Margin = New System.Windows.Forms.Padding(4)
        Me.rbHelp.Name = "rbHelp"
        Me.rbHelp.Size = New System.Drawing.Size(45, 56)
        Me.rbHelp.TabIndex = 44
        Me.rbHelp.Text = "Help"
        Me.rbHelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbHelp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbWebsite
        '
        Me.rbWebsite.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbWebsite.AutoSize = True
        Me.rbWebsite.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbWebsite.FlatAppearance.BorderSize = 0
        Me.rbWebsite.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbWebsite.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbWebsite.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbWebsite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbWebsite.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbWebsite.ForeColor = System.Drawing.Color.Black
        Me.rbWebsite.Image = My.Resources.Resources.IMSD_Help_Website
        Me.rbWebsite.Location = New System.Drawing.Point(66, 4)
        Me.rbWebsite.Margin = New System.Windows.Forms.Padding(4)
        Me.rbWebsite.Name = "rbWebsite"
        Me.rbWebsite.Size = New System.Drawing.Size(68, 56)
        Me.rbWebsite.TabIndex = 46
        Me.rbWebsite.Text = "Website"
        Me.rbWebsite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbWebsite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbAbout
        '
        Me.rbAbout.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbAbout.AutoSize = True
        Me.rbAbout.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.rbAbout.FlatAppearance.BorderSize = 0
        Me.rbAbout.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAbout.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAbout.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.rbAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbAbout.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAbout.ForeColor = System.Drawing.Color.Black
        Me.rbAbout.Image = My.Resources.Resources.IMSD_Help_About
        Me.rbAbout.Location = New System.Drawing.Point(4, 4)
        Me.rbAbout.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAbout.Name = "rbAbout"
        Me.rbAbout.Size = New System.Drawing.Size(54, 56)
        Me.rbAbout.TabIndex = 45
        Me.rbAbout.Text = "About"
        Me.rbAbout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbAbout.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'rbpHelpOptions
        '
        Me.rbpHelpOptions.AutoSize = True
        Me.rbpHelpOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(228, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.rbpHelpOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbpHelpOptions.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbpHelpOptions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(9, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(138, Byte), Integer))
        Me.rbpHelpOptions.Location = New System.Drawing.Point(0, 105)
        Me.rbpHelpOptions.Margin = New System.Windows.Forms.Padding(0)
        Me.rbpHelpOptions.Name = "rbpHelpOptions"
        Me.rbpHelpOptions.Size = New System.Drawing.Size(199, 19)
        Me.rbpHelpOptions.TabIndex = 0
        Me.rbpHelpOptions.Text = "Options"
        Me.rbpHelpOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox101
        '
        Me.PictureBox101.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox101.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox101.BackgroundImage = CType(resources.GetObject("PictureBox101.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox101.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox101.ErrorImage = Nothing
        Me.PictureBox101.InitialImage = Nothing
        Me.PictureBox101.Location = New System.Drawing.Point(203, 105)
        Me.PictureBox101.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox101.Name = "PictureBox101"
        Me.PictureBox101.Size = New System.Drawing.Size(6, 19)
        Me.PictureBox101.TabIndex = 22
        Me.PictureBox101.TabStop = False
        '
        'PictureBox102
        '
        Me.PictureBox102.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox102.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox102.BackgroundImage = CType(resources.GetObject("PictureBox102.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox102.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox102.ErrorImage = Nothing
        Me.PictureBox102.InitialImage = Nothing
        Me.PictureBox102.Location = New System.Drawing.Point(326, 105)
        Me.PictureBox102.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.PictureBox102.Name = "PictureBox102"
    End Sub

End Class
