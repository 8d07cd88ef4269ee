<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlangSel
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
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lblVer = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.pbFrench = New System.Windows.Forms.PictureBox
        Me.lblFrench = New System.Windows.Forms.Label
        Me.pbEnglish = New System.Windows.Forms.PictureBox
        Me.lblEnglish = New System.Windows.Forms.Label
        Me.pbArabic = New System.Windows.Forms.PictureBox
        Me.lblArabic = New System.Windows.Forms.Label
        Me.pbJapanese = New System.Windows.Forms.PictureBox
        Me.lblJapanese = New System.Windows.Forms.Label
        Me.pbChinese = New System.Windows.Forms.PictureBox
        Me.lblChinese = New System.Windows.Forms.Label
        Me.pbPortugese = New System.Windows.Forms.PictureBox
        Me.lblPortugese = New System.Windows.Forms.Label
        Me.pbSpanish = New System.Windows.Forms.PictureBox
        Me.lblSpanish = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.lblPressure = New System.Windows.Forms.Label
        Me.lblFlow = New System.Windows.Forms.Label
        Me.lblTemperature = New System.Windows.Forms.Label
        Me.cmbSelectCurrency = New System.Windows.Forms.ComboBox
        Me.lblPermeateFlux = New System.Windows.Forms.Label
        Me.cmbPressure = New System.Windows.Forms.ComboBox
        Me.rbCustomUnit = New System.Windows.Forms.RadioButton
        Me.cmbFlow = New System.Windows.Forms.ComboBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.cmbTemperature = New System.Windows.Forms.ComboBox
        Me.rbAmerican = New System.Windows.Forms.RadioButton
        Me.cmbPermeateFlux = New System.Windows.Forms.ComboBox
        Me.rbMetric = New System.Windows.Forms.RadioButton
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.lblLicensedTo = New System.Windows.Forms.Label
        Me.tbOperator = New System.Windows.Forms.TextBox
        Me.lblOperator = New System.Windows.Forms.Label
        Me.tbLicensedTo = New System.Windows.Forms.TextBox
        Me.chkDoNotAsk = New System.Windows.Forms.CheckBox
        Me.gbSelectDefaultLanguage = New GalsaVik.lsLabel(Me.components)
        Me.gbSelectCurrency = New GalsaVik.lsLabel(Me.components)
        Me.gbDefaultsUnits = New GalsaVik.lsLabel(Me.components)
        Me.btnContinue = New GalsaVik.lsButton(Me.components)
        Me.lblSetupTitle = New GalsaVik.lsLabel(Me.components)
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.pbFrench, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbEnglish, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbArabic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbJapanese, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbChinese, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPortugese, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSpanish, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 400
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(216, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ToolTip1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(166, Byte), Integer))
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImage = My.Resources.Resources.Separator_V_Below_Setup
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox5.Location = New System.Drawing.Point(328, 208)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(264, 6)
        Me.PictureBox5.TabIndex = 132
        Me.PictureBox5.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.Separator_V_Above_Continue
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(36, 417)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(548, 6)
        Me.PictureBox2.TabIndex = 131
        Me.PictureBox2.TabStop = False
        '
        'lblVer
        '
        Me.lblVer.BackColor = System.Drawing.Color.Transparent
        Me.lblVer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.lblVer.Location = New System.Drawing.Point(211, 430)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(188, 17)
        Me.lblVer.TabIndex = 130
        Me.lblVer.Text = "Version.alpha 1"
        Me.lblVer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 215.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.pbFrench, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lblFrench, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.pbEnglish, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblEnglish, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pbArabic, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.lblArabic, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.pbJapanese, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.lblJapanese, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.pbChinese, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.lblChinese, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.pbPortugese, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPortugese, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.pbSpanish, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lblSpanish, 1, 2)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(36, 247)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 7
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(220, 164)
        Me.TableLayoutPanel1.TabIndex = 118
        '
        'pbFrench
        '
        Me.pbFrench.BackColor = System.Drawing.Color.Red
        Me.pbFrench.Location = New System.Drawing.Point(3, 31)
        Me.pbFrench.Name = "pbFrench"
        Me.pbFrench.Size = New System.Drawing.Size(6, 6)
        Me.pbFrench.TabIndex = 501
        Me.pbFrench.TabStop = False
        Me.pbFrench.Visible = False
        '
        'lblFrench
        '
        Me.lblFrench.AutoSize = True
        Me.lblFrench.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblFrench.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrench.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblFrench.Location = New System.Drawing.Point(23, 28)
        Me.lblFrench.Name = "lblFrench"
        Me.lblFrench.Size = New System.Drawing.Size(52, 13)
        Me.lblFrench.TabIndex = 104
        Me.lblFrench.Text = "français"
        '
        'pbEnglish
        '
        Me.pbEnglish.BackColor = System.Drawing.Color.Red
        Me.pbEnglish.Location = New System.Drawing.Point(3, 3)
        Me.pbEnglish.Name = "pbEnglish"
        Me.pbEnglish.Size = New System.Drawing.Size(6, 6)
        Me.pbEnglish.TabIndex = 44
        Me.pbEnglish.TabStop = False
        Me.pbEnglish.Visible = False
        '
        'lblEnglish
        '
        Me.lblEnglish.AutoSize = True
        Me.lblEnglish.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblEnglish.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnglish.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblEnglish.Location = New System.Drawing.Point(23, 0)
        Me.lblEnglish.Name = "lblEnglish"
        Me.lblEnglish.Size = New System.Drawing.Size(47, 13)
        Me.lblEnglish.TabIndex = 103
        Me.lblEnglish.Text = "English"
        '
        'pbArabic
        '
        Me.pbArabic.BackColor = System.Drawing.Color.Red
        Me.pbArabic.Location = New System.Drawing.Point(3, 171)
        Me.pbArabic.Name = "pbArabic"
        Me.pbArabic.Size = New System.Drawing.Size(6, 6)
        Me.pbArabic.TabIndex = 501
        Me.pbArabic.TabStop = False
        Me.pbArabic.Visible = False
        '
        'lblArabic
        '
        Me.lblArabic.AutoSize = True
        Me.lblArabic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblArabic.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArabic.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblArabic.Location = New System.Drawing.Point(23, 168)
        Me.lblArabic.Name = "lblArabic"
        Me.lblArabic.Size = New System.Drawing.Size(37, 13)
        Me.lblArabic.TabIndex = 109
        Me.lblArabic.Text = "العربية"
        Me.lblArabic.Visible = False
        '
        'pbJapanese
        '
        Me.pbJapanese.BackColor = System.Drawing.Color.Red
        Me.pbJapanese.Location = New System.Drawing.Point(3, 143)
        Me.pbJapanese.Name = "pbJapanese"
        Me.pbJapanese.Size = New System.Drawing.Size(6, 6)
        Me.pbJapanese.TabIndex = 501
        Me.pbJapanese.TabStop = False
        Me.pbJapanese.Visible = False
        '
        'lblJapanese
        '
        Me.lblJapanese.AutoSize = True
        Me.lblJapanese.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblJapanese.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJapanese.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblJapanese.Location = New System.Drawing.Point(23, 140)
        Me.lblJapanese.Name = "lblJapanese"
        Me.lblJapanese.Size = New System.Drawing.Size(35, 13)
        Me.lblJapanese.TabIndex = 108
        Me.lblJapanese.Text = "日本の"
        '
        'pbChinese
        '
        Me.pbChinese.BackColor = System.Drawing.Color.Red
        Me.pbChinese.Location = New System.Drawing.Point(3, 115)
        Me.pbChinese.Name = "pbChinese"
        Me.pbChinese.Size = New System.Drawing.Size(6, 6)
        Me.pbChinese.TabIndex = 47
        Me.pbChinese.TabStop = False
        Me.pbChinese.Visible = False
        '
        'lblChinese
        '
        Me.lblChinese.AutoSize = True
        Me.lblChinese.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblChinese.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChinese.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblChinese.Location = New System.Drawing.Point(23, 112)
        Me.lblChinese.Name = "lblChinese"
        Me.lblChinese.Size = New System.Drawing.Size(27, 13)
        Me.lblChinese.TabIndex = 107
        Me.lblChinese.Text = "中国"
        '
        'pbPortugese
        '
        Me.pbPortugese.BackColor = System.Drawing.Color.Red
        Me.pbPortugese.Location = New System.Drawing.Point(3, 87)
        Me.pbPortugese.Name = "pbPortugese"
        Me.pbPortugese.Size = New System.Drawing.Size(6, 6)
        Me.pbPortugese.TabIndex = 46
        Me.pbPortugese.TabStop = False
        Me.pbPortugese.Visible = False
        '
        'lblPortugese
        '
        Me.lblPortugese.AutoSize = True
        Me.lblPortugese.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblPortugese.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPortugese.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblPortugese.Location = New System.Drawing.Point(23, 84)
        Me.lblPortugese.Name = "lblPortugese"
        Me.lblPortugese.Size = New System.Drawing.Size(64, 13)
        Me.lblPortugese.TabIndex = 106
        Me.lblPortugese.Text = "Português"
        '
        'pbSpanish
        '
        Me.pbSpanish.BackColor = System.Drawing.Color.Red
        Me.pbSpanish.Location = New System.Drawing.Point(3, 59)
        Me.pbSpanish.Name = "pbSpanish"
        Me.pbSpanish.Size = New System.Drawing.Size(6, 6)
        Me.pbSpanish.TabIndex = 45
        Me.pbSpanish.TabStop = False
        Me.pbSpanish.Visible = False
        '
        'lblSpanish
        '
        Me.lblSpanish.AutoSize = True
        Me.lblSpanish.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblSpanish.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpanish.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblSpanish.Location = New System.Drawing.Point(23, 56)
        Me.lblSpanish.Name = "lblSpanish"
        Me.lblSpanish.Size = New System.Drawing.Size(51, 13)
        Me.lblSpanish.TabIndex = 105
        Me.lblSpanish.Text = "español"
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.BackgroundImage = My.Resources.Resources.Separator_V_Below_Setup
        Me.PictureBox7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox7.Location = New System.Drawing.Point(36, 208)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(264, 6)
        Me.PictureBox7.TabIndex = 127
        Me.PictureBox7.TabStop = False
        '
        'lblPressure
        '
        Me.lblPressure.AutoSize = True
        Me.lblPressure.BackColor = System.Drawing.Color.Transparent
        Me.lblPressure.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPressure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblPressure.Location = New System.Drawing.Point(328, 280)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(57, 13)
        Me.lblPressure.TabIndex = 113
        Me.lblPressure.Text = "Pressure"
        '
        'lblFlow
        '
        Me.lblFlow.AutoSize = True
        Me.lblFlow.BackColor = System.Drawing.Color.Transparent
        Me.lblFlow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFlow.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblFlow.Location = New System.Drawing.Point(328, 308)
        Me.lblFlow.Name = "lblFlow"
        Me.lblFlow.Size = New System.Drawing.Size(32, 13)
        Me.lblFlow.TabIndex = 114
        Me.lblFlow.Text = "Flow"
        '
        'lblTemperature
        '
        Me.lblTemperature.AutoSize = True
        Me.lblTemperature.BackColor = System.Drawing.Color.Transparent
        Me.lblTemperature.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemperature.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblTemperature.Location = New System.Drawing.Point(328, 338)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(81, 13)
        Me.lblTemperature.TabIndex = 115
        Me.lblTemperature.Text = "Temperature"
        '
        'cmbSelectCurrency
        '
        Me.cmbSelectCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelectCurrency.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbSelectCurrency.FormattingEnabled = True
        Me.cmbSelectCurrency.Items.AddRange(New Object() {"AFA - Afghanistan", "ALL - Albania", "DZD - Algeria", "USD - American Samoa", "EUR - Andorra", "AON - Angola", "XCD - Anguilla", "XCD - Antarctica", "XCD - Antigua and Barbuda", "ARS - Argentina", "AMD - Armenia", "AWG - Aruba", "AUD - Australia", "EUR - Austria", "AZM - Azerbaijan", "BSD - Bahamas", "BHD - Bahrain", "BDT - Bangladesh", "BBD - Barbados", "BYB - Belarus", "EUR - Belgium", "BZD - Belize", "XOF - Benin", "BMD - Bermuda", "BTN - Bhutan", "BOB - Bolivia", "BAM - Bosnia-Herzegovina", "BWP - Botswana", "NOK - Bouvet Island", "BRL - Brazil", "USD - British Indian Ocean Territory", "BND - Brunei Darussalam", "BGL - Bulgaria", "XOF - Burkina Faso", "BIF - Burundi", "KHR - Cambodia", "XAF - Cameroon", "CAD - Canada", "CVE - Cape Verde", "KYD - Cayman Islands", "XAF - Central African Republic", "XAF - Chad", "CLP - Chile", "CNY - China", "AUD - Christmas Island", "AUD - Cocos (Keeling) Islands", "COP - Colombia", "KMF - Comoros", "XAF - Congo", "CDF - Congo, Dem. Republic", "NZD - Cook Islands", "CRC - Costa Rica", "HRK - Croatia", "CUP - Cuba", "CYP - Cyprus", "CZK - Czech Rep.", "DKK - Denmark", "DJF - Djibouti", "XCD - Dominica", "DOP - Dominican Republic", "ECS - Ecuador", "EGP - Egypt", "SVC - El Salvador", "XAF - Equatorial Guinea", "ERN - Eritrea", "EEK - Estonia", "ETB - Ethiopia", "EUR - European Union", "FKP - Falkland Islands (Malvinas)", "DKK - Faroe Islands", "FJD - Fiji", "EUR - Finland", "EUR - France", "EUR - French Guiana", "EUR - French Southern Territories", "XAF - Gabon", "GMD - Gambia", "GEL - Georgia", "EUR - Germany", "GHC - Ghana", "GIP - Gibraltar", "GBP - Great Britain", "EUR - Greece", "DKK - Greenland", "XCD - Grenada", "EUR - Guadeloupe (French)", "USD - Guam (USA)", "QTQ - Guatemala", "GBP - Guernsey", "GNF - Guinea", "GWP - Guinea Bissau", "GYD - Guyana", "HTG - Haiti", "AUD - Heard Island and McDonald Islands", "HNL - Honduras", "HKD - Hong Kong", "HUF - Hungary", "ISK - Iceland", "INR - India", "IDR - Indonesia", "IRR - Iran", "IQD - Iraq", "EUR - Ireland", "GBP - Isle of Man", "ILS - Israel", "EUR - Italy", "XOF - Ivory Coast", "JMD - Jamaica", "JPY - Japan", "GBP - Jersey", "JOD - Jordan", "KZT - Kazakhstan", "KES - Kenya", "AUD - Kiribati", "KPW - Korea-North", "KRW - Korea-South", "KWD - Kuwait", "KGS - Kyrgyzstan", "LAK - Laos", "LVL - Latvia", "LBP - Lebanon", "LSL - Lesotho", "LRD - Liberia", "LYD - Libya", "CHF - Liechtenstein", "LTL - Lithuania", "EUR - Luxembourg", "MOP - Macau", "MKD - Macedonia", "MGF - Madagascar", "MWK - Malawi", "MYR - Malaysia", "MVR - Maldives", "XOF - Mali", "MTL - Malta", "USD - Marshall Islands", "EUR - Martinique (French)", "MRO - Mauritania", "MUR - Mauritius", "EUR - Mayotte", "MXN - Mexico", "USD - Micronesia", "MDL - Moldova", "EUR - Monaco", "MNT - Mongolia", "EUR - Montenegro", "XCD - Montserrat", "MAD - Morocco", "MZM - Mozambique", "MMK - Myanmar", "NAD - Namibia", "AUD - Nauru", "NPR - Nepal", "EUR - Netherlands", "ANG - Netherlands Antilles", "XPF - New Caledonia (French)", "NZD - New Zealand", "NIC - Nicaragua", "XOF - Niger", "NGN - Nigeria", "NZD - Niue", "AUD - Norfolk Island", "USD - Northern Mariana Islands", "NOK - Norway", "OMR - Oman", "PKR - Pakistan", "USD - Palau", "PAB - Panama", "PGK - Papua New Guinea", "PYG - Paraguay", "PEN - Peru", "PHP - Philippines", "NZD - Pitcairn Island", "PLZ - Poland", "XPF - Polynesia (French)", "EUR - Portugal", "USD - Puerto Rico", "QAR - Qatar", "EUR - Reunion (French)", "ROL - Romania", "RUR - Russia", "RWF - Rwanda", "SHP - Saint Helena", "XCD - Saint Kitts & Nevis Anguilla", "XCD - Saint Lucia", "EUR - Saint Pierre and Miquelon", "XCD - Saint Vincent & Grenadines", "WST - Samoa", "ITL - San Marino", "STD - Sao Tome and Principe", "SAR - Saudi Arabia", "XOF - Senegal", "RSD - Serbia", "SCR - Seychelles", "SLL - Sierra Leone", "SGD - Singapore", "SKK - Slovakia", "SIT - Slovenia", "SBD - Solomon Islands", "SOD - Somalia", "ZAR - South Africa", "GBP - South Georgia & South Sandwich Islands", "SSP - South Sudan", "EUR - Spain", "LKR - Sri Lanka", "SDD - Sudan", "SRG - Suriname", "NOK - Svalbard and Jan Mayen Islands", "SZL - Swaziland", "SEK - Sweden", "CHF - Switzerland", "SYP - Syria", "TWD - Taiwan", "TJR - Tajikistan", "TZS - Tanzania", "THB - Thailand", "XOF - Togo", "NZD - Tokelau", "TOP - Tonga", "TTD - Trinidad and Tobago", "TND - Tunisia", "TRL - Turkey", "TMM - Turkmenistan", "USD - Turks and Caicos Islands", "AUD - Tuvalu", "GBP - U.K.", "UGS - Uganda", "UAG - Ukraine", "AED - United Arab Emirates", "UYP - Uruguay", "USD - USA", "USD - USA Minor Outlying Islands", "UZS - Uzbekistan", "VUV - Vanuatu", "EUR - Vatican", "VUB - Venezuela", "VND - Vietnam", "USD - Virgin Islands (British)", "USD - Virgin Islands (USA)", "XPF - Wallis and Futuna Islands", "MAD - Western Sahara", "YER - Yemen", "ZMK - Zambia", "ZWD - Zimbabwe"})
        Me.cmbSelectCurrency.Location = New System.Drawing.Point(328, 174)
        Me.cmbSelectCurrency.Name = "cmbSelectCurrency"
        Me.cmbSelectCurrency.Size = New System.Drawing.Size(243, 21)
        Me.cmbSelectCurrency.TabIndex = 5
        '
        'lblPermeateFlux
        '
        Me.lblPermeateFlux.AutoSize = True
        Me.lblPermeateFlux.BackColor = System.Drawing.Color.Transparent
        Me.lblPermeateFlux.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermeateFlux.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.lblPermeateFlux.Location = New System.Drawing.Point(328, 367)
        Me.lblPermeateFlux.Name = "lblPermeateFlux"
        Me.lblPermeateFlux.Size = New System.Drawing.Size(89, 13)
        Me.lblPermeateFlux.TabIndex = 116
        Me.lblPermeateFlux.Text = "Permeate Flux"
        '
        'cmbPressure
        '
        Me.cmbPressure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPressure.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbPressure.FormattingEnabled = True
        Me.cmbPressure.Items.AddRange(New Object() {"psi", "bar"})
        Me.cmbPressure.Location = New System.Drawing.Point(464, 277)
        Me.cmbPressure.Name = "cmbPressure"
        Me.cmbPressure.Size = New System.Drawing.Size(69, 21)
        Me.cmbPressure.TabIndex = 6
        '
        'rbCustomUnit
        '
        Me.rbCustomUnit.BackColor = System.Drawing.Color.Transparent
        Me.rbCustomUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbCustomUnit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCustomUnit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.rbCustomUnit.Location = New System.Drawing.Point(508, 243)
        Me.rbCustomUnit.Name = "rbCustomUnit"
        Me.rbCustomUnit.Size = New System.Drawing.Size(81, 17)
        Me.rbCustomUnit.TabIndex = 5
        Me.rbCustomUnit.Text = "Custom"
        Me.rbCustomUnit.UseVisualStyleBackColor = False
        '
        'cmbFlow
        '
        Me.cmbFlow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFlow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbFlow.FormattingEnabled = True
        Me.cmbFlow.Items.AddRange(New Object() {"gpm", "gpd", "mgd", "migd", "m3/h", "m3/d", "mld"})
        Me.cmbFlow.Location = New System.Drawing.Point(464, 305)
        Me.cmbFlow.Name = "cmbFlow"
        Me.cmbFlow.Size = New System.Drawing.Size(69, 21)
        Me.cmbFlow.TabIndex = 7
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImage = My.Resources.Resources.Horizontal_Separator
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Location = New System.Drawing.Point(306, 151)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(3, 256)
        Me.PictureBox4.TabIndex = 121
        Me.PictureBox4.TabStop = False
        '
        'cmbTemperature
        '
        Me.cmbTemperature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTemperature.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbTemperature.FormattingEnabled = True
        Me.cmbTemperature.Items.AddRange(New Object() {"°C", "°F"})
        Me.cmbTemperature.Location = New System.Drawing.Point(464, 335)
        Me.cmbTemperature.Name = "cmbTemperature"
        Me.cmbTemperature.Size = New System.Drawing.Size(69, 21)
        Me.cmbTemperature.TabIndex = 8
        '
        'rbAmerican
        '
        Me.rbAmerican.BackColor = System.Drawing.Color.Transparent
        Me.rbAmerican.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbAmerican.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAmerican.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.rbAmerican.Location = New System.Drawing.Point(331, 243)
        Me.rbAmerican.Name = "rbAmerican"
        Me.rbAmerican.Size = New System.Drawing.Size(90, 17)
        Me.rbAmerican.TabIndex = 3
        Me.rbAmerican.Text = "American"
        Me.rbAmerican.UseVisualStyleBackColor = False
        '
        'cmbPermeateFlux
        '
        Me.cmbPermeateFlux.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPermeateFlux.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbPermeateFlux.FormattingEnabled = True
        Me.cmbPermeateFlux.Items.AddRange(New Object() {"gfd", "lmh"})
        Me.cmbPermeateFlux.Location = New System.Drawing.Point(464, 364)
        Me.cmbPermeateFlux.Name = "cmbPermeateFlux"
        Me.cmbPermeateFlux.Size = New System.Drawing.Size(69, 21)
        Me.cmbPermeateFlux.TabIndex = 9
        '
        'rbMetric
        '
        Me.rbMetric.BackColor = System.Drawing.Color.Transparent
        Me.rbMetric.Checked = True
        Me.rbMetric.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rbMetric.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMetric.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(85, Byte), Integer))
        Me.rbMetric.Location = New System.Drawing.Point(426, 243)
        Me.rbMetric.Name = "rbMetric"
        Me.rbMetric.Size = New System.Drawing.Size(68, 17)
        Me.rbMetric.TabIndex = 4
        Me.rbMetric.TabStop = True
        Me.rbMetric.Text = "Metric"
        Me.rbMetric.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImage = My.Resources.Resources.seprator_line_Horizontal1
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(28, 478)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(586, 2)
        Me.PictureBox3.TabIndex = 120
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.SetupIcon
        Me.PictureBox1.Location = New System.Drawing.Point(36, 159)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 50)
        Me.PictureBox1.TabIndex = 118
        Me.PictureBox1.TabStop = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 166.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblLicensedTo, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.tbOperator, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblOperator, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.tbLicensedTo, 1, 1)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(339, 25)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 23.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(259, 50)
        Me.TableLayoutPanel2.TabIndex = 117
        Me.TableLayoutPanel2.Visible = False
        '
        'lblLicensedTo
        '
        Me.lblLicensedTo.AutoSize = True
        Me.lblLicensedTo.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLicensedTo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicensedTo.ForeColor = System.Drawing.Color.Black
        Me.lblLicensedTo.Location = New System.Drawing.Point(3, 23)
        Me.lblLicensedTo.Name = "lblLicensedTo"
        Me.lblLicensedTo.Size = New System.Drawing.Size(71, 27)
        Me.lblLicensedTo.TabIndex = 101
        Me.lblLicensedTo.Text = "Licensed to"
        Me.lblLicensedTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbOperator
        '
        Me.tbOperator.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbOperator.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbOperator.Location = New System.Drawing.Point(96, 3)
        Me.tbOperator.Name = "tbOperator"
        Me.tbOperator.Size = New System.Drawing.Size(158, 18)
        Me.tbOperator.TabIndex = 0
        '
        'lblOperator
        '
        Me.lblOperator.AutoSize = True
        Me.lblOperator.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblOperator.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOperator.ForeColor = System.Drawing.Color.Black
        Me.lblOperator.Location = New System.Drawing.Point(3, 0)
        Me.lblOperator.Name = "lblOperator"
        Me.lblOperator.Size = New System.Drawing.Size(58, 23)
        Me.lblOperator.TabIndex = 100
        Me.lblOperator.Text = "Operator"
        Me.lblOperator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tbLicensedTo
        '
        Me.tbLicensedTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbLicensedTo.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLicensedTo.Location = New System.Drawing.Point(96, 26)
        Me.tbLicensedTo.Name = "tbLicensedTo"
        Me.tbLicensedTo.Size = New System.Drawing.Size(158, 18)
        Me.tbLicensedTo.TabIndex = 2
        '
        'chkDoNotAsk
        '
        Me.chkDoNotAsk.AutoSize = True
        Me.chkDoNotAsk.BackColor = System.Drawing.Color.Transparent
        Me.chkDoNotAsk.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.chkDoNotAsk.FlatAppearance.CheckedBackColor = System.Drawing.Color.Black
        Me.chkDoNotAsk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.chkDoNotAsk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.chkDoNotAsk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkDoNotAsk.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDoNotAsk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(69, Byte), Integer), CType(CType(99, Byte), Integer))
        Me.chkDoNotAsk.Location = New System.Drawing.Point(36, 430)
        Me.chkDoNotAsk.Name = "chkDoNotAsk"
        Me.chkDoNotAsk.Size = New System.Drawing.Size(120, 17)
        Me.chkDoNotAsk.TabIndex = 10
        Me.chkDoNotAsk.Text = "Do not ask again"
        Me.chkDoNotAsk.UseVisualStyleBackColor = False
        '
        'gbSelectDefaultLanguage
        '
        Me.gbSelectDefaultLanguage.AutoSize = True
        Me.gbSelectDefaultLanguage.BackColor = System.Drawing.Color.Transparent
        Me.gbSelectDefaultLanguage.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSelectDefaultLanguage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.gbSelectDefaultLanguage.Location = New System.Drawing.Point(36, 220)
        Me.gbSelectDefaultLanguage.Name = "gbSelectDefaultLanguage"
        Me.gbSelectDefaultLanguage.Size = New System.Drawing.Size(123, 14)
        Me.gbSelectDefaultLanguage.TabIndex = 128
        Me.gbSelectDefaultLanguage.Text = "Default Language"
        '
        'gbSelectCurrency
        '
        Me.gbSelectCurrency.AutoSize = True
        Me.gbSelectCurrency.BackColor = System.Drawing.Color.Transparent
        Me.gbSelectCurrency.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSelectCurrency.ForeColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.gbSelectCurrency.Location = New System.Drawing.Point(326, 151)
        Me.gbSelectCurrency.Name = "gbSelectCurrency"
        Me.gbSelectCurrency.Size = New System.Drawing.Size(112, 14)
        Me.gbSelectCurrency.TabIndex = 123
        Me.gbSelectCurrency.Text = "Select Currency"
        '
        'gbDefaultsUnits
        '
        Me.gbDefaultsUnits.AutoSize = True
        Me.gbDefaultsUnits.BackColor = System.Drawing.Color.Transparent
        Me.gbDefaultsUnits.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDefaultsUnits.ForeColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(94, Byte), Integer))
        Me.gbDefaultsUnits.Location = New System.Drawing.Point(328, 220)
        Me.gbDefaultsUnits.Name = "gbDefaultsUnits"
        Me.gbDefaultsUnits.Size = New System.Drawing.Size(93, 14)
        Me.gbDefaultsUnits.TabIndex = 122
        Me.gbDefaultsUnits.Text = "Default Units"
        '
        'btnContinue
        '
        Me.btnContinue.BackgroundImage = My.Resources.Resources.Continue_Button1
        Me.btnContinue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnContinue.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnContinue.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinue.ForeColor = System.Drawing.Color.White
        Me.btnContinue.Location = New System.Drawing.Point(471, 426)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(100, 22)
        Me.btnContinue.TabIndex = 133
        Me.btnContinue.Text = " Continue"
        Me.btnContinue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnContinue.UseVisualStyleBackColor = True
        '
        'lblSetupTitle
        '
        Me.lblSetupTitle.AutoSize = True
        Me.lblSetupTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblSetupTitle.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetupTitle.ForeColor = System.Drawing.Color.White
        Me.lblSetupTitle.Location = New System.Drawing.Point(83, 161)
        Me.lblSetupTitle.Name = "lblSetupTitle"
        Me.lblSetupTitle.Size = New System.Drawing.Size(88, 35)
        Me.lblSetupTitle.TabIndex = 140
        Me.lblSetupTitle.Text = "Setup"
        '
        'frmlangSel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.SetupBG
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(610, 455)
        Me.Controls.Add(Me.lblSetupTitle)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblVer)
        Me.Controls.Add(Me.gbSelectDefaultLanguage)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.lblPressure)
        Me.Controls.Add(Me.lblFlow)
        Me.Controls.Add(Me.gbSelectCurrency)
        Me.Controls.Add(Me.lblTemperature)
        Me.Controls.Add(Me.cmbSelectCurrency)
        Me.Controls.Add(Me.lblPermeateFlux)
        Me.Controls.Add(Me.gbDefaultsUnits)
        Me.Controls.Add(Me.cmbPressure)
        Me.Controls.Add(Me.rbCustomUnit)
        Me.Controls.Add(Me.cmbFlow)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.cmbTemperature)
        Me.Controls.Add(Me.rbAmerican)
        Me.Controls.Add(Me.cmbPermeateFlux)
        Me.Controls.Add(Me.rbMetric)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.chkDoNotAsk)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmlangSel"
        Me.Text = "MelriTix"
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.pbFrench, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbEnglish, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbArabic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbJapanese, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbChinese, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPortugese, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSpanish, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pbEnglish As System.Windows.Forms.PictureBox
    Friend WithEvents lblEnglish As System.Windows.Forms.Label
    Friend WithEvents lblSpanish As System.Windows.Forms.Label
    Friend WithEvents lblPortugese As System.Windows.Forms.Label
    Friend WithEvents lblChinese As System.Windows.Forms.Label
    Friend WithEvents pbSpanish As System.Windows.Forms.PictureBox
    Friend WithEvents pbPortugese As System.Windows.Forms.PictureBox
    Friend WithEvents pbChinese As System.Windows.Forms.PictureBox
    Private WithEvents lblPressure As System.Windows.Forms.Label
    Private WithEvents lblFlow As System.Windows.Forms.Label
    Private WithEvents lblTemperature As System.Windows.Forms.Label
    Private WithEvents lblPermeateFlux As System.Windows.Forms.Label
    Private WithEvents cmbPressure As System.Windows.Forms.ComboBox
    Private WithEvents cmbFlow As System.Windows.Forms.ComboBox
    Private WithEvents cmbTemperature As System.Windows.Forms.ComboBox
    Private WithEvents cmbPermeateFlux As System.Windows.Forms.ComboBox
    Friend WithEvents chkDoNotAsk As System.Windows.Forms.CheckBox
    Friend WithEvents rbAmerican As System.Windows.Forms.RadioButton
    Friend WithEvents rbMetric As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbOperator As System.Windows.Forms.TextBox
    Friend WithEvents lblOperator As System.Windows.Forms.Label
    Friend WithEvents lblJapanese As System.Windows.Forms.Label
    Friend WithEvents lblArabic As System.Windows.Forms.Label
    Friend WithEvents pbArabic As System.Windows.Forms.PictureBox
    Friend WithEvents pbJapanese As System.Windows.Forms.PictureBox
    Friend WithEvents pbFrench As System.Windows.Forms.PictureBox
    Friend WithEvents lblFrench As System.Windows.Forms.Label
    Friend WithEvents lblLicensedTo As System.Windows.Forms.Label
    Friend WithEvents tbLicensedTo As System.Windows.Forms.TextBox
    Friend WithEvents cmbSelectCurrency As System.Windows.Forms.ComboBox
    Friend WithEvents rbCustomUnit As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents gbDefaultsUnits As GalsaVik.lsLabel
    Friend WithEvents gbSelectCurrency As GalsaVik.lsLabel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents gbSelectDefaultLanguage As GalsaVik.lsLabel
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents btnContinue As GalsaVik.lsButton
    Friend WithEvents lblSetupTitle As GalsaVik.lsLabel
End Class
