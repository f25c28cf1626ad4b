Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.clEasterEgg = New ICreate.Controls.Bars.CommandLink
        Me.bbSave = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.txtAddLicenseResultMessage = New System.Windows.Forms.TextBox
        Me.btnLoadLicenseKeysFromLocalDisk = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.LicenseKeys = New System.Windows.Forms.TabPage
        Me.GroupBox25 = New System.Windows.Forms.GroupBox
        Me.btAddLicense = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label82 = New System.Windows.Forms.Label
        Me.txtLicenseKey = New System.Windows.Forms.TextBox
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.btDeleteLicense = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.LicenseInfoGroupBox = New System.Windows.Forms.GroupBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.Label73 = New System.Windows.Forms.Label
        Me.lbFeatures = New System.Windows.Forms.ListBox
        Me.Label74 = New System.Windows.Forms.Label
        Me.GroupBox24 = New System.Windows.Forms.GroupBox
        Me.RbtKeyExpired = New System.Windows.Forms.RadioButton
        Me.RbtExpireDays = New System.Windows.Forms.RadioButton
        Me.RbtNoExpire = New System.Windows.Forms.RadioButton
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtExpireDate = New System.Windows.Forms.TextBox
        Me.txtExpireDays = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.Label78 = New System.Windows.Forms.Label
        Me.txtproductName = New System.Windows.Forms.TextBox
        Me.Label79 = New System.Windows.Forms.Label
        Me.lbLicenseKeys = New System.Windows.Forms.ListBox
        Me.Support = New System.Windows.Forms.TabPage
        Me.gbDeactivateGaldaLorSynergy = New System.Windows.Forms.GroupBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.btDeactivateGaldaLorSynergy = New System.Windows.Forms.Button
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.btRequestLicense = New System.Windows.Forms.Button
        Me.featurePanel = New System.Windows.Forms.Panel
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.ProductList = New System.Windows.Forms.ComboBox
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.lblContext = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblIsRegistered = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.lblLicenseCompany = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.lblLicenseUserName = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Metrics = New System.Windows.Forms.TabPage
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.lblMetricCoreFrameworkTotalLaunches = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.FormulaTweaks = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.pbComputationalBaseHelp = New System.Windows.Forms.PictureBox
        Me.rbBase10 = New System.Windows.Forms.RadioButton
        Me.rbBase2 = New System.Windows.Forms.RadioButton
        Me.Localization = New System.Windows.Forms.TabPage
        Me.gbLanguage = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblLocalizationLanguageSample = New System.Windows.Forms.Label
        Me.cbLocalizationLanguage = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Network = New System.Windows.Forms.TabPage
        Me.grpAuthentication = New System.Windows.Forms.GroupBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtUsername = New System.Windows.Forms.TextBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblUsername = New System.Windows.Forms.Label
        Me.cbSaveCredentials = New System.Windows.Forms.CheckBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.cbSkipNetworkContextCheck = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.AutoComplete = New System.Windows.Forms.TabPage
        Me.cbUseAutoComplete = New System.Windows.Forms.CheckBox
        Me.gbSuffixes = New System.Windows.Forms.GroupBox
        Me.pbNumericalSuffix = New System.Windows.Forms.PictureBox
        Me.cbUseAutoCompleteNumericalSuffix = New System.Windows.Forms.CheckBox
        Me.tbAutoCompleteNumericalSuffix = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.gbBaseNames = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblAutoCompleteBaseNameMetaLUNExample = New System.Windows.Forms.Label
        Me.lblAutoCompleteBaseNameLUNExample = New System.Windows.Forms.Label
        Me.lblAutoCompleteBaseNameFlexVolExample = New System.Windows.Forms.Label
        Me.lblAutoCompleteBaseNameAggregateExample = New System.Windows.Forms.Label
        Me.lblAutoCompleteBaseNameTradVolExample = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.tbAutoCompleteBaseNameMetaLUN = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.tbAutoCompleteBaseNameLUN = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.tbAutoCompleteBaseNameFlexVol = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.tbAutoCompleteBaseNameAggregate = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.tbAutoCompleteBaseNameTradVol = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.FileResources = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.clSetMyPortfolioBackupDirectory = New ICreate.Controls.Bars.CommandLink
        Me.tbMyPortfolioBackupDirectory = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.clSetMyPortfolioDefault = New ICreate.Controls.Bars.CommandLink
        Me.Label49 = New System.Windows.Forms.Label
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.tbMyPortfolioDefault = New System.Windows.Forms.TextBox
        Me.tbApplicationPath = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Startup = New System.Windows.Forms.TabPage
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cbShowNews = New System.Windows.Forms.CheckBox
        Me.cbShowTips = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonBar1.SuspendLayout()
        CType(Me.clEasterEgg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LicenseKeys.SuspendLayout()
        Me.GroupBox25.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.LicenseInfoGroupBox.SuspendLayout()
        Me.GroupBox23.SuspendLayout()
        Me.GroupBox24.SuspendLayout()
        Me.Support.SuspendLayout()
        Me.gbDeactivateGaldaLorSynergy.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.Metrics.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.FormulaTweaks.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.pbComputationalBaseHelp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Localization.SuspendLayout()
        Me.gbLanguage.SuspendLayout()
        Me.Network.SuspendLayout()
        Me.grpAuthentication.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AutoComplete.SuspendLayout()
        Me.gbSuffixes.SuspendLayout()
        CType(Me.pbNumericalSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbBaseNames.SuspendLayout()
        Me.FileResources.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.clSetMyPortfolioBackupDirectory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clSetMyPortfolioDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Startup.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ActiveBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(198, Byte), Integer), CType(CType(86, Byte), Integer))
        Me.ButtonBar1.Animate = True
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.ButtonBar1.CheckedForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ButtonBar1.Controls.Add(Me.clEasterEgg)
        Me.ButtonBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.HotBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 603)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Bottom
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 2
        Me.ButtonBar1.Size = New System.Drawing.Size(735, 59)
        Me.ButtonBar1.Style = ICreate.Controls.Bars.ButtonBarStyle.Normal
        Me.ButtonBar1.TabIndex = 9
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'clEasterEgg
        '
        Me.clEasterEgg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.clEasterEgg.Image = CType(resources.GetObject("clEasterEgg.Image"), System.Drawing.Image)
        Me.clEasterEgg.Location = New System.Drawing.Point(695, 14)
        Me.clEasterEgg.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clEasterEgg.Name = "clEasterEgg"
        Me.clEasterEgg.Size = New System.Drawing.Size(32, 32)
        Me.clEasterEgg.TabIndex = 10
        '
        'bbSave
        '
        Me.bbSave.Image = CType(resources.GetObject("bbSave.Image"), System.Drawing.Image)
        Me.bbSave.Index = 0
        Me.bbSave.MenuText = "Save All"
        Me.bbSave.Name = "bbSave"
        Me.bbSave.Parent = Me.ButtonBar1
        Me.bbSave.Tag = Nothing
        Me.bbSave.Text = "Save All"
        '
        'bbCancel
        '
        Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
        Me.bbCancel.Index = 1
        Me.bbCancel.MenuText = "Cancel"
        Me.bbCancel.Name = "bbCancel"
        Me.bbCancel.Parent = Me.ButtonBar1
        Me.bbCancel.Tag = Nothing
        Me.bbCancel.Text = "Cancel"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(92, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "sample"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(95, 24)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(184, 21)
        Me.ComboBox1.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Language"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(6, 116)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(276, 25)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Feature Not Implemented"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(92, 64)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "sample"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(95, 24)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(184, 21)
        Me.ComboBox2.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(17, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Language"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(632, 321)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "Startup"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.PictureBox5)
        Me.GroupBox7.Controls.Add(Me.PictureBox6)
        Me.GroupBox7.Controls.Add(Me.CheckBox2)
        Me.GroupBox7.Controls.Add(Me.CheckBox3)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(388, 168)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Startup Behavior"
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(24, 29)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox5.TabIndex = 4
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(24, 99)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox6.TabIndex = 3
        Me.PictureBox6.TabStop = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(87, 115)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(176, 17)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "Show News on Synergy Startup"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(87, 45)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(169, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Show Tips on Synergy Startup"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(632, 321)
        Me.TabPage2.TabIndex = 0
        Me.TabPage2.Text = "Localization"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.Label23)
        Me.GroupBox8.Controls.Add(Me.ComboBox3)
        Me.GroupBox8.Controls.Add(Me.Label24)
        Me.GroupBox8.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(388, 144)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Language"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(6, 116)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(276, 25)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Feature Not Implemented"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(92, 64)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 13)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "sample"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(95, 24)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(184, 21)
        Me.ComboBox3.TabIndex = 2
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(17, 27)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Language"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.CheckBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.GroupBox10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(632, 321)
        Me.TabPage3.TabIndex = 4
        Me.TabPage3.Text = "Auto Complete"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(17, 16)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(278, 17)
        Me.CheckBox4.TabIndex = 13
        Me.CheckBox4.Text = "Use Auto Complete to generate names for containers."
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.CheckBox5)
        Me.GroupBox9.Controls.Add(Me.TextBox1)
        Me.GroupBox9.Controls.Add(Me.Label25)
        Me.GroupBox9.Location = New System.Drawing.Point(8, 39)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(491, 55)
        Me.GroupBox9.TabIndex = 27
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Suffixes"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(305, 28)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(124, 17)
        Me.CheckBox5.TabIndex = 12
        Me.CheckBox5.Text = "Use Numerical Suffix"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(111, 24)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(184, 20)
        Me.TextBox1.TabIndex = 11
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(6, 27)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(83, 13)
        Me.Label25.TabIndex = 10
        Me.Label25.Text = "Numerical Suffix"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.Label29)
        Me.GroupBox10.Controls.Add(Me.Label30)
        Me.GroupBox10.Controls.Add(Me.Label31)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Controls.Add(Me.Label33)
        Me.GroupBox10.Controls.Add(Me.TextBox2)
        Me.GroupBox10.Controls.Add(Me.Label34)
        Me.GroupBox10.Controls.Add(Me.TextBox3)
        Me.GroupBox10.Controls.Add(Me.Label35)
        Me.GroupBox10.Controls.Add(Me.TextBox4)
        Me.GroupBox10.Controls.Add(Me.Label36)
        Me.GroupBox10.Controls.Add(Me.TextBox5)
        Me.GroupBox10.Controls.Add(Me.Label37)
        Me.GroupBox10.Controls.Add(Me.TextBox6)
        Me.GroupBox10.Controls.Add(Me.Label38)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 100)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(491, 206)
        Me.GroupBox10.TabIndex = 10
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Base Names"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(301, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(151, 15)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "Example"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(301, 161)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(46, 13)
        Me.Label28.TabIndex = 25
        Me.Label28.Text = "example"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(301, 135)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 13)
        Me.Label29.TabIndex = 24
        Me.Label29.Text = "example"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(301, 109)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(46, 13)
        Me.Label30.TabIndex = 23
        Me.Label30.Text = "example"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(301, 83)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(46, 13)
        Me.Label31.TabIndex = 22
        Me.Label31.Text = "example"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(301, 57)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(46, 13)
        Me.Label32.TabIndex = 21
        Me.Label32.Text = "example"
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(111, 36)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(184, 15)
        Me.Label33.TabIndex = 20
        Me.Label33.Text = "Base Name"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(111, 158)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(184, 20)
        Me.TextBox2.TabIndex = 19
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(6, 161)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(58, 13)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "MetaLUNs"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(111, 132)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(184, 20)
        Me.TextBox3.TabIndex = 17
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 135)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(34, 13)
        Me.Label35.TabIndex = 16
        Me.Label35.Text = "LUNs"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(111, 106)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(184, 20)
        Me.TextBox4.TabIndex = 15
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 109)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(46, 13)
        Me.Label36.TabIndex = 14
        Me.Label36.Text = "FlexVols"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(111, 80)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(184, 20)
        Me.TextBox5.TabIndex = 13
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(6, 83)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(61, 13)
        Me.Label37.TabIndex = 12
        Me.Label37.Text = "Aggregates"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(111, 54)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(184, 20)
        Me.TextBox6.TabIndex = 11
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(6, 57)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(99, 13)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Traditional Volumes"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox11)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(632, 321)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Formulas and Computational Defaults"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.RadioButton1)
        Me.GroupBox11.Controls.Add(Me.RadioButton2)
        Me.GroupBox11.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(388, 144)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Computational Base"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(15, 51)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(98, 17)
        Me.RadioButton1.TabIndex = 4
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Base 10 (SNIA)"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(15, 28)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(103, 17)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Base 2 (GaldaLor)"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox12)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(632, 321)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Network"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.CheckBox6)
        Me.GroupBox12.Controls.Add(Me.Label39)
        Me.GroupBox12.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(388, 144)
        Me.GroupBox12.TabIndex = 1
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "User Context Detection"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(341, 17)
        Me.CheckBox6.TabIndex = 2
        Me.CheckBox6.Text = "Skip Network Context Check.  Assume Context equals ""Unknown"""
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(6, 116)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(276, 25)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Feature Not Implemented"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Controls.Add(Me.GroupBox14)
        Me.TabPage6.Controls.Add(Me.GroupBox15)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(632, 321)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Support Information"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label40)
        Me.GroupBox13.Controls.Add(Me.Label41)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(616, 60)
        Me.GroupBox13.TabIndex = 9
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Application Context"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(121, 25)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 13)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "value set at run time"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(21, 25)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(93, 13)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "Context Detected:"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.Label42)
        Me.GroupBox14.Controls.Add(Me.Label43)
        Me.GroupBox14.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(616, 60)
        Me.GroupBox14.TabIndex = 8
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Application Version"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(121, 25)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(53, 13)
        Me.Label42.TabIndex = 8
        Me.Label42.Text = "Unknown"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(21, 25)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(100, 13)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "Application Version:"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.Label44)
        Me.GroupBox15.Controls.Add(Me.Label45)
        Me.GroupBox15.Controls.Add(Me.PictureBox7)
        Me.GroupBox15.Controls.Add(Me.PictureBox8)
        Me.GroupBox15.Controls.Add(Me.TextBox7)
        Me.GroupBox15.Controls.Add(Me.TextBox8)
        Me.GroupBox15.Controls.Add(Me.Label46)
        Me.GroupBox15.Controls.Add(Me.Label47)
        Me.GroupBox15.Location = New System.Drawing.Point(8, 138)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(616, 163)
        Me.GroupBox15.TabIndex = 7
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Application File System Resources"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(195, 95)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(63, 13)
        Me.Label44.TabIndex = 7
        Me.Label44.Text = "(Read Only)"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(180, 31)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(63, 13)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "(Read Only)"
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(24, 19)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox7.TabIndex = 4
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(24, 83)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox8.TabIndex = 4
        Me.PictureBox8.TabStop = False
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(90, 111)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(509, 20)
        Me.TextBox7.TabIndex = 6
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(90, 47)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(509, 20)
        Me.TextBox8.TabIndex = 6
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(87, 95)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(102, 13)
        Me.Label46.TabIndex = 5
        Me.Label46.Text = "My Portfolio Default:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(87, 31)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(87, 13)
        Me.Label47.TabIndex = 5
        Me.Label47.Text = "Application Path:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(195, 95)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 13)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "(Read Only)"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(180, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(63, 13)
        Me.Label17.TabIndex = 7
        Me.Label17.Text = "(Read Only)"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(24, 19)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(24, 83)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(48, 48)
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(87, 95)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(102, 13)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "My Portfolio Default:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(87, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Application Path:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(185, 31)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(53, 13)
        Me.Label52.TabIndex = 8
        Me.Label52.Text = "Unknown"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(24, 31)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(100, 13)
        Me.Label58.TabIndex = 5
        Me.Label58.Text = "Application Version:"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(16, 696)
        Me.TextBox9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(357, 20)
        Me.TextBox9.TabIndex = 57
        Me.TextBox9.Text = "c:\{application directory}\licenses\galdalor.lic"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(446, 640)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(88, 13)
        Me.Label60.TabIndex = 31
        Me.Label60.Text = "Result Messages"
        '
        'txtAddLicenseResultMessage
        '
        Me.txtAddLicenseResultMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtAddLicenseResultMessage.Location = New System.Drawing.Point(449, 656)
        Me.txtAddLicenseResultMessage.Multiline = True
        Me.txtAddLicenseResultMessage.Name = "txtAddLicenseResultMessage"
        Me.txtAddLicenseResultMessage.Size = New System.Drawing.Size(637, 73)
        Me.txtAddLicenseResultMessage.TabIndex = 30
        '
        'btnLoadLicenseKeysFromLocalDisk
        '
        Me.btnLoadLicenseKeysFromLocalDisk.ForeColor = System.Drawing.Color.Black
        Me.btnLoadLicenseKeysFromLocalDisk.Location = New System.Drawing.Point(17, 640)
        Me.btnLoadLicenseKeysFromLocalDisk.Name = "btnLoadLicenseKeysFromLocalDisk"
        Me.btnLoadLicenseKeysFromLocalDisk.Size = New System.Drawing.Size(114, 49)
        Me.btnLoadLicenseKeysFromLocalDisk.TabIndex = 6
        Me.btnLoadLicenseKeysFromLocalDisk.Text = "Load License Keys from Local Disk"
        Me.btnLoadLicenseKeysFromLocalDisk.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(141, 640)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(114, 49)
        Me.Button1.TabIndex = 55
        Me.Button1.Text = "Save License Keys to Local Disk"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'LicenseKeys
        '
        Me.LicenseKeys.BackColor = System.Drawing.Color.Transparent
        Me.LicenseKeys.Controls.Add(Me.GroupBox25)
        Me.LicenseKeys.Controls.Add(Me.GroupBox21)
        Me.LicenseKeys.Location = New System.Drawing.Point(4, 25)
        Me.LicenseKeys.Name = "LicenseKeys"
        Me.LicenseKeys.Padding = New System.Windows.Forms.Padding(3)
        Me.LicenseKeys.Size = New System.Drawing.Size(727, 574)
        Me.LicenseKeys.TabIndex = 9
        Me.LicenseKeys.Text = "License Keys"
        Me.LicenseKeys.UseVisualStyleBackColor = True
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.btAddLicense)
        Me.GroupBox25.Controls.Add(Me.Button4)
        Me.GroupBox25.Controls.Add(Me.Label82)
        Me.GroupBox25.Controls.Add(Me.txtLicenseKey)
        Me.GroupBox25.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox25.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox25.Size = New System.Drawing.Size(709, 96)
        Me.GroupBox25.TabIndex = 32
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Add License Key"
        '
        'btAddLicense
        '
        Me.btAddLicense.BackColor = System.Drawing.Color.Transparent
        Me.btAddLicense.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btAddLicense.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btAddLicense.Image = CType(resources.GetObject("btAddLicense.Image"), System.Drawing.Image)
        Me.btAddLicense.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btAddLicense.Location = New System.Drawing.Point(485, 23)
        Me.btAddLicense.Margin = New System.Windows.Forms.Padding(0)
        Me.btAddLicense.Name = "btAddLicense"
        Me.btAddLicense.Size = New System.Drawing.Size(193, 61)
        Me.btAddLicense.TabIndex = 6
        Me.btAddLicense.Text = "Add License Key"
        Me.btAddLicense.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btAddLicense.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(884, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(103, 35)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Add License"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(7, 32)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(80, 16)
        Me.Label82.TabIndex = 4
        Me.Label82.Text = "License Key"
        '
        'txtLicenseKey
        '
        Me.txtLicenseKey.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenseKey.Location = New System.Drawing.Point(148, 30)
        Me.txtLicenseKey.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLicenseKey.Name = "txtLicenseKey"
        Me.txtLicenseKey.Size = New System.Drawing.Size(320, 20)
        Me.txtLicenseKey.TabIndex = 1
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.btDeleteLicense)
        Me.GroupBox21.Controls.Add(Me.Button3)
        Me.GroupBox21.Controls.Add(Me.LicenseInfoGroupBox)
        Me.GroupBox21.Controls.Add(Me.Label79)
        Me.GroupBox21.Controls.Add(Me.lbLicenseKeys)
        Me.GroupBox21.Location = New System.Drawing.Point(8, 110)
        Me.GroupBox21.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox21.Size = New System.Drawing.Size(709, 456)
        Me.GroupBox21.TabIndex = 50
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Locally Stored License Keys"
        '
        'btDeleteLicense
        '
        Me.btDeleteLicense.BackColor = System.Drawing.Color.Transparent
        Me.btDeleteLicense.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDeleteLicense.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btDeleteLicense.Image = CType(resources.GetObject("btDeleteLicense.Image"), System.Drawing.Image)
        Me.btDeleteLicense.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btDeleteLicense.Location = New System.Drawing.Point(485, 46)
        Me.btDeleteLicense.Name = "btDeleteLicense"
        Me.btDeleteLicense.Size = New System.Drawing.Size(193, 61)
        Me.btDeleteLicense.TabIndex = 55
        Me.btDeleteLicense.Text = "Delete License Key"
        Me.btDeleteLicense.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btDeleteLicense.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(884, 44)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(103, 35)
        Me.Button3.TabIndex = 32
        Me.Button3.Text = "Delete License"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'LicenseInfoGroupBox
        '
        Me.LicenseInfoGroupBox.Controls.Add(Me.GroupBox23)
        Me.LicenseInfoGroupBox.Controls.Add(Me.GroupBox24)
        Me.LicenseInfoGroupBox.Controls.Add(Me.Label78)
        Me.LicenseInfoGroupBox.Controls.Add(Me.txtproductName)
        Me.LicenseInfoGroupBox.Enabled = False
        Me.LicenseInfoGroupBox.Location = New System.Drawing.Point(10, 119)
        Me.LicenseInfoGroupBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LicenseInfoGroupBox.Name = "LicenseInfoGroupBox"
        Me.LicenseInfoGroupBox.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LicenseInfoGroupBox.Size = New System.Drawing.Size(691, 325)
        Me.LicenseInfoGroupBox.TabIndex = 54
        Me.LicenseInfoGroupBox.TabStop = False
        Me.LicenseInfoGroupBox.Text = "License Key Information"
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Label72)
        Me.GroupBox23.Controls.Add(Me.Label73)
        Me.GroupBox23.Controls.Add(Me.lbFeatures)
        Me.GroupBox23.Controls.Add(Me.Label74)
        Me.GroupBox23.ForeColor = System.Drawing.Color.Black
        Me.GroupBox23.Location = New System.Drawing.Point(46, 174)
        Me.GroupBox23.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox23.Size = New System.Drawing.Size(623, 137)
        Me.GroupBox23.TabIndex = 56
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Features"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(117, 19)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(42, 16)
        Me.Label72.TabIndex = 52
        Me.Label72.Text = "Name"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(12, 19)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(28, 16)
        Me.Label73.TabIndex = 49
        Me.Label73.Text = "Set"
        '
        'lbFeatures
        '
        Me.lbFeatures.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFeatures.FormattingEnabled = True
        Me.lbFeatures.IntegralHeight = False
        Me.lbFeatures.ItemHeight = 14
        Me.lbFeatures.Location = New System.Drawing.Point(9, 47)
        Me.lbFeatures.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lbFeatures.Name = "lbFeatures"
        Me.lbFeatures.Size = New System.Drawing.Size(596, 77)
        Me.lbFeatures.TabIndex = 50
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(71, 19)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(20, 16)
        Me.Label74.TabIndex = 51
        Me.Label74.Text = "ID"
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.RbtKeyExpired)
        Me.GroupBox24.Controls.Add(Me.RbtExpireDays)
        Me.GroupBox24.Controls.Add(Me.RbtNoExpire)
        Me.GroupBox24.Controls.Add(Me.Label75)
        Me.GroupBox24.Controls.Add(Me.txtExpireDate)
        Me.GroupBox24.Controls.Add(Me.txtExpireDays)
        Me.GroupBox24.Controls.Add(Me.Label76)
        Me.GroupBox24.ForeColor = System.Drawing.Color.Black
        Me.GroupBox24.Location = New System.Drawing.Point(46, 67)
        Me.GroupBox24.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox24.Size = New System.Drawing.Size(623, 95)
        Me.GroupBox24.TabIndex = 55
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Expiration Information"
        '
        'RbtKeyExpired
        '
        Me.RbtKeyExpired.AutoSize = True
        Me.RbtKeyExpired.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtKeyExpired.Location = New System.Drawing.Point(12, 69)
        Me.RbtKeyExpired.Name = "RbtKeyExpired"
        Me.RbtKeyExpired.Size = New System.Drawing.Size(89, 19)
        Me.RbtKeyExpired.TabIndex = 56
        Me.RbtKeyExpired.TabStop = True
        Me.RbtKeyExpired.Text = "Key Expired"
        Me.RbtKeyExpired.UseVisualStyleBackColor = True
        '
        'RbtExpireDays
        '
        Me.RbtExpireDays.AutoSize = True
        Me.RbtExpireDays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtExpireDays.Location = New System.Drawing.Point(12, 44)
        Me.RbtExpireDays.Name = "RbtExpireDays"
        Me.RbtExpireDays.Size = New System.Drawing.Size(79, 19)
        Me.RbtExpireDays.TabIndex = 55
        Me.RbtExpireDays.TabStop = True
        Me.RbtExpireDays.Text = "Expires in"
        Me.RbtExpireDays.UseVisualStyleBackColor = True
        '
        'RbtNoExpire
        '
        Me.RbtNoExpire.AutoSize = True
        Me.RbtNoExpire.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RbtNoExpire.Location = New System.Drawing.Point(12, 22)
        Me.RbtNoExpire.Name = "RbtNoExpire"
        Me.RbtNoExpire.Size = New System.Drawing.Size(101, 19)
        Me.RbtNoExpire.TabIndex = 54
        Me.RbtNoExpire.TabStop = True
        Me.RbtNoExpire.Text = "Never Expires"
        Me.RbtNoExpire.UseVisualStyleBackColor = True
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.Location = New System.Drawing.Point(277, 46)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(65, 15)
        Me.Label75.TabIndex = 53
        Me.Label75.Text = "Expires on"
        '
        'txtExpireDate
        '
        Me.txtExpireDate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpireDate.Location = New System.Drawing.Point(380, 43)
        Me.txtExpireDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtExpireDate.Name = "txtExpireDate"
        Me.txtExpireDate.Size = New System.Drawing.Size(225, 20)
        Me.txtExpireDate.TabIndex = 52
        '
        'txtExpireDays
        '
        Me.txtExpireDays.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpireDays.Location = New System.Drawing.Point(125, 43)
        Me.txtExpireDays.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtExpireDays.Name = "txtExpireDays"
        Me.txtExpireDays.Size = New System.Drawing.Size(69, 20)
        Me.txtExpireDays.TabIndex = 49
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(200, 46)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(38, 15)
        Me.Label76.TabIndex = 51
        Me.Label76.Text = "Days "
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(11, 30)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(91, 16)
        Me.Label78.TabIndex = 7
        Me.Label78.Text = "Product Name"
        '
        'txtproductName
        '
        Me.txtproductName.BackColor = System.Drawing.SystemColors.Window
        Me.txtproductName.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtproductName.Location = New System.Drawing.Point(138, 29)
        Me.txtproductName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtproductName.Name = "txtproductName"
        Me.txtproductName.ReadOnly = True
        Me.txtproductName.Size = New System.Drawing.Size(531, 20)
        Me.txtproductName.TabIndex = 6
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(7, 23)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(80, 16)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "License Key"
        '
        'lbLicenseKeys
        '
        Me.lbLicenseKeys.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLicenseKeys.FormattingEnabled = True
        Me.lbLicenseKeys.IntegralHeight = False
        Me.lbLicenseKeys.ItemHeight = 14
        Me.lbLicenseKeys.Location = New System.Drawing.Point(10, 46)
        Me.lbLicenseKeys.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lbLicenseKeys.Name = "lbLicenseKeys"
        Me.lbLicenseKeys.Size = New System.Drawing.Size(459, 61)
        Me.lbLicenseKeys.TabIndex = 11
        '
        'Support
        '
        Me.Support.Controls.Add(Me.gbDeactivateGaldaLorSynergy)
        Me.Support.Controls.Add(Me.GroupBox18)
        Me.Support.Controls.Add(Me.GroupBox16)
        Me.Support.Location = New System.Drawing.Point(4, 25)
        Me.Support.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Support.Name = "Support"
        Me.Support.Size = New System.Drawing.Size(727, 574)
        Me.Support.TabIndex = 5
        Me.Support.Text = "Support"
        Me.Support.UseVisualStyleBackColor = True
        '
        'gbDeactivateGaldaLorSynergy
        '
        Me.gbDeactivateGaldaLorSynergy.Controls.Add(Me.Label64)
        Me.gbDeactivateGaldaLorSynergy.Controls.Add(Me.Label80)
        Me.gbDeactivateGaldaLorSynergy.Controls.Add(Me.btDeactivateGaldaLorSynergy)
        Me.gbDeactivateGaldaLorSynergy.Location = New System.Drawing.Point(9, 433)
        Me.gbDeactivateGaldaLorSynergy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDeactivateGaldaLorSynergy.Name = "gbDeactivateGaldaLorSynergy"
        Me.gbDeactivateGaldaLorSynergy.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbDeactivateGaldaLorSynergy.Size = New System.Drawing.Size(709, 137)
        Me.gbDeactivateGaldaLorSynergy.TabIndex = 12
        Me.gbDeactivateGaldaLorSynergy.TabStop = False
        Me.gbDeactivateGaldaLorSynergy.Text = "Deactivate GaldaLor Synergy"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Red
        Me.Label64.Location = New System.Drawing.Point(14, 29)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(61, 15)
        Me.Label64.TabIndex = 11
        Me.Label64.Text = "Warning: "
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.Location = New System.Drawing.Point(14, 44)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(444, 78)
        Me.Label80.TabIndex = 5
        Me.Label80.Text = resources.GetString("Label80.Text")
        '
        'btDeactivateGaldaLorSynergy
        '
        Me.btDeactivateGaldaLorSynergy.BackColor = System.Drawing.Color.Transparent
        Me.btDeactivateGaldaLorSynergy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDeactivateGaldaLorSynergy.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btDeactivateGaldaLorSynergy.Image = CType(resources.GetObject("btDeactivateGaldaLorSynergy.Image"), System.Drawing.Image)
        Me.btDeactivateGaldaLorSynergy.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btDeactivateGaldaLorSynergy.Location = New System.Drawing.Point(485, 40)
        Me.btDeactivateGaldaLorSynergy.Margin = New System.Windows.Forms.Padding(0)
        Me.btDeactivateGaldaLorSynergy.Name = "btDeactivateGaldaLorSynergy"
        Me.btDeactivateGaldaLorSynergy.Size = New System.Drawing.Size(193, 61)
        Me.btDeactivateGaldaLorSynergy.TabIndex = 13
        Me.btDeactivateGaldaLorSynergy.Text = "Deactivate GaldaLor Synergy"
        Me.btDeactivateGaldaLorSynergy.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btDeactivateGaldaLorSynergy.UseVisualStyleBackColor = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.btRequestLicense)
        Me.GroupBox18.Controls.Add(Me.featurePanel)
        Me.GroupBox18.Controls.Add(Me.Label63)
        Me.GroupBox18.Controls.Add(Me.Label62)
        Me.GroupBox18.Controls.Add(Me.Label59)
        Me.GroupBox18.Controls.Add(Me.Label53)
        Me.GroupBox18.Controls.Add(Me.ProductList)
        Me.GroupBox18.Location = New System.Drawing.Point(9, 162)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(709, 264)
        Me.GroupBox18.TabIndex = 11
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Request Plugin License Key"
        '
        'btRequestLicense
        '
        Me.btRequestLicense.BackColor = System.Drawing.Color.Transparent
        Me.btRequestLicense.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btRequestLicense.ForeColor = System.Drawing.SystemColors.WindowText
        Me.btRequestLicense.Image = CType(resources.GetObject("btRequestLicense.Image"), System.Drawing.Image)
        Me.btRequestLicense.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btRequestLicense.Location = New System.Drawing.Point(485, 30)
        Me.btRequestLicense.Margin = New System.Windows.Forms.Padding(0)
        Me.btRequestLicense.Name = "btRequestLicense"
        Me.btRequestLicense.Size = New System.Drawing.Size(193, 61)
        Me.btRequestLicense.TabIndex = 10
        Me.btRequestLicense.Text = "Request License Key"
        Me.btRequestLicense.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btRequestLicense.UseVisualStyleBackColor = False
        '
        'featurePanel
        '
        Me.featurePanel.AutoScroll = True
        Me.featurePanel.BackColor = System.Drawing.Color.White
        Me.featurePanel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.featurePanel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.featurePanel.Location = New System.Drawing.Point(188, 76)
        Me.featurePanel.Name = "featurePanel"
        Me.featurePanel.Size = New System.Drawing.Size(269, 172)
        Me.featurePanel.TabIndex = 9
        '
        'Label63
        '
        Me.Label63.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(482, 145)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(191, 103)
        Me.Label63.TabIndex = 7
        Me.Label63.Text = "You must have an active internet connection to request a GaldaLor Synergy Plugin Lic" & _
            "ense Key."
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(482, 130)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(39, 15)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "Note: "
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(24, 75)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(63, 16)
        Me.Label59.TabIndex = 4
        Me.Label59.Text = "Features:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(24, 39)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(48, 16)
        Me.Label53.TabIndex = 1
        Me.Label53.Text = "Plugin:"
        '
        'ProductList
        '
        Me.ProductList.FormattingEnabled = True
        Me.ProductList.Location = New System.Drawing.Point(188, 36)
        Me.ProductList.Name = "ProductList"
        Me.ProductList.Size = New System.Drawing.Size(269, 24)
        Me.ProductList.TabIndex = 0
        Me.ProductList.Text = "Select a plugin"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.lblContext)
        Me.GroupBox16.Controls.Add(Me.lblVersion)
        Me.GroupBox16.Controls.Add(Me.Label22)
        Me.GroupBox16.Controls.Add(Me.Label21)
        Me.GroupBox16.Controls.Add(Me.lblIsRegistered)
        Me.GroupBox16.Controls.Add(Me.Label57)
        Me.GroupBox16.Controls.Add(Me.lblLicenseCompany)
        Me.GroupBox16.Controls.Add(Me.Label55)
        Me.GroupBox16.Controls.Add(Me.lblLicenseUserName)
        Me.GroupBox16.Controls.Add(Me.Label54)
        Me.GroupBox16.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox16.Size = New System.Drawing.Size(709, 148)
        Me.GroupBox16.TabIndex = 9
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "User Information"
        '
        'lblContext
        '
        Me.lblContext.Location = New System.Drawing.Point(185, 113)
        Me.lblContext.Name = "lblContext"
        Me.lblContext.Size = New System.Drawing.Size(125, 16)
        Me.lblContext.TabIndex = 8
        Me.lblContext.Text = "value set at run time"
        '
        'lblVersion
        '
        Me.lblVersion.Location = New System.Drawing.Point(186, 91)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(61, 16)
        Me.lblVersion.TabIndex = 8
        Me.lblVersion.Text = "Unknown"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(14, 111)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(113, 16)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Context Detected:"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(14, 89)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(124, 16)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Application Version:"
        '
        'lblIsRegistered
        '
        Me.lblIsRegistered.Location = New System.Drawing.Point(186, 67)
        Me.lblIsRegistered.Name = "lblIsRegistered"
        Me.lblIsRegistered.Size = New System.Drawing.Size(61, 16)
        Me.lblIsRegistered.TabIndex = 12
        Me.lblIsRegistered.Text = "Unknown"
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(14, 67)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(74, 16)
        Me.Label57.TabIndex = 11
        Me.Label57.Text = "Registered:"
        '
        'lblLicenseCompany
        '
        Me.lblLicenseCompany.Location = New System.Drawing.Point(186, 45)
        Me.lblLicenseCompany.Name = "lblLicenseCompany"
        Me.lblLicenseCompany.Size = New System.Drawing.Size(61, 16)
        Me.lblLicenseCompany.TabIndex = 10
        Me.lblLicenseCompany.Text = "Unknown"
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(14, 45)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(67, 16)
        Me.Label55.TabIndex = 9
        Me.Label55.Text = "Company:"
        '
        'lblLicenseUserName
        '
        Me.lblLicenseUserName.Location = New System.Drawing.Point(186, 23)
        Me.lblLicenseUserName.Name = "lblLicenseUserName"
        Me.lblLicenseUserName.Size = New System.Drawing.Size(61, 16)
        Me.lblLicenseUserName.TabIndex = 8
        Me.lblLicenseUserName.Text = "Unknown"
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(14, 23)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(77, 16)
        Me.Label54.TabIndex = 5
        Me.Label54.Text = "User Name:"
        '
        'Metrics
        '
        Me.Metrics.Controls.Add(Me.GroupBox17)
        Me.Metrics.Location = New System.Drawing.Point(4, 25)
        Me.Metrics.Name = "Metrics"
        Me.Metrics.Size = New System.Drawing.Size(727, 574)
        Me.Metrics.TabIndex = 7
        Me.Metrics.Text = "Metrics"
        Me.Metrics.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.lblMetricCoreFrameworkTotalLaunches)
        Me.GroupBox17.Controls.Add(Me.Label61)
        Me.GroupBox17.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox17.Size = New System.Drawing.Size(709, 80)
        Me.GroupBox17.TabIndex = 9
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Core Framework"
        '
        'lblMetricCoreFrameworkTotalLaunches
        '
        Me.lblMetricCoreFrameworkTotalLaunches.AutoSize = True
        Me.lblMetricCoreFrameworkTotalLaunches.Location = New System.Drawing.Point(267, 31)
        Me.lblMetricCoreFrameworkTotalLaunches.Name = "lblMetricCoreFrameworkTotalLaunches"
        Me.lblMetricCoreFrameworkTotalLaunches.Size = New System.Drawing.Size(61, 16)
        Me.lblMetricCoreFrameworkTotalLaunches.TabIndex = 8
        Me.lblMetricCoreFrameworkTotalLaunches.Text = "Unknown"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(24, 31)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(168, 16)
        Me.Label61.TabIndex = 5
        Me.Label61.Text = "Total Application Launches:"
        '
        'FormulaTweaks
        '
        Me.FormulaTweaks.Controls.Add(Me.GroupBox2)
        Me.FormulaTweaks.Location = New System.Drawing.Point(4, 25)
        Me.FormulaTweaks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FormulaTweaks.Name = "FormulaTweaks"
        Me.FormulaTweaks.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FormulaTweaks.Size = New System.Drawing.Size(727, 574)
        Me.FormulaTweaks.TabIndex = 2
        Me.FormulaTweaks.Text = "Formula Tweaks"
        Me.FormulaTweaks.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pbComputationalBaseHelp)
        Me.GroupBox2.Controls.Add(Me.rbBase10)
        Me.GroupBox2.Controls.Add(Me.rbBase2)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(709, 177)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Default Computational Base"
        '
        'pbComputationalBaseHelp
        '
        Me.pbComputationalBaseHelp.Image = CType(resources.GetObject("pbComputationalBaseHelp.Image"), System.Drawing.Image)
        Me.pbComputationalBaseHelp.Location = New System.Drawing.Point(271, 20)
        Me.pbComputationalBaseHelp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbComputationalBaseHelp.Name = "pbComputationalBaseHelp"
        Me.pbComputationalBaseHelp.Size = New System.Drawing.Size(29, 34)
        Me.pbComputationalBaseHelp.TabIndex = 47
        Me.pbComputationalBaseHelp.TabStop = False
        '
        'rbBase10
        '
        Me.rbBase10.AutoSize = True
        Me.rbBase10.Location = New System.Drawing.Point(17, 63)
        Me.rbBase10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbBase10.Name = "rbBase10"
        Me.rbBase10.Size = New System.Drawing.Size(116, 20)
        Me.rbBase10.TabIndex = 4
        Me.rbBase10.TabStop = True
        Me.rbBase10.Text = "Base 10 (SNIA)"
        Me.rbBase10.UseVisualStyleBackColor = True
        '
        'rbBase2
        '
        Me.rbBase2.AutoSize = True
        Me.rbBase2.Checked = True
        Me.rbBase2.Location = New System.Drawing.Point(17, 34)
        Me.rbBase2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.rbBase2.Name = "rbBase2"
        Me.rbBase2.Size = New System.Drawing.Size(122, 20)
        Me.rbBase2.TabIndex = 3
        Me.rbBase2.TabStop = True
        Me.rbBase2.Text = "Base 2 (GaldaLor)"
        Me.rbBase2.UseVisualStyleBackColor = True
        '
        'Localization
        '
        Me.Localization.Controls.Add(Me.gbLanguage)
        Me.Localization.Location = New System.Drawing.Point(4, 25)
        Me.Localization.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Localization.Name = "Localization"
        Me.Localization.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Localization.Size = New System.Drawing.Size(727, 574)
        Me.Localization.TabIndex = 0
        Me.Localization.Text = "Localization"
        Me.Localization.UseVisualStyleBackColor = True
        '
        'gbLanguage
        '
        Me.gbLanguage.Controls.Add(Me.Label10)
        Me.gbLanguage.Controls.Add(Me.lblLocalizationLanguageSample)
        Me.gbLanguage.Controls.Add(Me.cbLocalizationLanguage)
        Me.gbLanguage.Controls.Add(Me.Label1)
        Me.gbLanguage.Location = New System.Drawing.Point(9, 7)
        Me.gbLanguage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbLanguage.Name = "gbLanguage"
        Me.gbLanguage.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbLanguage.Size = New System.Drawing.Size(709, 177)
        Me.gbLanguage.TabIndex = 0
        Me.gbLanguage.TabStop = False
        Me.gbLanguage.Text = "Language"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(7, 138)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(276, 25)
        Me.Label10.TabIndex = 1
        Me.Label10.Text = "Feature Not Implemented"
        '
        'lblLocalizationLanguageSample
        '
        Me.lblLocalizationLanguageSample.AutoSize = True
        Me.lblLocalizationLanguageSample.Location = New System.Drawing.Point(107, 79)
        Me.lblLocalizationLanguageSample.Name = "lblLocalizationLanguageSample"
        Me.lblLocalizationLanguageSample.Size = New System.Drawing.Size(50, 16)
        Me.lblLocalizationLanguageSample.TabIndex = 4
        Me.lblLocalizationLanguageSample.Text = "sample"
        '
        'cbLocalizationLanguage
        '
        Me.cbLocalizationLanguage.FormattingEnabled = True
        Me.cbLocalizationLanguage.Location = New System.Drawing.Point(111, 30)
        Me.cbLocalizationLanguage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbLocalizationLanguage.Name = "cbLocalizationLanguage"
        Me.cbLocalizationLanguage.Size = New System.Drawing.Size(214, 24)
        Me.cbLocalizationLanguage.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Language"
        '
        'Network
        '
        Me.Network.Controls.Add(Me.grpAuthentication)
        Me.Network.Controls.Add(Me.GroupBox3)
        Me.Network.Location = New System.Drawing.Point(4, 25)
        Me.Network.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Network.Name = "Network"
        Me.Network.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Network.Size = New System.Drawing.Size(727, 574)
        Me.Network.TabIndex = 1
        Me.Network.Text = "Network"
        Me.Network.UseVisualStyleBackColor = True
        '
        'grpAuthentication
        '
        Me.grpAuthentication.Controls.Add(Me.txtPassword)
        Me.grpAuthentication.Controls.Add(Me.txtUsername)
        Me.grpAuthentication.Controls.Add(Me.lblPassword)
        Me.grpAuthentication.Controls.Add(Me.lblUsername)
        Me.grpAuthentication.Controls.Add(Me.cbSaveCredentials)
        Me.grpAuthentication.Controls.Add(Me.PictureBox11)
        Me.grpAuthentication.Location = New System.Drawing.Point(9, 253)
        Me.grpAuthentication.Name = "grpAuthentication"
        Me.grpAuthentication.Size = New System.Drawing.Size(709, 232)
        Me.grpAuthentication.TabIndex = 1
        Me.grpAuthentication.TabStop = False
        Me.grpAuthentication.Text = "Authentication"
        '
        'txtPassword
        '
        Me.txtPassword.Enabled = False
        Me.txtPassword.Location = New System.Drawing.Point(263, 138)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(150, 22)
        Me.txtPassword.TabIndex = 4
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtUsername
        '
        Me.txtUsername.Enabled = False
        Me.txtUsername.Location = New System.Drawing.Point(263, 100)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(150, 22)
        Me.txtUsername.TabIndex = 2
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Enabled = False
        Me.lblPassword.Location = New System.Drawing.Point(129, 141)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(69, 16)
        Me.lblPassword.TabIndex = 3
        Me.lblPassword.Text = "Password:"
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Enabled = False
        Me.lblUsername.Location = New System.Drawing.Point(129, 103)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(71, 16)
        Me.lblUsername.TabIndex = 1
        Me.lblUsername.Text = "Username:"
        '
        'cbSaveCredentials
        '
        Me.cbSaveCredentials.AutoSize = True
        Me.cbSaveCredentials.Location = New System.Drawing.Point(86, 65)
        Me.cbSaveCredentials.Name = "cbSaveCredentials"
        Me.cbSaveCredentials.Size = New System.Drawing.Size(312, 20)
        Me.cbSaveCredentials.TabIndex = 0
        Me.cbSaveCredentials.Text = "Store my GaldaLor NOW username and password."
        Me.cbSaveCredentials.UseVisualStyleBackColor = True
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = My.Resources.Resources.Key
        Me.PictureBox11.Location = New System.Drawing.Point(7, 27)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox11.TabIndex = 0
        Me.PictureBox11.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox9)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.cbSkipNetworkContextCheck)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(709, 232)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "User Context Detection"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(7, 27)
        Me.PictureBox9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(56, 59)
        Me.PictureBox9.TabIndex = 5
        Me.PictureBox9.TabStop = False
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(126, 126)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(484, 93)
        Me.Label48.TabIndex = 2
        Me.Label48.Text = "Checking this feature may disable certain GaldaLor Synergy capabilities.  Only check" & _
            " this feature if you are experiencing network problems or have been instructed to" & _
            " do so by technical support."
        '
        'cbSkipNetworkContextCheck
        '
        Me.cbSkipNetworkContextCheck.AutoSize = True
        Me.cbSkipNetworkContextCheck.Location = New System.Drawing.Point(86, 65)
        Me.cbSkipNetworkContextCheck.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbSkipNetworkContextCheck.Name = "cbSkipNetworkContextCheck"
        Me.cbSkipNetworkContextCheck.Size = New System.Drawing.Size(515, 20)
        Me.cbSkipNetworkContextCheck.TabIndex = 0
        Me.cbSkipNetworkContextCheck.Text = "Skip Network User Context Check and assume the User Context equals ""Unknown""."
        Me.cbSkipNetworkContextCheck.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.cbSkipNetworkContextCheck.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(126, 103)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(61, 16)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Warning:"
        '
        'AutoComplete
        '
        Me.AutoComplete.Controls.Add(Me.cbUseAutoComplete)
        Me.AutoComplete.Controls.Add(Me.gbSuffixes)
        Me.AutoComplete.Controls.Add(Me.gbBaseNames)
        Me.AutoComplete.Location = New System.Drawing.Point(4, 25)
        Me.AutoComplete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.AutoComplete.Name = "AutoComplete"
        Me.AutoComplete.Size = New System.Drawing.Size(727, 574)
        Me.AutoComplete.TabIndex = 4
        Me.AutoComplete.Text = "Auto Complete"
        Me.AutoComplete.UseVisualStyleBackColor = True
        '
        'cbUseAutoComplete
        '
        Me.cbUseAutoComplete.AutoSize = True
        Me.cbUseAutoComplete.Location = New System.Drawing.Point(20, 20)
        Me.cbUseAutoComplete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbUseAutoComplete.Name = "cbUseAutoComplete"
        Me.cbUseAutoComplete.Size = New System.Drawing.Size(338, 20)
        Me.cbUseAutoComplete.TabIndex = 13
        Me.cbUseAutoComplete.Text = "Use Auto Complete to generate names for containers."
        Me.cbUseAutoComplete.UseVisualStyleBackColor = True
        '
        'gbSuffixes
        '
        Me.gbSuffixes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbSuffixes.Controls.Add(Me.pbNumericalSuffix)
        Me.gbSuffixes.Controls.Add(Me.cbUseAutoCompleteNumericalSuffix)
        Me.gbSuffixes.Controls.Add(Me.tbAutoCompleteNumericalSuffix)
        Me.gbSuffixes.Controls.Add(Me.Label27)
        Me.gbSuffixes.Location = New System.Drawing.Point(9, 48)
        Me.gbSuffixes.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSuffixes.Name = "gbSuffixes"
        Me.gbSuffixes.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbSuffixes.Size = New System.Drawing.Size(709, 68)
        Me.gbSuffixes.TabIndex = 27
        Me.gbSuffixes.TabStop = False
        Me.gbSuffixes.Text = "Suffixes"
        '
        'pbNumericalSuffix
        '
        Me.pbNumericalSuffix.Image = CType(resources.GetObject("pbNumericalSuffix.Image"), System.Drawing.Image)
        Me.pbNumericalSuffix.Location = New System.Drawing.Point(397, 42)
        Me.pbNumericalSuffix.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbNumericalSuffix.Name = "pbNumericalSuffix"
        Me.pbNumericalSuffix.Size = New System.Drawing.Size(19, 20)
        Me.pbNumericalSuffix.TabIndex = 13
        Me.pbNumericalSuffix.TabStop = False
        '
        'cbUseAutoCompleteNumericalSuffix
        '
        Me.cbUseAutoCompleteNumericalSuffix.AutoSize = True
        Me.cbUseAutoCompleteNumericalSuffix.Location = New System.Drawing.Point(451, 32)
        Me.cbUseAutoCompleteNumericalSuffix.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbUseAutoCompleteNumericalSuffix.Name = "cbUseAutoCompleteNumericalSuffix"
        Me.cbUseAutoCompleteNumericalSuffix.Size = New System.Drawing.Size(148, 20)
        Me.cbUseAutoCompleteNumericalSuffix.TabIndex = 12
        Me.cbUseAutoCompleteNumericalSuffix.Text = "Use Numerical Suffix"
        Me.cbUseAutoCompleteNumericalSuffix.UseVisualStyleBackColor = True
        '
        'tbAutoCompleteNumericalSuffix
        '
        Me.tbAutoCompleteNumericalSuffix.Location = New System.Drawing.Point(208, 30)
        Me.tbAutoCompleteNumericalSuffix.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbAutoCompleteNumericalSuffix.Name = "tbAutoCompleteNumericalSuffix"
        Me.tbAutoCompleteNumericalSuffix.ReadOnly = True
        Me.tbAutoCompleteNumericalSuffix.Size = New System.Drawing.Size(170, 22)
        Me.tbAutoCompleteNumericalSuffix.TabIndex = 11
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(7, 33)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 16)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "Numerical Suffix"
        '
        'gbBaseNames
        '
        Me.gbBaseNames.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBaseNames.Controls.Add(Me.Label15)
        Me.gbBaseNames.Controls.Add(Me.lblAutoCompleteBaseNameMetaLUNExample)
        Me.gbBaseNames.Controls.Add(Me.lblAutoCompleteBaseNameLUNExample)
        Me.gbBaseNames.Controls.Add(Me.lblAutoCompleteBaseNameFlexVolExample)
        Me.gbBaseNames.Controls.Add(Me.lblAutoCompleteBaseNameAggregateExample)
        Me.gbBaseNames.Controls.Add(Me.lblAutoCompleteBaseNameTradVolExample)
        Me.gbBaseNames.Controls.Add(Me.Label9)
        Me.gbBaseNames.Controls.Add(Me.tbAutoCompleteBaseNameMetaLUN)
        Me.gbBaseNames.Controls.Add(Me.Label8)
        Me.gbBaseNames.Controls.Add(Me.tbAutoCompleteBaseNameLUN)
        Me.gbBaseNames.Controls.Add(Me.Label7)
        Me.gbBaseNames.Controls.Add(Me.tbAutoCompleteBaseNameFlexVol)
        Me.gbBaseNames.Controls.Add(Me.Label6)
        Me.gbBaseNames.Controls.Add(Me.tbAutoCompleteBaseNameAggregate)
        Me.gbBaseNames.Controls.Add(Me.Label5)
        Me.gbBaseNames.Controls.Add(Me.tbAutoCompleteBaseNameTradVol)
        Me.gbBaseNames.Controls.Add(Me.Label4)
        Me.gbBaseNames.Location = New System.Drawing.Point(9, 123)
        Me.gbBaseNames.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbBaseNames.Name = "gbBaseNames"
        Me.gbBaseNames.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbBaseNames.Size = New System.Drawing.Size(709, 254)
        Me.gbBaseNames.TabIndex = 10
        Me.gbBaseNames.TabStop = False
        Me.gbBaseNames.Text = "Base Names"
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(393, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(176, 18)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "Example"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblAutoCompleteBaseNameMetaLUNExample
        '
        Me.lblAutoCompleteBaseNameMetaLUNExample.AutoSize = True
        Me.lblAutoCompleteBaseNameMetaLUNExample.Location = New System.Drawing.Point(393, 198)
        Me.lblAutoCompleteBaseNameMetaLUNExample.Name = "lblAutoCompleteBaseNameMetaLUNExample"
        Me.lblAutoCompleteBaseNameMetaLUNExample.Size = New System.Drawing.Size(57, 16)
        Me.lblAutoCompleteBaseNameMetaLUNExample.TabIndex = 25
        Me.lblAutoCompleteBaseNameMetaLUNExample.Text = "example"
        '
        'lblAutoCompleteBaseNameLUNExample
        '
        Me.lblAutoCompleteBaseNameLUNExample.AutoSize = True
        Me.lblAutoCompleteBaseNameLUNExample.Location = New System.Drawing.Point(393, 166)
        Me.lblAutoCompleteBaseNameLUNExample.Name = "lblAutoCompleteBaseNameLUNExample"
        Me.lblAutoCompleteBaseNameLUNExample.Size = New System.Drawing.Size(57, 16)
        Me.lblAutoCompleteBaseNameLUNExample.TabIndex = 24
        Me.lblAutoCompleteBaseNameLUNExample.Text = "example"
        '
        'lblAutoCompleteBaseNameFlexVolExample
        '
        Me.lblAutoCompleteBaseNameFlexVolExample.AutoSize = True
        Me.lblAutoCompleteBaseNameFlexVolExample.Location = New System.Drawing.Point(393, 134)
        Me.lblAutoCompleteBaseNameFlexVolExample.Name = "lblAutoCompleteBaseNameFlexVolExample"
        Me.lblAutoCompleteBaseNameFlexVolExample.Size = New System.Drawing.Size(57, 16)
        Me.lblAutoCompleteBaseNameFlexVolExample.TabIndex = 23
        Me.lblAutoCompleteBaseNameFlexVolExample.Text = "example"
        '
        'lblAutoCompleteBaseNameAggregateExample
        '
        Me.lblAutoCompleteBaseNameAggregateExample.AutoSize = True
        Me.lblAutoCompleteBaseNameAggregateExample.Location = New System.Drawing.Point(393, 102)
        Me.lblAutoCompleteBaseNameAggregateExample.Name = "lblAutoCompleteBaseNameAggregateExample"
        Me.lblAutoCompleteBaseNameAggregateExample.Size = New System.Drawing.Size(57, 16)
        Me.lblAutoCompleteBaseNameAggregateExample.TabIndex = 22
        Me.lblAutoCompleteBaseNameAggregateExample.Text = "example"
        '
        'lblAutoCompleteBaseNameTradVolExample
        '
        Me.lblAutoCompleteBaseNameTradVolExample.AutoSize = True
        Me.lblAutoCompleteBaseNameTradVolExample.Location = New System.Drawing.Point(393, 70)
        Me.lblAutoCompleteBaseNameTradVolExample.Name = "lblAutoCompleteBaseNameTradVolExample"
        Me.lblAutoCompleteBaseNameTradVolExample.Size = New System.Drawing.Size(57, 16)
        Me.lblAutoCompleteBaseNameTradVolExample.TabIndex = 21
        Me.lblAutoCompleteBaseNameTradVolExample.Text = "example"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(208, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(170, 18)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Base Name"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tbAutoCompleteBaseNameMetaLUN
        '
        Me.tbAutoCompleteBaseNameMetaLUN.Location = New System.Drawing.Point(208, 195)
        Me.tbAutoCompleteBaseNameMetaLUN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbAutoCompleteBaseNameMetaLUN.Name = "tbAutoCompleteBaseNameMetaLUN"
        Me.tbAutoCompleteBaseNameMetaLUN.Size = New System.Drawing.Size(170, 22)
        Me.tbAutoCompleteBaseNameMetaLUN.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 198)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "MetaLUNs"
        '
        'tbAutoCompleteBaseNameLUN
        '
        Me.tbAutoCompleteBaseNameLUN.Location = New System.Drawing.Point(208, 163)
        Me.tbAutoCompleteBaseNameLUN.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbAutoCompleteBaseNameLUN.Name = "tbAutoCompleteBaseNameLUN"
        Me.tbAutoCompleteBaseNameLUN.Size = New System.Drawing.Size(170, 22)
        Me.tbAutoCompleteBaseNameLUN.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 166)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "LUNs"
        '
        'tbAutoCompleteBaseNameFlexVol
        '
        Me.tbAutoCompleteBaseNameFlexVol.Location = New System.Drawing.Point(208, 131)
        Me.tbAutoCompleteBaseNameFlexVol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbAutoCompleteBaseNameFlexVol.Name = "tbAutoCompleteBaseNameFlexVol"
        Me.tbAutoCompleteBaseNameFlexVol.Size = New System.Drawing.Size(170, 22)
        Me.tbAutoCompleteBaseNameFlexVol.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 16)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "FlexVols"
        '
        'tbAutoCompleteBaseNameAggregate
        '
        Me.tbAutoCompleteBaseNameAggregate.Location = New System.Drawing.Point(208, 99)
        Me.tbAutoCompleteBaseNameAggregate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbAutoCompleteBaseNameAggregate.Name = "tbAutoCompleteBaseNameAggregate"
        Me.tbAutoCompleteBaseNameAggregate.Size = New System.Drawing.Size(170, 22)
        Me.tbAutoCompleteBaseNameAggregate.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Aggregates"
        '
        'tbAutoCompleteBaseNameTradVol
        '
        Me.tbAutoCompleteBaseNameTradVol.Location = New System.Drawing.Point(208, 67)
        Me.tbAutoCompleteBaseNameTradVol.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbAutoCompleteBaseNameTradVol.Name = "tbAutoCompleteBaseNameTradVol"
        Me.tbAutoCompleteBaseNameTradVol.Size = New System.Drawing.Size(170, 22)
        Me.tbAutoCompleteBaseNameTradVol.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(122, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Traditional Volumes"
        '
        'FileResources
        '
        Me.FileResources.Controls.Add(Me.GroupBox4)
        Me.FileResources.Location = New System.Drawing.Point(4, 25)
        Me.FileResources.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FileResources.Name = "FileResources"
        Me.FileResources.Size = New System.Drawing.Size(727, 574)
        Me.FileResources.TabIndex = 6
        Me.FileResources.Text = "File Resources"
        Me.FileResources.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.clSetMyPortfolioBackupDirectory)
        Me.GroupBox4.Controls.Add(Me.tbMyPortfolioBackupDirectory)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.clSetMyPortfolioDefault)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.PictureBox10)
        Me.GroupBox4.Controls.Add(Me.tbMyPortfolioDefault)
        Me.GroupBox4.Controls.Add(Me.tbApplicationPath)
        Me.GroupBox4.Controls.Add(Me.Label50)
        Me.GroupBox4.Controls.Add(Me.Label51)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox4.Size = New System.Drawing.Size(709, 277)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Application File System Resources"
        '
        'clSetMyPortfolioBackupDirectory
        '
        Me.clSetMyPortfolioBackupDirectory.Image = CType(resources.GetObject("clSetMyPortfolioBackupDirectory.Image"), System.Drawing.Image)
        Me.clSetMyPortfolioBackupDirectory.Location = New System.Drawing.Point(665, 207)
        Me.clSetMyPortfolioBackupDirectory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clSetMyPortfolioBackupDirectory.Name = "clSetMyPortfolioBackupDirectory"
        Me.clSetMyPortfolioBackupDirectory.Size = New System.Drawing.Size(42, 42)
        Me.clSetMyPortfolioBackupDirectory.TabIndex = 11
        '
        'tbMyPortfolioBackupDirectory
        '
        Me.tbMyPortfolioBackupDirectory.Location = New System.Drawing.Point(85, 218)
        Me.tbMyPortfolioBackupDirectory.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbMyPortfolioBackupDirectory.Name = "tbMyPortfolioBackupDirectory"
        Me.tbMyPortfolioBackupDirectory.ReadOnly = True
        Me.tbMyPortfolioBackupDirectory.Size = New System.Drawing.Size(575, 22)
        Me.tbMyPortfolioBackupDirectory.TabIndex = 10
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(82, 196)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(189, 16)
        Me.Label56.TabIndex = 9
        Me.Label56.Text = "'My Portfolio' Backup Directory:"
        '
        'clSetMyPortfolioDefault
        '
        Me.clSetMyPortfolioDefault.Image = CType(resources.GetObject("clSetMyPortfolioDefault.Image"), System.Drawing.Image)
        Me.clSetMyPortfolioDefault.Location = New System.Drawing.Point(665, 128)
        Me.clSetMyPortfolioDefault.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clSetMyPortfolioDefault.Name = "clSetMyPortfolioDefault"
        Me.clSetMyPortfolioDefault.Size = New System.Drawing.Size(42, 42)
        Me.clSetMyPortfolioDefault.TabIndex = 8
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.Color.Red
        Me.Label49.Location = New System.Drawing.Point(583, 37)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(77, 16)
        Me.Label49.TabIndex = 7
        Me.Label49.Text = "(Read Only)"
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(7, 27)
        Me.PictureBox10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(56, 59)
        Me.PictureBox10.TabIndex = 4
        Me.PictureBox10.TabStop = False
        '
        'tbMyPortfolioDefault
        '
        Me.tbMyPortfolioDefault.Location = New System.Drawing.Point(85, 139)
        Me.tbMyPortfolioDefault.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbMyPortfolioDefault.Name = "tbMyPortfolioDefault"
        Me.tbMyPortfolioDefault.ReadOnly = True
        Me.tbMyPortfolioDefault.Size = New System.Drawing.Size(575, 22)
        Me.tbMyPortfolioDefault.TabIndex = 6
        '
        'tbApplicationPath
        '
        Me.tbApplicationPath.Location = New System.Drawing.Point(85, 60)
        Me.tbApplicationPath.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tbApplicationPath.Name = "tbApplicationPath"
        Me.tbApplicationPath.ReadOnly = True
        Me.tbApplicationPath.Size = New System.Drawing.Size(575, 22)
        Me.tbApplicationPath.TabIndex = 6
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(82, 117)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(154, 16)
        Me.Label50.TabIndex = 5
        Me.Label50.Text = "'My Portfolio' Default File:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(82, 38)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(198, 16)
        Me.Label51.TabIndex = 5
        Me.Label51.Text = "Application Installation Directory:"
        '
        'Startup
        '
        Me.Startup.Controls.Add(Me.GroupBox1)
        Me.Startup.Location = New System.Drawing.Point(4, 25)
        Me.Startup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Startup.Name = "Startup"
        Me.Startup.Size = New System.Drawing.Size(727, 574)
        Me.Startup.TabIndex = 3
        Me.Startup.Text = "Startup"
        Me.Startup.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.cbShowNews)
        Me.GroupBox1.Controls.Add(Me.cbShowTips)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 7)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(709, 219)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Startup Behavior"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(28, 36)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(56, 59)
        Me.PictureBox2.TabIndex = 4
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(28, 122)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(56, 59)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'cbShowNews
        '
        Me.cbShowNews.AutoSize = True
        Me.cbShowNews.Location = New System.Drawing.Point(101, 142)
        Me.cbShowNews.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbShowNews.Name = "cbShowNews"
        Me.cbShowNews.Size = New System.Drawing.Size(95, 20)
        Me.cbShowNews.TabIndex = 2
        Me.cbShowNews.Text = "Show News"
        Me.cbShowNews.UseVisualStyleBackColor = True
        '
        'cbShowTips
        '
        Me.cbShowTips.AutoSize = True
        Me.cbShowTips.Location = New System.Drawing.Point(101, 55)
        Me.cbShowTips.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbShowTips.Name = "cbShowTips"
        Me.cbShowTips.Size = New System.Drawing.Size(131, 20)
        Me.cbShowTips.TabIndex = 1
        Me.cbShowTips.Text = "Show Home Page"
        Me.cbShowTips.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Startup)
        Me.TabControl1.Controls.Add(Me.FileResources)
        Me.TabControl1.Controls.Add(Me.AutoComplete)
        Me.TabControl1.Controls.Add(Me.Network)
        Me.TabControl1.Controls.Add(Me.Localization)
        Me.TabControl1.Controls.Add(Me.FormulaTweaks)
        Me.TabControl1.Controls.Add(Me.Metrics)
        Me.TabControl1.Controls.Add(Me.LicenseKeys)
        Me.TabControl1.Controls.Add(Me.Support)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(735, 603)
        Me.TabControl1.TabIndex = 10
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(735, 662)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonBar1.ResumeLayout(False)
        CType(Me.clEasterEgg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LicenseKeys.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.LicenseInfoGroupBox.ResumeLayout(False)
        Me.LicenseInfoGroupBox.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.Support.ResumeLayout(False)
        Me.gbDeactivateGaldaLorSynergy.ResumeLayout(False)
        Me.gbDeactivateGaldaLorSynergy.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.Metrics.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.FormulaTweaks.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.pbComputationalBaseHelp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Localization.ResumeLayout(False)
        Me.gbLanguage.ResumeLayout(False)
        Me.gbLanguage.PerformLayout()
        Me.Network.ResumeLayout(False)
        Me.grpAuthentication.ResumeLayout(False)
        Me.grpAuthentication.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AutoComplete.ResumeLayout(False)
        Me.AutoComplete.PerformLayout()
        Me.gbSuffixes.ResumeLayout(False)
        Me.gbSuffixes.PerformLayout()
        CType(Me.pbNumericalSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbBaseNames.ResumeLayout(False)
        Me.gbBaseNames.PerformLayout()
        Me.FileResources.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.clSetMyPortfolioBackupDirectory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clSetMyPortfolioDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Startup.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
