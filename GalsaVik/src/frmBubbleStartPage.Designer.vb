<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBubbleStartPage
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
        Me.components = New System.ComponentModel.Container()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tlpHelpOptions = New System.Windows.Forms.TableLayoutPanel()
        Me.lblQuickStartGuide = New System.Windows.Forms.Label()
        Me.PictureBox16 = New System.Windows.Forms.PictureBox()
        Me.lblTechSer = New System.Windows.Forms.Label()
        Me.lblTechApp = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.lblEleSpecification = New System.Windows.Forms.Label()
        Me.lblTechPapers = New System.Windows.Forms.Label()
        Me.lblROData = New System.Windows.Forms.Label()
        Me.lblAllTopics = New System.Windows.Forms.Label()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.lblNewFeaturesInIMSD1 = New System.Windows.Forms.Label()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.lblDesignGuide = New System.Windows.Forms.Label()
        Me.lblOpenProject = New System.Windows.Forms.Label()
        Me.lblNewProject = New System.Windows.Forms.Label()
        Me.lblWebsite = New System.Windows.Forms.Label()
        Me.tlpRecentProjects = New System.Windows.Forms.TableLayoutPanel()
        Me.pbRecentProject6 = New System.Windows.Forms.PictureBox()
        Me.lblRecentProject1 = New System.Windows.Forms.Label()
        Me.pbRecentProject5 = New System.Windows.Forms.PictureBox()
        Me.lblRecentProject2 = New System.Windows.Forms.Label()
        Me.pbRecentProject4 = New System.Windows.Forms.PictureBox()
        Me.lblRecentProject3 = New System.Windows.Forms.Label()
        Me.pbRecentProject3 = New System.Windows.Forms.PictureBox()
        Me.lblRecentProject4 = New System.Windows.Forms.Label()
        Me.pbRecentProject2 = New System.Windows.Forms.PictureBox()
        Me.lblRecentProject5 = New System.Windows.Forms.Label()
        Me.pbRecentProject1 = New System.Windows.Forms.PictureBox()
        Me.lblRecentProject6 = New System.Windows.Forms.Label()
        Me.lblRecent = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.lblContactUs = New System.Windows.Forms.Label()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.lblVer = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.PictureBox28 = New System.Windows.Forms.PictureBox()
        Me.PictureBox29 = New System.Windows.Forms.PictureBox()
        Me.pbProjectImage = New System.Windows.Forms.PictureBox()
        Me.tlpProjects = New System.Windows.Forms.TableLayoutPanel()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.lblTimePro = New System.Windows.Forms.Label()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.lblDateCreated = New System.Windows.Forms.Label()
        Me.lblCreatedBy = New System.Windows.Forms.Label()
        Me.lblTimeCreated = New System.Windows.Forms.Label()
        Me.lblCreated = New System.Windows.Forms.Label()
        Me.lblRemark = New System.Windows.Forms.Label()
        Me.lblDatePro = New System.Windows.Forms.Label()
        Me.lblFilePath = New System.Windows.Forms.Label()
        Me.lblProjects = New System.Windows.Forms.Label()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.btnOptionsCancel = New GalsaVik.lsButton(Me.components)
        Me.lblROProjectsTitle = New GalsaVik.lsLabel(Me.components)
        Me.lblHelpTitle = New GalsaVik.lsLabel(Me.components)
        Me.tlpHelpOptions.SuspendLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpRecentProjects.SuspendLayout()
        CType(Me.pbRecentProject6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRecentProject5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRecentProject4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRecentProject3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRecentProject2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRecentProject1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProjectImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tlpProjects.SuspendLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'tlpHelpOptions
        '
        Me.tlpHelpOptions.BackColor = System.Drawing.Color.Transparent
        Me.tlpHelpOptions.ColumnCount = 2
        Me.tlpHelpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpHelpOptions.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 264.0!))
        Me.tlpHelpOptions.Controls.Add(Me.lblQuickStartGuide, 1, 7)
        Me.tlpHelpOptions.Controls.Add(Me.PictureBox16, 0, 8)
        Me.tlpHelpOptions.Controls.Add(Me.lblTechSer, 1, 0)
        Me.tlpHelpOptions.Controls.Add(Me.lblTechApp, 1, 1)
        Me.tlpHelpOptions.Controls.Add(Me.PictureBox5, 0, 0)
        Me.tlpHelpOptions.Controls.Add(Me.PictureBox6, 0, 1)
        Me.tlpHelpOptions.Controls.Add(Me.lblEleSpecification, 1, 2)
        Me.tlpHelpOptions.Controls.Add(Me.lblTechPapers, 1, 3)
        Me.tlpHelpOptions.Controls.Add(Me.lblROData, 1, 4)
        Me.tlpHelpOptions.Controls.Add(Me.lblAllTopics, 1, 5)
        Me.tlpHelpOptions.Controls.Add(Me.PictureBox8, 0, 2)
        Me.tlpHelpOptions.Controls.Add(Me.PictureBox7, 0, 7)
        Me.tlpHelpOptions.Controls.Add(Me.PictureBox9, 0, 3)
        Me.tlpHelpOptions.Controls.Add(Me.PictureBox10, 0, 4)
        Me.tlpHelpOptions.Controls.Add(Me.PictureBox11, 0, 5)
        Me.tlpHelpOptions.Controls.Add(Me.lblNewFeaturesInIMSD1, 1, 6)
        Me.tlpHelpOptions.Controls.Add(Me.PictureBox12, 0, 6)
        Me.tlpHelpOptions.Controls.Add(Me.lblDesignGuide, 1, 8)
        Me.tlpHelpOptions.Location = New System.Drawing.Point(412, 193)
        Me.tlpHelpOptions.Name = "tlpHelpOptions"
        Me.tlpHelpOptions.RowCount = 9
        Me.tlpHelpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.tlpHelpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.tlpHelpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.tlpHelpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.tlpHelpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.tlpHelpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.tlpHelpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.tlpHelpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.tlpHelpOptions.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 19.0!))
        Me.tlpHelpOptions.Size = New System.Drawing.Size(284, 174)
        Me.tlpHelpOptions.TabIndex = 0
        '
        'lblQuickStartGuide
        '
        Me.lblQuickStartGuide.AutoSize = True
        Me.lblQuickStartGuide.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuickStartGuide.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblQuickStartGuide.Location = New System.Drawing.Point(23, 133)
        Me.lblQuickStartGuide.Name = "lblQuickStartGuide"
        Me.lblQuickStartGuide.Size = New System.Drawing.Size(108, 13)
        Me.lblQuickStartGuide.TabIndex = 44
        Me.lblQuickStartGuide.Text = "Quick Start Guide"
        '
        'PictureBox16
        '
        Me.PictureBox16.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox16.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox16.Location = New System.Drawing.Point(3, 155)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox16.TabIndex = 45
        Me.PictureBox16.TabStop = False
        Me.PictureBox16.Visible = False
        '
        'lblTechSer
        '
        Me.lblTechSer.AutoSize = True
        Me.lblTechSer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTechSer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblTechSer.Location = New System.Drawing.Point(23, 0)
        Me.lblTechSer.Name = "lblTechSer"
        Me.lblTechSer.Size = New System.Drawing.Size(159, 13)
        Me.lblTechSer.TabIndex = 12
        Me.lblTechSer.Text = "Technical Services Bulletin"
        '
        'lblTechApp
        '
        Me.lblTechApp.AutoSize = True
        Me.lblTechApp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTechApp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblTechApp.Location = New System.Drawing.Point(23, 19)
        Me.lblTechApp.Name = "lblTechApp"
        Me.lblTechApp.Size = New System.Drawing.Size(172, 13)
        Me.lblTechApp.TabIndex = 13
        Me.lblTechApp.Text = "Technical Application Bulletin"
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox5.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox5.TabIndex = 35
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox6.Location = New System.Drawing.Point(3, 22)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox6.TabIndex = 36
        Me.PictureBox6.TabStop = False
        '
        'lblEleSpecification
        '
        Me.lblEleSpecification.AutoSize = True
        Me.lblEleSpecification.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEleSpecification.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblEleSpecification.Location = New System.Drawing.Point(23, 38)
        Me.lblEleSpecification.Name = "lblEleSpecification"
        Me.lblEleSpecification.Size = New System.Drawing.Size(178, 13)
        Me.lblEleSpecification.TabIndex = 15
        Me.lblEleSpecification.Text = "Elements Specification Sheets"
        '
        'lblTechPapers
        '
        Me.lblTechPapers.AutoSize = True
        Me.lblTechPapers.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTechPapers.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblTechPapers.Location = New System.Drawing.Point(23, 57)
        Me.lblTechPapers.Name = "lblTechPapers"
        Me.lblTechPapers.Size = New System.Drawing.Size(103, 13)
        Me.lblTechPapers.TabIndex = 16
        Me.lblTechPapers.Text = "Technical Papers"
        '
        'lblROData
        '
        Me.lblROData.AutoSize = True
        Me.lblROData.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblROData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblROData.Location = New System.Drawing.Point(23, 76)
        Me.lblROData.Name = "lblROData"
        Me.lblROData.Size = New System.Drawing.Size(184, 13)
        Me.lblROData.TabIndex = 17
        Me.lblROData.Text = "ROdata Normalization Program"
        '
        'lblAllTopics
        '
        Me.lblAllTopics.AutoSize = True
        Me.lblAllTopics.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllTopics.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblAllTopics.Location = New System.Drawing.Point(23, 95)
        Me.lblAllTopics.Name = "lblAllTopics"
        Me.lblAllTopics.Size = New System.Drawing.Size(136, 13)
        Me.lblAllTopics.TabIndex = 18
        Me.lblAllTopics.Text = "RO Design Help Topics"
        '
        'PictureBox8
        '
        Me.PictureBox8.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox8.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox8.Location = New System.Drawing.Point(3, 41)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox8.TabIndex = 38
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox7.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox7.Location = New System.Drawing.Point(3, 136)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox7.TabIndex = 37
        Me.PictureBox7.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox9.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox9.Location = New System.Drawing.Point(3, 60)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox9.TabIndex = 39
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox10.Location = New System.Drawing.Point(3, 79)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox10.TabIndex = 40
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox11.Location = New System.Drawing.Point(3, 98)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox11.TabIndex = 41
        Me.PictureBox11.TabStop = False
        '
        'lblNewFeaturesInIMSD1
        '
        Me.lblNewFeaturesInIMSD1.AutoSize = True
        Me.lblNewFeaturesInIMSD1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewFeaturesInIMSD1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblNewFeaturesInIMSD1.Location = New System.Drawing.Point(23, 114)
        Me.lblNewFeaturesInIMSD1.Name = "lblNewFeaturesInIMSD1"
        Me.lblNewFeaturesInIMSD1.Size = New System.Drawing.Size(196, 13)
        Me.lblNewFeaturesInIMSD1.TabIndex = 43
        Me.lblNewFeaturesInIMSD1.Text = "New Features in MelriTix 2018"
        '
        'PictureBox12
        '
        Me.PictureBox12.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox12.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox12.Location = New System.Drawing.Point(3, 117)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox12.TabIndex = 42
        Me.PictureBox12.TabStop = False
        '
        'lblDesignGuide
        '
        Me.lblDesignGuide.AutoSize = True
        Me.lblDesignGuide.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignGuide.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblDesignGuide.Location = New System.Drawing.Point(23, 152)
        Me.lblDesignGuide.Name = "lblDesignGuide"
        Me.lblDesignGuide.Size = New System.Drawing.Size(199, 13)
        Me.lblDesignGuide.TabIndex = 14
        Me.lblDesignGuide.Text = "Design Guidelines and Limitations"
        Me.lblDesignGuide.Visible = False
        '
        'lblOpenProject
        '
        Me.lblOpenProject.AutoSize = True
        Me.lblOpenProject.BackColor = System.Drawing.Color.Transparent
        Me.lblOpenProject.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenProject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblOpenProject.Location = New System.Drawing.Point(23, 20)
        Me.lblOpenProject.Name = "lblOpenProject"
        Me.lblOpenProject.Size = New System.Drawing.Size(81, 13)
        Me.lblOpenProject.TabIndex = 3
        Me.lblOpenProject.Text = "Open Project"
        '
        'lblNewProject
        '
        Me.lblNewProject.AutoSize = True
        Me.lblNewProject.BackColor = System.Drawing.Color.Transparent
        Me.lblNewProject.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewProject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblNewProject.Location = New System.Drawing.Point(23, 0)
        Me.lblNewProject.Name = "lblNewProject"
        Me.lblNewProject.Size = New System.Drawing.Size(75, 13)
        Me.lblNewProject.TabIndex = 2
        Me.lblNewProject.Text = "New Project"
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lblWebsite.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebsite.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblWebsite.Location = New System.Drawing.Point(80, 552)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(52, 13)
        Me.lblWebsite.TabIndex = 1
        Me.lblWebsite.Text = "Website"
        '
        'tlpRecentProjects
        '
        Me.tlpRecentProjects.BackColor = System.Drawing.Color.Transparent
        Me.tlpRecentProjects.ColumnCount = 2
        Me.tlpRecentProjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecentProjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 274.0!))
        Me.tlpRecentProjects.Controls.Add(Me.pbRecentProject6, 0, 5)
        Me.tlpRecentProjects.Controls.Add(Me.lblRecentProject1, 1, 0)
        Me.tlpRecentProjects.Controls.Add(Me.pbRecentProject5, 0, 4)
        Me.tlpRecentProjects.Controls.Add(Me.lblRecentProject2, 1, 1)
        Me.tlpRecentProjects.Controls.Add(Me.pbRecentProject4, 0, 3)
        Me.tlpRecentProjects.Controls.Add(Me.lblRecentProject3, 1, 2)
        Me.tlpRecentProjects.Controls.Add(Me.pbRecentProject3, 0, 2)
        Me.tlpRecentProjects.Controls.Add(Me.lblRecentProject4, 1, 3)
        Me.tlpRecentProjects.Controls.Add(Me.pbRecentProject2, 0, 1)
        Me.tlpRecentProjects.Controls.Add(Me.lblRecentProject5, 1, 4)
        Me.tlpRecentProjects.Controls.Add(Me.pbRecentProject1, 0, 0)
        Me.tlpRecentProjects.Controls.Add(Me.lblRecentProject6, 1, 5)
        Me.tlpRecentProjects.Location = New System.Drawing.Point(55, 405)
        Me.tlpRecentProjects.Name = "tlpRecentProjects"
        Me.tlpRecentProjects.RowCount = 6
        Me.tlpRecentProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecentProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecentProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecentProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecentProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecentProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpRecentProjects.Size = New System.Drawing.Size(215, 119)
        Me.tlpRecentProjects.TabIndex = 5
        '
        'pbRecentProject6
        '
        Me.pbRecentProject6.BackColor = System.Drawing.Color.Transparent
        Me.pbRecentProject6.Image = My.Resources.Resources.bullet_arrow
        Me.pbRecentProject6.Location = New System.Drawing.Point(3, 103)
        Me.pbRecentProject6.Name = "pbRecentProject6"
        Me.pbRecentProject6.Size = New System.Drawing.Size(13, 13)
        Me.pbRecentProject6.TabIndex = 133
        Me.pbRecentProject6.TabStop = False
        Me.pbRecentProject6.Visible = False
        '
        'lblRecentProject1
        '
        Me.lblRecentProject1.AutoSize = True
        Me.lblRecentProject1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRecentProject1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecentProject1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblRecentProject1.Location = New System.Drawing.Point(23, 0)
        Me.lblRecentProject1.Name = "lblRecentProject1"
        Me.lblRecentProject1.Size = New System.Drawing.Size(27, 13)
        Me.lblRecentProject1.TabIndex = 4
        Me.lblRecentProject1.Text = "F_1"
        Me.lblRecentProject1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbRecentProject5
        '
        Me.pbRecentProject5.BackColor = System.Drawing.Color.Transparent
        Me.pbRecentProject5.Image = My.Resources.Resources.bullet_arrow
        Me.pbRecentProject5.Location = New System.Drawing.Point(3, 83)
        Me.pbRecentProject5.Name = "pbRecentProject5"
        Me.pbRecentProject5.Size = New System.Drawing.Size(13, 13)
        Me.pbRecentProject5.TabIndex = 132
        Me.pbRecentProject5.TabStop = False
        Me.pbRecentProject5.Visible = False
        '
        'lblRecentProject2
        '
        Me.lblRecentProject2.AutoSize = True
        Me.lblRecentProject2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRecentProject2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecentProject2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblRecentProject2.Location = New System.Drawing.Point(23, 20)
        Me.lblRecentProject2.Name = "lblRecentProject2"
        Me.lblRecentProject2.Size = New System.Drawing.Size(27, 13)
        Me.lblRecentProject2.TabIndex = 5
        Me.lblRecentProject2.Text = "F_2"
        Me.lblRecentProject2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbRecentProject4
        '
        Me.pbRecentProject4.BackColor = System.Drawing.Color.Transparent
        Me.pbRecentProject4.Image = My.Resources.Resources.bullet_arrow
        Me.pbRecentProject4.Location = New System.Drawing.Point(3, 63)
        Me.pbRecentProject4.Name = "pbRecentProject4"
        Me.pbRecentProject4.Size = New System.Drawing.Size(13, 13)
        Me.pbRecentProject4.TabIndex = 131
        Me.pbRecentProject4.TabStop = False
        Me.pbRecentProject4.Visible = False
        '
        'lblRecentProject3
        '
        Me.lblRecentProject3.AutoSize = True
        Me.lblRecentProject3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRecentProject3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecentProject3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblRecentProject3.Location = New System.Drawing.Point(23, 40)
        Me.lblRecentProject3.Name = "lblRecentProject3"
        Me.lblRecentProject3.Size = New System.Drawing.Size(27, 13)
        Me.lblRecentProject3.TabIndex = 6
        Me.lblRecentProject3.Text = "F_3"
        Me.lblRecentProject3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbRecentProject3
        '
        Me.pbRecentProject3.BackColor = System.Drawing.Color.Transparent
        Me.pbRecentProject3.Image = My.Resources.Resources.bullet_arrow
        Me.pbRecentProject3.Location = New System.Drawing.Point(3, 43)
        Me.pbRecentProject3.Name = "pbRecentProject3"
        Me.pbRecentProject3.Size = New System.Drawing.Size(13, 13)
        Me.pbRecentProject3.TabIndex = 130
        Me.pbRecentProject3.TabStop = False
        Me.pbRecentProject3.Visible = False
        '
        'lblRecentProject4
        '
        Me.lblRecentProject4.AutoSize = True
        Me.lblRecentProject4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRecentProject4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecentProject4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblRecentProject4.Location = New System.Drawing.Point(23, 60)
        Me.lblRecentProject4.Name = "lblRecentProject4"
        Me.lblRecentProject4.Size = New System.Drawing.Size(27, 13)
        Me.lblRecentProject4.TabIndex = 7
        Me.lblRecentProject4.Text = "F_4"
        Me.lblRecentProject4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbRecentProject2
        '
        Me.pbRecentProject2.BackColor = System.Drawing.Color.Transparent
        Me.pbRecentProject2.Image = My.Resources.Resources.bullet_arrow
        Me.pbRecentProject2.Location = New System.Drawing.Point(3, 23)
        Me.pbRecentProject2.Name = "pbRecentProject2"
        Me.pbRecentProject2.Size = New System.Drawing.Size(13, 13)
        Me.pbRecentProject2.TabIndex = 129
        Me.pbRecentProject2.TabStop = False
        Me.pbRecentProject2.Visible = False
        '
        'lblRecentProject5
        '
        Me.lblRecentProject5.AutoSize = True
        Me.lblRecentProject5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRecentProject5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecentProject5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblRecentProject5.Location = New System.Drawing.Point(23, 80)
        Me.lblRecentProject5.Name = "lblRecentProject5"
        Me.lblRecentProject5.Size = New System.Drawing.Size(27, 13)
        Me.lblRecentProject5.TabIndex = 8
        Me.lblRecentProject5.Text = "F_5"
        Me.lblRecentProject5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbRecentProject1
        '
        Me.pbRecentProject1.BackColor = System.Drawing.Color.Transparent
        Me.pbRecentProject1.Image = My.Resources.Resources.bullet_arrow
        Me.pbRecentProject1.Location = New System.Drawing.Point(3, 3)
        Me.pbRecentProject1.Name = "pbRecentProject1"
        Me.pbRecentProject1.Size = New System.Drawing.Size(13, 13)
        Me.pbRecentProject1.TabIndex = 128
        Me.pbRecentProject1.TabStop = False
        Me.pbRecentProject1.Visible = False
        '
        'lblRecentProject6
        '
        Me.lblRecentProject6.AutoSize = True
        Me.lblRecentProject6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRecentProject6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecentProject6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblRecentProject6.Location = New System.Drawing.Point(23, 100)
        Me.lblRecentProject6.Name = "lblRecentProject6"
        Me.lblRecentProject6.Size = New System.Drawing.Size(27, 13)
        Me.lblRecentProject6.TabIndex = 9
        Me.lblRecentProject6.Text = "F_6"
        Me.lblRecentProject6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRecent
        '
        Me.lblRecent.AutoSize = True
        Me.lblRecent.BackColor = System.Drawing.Color.Transparent
        Me.lblRecent.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.lblRecent.Location = New System.Drawing.Point(56, 378)
        Me.lblRecent.Name = "lblRecent"
        Me.lblRecent.Size = New System.Drawing.Size(135, 14)
        Me.lblRecent.TabIndex = 9
        Me.lblRecent.Text = "Recent RO Projects"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.RoIcon
        Me.PictureBox1.Location = New System.Drawing.Point(56, 230)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(46, 56)
        Me.PictureBox1.TabIndex = 31
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.HelpIcon
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(401, 134)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(58, 58)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 32
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.Resources.Membrance_Icon
        Me.PictureBox3.Location = New System.Drawing.Point(55, 548)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox3.TabIndex = 33
        Me.PictureBox3.TabStop = False
        '
        'lblContactUs
        '
        Me.lblContactUs.AutoSize = True
        Me.lblContactUs.BackColor = System.Drawing.Color.Transparent
        Me.lblContactUs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblContactUs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactUs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblContactUs.Location = New System.Drawing.Point(251, 552)
        Me.lblContactUs.Name = "lblContactUs"
        Me.lblContactUs.Size = New System.Drawing.Size(107, 13)
        Me.lblContactUs.TabIndex = 42
        Me.lblContactUs.Text = "+1 555-010-0100"
        '
        'PictureBox14
        '
        Me.PictureBox14.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox14.BackgroundImage = My.Resources.Resources.Separator_H
        Me.PictureBox14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox14.Location = New System.Drawing.Point(379, 186)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(4, 165)
        Me.PictureBox14.TabIndex = 122
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox15.BackgroundImage = My.Resources.Resources.Separator_V
        Me.PictureBox15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox15.Location = New System.Drawing.Point(55, 369)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(660, 4)
        Me.PictureBox15.TabIndex = 123
        Me.PictureBox15.TabStop = False
        '
        'lblVer
        '
        Me.lblVer.AutoSize = True
        Me.lblVer.BackColor = System.Drawing.Color.Transparent
        Me.lblVer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblVer.Location = New System.Drawing.Point(420, 550)
        Me.lblVer.Name = "lblVer"
        Me.lblVer.Size = New System.Drawing.Size(96, 13)
        Me.lblVer.TabIndex = 125
        Me.lblVer.Text = "Version.alpha 1"
        Me.lblVer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 274.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox28, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.PictureBox29, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblNewProject, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblOpenProject, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(55, 293)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(218, 40)
        Me.TableLayoutPanel1.TabIndex = 128
        '
        'PictureBox28
        '
        Me.PictureBox28.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox28.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox28.Location = New System.Drawing.Point(3, 23)
        Me.PictureBox28.Name = "PictureBox28"
        Me.PictureBox28.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox28.TabIndex = 129
        Me.PictureBox28.TabStop = False
        '
        'PictureBox29
        '
        Me.PictureBox29.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox29.Image = My.Resources.Resources.bullet_arrow
        Me.PictureBox29.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox29.Name = "PictureBox29"
        Me.PictureBox29.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox29.TabIndex = 128
        Me.PictureBox29.TabStop = False
        '
        'pbProjectImage
        '
        Me.pbProjectImage.Image = My.Resources.Resources.rsz_wellwater
        Me.pbProjectImage.Location = New System.Drawing.Point(279, 405)
        Me.pbProjectImage.Name = "pbProjectImage"
        Me.pbProjectImage.Size = New System.Drawing.Size(99, 105)
        Me.pbProjectImage.TabIndex = 131
        Me.pbProjectImage.TabStop = False
        Me.pbProjectImage.Visible = False
        '
        'tlpProjects
        '
        Me.tlpProjects.BackColor = System.Drawing.Color.Transparent
        Me.tlpProjects.ColumnCount = 2
        Me.tlpProjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.tlpProjects.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.tlpProjects.Controls.Add(Me.lblFileName, 1, 4)
        Me.tlpProjects.Controls.Add(Me.lblTimePro, 1, 1)
        Me.tlpProjects.Controls.Add(Me.lblRemarks, 1, 3)
        Me.tlpProjects.Controls.Add(Me.lblDateCreated, 0, 0)
        Me.tlpProjects.Controls.Add(Me.lblCreatedBy, 1, 2)
        Me.tlpProjects.Controls.Add(Me.lblTimeCreated, 0, 1)
        Me.tlpProjects.Controls.Add(Me.lblCreated, 0, 2)
        Me.tlpProjects.Controls.Add(Me.lblRemark, 0, 3)
        Me.tlpProjects.Controls.Add(Me.lblDatePro, 1, 0)
        Me.tlpProjects.Controls.Add(Me.lblFilePath, 0, 4)
        Me.tlpProjects.Location = New System.Drawing.Point(416, 405)
        Me.tlpProjects.Name = "tlpProjects"
        Me.tlpProjects.RowCount = 5
        Me.tlpProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpProjects.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.tlpProjects.Size = New System.Drawing.Size(280, 105)
        Me.tlpProjects.TabIndex = 132
        Me.tlpProjects.Visible = False
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFileName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblFileName.Location = New System.Drawing.Point(103, 80)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(55, 25)
        Me.lblFileName.TabIndex = 15
        Me.lblFileName.Text = "File path"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimePro
        '
        Me.lblTimePro.AutoSize = True
        Me.lblTimePro.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTimePro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblTimePro.Location = New System.Drawing.Point(103, 20)
        Me.lblTimePro.Name = "lblTimePro"
        Me.lblTimePro.Size = New System.Drawing.Size(81, 20)
        Me.lblTimePro.TabIndex = 12
        Me.lblTimePro.Text = "10:00:00 am"
        Me.lblTimePro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRemarks.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblRemarks.Location = New System.Drawing.Point(103, 60)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(78, 20)
        Me.lblRemarks.TabIndex = 10
        Me.lblRemarks.Text = "Basic design"
        Me.lblRemarks.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateCreated
        '
        Me.lblDateCreated.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDateCreated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblDateCreated.Location = New System.Drawing.Point(3, 0)
        Me.lblDateCreated.Name = "lblDateCreated"
        Me.lblDateCreated.Size = New System.Drawing.Size(94, 20)
        Me.lblDateCreated.TabIndex = 0
        Me.lblDateCreated.Text = "Date Created :"
        Me.lblDateCreated.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.AutoSize = True
        Me.lblCreatedBy.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCreatedBy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblCreatedBy.Location = New System.Drawing.Point(103, 40)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(74, 20)
        Me.lblCreatedBy.TabIndex = 9
        Me.lblCreatedBy.Text = "Sam Taylor"
        Me.lblCreatedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimeCreated
        '
        Me.lblTimeCreated.AutoSize = True
        Me.lblTimeCreated.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTimeCreated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblTimeCreated.Location = New System.Drawing.Point(3, 20)
        Me.lblTimeCreated.Name = "lblTimeCreated"
        Me.lblTimeCreated.Size = New System.Drawing.Size(94, 20)
        Me.lblTimeCreated.TabIndex = 2
        Me.lblTimeCreated.Text = "Time Created :"
        Me.lblTimeCreated.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCreated
        '
        Me.lblCreated.AutoSize = True
        Me.lblCreated.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblCreated.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblCreated.Location = New System.Drawing.Point(3, 40)
        Me.lblCreated.Name = "lblCreated"
        Me.lblCreated.Size = New System.Drawing.Size(80, 20)
        Me.lblCreated.TabIndex = 4
        Me.lblCreated.Text = "Created by :"
        Me.lblCreated.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRemark
        '
        Me.lblRemark.AutoSize = True
        Me.lblRemark.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblRemark.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblRemark.Location = New System.Drawing.Point(3, 60)
        Me.lblRemark.Name = "lblRemark"
        Me.lblRemark.Size = New System.Drawing.Size(40, 20)
        Me.lblRemark.TabIndex = 6
        Me.lblRemark.Text = "Title :"
        Me.lblRemark.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatePro
        '
        Me.lblDatePro.AutoSize = True
        Me.lblDatePro.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDatePro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatePro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblDatePro.Location = New System.Drawing.Point(103, 0)
        Me.lblDatePro.Name = "lblDatePro"
        Me.lblDatePro.Size = New System.Drawing.Size(73, 20)
        Me.lblDatePro.TabIndex = 13
        Me.lblDatePro.Text = "27/05/2011"
        Me.lblDatePro.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFilePath
        '
        Me.lblFilePath.AutoSize = True
        Me.lblFilePath.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblFilePath.ForeColor = System.Drawing.Color.FromArgb(CType(CType(2, Byte), Integer), CType(CType(70, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.lblFilePath.Location = New System.Drawing.Point(3, 80)
        Me.lblFilePath.Name = "lblFilePath"
        Me.lblFilePath.Size = New System.Drawing.Size(64, 25)
        Me.lblFilePath.TabIndex = 14
        Me.lblFilePath.Text = "File Path :"
        Me.lblFilePath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblProjects
        '
        Me.lblProjects.AutoSize = True
        Me.lblProjects.BackColor = System.Drawing.Color.Transparent
        Me.lblProjects.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjects.ForeColor = System.Drawing.Color.FromArgb(CType(CType(152, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblProjects.Location = New System.Drawing.Point(417, 378)
        Me.lblProjects.Name = "lblProjects"
        Me.lblProjects.Size = New System.Drawing.Size(141, 14)
        Me.lblProjects.TabIndex = 133
        Me.lblProjects.Text = "RO Design Project 1"
        Me.lblProjects.Visible = False
        '
        'PictureBox13
        '
        Me.PictureBox13.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox13.BackgroundImage = My.Resources.Resources.Separator_V
        Me.PictureBox13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox13.Location = New System.Drawing.Point(55, 532)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(660, 4)
        Me.PictureBox13.TabIndex = 134
        Me.PictureBox13.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.Resources.Contact_Icon1
        Me.PictureBox4.Location = New System.Drawing.Point(223, 548)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox4.TabIndex = 135
        Me.PictureBox4.TabStop = False
        '
        'btnOptionsCancel
        '
        Me.btnOptionsCancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnOptionsCancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptionsCancel.ForeColor = System.Drawing.Color.White
        Me.btnOptionsCancel.Image = My.Resources.Resources._exit
        Me.btnOptionsCancel.Location = New System.Drawing.Point(629, 548)
        Me.btnOptionsCancel.Name = "btnOptionsCancel"
        Me.btnOptionsCancel.Size = New System.Drawing.Size(67, 22)
        Me.btnOptionsCancel.TabIndex = 138
        Me.btnOptionsCancel.Text = " Exit"
        Me.btnOptionsCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOptionsCancel.UseVisualStyleBackColor = True
        '
        'lblROProjectsTitle
        '
        Me.lblROProjectsTitle.AutoSize = True
        Me.lblROProjectsTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblROProjectsTitle.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblROProjectsTitle.ForeColor = System.Drawing.Color.White
        Me.lblROProjectsTitle.Location = New System.Drawing.Point(101, 240)
        Me.lblROProjectsTitle.Name = "lblROProjectsTitle"
        Me.lblROProjectsTitle.Size = New System.Drawing.Size(165, 35)
        Me.lblROProjectsTitle.TabIndex = 139
        Me.lblROProjectsTitle.Text = "RO Projects"
        '
        'lblHelpTitle
        '
        Me.lblHelpTitle.AutoSize = True
        Me.lblHelpTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblHelpTitle.Font = New System.Drawing.Font("Trebuchet MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelpTitle.ForeColor = System.Drawing.Color.White
        Me.lblHelpTitle.Location = New System.Drawing.Point(459, 146)
        Me.lblHelpTitle.Name = "lblHelpTitle"
        Me.lblHelpTitle.Size = New System.Drawing.Size(164, 35)
        Me.lblHelpTitle.TabIndex = 140
        Me.lblHelpTitle.Text = "Online Help"
        '
        'frmBubbleStartPage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.StartupBG_Final
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(760, 582)
        Me.Controls.Add(Me.lblHelpTitle)
        Me.Controls.Add(Me.lblROProjectsTitle)
        Me.Controls.Add(Me.btnOptionsCancel)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.tlpProjects)
        Me.Controls.Add(Me.lblProjects)
        Me.Controls.Add(Me.pbProjectImage)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.lblVer)
        Me.Controls.Add(Me.lblRecent)
        Me.Controls.Add(Me.tlpRecentProjects)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.lblContactUs)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.tlpHelpOptions)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lblWebsite)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBubbleStartPage"
        Me.Text = "MelriTix"
        Me.tlpHelpOptions.ResumeLayout(False)
        Me.tlpHelpOptions.PerformLayout()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpRecentProjects.ResumeLayout(False)
        Me.tlpRecentProjects.PerformLayout()
        CType(Me.pbRecentProject6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRecentProject5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRecentProject4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRecentProject3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRecentProject2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRecentProject1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.PictureBox28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProjectImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tlpProjects.ResumeLayout(False)
        Me.tlpProjects.PerformLayout()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblRecent As System.Windows.Forms.Label
    Friend WithEvents tlpRecentProjects As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents lblNewProject As System.Windows.Forms.Label
    Friend WithEvents lblOpenProject As System.Windows.Forms.Label
    Friend WithEvents lblRecentProject6 As System.Windows.Forms.Label
    Friend WithEvents lblRecentProject5 As System.Windows.Forms.Label
    Friend WithEvents lblRecentProject4 As System.Windows.Forms.Label
    Friend WithEvents lblRecentProject3 As System.Windows.Forms.Label
    Friend WithEvents lblRecentProject2 As System.Windows.Forms.Label
    Friend WithEvents lblRecentProject1 As System.Windows.Forms.Label

    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tlpHelpOptions As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblROData As System.Windows.Forms.Label
    Friend WithEvents lblTechPapers As System.Windows.Forms.Label
    Friend WithEvents lblEleSpecification As System.Windows.Forms.Label
    Friend WithEvents lblDesignGuide As System.Windows.Forms.Label
    Friend WithEvents lblTechApp As System.Windows.Forms.Label
    Friend WithEvents lblTechSer As System.Windows.Forms.Label
    Friend WithEvents lblAllTopics As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents lblContactUs As System.Windows.Forms.Label
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents lblVer As System.Windows.Forms.Label
    Friend WithEvents pbRecentProject6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbRecentProject5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbRecentProject4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbRecentProject3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbRecentProject2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbRecentProject1 As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox28 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox29 As System.Windows.Forms.PictureBox
    Friend WithEvents pbProjectImage As System.Windows.Forms.PictureBox
    Friend WithEvents tlpProjects As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents lblTimePro As System.Windows.Forms.Label
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents lblDateCreated As System.Windows.Forms.Label
    Friend WithEvents lblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents lblTimeCreated As System.Windows.Forms.Label
    Friend WithEvents lblCreated As System.Windows.Forms.Label
    Friend WithEvents lblRemark As System.Windows.Forms.Label
    Friend WithEvents lblDatePro As System.Windows.Forms.Label
    Friend WithEvents lblFilePath As System.Windows.Forms.Label
    Friend WithEvents lblProjects As System.Windows.Forms.Label
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents btnOptionsCancel As GalsaVik.lsButton
    Friend WithEvents lblROProjectsTitle As GalsaVik.lsLabel
    Friend WithEvents lblHelpTitle As GalsaVik.lsLabel
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents lblNewFeaturesInIMSD1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox
    Friend WithEvents lblQuickStartGuide As System.Windows.Forms.Label
End Class
