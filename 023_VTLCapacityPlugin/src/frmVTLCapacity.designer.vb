Option Strict On

Partial Public Class frmVTLCapacity
	Inherits com.galdalor.pelnevan.synergy.pluginAPI.SynergyForm

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim NumericIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
		Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVTLCapacity))
		Dim NumericIndicator2 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
		Dim InputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
		Dim CircularGauge1 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
		Dim Knob1 As Dundas.Gauges.WinControl.Knob = New Dundas.Gauges.WinControl.Knob
		Dim CircularRange1 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
		Dim CircularRange2 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
		Dim CircularScale1 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
		Dim InputValue3 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
		Dim NumericIndicator3 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
		Dim InputValue4 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
		Dim ChartArea1 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
		Dim Legend1 As Dundas.Charting.WinControl.Legend = New Dundas.Charting.WinControl.Legend
		Dim Series1 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
		Dim DataPoint1 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0R, 900.0R)
		Dim Series2 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
		Dim DataPoint2 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0R, 600.0R)
		Dim Series3 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
		Dim DataPoint3 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0R, 350.0R)
		Dim Title1 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
		Dim ChartArea2 As Dundas.Charting.WinControl.ChartArea = New Dundas.Charting.WinControl.ChartArea
		Dim Legend2 As Dundas.Charting.WinControl.Legend = New Dundas.Charting.WinControl.Legend
		Dim Series4 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
		Dim DataPoint4 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0R, 900.0R)
		Dim Series5 As Dundas.Charting.WinControl.Series = New Dundas.Charting.WinControl.Series
		Dim DataPoint5 As Dundas.Charting.WinControl.DataPoint = New Dundas.Charting.WinControl.DataPoint(0R, 600.0R)
		Dim Title2 As Dundas.Charting.WinControl.Title = New Dundas.Charting.WinControl.Title
		Dim NumericIndicator4 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
		Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
		Dim NumericIndicator5 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
		Dim InputValue6 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
		Dim NumericIndicator6 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
		Dim InputValue7 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
		Me.lblModel = New System.Windows.Forms.Label
		Me.cbModel = New System.Windows.Forms.ComboBox
		Me.lblSoftware = New System.Windows.Forms.Label
		Me.cbSoftware = New System.Windows.Forms.ComboBox
		Me.lblDiskMod = New System.Windows.Forms.Label
		Me.cbDiskMod = New System.Windows.Forms.ComboBox
		Me.lblShelfMod = New System.Windows.Forms.Label
		Me.cbShelfMod = New System.Windows.Forms.ComboBox
		Me.tbNotes = New System.Windows.Forms.TextBox
		Me.gbConfigOpt = New System.Windows.Forms.GroupBox
		Me.gcNumCont = New Dundas.Gauges.WinControl.GaugeContainer
		Me.lblNumStorCont = New System.Windows.Forms.Label
		Me.gbDiskConf = New System.Windows.Forms.GroupBox
		Me.lblMinShelves = New System.Windows.Forms.Label
		Me.nUpDnHotSpares = New System.Windows.Forms.NumericUpDown
		Me.lblMaxShelves = New System.Windows.Forms.Label
		Me.nUpDnNumShelves = New System.Windows.Forms.NumericUpDown
		Me.lblHotSpareDefault = New System.Windows.Forms.Label
		Me.lblNumHotSpares = New System.Windows.Forms.Label
		Me.lblNumShelves = New System.Windows.Forms.Label
		Me.lblRawCap = New System.Windows.Forms.Label
		Me.lblTotalDisks = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.lblCustomRatio = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.lblValCustTo1 = New System.Windows.Forms.Label
		Me.lblVal2to1 = New System.Windows.Forms.Label
		Me.lblVal1to1 = New System.Windows.Forms.Label
		Me.lblUseCapacityCol = New System.Windows.Forms.Label
		Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.RectangleShape3 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.RectangleShape2 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.RectangleShape1 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.pbMaxTapesWarning = New System.Windows.Forms.PictureBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.lblNumTapes2to1 = New System.Windows.Forms.Label
		Me.lblNumTapesCustto1 = New System.Windows.Forms.Label
		Me.lblNumTapes1to1 = New System.Windows.Forms.Label
		Me.lblNumTapes = New System.Windows.Forms.Label
		Me.nUpDnCustCompr = New System.Windows.Forms.NumericUpDown
		Me.lblTapeCapacity = New System.Windows.Forms.Label
		Me.lblTapeModel = New System.Windows.Forms.Label
		Me.cbTapeModel = New System.Windows.Forms.ComboBox
		Me.lblRgSmallType = New System.Windows.Forms.Label
		Me.lblRgLargeType = New System.Windows.Forms.Label
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Label20 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.Label22 = New System.Windows.Forms.Label
		Me.lblUnitMarketingRaw = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.gcRgLargeNum = New Dundas.Gauges.WinControl.GaugeContainer
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.GroupBox3 = New System.Windows.Forms.GroupBox
		Me.gcKnobCustomCompressionRatio = New Dundas.Gauges.WinControl.GaugeContainer
		Me.TabControl1 = New System.Windows.Forms.TabControl
		Me.CapacityPlanner = New System.Windows.Forms.TabPage
		Me.GroupBox8 = New System.Windows.Forms.GroupBox
		Me.gcTapeRawCapacity = New Dundas.Gauges.WinControl.GaugeContainer
		Me.TabControl2 = New System.Windows.Forms.TabControl
		Me.UsableCapacity = New System.Windows.Forms.TabPage
		Me.chartUsableCapacity = New Dundas.Charting.WinControl.Chart
		Me.ShapeContainer3 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.NumberofTapes = New System.Windows.Forms.TabPage
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.chartNumberofTapes = New Dundas.Charting.WinControl.Chart
		Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
		Me.LineShape9 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.LineShape8 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.RectangleShape9 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.RectangleShape8 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.RectangleShape7 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
		Me.LineShape7 = New Microsoft.VisualBasic.PowerPacks.LineShape
		Me.GroupBox6 = New System.Windows.Forms.GroupBox
		Me.gcRawCap = New Dundas.Gauges.WinControl.GaugeContainer
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.gcRgSmallNum = New Dundas.Gauges.WinControl.GaugeContainer
		Me.gcTotalDisks = New Dundas.Gauges.WinControl.GaugeContainer
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Help = New System.Windows.Forms.TabPage
		Me.GroupBox4 = New System.Windows.Forms.GroupBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.TextBox2 = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.TextBox1 = New System.Windows.Forms.TextBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.BETANotes = New System.Windows.Forms.TabPage
		Me.Label18 = New System.Windows.Forms.Label
		Me.TextBox3 = New System.Windows.Forms.TextBox
		Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
		Me.bbCopyToMyPortfolio = New ICreate.Controls.Bars.ButtonBarButton
		Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
		Me.gbConfigOpt.SuspendLayout()
		CType(Me.gcNumCont, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.gbDiskConf.SuspendLayout()
		CType(Me.nUpDnHotSpares, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nUpDnNumShelves, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.pbMaxTapesWarning, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.nUpDnCustCompr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gcRgLargeNum, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox3.SuspendLayout()
		CType(Me.gcKnobCustomCompressionRatio, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabControl1.SuspendLayout()
		Me.CapacityPlanner.SuspendLayout()
		Me.GroupBox8.SuspendLayout()
		CType(Me.gcTapeRawCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TabControl2.SuspendLayout()
		Me.UsableCapacity.SuspendLayout()
		CType(Me.chartUsableCapacity, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.NumberofTapes.SuspendLayout()
		CType(Me.chartNumberofTapes, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox6.SuspendLayout()
		CType(Me.gcRawCap, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gcRgSmallNum, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gcTotalDisks, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.GroupBox2.SuspendLayout()
		Me.Help.SuspendLayout()
		Me.GroupBox4.SuspendLayout()
		Me.BETANotes.SuspendLayout()
		CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'lblModel
		'
		Me.lblModel.AutoSize = True
		Me.lblModel.Location = New System.Drawing.Point(6, 28)
		Me.lblModel.Name = "lblModel"
		Me.lblModel.Size = New System.Drawing.Size(40, 15)
		Me.lblModel.TabIndex = 0
		Me.lblModel.Text = "M&odel"
		'
		'cbModel
		'
		Me.cbModel.FormattingEnabled = True
		Me.cbModel.Location = New System.Drawing.Point(121, 24)
		Me.cbModel.Name = "cbModel"
		Me.cbModel.Size = New System.Drawing.Size(181, 23)
		Me.cbModel.TabIndex = 1
		Me.ToolTip1.SetToolTip(Me.cbModel, "Select the VTL Model")
		'
		'lblSoftware
		'
		Me.lblSoftware.AutoSize = True
		Me.lblSoftware.Location = New System.Drawing.Point(6, 57)
		Me.lblSoftware.Name = "lblSoftware"
		Me.lblSoftware.Size = New System.Drawing.Size(55, 15)
		Me.lblSoftware.TabIndex = 2
		Me.lblSoftware.Text = "Softw&are"
		'
		'cbSoftware
		'
		Me.cbSoftware.FormattingEnabled = True
		Me.cbSoftware.Location = New System.Drawing.Point(121, 53)
		Me.cbSoftware.Name = "cbSoftware"
		Me.cbSoftware.Size = New System.Drawing.Size(181, 23)
		Me.cbSoftware.TabIndex = 3
		Me.ToolTip1.SetToolTip(Me.cbSoftware, "Select the version of VTL software to use.")
		'
		'lblDiskMod
		'
		Me.lblDiskMod.AutoSize = True
		Me.lblDiskMod.Location = New System.Drawing.Point(6, 86)
		Me.lblDiskMod.Name = "lblDiskMod"
		Me.lblDiskMod.Size = New System.Drawing.Size(68, 15)
		Me.lblDiskMod.TabIndex = 4
		Me.lblDiskMod.Text = "D&isk Model"
		'
		'cbDiskMod
		'
		Me.cbDiskMod.FormattingEnabled = True
		Me.cbDiskMod.Location = New System.Drawing.Point(121, 82)
		Me.cbDiskMod.Name = "cbDiskMod"
		Me.cbDiskMod.Size = New System.Drawing.Size(181, 23)
		Me.cbDiskMod.TabIndex = 5
		Me.ToolTip1.SetToolTip(Me.cbDiskMod, "Select the disk size and model.")
		'
		'lblShelfMod
		'
		Me.lblShelfMod.AutoSize = True
		Me.lblShelfMod.Location = New System.Drawing.Point(6, 115)
		Me.lblShelfMod.Name = "lblShelfMod"
		Me.lblShelfMod.Size = New System.Drawing.Size(71, 15)
		Me.lblShelfMod.TabIndex = 6
		Me.lblShelfMod.Text = "Sh&elf Model"
		'
		'cbShelfMod
		'
		Me.cbShelfMod.FormattingEnabled = True
		Me.cbShelfMod.Location = New System.Drawing.Point(121, 111)
		Me.cbShelfMod.Name = "cbShelfMod"
		Me.cbShelfMod.Size = New System.Drawing.Size(181, 23)
		Me.cbShelfMod.TabIndex = 7
		Me.ToolTip1.SetToolTip(Me.cbShelfMod, "Select the shelf model.")
		'
		'tbNotes
		'
		Me.tbNotes.BackColor = System.Drawing.SystemColors.Window
		Me.tbNotes.Location = New System.Drawing.Point(6, 20)
		Me.tbNotes.Multiline = True
		Me.tbNotes.Name = "tbNotes"
		Me.tbNotes.ReadOnly = True
		Me.tbNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.tbNotes.Size = New System.Drawing.Size(398, 151)
		Me.tbNotes.TabIndex = 9
		Me.tbNotes.TabStop = False
		Me.ToolTip1.SetToolTip(Me.tbNotes, "Notes that apply to the configuration options selected.")
		'
		'gbConfigOpt
		'
		Me.gbConfigOpt.Controls.Add(Me.gcNumCont)
		Me.gbConfigOpt.Controls.Add(Me.lblNumStorCont)
		Me.gbConfigOpt.Controls.Add(Me.lblModel)
		Me.gbConfigOpt.Controls.Add(Me.cbModel)
		Me.gbConfigOpt.Controls.Add(Me.lblSoftware)
		Me.gbConfigOpt.Controls.Add(Me.cbShelfMod)
		Me.gbConfigOpt.Controls.Add(Me.cbSoftware)
		Me.gbConfigOpt.Controls.Add(Me.lblShelfMod)
		Me.gbConfigOpt.Controls.Add(Me.lblDiskMod)
		Me.gbConfigOpt.Controls.Add(Me.cbDiskMod)
		Me.gbConfigOpt.Location = New System.Drawing.Point(9, 6)
		Me.gbConfigOpt.Name = "gbConfigOpt"
		Me.gbConfigOpt.Size = New System.Drawing.Size(328, 177)
		Me.gbConfigOpt.TabIndex = 10
		Me.gbConfigOpt.TabStop = False
		Me.gbConfigOpt.Text = "Platform Options"
		'
		'gcNumCont
		'
		Me.gcNumCont.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.gcNumCont.BackColor = System.Drawing.Color.CornflowerBlue
		'
		'
		'
		Me.gcNumCont.BackFrame.BackColor = System.Drawing.Color.Black
		Me.gcNumCont.BackFrame.BackGradientEndColor = System.Drawing.Color.White
		Me.gcNumCont.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcNumCont.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
		Me.gcNumCont.BackFrame.BorderWidth = 2
		Me.gcNumCont.BackFrame.FrameColor = System.Drawing.Color.DarkGray
		Me.gcNumCont.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcNumCont.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
		Me.gcNumCont.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
		Me.gcNumCont.BackFrame.FrameWidth = CType(0, Single)
		Me.gcNumCont.InternalBackgroundPaint = False
		Me.gcNumCont.Location = New System.Drawing.Point(215, 139)
		Me.gcNumCont.Margin = New System.Windows.Forms.Padding(2)
		Me.gcNumCont.Name = "gcNumCont"
		NumericIndicator1.BackColor = System.Drawing.Color.Transparent
		NumericIndicator1.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		NumericIndicator1.BorderColor = System.Drawing.Color.Gainsboro
		NumericIndicator1.BorderWidth = 0
		NumericIndicator1.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator1.Decimals = 0
		NumericIndicator1.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator1.Digits = 4
		NumericIndicator1.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator1.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		NumericIndicator1.Location.X = 0.0!
		NumericIndicator1.Location.Y = 0.0!
		NumericIndicator1.Name = "Indicator1"
		NumericIndicator1.Parent = ""
		NumericIndicator1.ShowDecimalPoint = True
		NumericIndicator1.ShowLeadingZeros = False
		NumericIndicator1.Size.Height = 99.0!
		NumericIndicator1.Size.Width = 99.0!
		NumericIndicator1.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator1.Value = 0
		Me.gcNumCont.NumericIndicators.Add(NumericIndicator1)
		Me.gcNumCont.Size = New System.Drawing.Size(73, 24)
		Me.gcNumCont.TabIndex = 58
		Me.gcNumCont.TabStop = False
		InputValue1.Name = "Default"
		Me.gcNumCont.Values.Add(InputValue1)
		'
		'lblNumStorCont
		'
		Me.lblNumStorCont.AutoSize = True
		Me.lblNumStorCont.Location = New System.Drawing.Point(6, 144)
		Me.lblNumStorCont.Name = "lblNumStorCont"
		Me.lblNumStorCont.Size = New System.Drawing.Size(175, 15)
		Me.lblNumStorCont.TabIndex = 10
		Me.lblNumStorCont.Text = "Number of Storage Controllers"
		'
		'gbDiskConf
		'
		Me.gbDiskConf.Controls.Add(Me.lblMinShelves)
		Me.gbDiskConf.Controls.Add(Me.nUpDnHotSpares)
		Me.gbDiskConf.Controls.Add(Me.lblMaxShelves)
		Me.gbDiskConf.Controls.Add(Me.nUpDnNumShelves)
		Me.gbDiskConf.Controls.Add(Me.lblHotSpareDefault)
		Me.gbDiskConf.Controls.Add(Me.lblNumHotSpares)
		Me.gbDiskConf.Controls.Add(Me.lblNumShelves)
		Me.gbDiskConf.Location = New System.Drawing.Point(9, 189)
		Me.gbDiskConf.Name = "gbDiskConf"
		Me.gbDiskConf.Size = New System.Drawing.Size(328, 79)
		Me.gbDiskConf.TabIndex = 11
		Me.gbDiskConf.TabStop = False
		Me.gbDiskConf.Text = "Disk Configuration"
		'
		'lblMinShelves
		'
		Me.lblMinShelves.AutoSize = True
		Me.lblMinShelves.Location = New System.Drawing.Point(218, 28)
		Me.lblMinShelves.Name = "lblMinShelves"
		Me.lblMinShelves.Size = New System.Drawing.Size(39, 15)
		Me.lblMinShelves.TabIndex = 25
		Me.lblMinShelves.Text = "Min. 0"
		'
		'nUpDnHotSpares
		'
		Me.nUpDnHotSpares.Location = New System.Drawing.Point(121, 49)
		Me.nUpDnHotSpares.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.nUpDnHotSpares.Name = "nUpDnHotSpares"
		Me.nUpDnHotSpares.Size = New System.Drawing.Size(73, 21)
		Me.nUpDnHotSpares.TabIndex = 3
		Me.nUpDnHotSpares.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.nUpDnHotSpares, "The number of hot spares.  Defaults to the recommended number.")
		Me.nUpDnHotSpares.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'lblMaxShelves
		'
		Me.lblMaxShelves.AutoSize = True
		Me.lblMaxShelves.Location = New System.Drawing.Point(270, 28)
		Me.lblMaxShelves.Name = "lblMaxShelves"
		Me.lblMaxShelves.Size = New System.Drawing.Size(41, 15)
		Me.lblMaxShelves.TabIndex = 4
		Me.lblMaxShelves.Text = "Max. 0"
		'
		'nUpDnNumShelves
		'
		Me.nUpDnNumShelves.Location = New System.Drawing.Point(121, 22)
		Me.nUpDnNumShelves.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.nUpDnNumShelves.Name = "nUpDnNumShelves"
		Me.nUpDnNumShelves.Size = New System.Drawing.Size(73, 21)
		Me.nUpDnNumShelves.TabIndex = 1
		Me.nUpDnNumShelves.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.nUpDnNumShelves, "Total number of shelves for this configuration up to the maximum allowed.")
		Me.nUpDnNumShelves.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'lblHotSpareDefault
		'
		Me.lblHotSpareDefault.AutoSize = True
		Me.lblHotSpareDefault.Location = New System.Drawing.Point(218, 55)
		Me.lblHotSpareDefault.Name = "lblHotSpareDefault"
		Me.lblHotSpareDefault.Size = New System.Drawing.Size(56, 15)
		Me.lblHotSpareDefault.TabIndex = 5
		Me.lblHotSpareDefault.Text = "Default 0"
		'
		'lblNumHotSpares
		'
		Me.lblNumHotSpares.AutoSize = True
		Me.lblNumHotSpares.Location = New System.Drawing.Point(6, 51)
		Me.lblNumHotSpares.Name = "lblNumHotSpares"
		Me.lblNumHotSpares.Size = New System.Drawing.Size(69, 15)
		Me.lblNumHotSpares.TabIndex = 2
		Me.lblNumHotSpares.Text = "Hot &Spares"
		'
		'lblNumShelves
		'
		Me.lblNumShelves.AutoSize = True
		Me.lblNumShelves.Location = New System.Drawing.Point(6, 24)
		Me.lblNumShelves.Name = "lblNumShelves"
		Me.lblNumShelves.Size = New System.Drawing.Size(51, 15)
		Me.lblNumShelves.TabIndex = 0
		Me.lblNumShelves.Text = "Shel&ves"
		'
		'lblRawCap
		'
		Me.lblRawCap.AutoSize = True
		Me.lblRawCap.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblRawCap.Location = New System.Drawing.Point(6, 112)
		Me.lblRawCap.Name = "lblRawCap"
		Me.lblRawCap.Size = New System.Drawing.Size(82, 15)
		Me.lblRawCap.TabIndex = 8
		Me.lblRawCap.Text = "Raw Capacity"
		'
		'lblTotalDisks
		'
		Me.lblTotalDisks.AutoSize = True
		Me.lblTotalDisks.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalDisks.Location = New System.Drawing.Point(6, 83)
		Me.lblTotalDisks.Name = "lblTotalDisks"
		Me.lblTotalDisks.Size = New System.Drawing.Size(69, 15)
		Me.lblTotalDisks.TabIndex = 6
		Me.lblTotalDisks.Text = "Total Disks"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(36, 37)
		Me.Label9.MinimumSize = New System.Drawing.Size(80, 15)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(80, 15)
		Me.Label9.TabIndex = 25
		Me.Label9.Text = "Ratio"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(33, 22)
		Me.Label10.MinimumSize = New System.Drawing.Size(80, 15)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(83, 15)
		Me.Label10.TabIndex = 24
		Me.Label10.Text = "Compression"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(127, 37)
		Me.Label7.MinimumSize = New System.Drawing.Size(80, 15)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(80, 15)
		Me.Label7.TabIndex = 20
		Me.Label7.Text = "Capacity"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblCustomRatio
		'
		Me.lblCustomRatio.AutoSize = True
		Me.lblCustomRatio.Location = New System.Drawing.Point(60, 110)
		Me.lblCustomRatio.Name = "lblCustomRatio"
		Me.lblCustomRatio.Size = New System.Drawing.Size(34, 15)
		Me.lblCustomRatio.TabIndex = 18
		Me.lblCustomRatio.Text = "1.0:1"
		Me.ToolTip1.SetToolTip(Me.lblCustomRatio, "Useable capacity with 2:1 compressable data.")
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(60, 62)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(24, 15)
		Me.Label3.TabIndex = 9
		Me.Label3.Text = "1:1"
		Me.ToolTip1.SetToolTip(Me.Label3, "Usable capacity with no compression or non-compressable data.")
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(60, 86)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(24, 15)
		Me.Label4.TabIndex = 10
		Me.Label4.Text = "2:1"
		Me.ToolTip1.SetToolTip(Me.Label4, "Useable capacity with 2:1 compressable data.")
		'
		'lblValCustTo1
		'
		Me.lblValCustTo1.AutoSize = True
		Me.lblValCustTo1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblValCustTo1.Location = New System.Drawing.Point(127, 110)
		Me.lblValCustTo1.MinimumSize = New System.Drawing.Size(80, 15)
		Me.lblValCustTo1.Name = "lblValCustTo1"
		Me.lblValCustTo1.Size = New System.Drawing.Size(80, 15)
		Me.lblValCustTo1.TabIndex = 8
		Me.lblValCustTo1.Text = "0"
		Me.lblValCustTo1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblVal2to1
		'
		Me.lblVal2to1.AutoSize = True
		Me.lblVal2to1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblVal2to1.Location = New System.Drawing.Point(127, 86)
		Me.lblVal2to1.MinimumSize = New System.Drawing.Size(80, 15)
		Me.lblVal2to1.Name = "lblVal2to1"
		Me.lblVal2to1.Size = New System.Drawing.Size(80, 15)
		Me.lblVal2to1.TabIndex = 7
		Me.lblVal2to1.Text = "0"
		Me.lblVal2to1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblVal1to1
		'
		Me.lblVal1to1.AutoSize = True
		Me.lblVal1to1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblVal1to1.Location = New System.Drawing.Point(127, 62)
		Me.lblVal1to1.MinimumSize = New System.Drawing.Size(80, 15)
		Me.lblVal1to1.Name = "lblVal1to1"
		Me.lblVal1to1.Size = New System.Drawing.Size(80, 15)
		Me.lblVal1to1.TabIndex = 6
		Me.lblVal1to1.Text = "0"
		Me.lblVal1to1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblUseCapacityCol
		'
		Me.lblUseCapacityCol.AutoSize = True
		Me.lblUseCapacityCol.Location = New System.Drawing.Point(127, 22)
		Me.lblUseCapacityCol.MinimumSize = New System.Drawing.Size(80, 15)
		Me.lblUseCapacityCol.Name = "lblUseCapacityCol"
		Me.lblUseCapacityCol.Size = New System.Drawing.Size(80, 15)
		Me.lblUseCapacityCol.TabIndex = 1
		Me.lblUseCapacityCol.Text = "Usable"
		Me.lblUseCapacityCol.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LineShape3
		'
		Me.LineShape3.Name = "LineShape3"
		Me.LineShape3.X1 = 118
		Me.LineShape3.X2 = 118
		Me.LineShape3.Y1 = 18
		Me.LineShape3.Y2 = 123
		'
		'LineShape2
		'
		Me.LineShape2.Name = "LineShape2"
		Me.LineShape2.X1 = 25
		Me.LineShape2.X2 = 206
		Me.LineShape2.Y1 = 52
		Me.LineShape2.Y2 = 52
		'
		'LineShape1
		'
		Me.LineShape1.Name = "LineShape1"
		Me.LineShape1.X1 = 207
		Me.LineShape1.X2 = 207
		Me.LineShape1.Y1 = 18
		Me.LineShape1.Y2 = 123
		'
		'RectangleShape3
		'
		Me.RectangleShape3.FillColor = System.Drawing.Color.Gray
		Me.RectangleShape3.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.RectangleShape3.Location = New System.Drawing.Point(26, 59)
		Me.RectangleShape3.Name = "RectangleShape3"
		Me.RectangleShape3.Size = New System.Drawing.Size(15, 16)
		'
		'RectangleShape2
		'
		Me.RectangleShape2.FillColor = System.Drawing.Color.Red
		Me.RectangleShape2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.RectangleShape2.Location = New System.Drawing.Point(26, 83)
		Me.RectangleShape2.Name = "RectangleShape2"
		Me.RectangleShape2.Size = New System.Drawing.Size(15, 16)
		'
		'RectangleShape1
		'
		Me.RectangleShape1.FillColor = System.Drawing.Color.White
		Me.RectangleShape1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.RectangleShape1.Location = New System.Drawing.Point(26, 107)
		Me.RectangleShape1.Name = "RectangleShape1"
		Me.RectangleShape1.Size = New System.Drawing.Size(15, 16)
		'
		'pbMaxTapesWarning
		'
		Me.pbMaxTapesWarning.BackColor = System.Drawing.Color.Transparent
		Me.pbMaxTapesWarning.Image = CType(resources.GetObject("pbMaxTapesWarning.Image"), System.Drawing.Image)
		Me.pbMaxTapesWarning.Location = New System.Drawing.Point(8, 7)
		Me.pbMaxTapesWarning.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
		Me.pbMaxTapesWarning.Name = "pbMaxTapesWarning"
		Me.pbMaxTapesWarning.Size = New System.Drawing.Size(27, 30)
		Me.pbMaxTapesWarning.TabIndex = 54
		Me.pbMaxTapesWarning.TabStop = False
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(127, 37)
		Me.Label5.MinimumSize = New System.Drawing.Size(80, 15)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(80, 15)
		Me.Label5.TabIndex = 21
		Me.Label5.Text = "Tapes"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'lblNumTapes2to1
		'
		Me.lblNumTapes2to1.AutoSize = True
		Me.lblNumTapes2to1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNumTapes2to1.Location = New System.Drawing.Point(127, 86)
		Me.lblNumTapes2to1.MinimumSize = New System.Drawing.Size(80, 15)
		Me.lblNumTapes2to1.Name = "lblNumTapes2to1"
		Me.lblNumTapes2to1.Size = New System.Drawing.Size(80, 15)
		Me.lblNumTapes2to1.TabIndex = 19
		Me.lblNumTapes2to1.Text = "0"
		Me.lblNumTapes2to1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblNumTapes2to1, "Maximum number of tapes that can be created at 1:2 compression based on usable ca" & _
				"pacity.")
		'
		'lblNumTapesCustto1
		'
		Me.lblNumTapesCustto1.AutoSize = True
		Me.lblNumTapesCustto1.Enabled = False
		Me.lblNumTapesCustto1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNumTapesCustto1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblNumTapesCustto1.Location = New System.Drawing.Point(127, 110)
		Me.lblNumTapesCustto1.MinimumSize = New System.Drawing.Size(80, 15)
		Me.lblNumTapesCustto1.Name = "lblNumTapesCustto1"
		Me.lblNumTapesCustto1.Size = New System.Drawing.Size(80, 15)
		Me.lblNumTapesCustto1.TabIndex = 17
		Me.lblNumTapesCustto1.Text = "0"
		Me.lblNumTapesCustto1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblNumTapesCustto1, "Maximum number of tapes that can be created at the custom compression ratio based" & _
				" on usable capacity.")
		Me.lblNumTapesCustto1.Visible = False
		'
		'lblNumTapes1to1
		'
		Me.lblNumTapes1to1.AutoSize = True
		Me.lblNumTapes1to1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblNumTapes1to1.Location = New System.Drawing.Point(127, 62)
		Me.lblNumTapes1to1.MinimumSize = New System.Drawing.Size(80, 15)
		Me.lblNumTapes1to1.Name = "lblNumTapes1to1"
		Me.lblNumTapes1to1.Size = New System.Drawing.Size(80, 15)
		Me.lblNumTapes1to1.TabIndex = 16
		Me.lblNumTapes1to1.Text = "0"
		Me.lblNumTapes1to1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.lblNumTapes1to1, "Maximum number of tapes that can be created at 1:1 compression based on usable ca" & _
				"pacity.")
		'
		'lblNumTapes
		'
		Me.lblNumTapes.AutoSize = True
		Me.lblNumTapes.Location = New System.Drawing.Point(127, 22)
		Me.lblNumTapes.MinimumSize = New System.Drawing.Size(80, 15)
		Me.lblNumTapes.Name = "lblNumTapes"
		Me.lblNumTapes.Size = New System.Drawing.Size(80, 15)
		Me.lblNumTapes.TabIndex = 15
		Me.lblNumTapes.Text = "Number of"
		Me.lblNumTapes.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'nUpDnCustCompr
		'
		Me.nUpDnCustCompr.DecimalPlaces = 1
		Me.nUpDnCustCompr.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
		Me.nUpDnCustCompr.Location = New System.Drawing.Point(57, 212)
		Me.nUpDnCustCompr.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
		Me.nUpDnCustCompr.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.nUpDnCustCompr.Name = "nUpDnCustCompr"
		Me.nUpDnCustCompr.Size = New System.Drawing.Size(62, 21)
		Me.nUpDnCustCompr.TabIndex = 7
		Me.nUpDnCustCompr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.ToolTip1.SetToolTip(Me.nUpDnCustCompr, "Custom compression ratio setting.")
		Me.nUpDnCustCompr.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'lblTapeCapacity
		'
		Me.lblTapeCapacity.AutoSize = True
		Me.lblTapeCapacity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTapeCapacity.Location = New System.Drawing.Point(6, 24)
		Me.lblTapeCapacity.Name = "lblTapeCapacity"
		Me.lblTapeCapacity.Size = New System.Drawing.Size(82, 15)
		Me.lblTapeCapacity.TabIndex = 13
		Me.lblTapeCapacity.Text = "Raw Capacity"
		'
		'lblTapeModel
		'
		Me.lblTapeModel.AutoSize = True
		Me.lblTapeModel.Location = New System.Drawing.Point(6, 22)
		Me.lblTapeModel.Name = "lblTapeModel"
		Me.lblTapeModel.Size = New System.Drawing.Size(71, 15)
		Me.lblTapeModel.TabIndex = 11
		Me.lblTapeModel.Text = "Tape Mode&l"
		'
		'cbTapeModel
		'
		Me.cbTapeModel.FormattingEnabled = True
		Me.cbTapeModel.Location = New System.Drawing.Point(121, 19)
		Me.cbTapeModel.Name = "cbTapeModel"
		Me.cbTapeModel.Size = New System.Drawing.Size(181, 23)
		Me.cbTapeModel.TabIndex = 12
		Me.ToolTip1.SetToolTip(Me.cbTapeModel, "Choose a virtual tape model.")
		'
		'lblRgSmallType
		'
		Me.lblRgSmallType.AutoSize = True
		Me.lblRgSmallType.Location = New System.Drawing.Point(134, 28)
		Me.lblRgSmallType.Name = "lblRgSmallType"
		Me.lblRgSmallType.Size = New System.Drawing.Size(49, 15)
		Me.lblRgSmallType.TabIndex = 2
		Me.lblRgSmallType.Text = "5 + 1 @"
		'
		'lblRgLargeType
		'
		Me.lblRgLargeType.AutoSize = True
		Me.lblRgLargeType.Location = New System.Drawing.Point(134, 56)
		Me.lblRgLargeType.Name = "lblRgLargeType"
		Me.lblRgLargeType.Size = New System.Drawing.Size(49, 15)
		Me.lblRgLargeType.TabIndex = 0
		Me.lblRgLargeType.Text = "6 + 1 @"
		'
		'ToolTip1
		'
		Me.ToolTip1.AutoPopDelay = 32767
		Me.ToolTip1.InitialDelay = 500
		Me.ToolTip1.ReshowDelay = 100
		Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
		'
		'Label20
		'
		Me.Label20.AutoSize = True
		Me.Label20.Enabled = False
		Me.Label20.Location = New System.Drawing.Point(60, 110)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(34, 15)
		Me.Label20.TabIndex = 18
		Me.Label20.Text = "1.0:1"
		Me.ToolTip1.SetToolTip(Me.Label20, "Useable capacity with 2:1 compressable data.")
		Me.Label20.Visible = False
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.Location = New System.Drawing.Point(60, 62)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(24, 15)
		Me.Label21.TabIndex = 9
		Me.Label21.Text = "1:1"
		Me.ToolTip1.SetToolTip(Me.Label21, "Usable capacity with no compression or non-compressable data.")
		'
		'Label22
		'
		Me.Label22.AutoSize = True
		Me.Label22.Location = New System.Drawing.Point(60, 86)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(24, 15)
		Me.Label22.TabIndex = 10
		Me.Label22.Text = "2:1"
		Me.ToolTip1.SetToolTip(Me.Label22, "Useable capacity with 2:1 compressable data.")
		'
		'lblUnitMarketingRaw
		'
		Me.lblUnitMarketingRaw.AutoSize = True
		Me.lblUnitMarketingRaw.Location = New System.Drawing.Point(299, 112)
		Me.lblUnitMarketingRaw.Margin = New System.Windows.Forms.Padding(0)
		Me.lblUnitMarketingRaw.Name = "lblUnitMarketingRaw"
		Me.lblUnitMarketingRaw.Size = New System.Drawing.Size(22, 15)
		Me.lblUnitMarketingRaw.TabIndex = 57
		Me.lblUnitMarketingRaw.Text = "TB"
		Me.lblUnitMarketingRaw.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ToolTip1.SetToolTip(Me.lblUnitMarketingRaw, "Marketing Raw figures are always specified in base-10 TB")
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Location = New System.Drawing.Point(297, 24)
		Me.Label17.Margin = New System.Windows.Forms.Padding(0)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(24, 15)
		Me.Label17.TabIndex = 58
		Me.Label17.Text = "GB"
		Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.ToolTip1.SetToolTip(Me.Label17, "Marketing Raw figures are always specified in base-10 TB")
		'
		'gcRgLargeNum
		'
		Me.gcRgLargeNum.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.gcRgLargeNum.BackColor = System.Drawing.Color.CornflowerBlue
		'
		'
		'
		Me.gcRgLargeNum.BackFrame.BackColor = System.Drawing.Color.Black
		Me.gcRgLargeNum.BackFrame.BackGradientEndColor = System.Drawing.Color.White
		Me.gcRgLargeNum.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcRgLargeNum.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
		Me.gcRgLargeNum.BackFrame.BorderWidth = 2
		Me.gcRgLargeNum.BackFrame.FrameColor = System.Drawing.Color.DarkGray
		Me.gcRgLargeNum.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcRgLargeNum.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
		Me.gcRgLargeNum.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
		Me.gcRgLargeNum.BackFrame.FrameWidth = CType(0, Single)
		Me.gcRgLargeNum.InternalBackgroundPaint = False
		Me.gcRgLargeNum.Location = New System.Drawing.Point(215, 51)
		Me.gcRgLargeNum.Margin = New System.Windows.Forms.Padding(2)
		Me.gcRgLargeNum.Name = "gcRgLargeNum"
		NumericIndicator2.BackColor = System.Drawing.Color.Transparent
		NumericIndicator2.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		NumericIndicator2.BorderColor = System.Drawing.Color.Gainsboro
		NumericIndicator2.BorderWidth = 0
		NumericIndicator2.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator2.Decimals = 0
		NumericIndicator2.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator2.Digits = 4
		NumericIndicator2.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator2.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		NumericIndicator2.Location.X = 0.0!
		NumericIndicator2.Location.Y = 0.0!
		NumericIndicator2.Name = "Indicator1"
		NumericIndicator2.Parent = ""
		NumericIndicator2.ShowDecimalPoint = True
		NumericIndicator2.ShowLeadingZeros = False
		NumericIndicator2.Size.Height = 99.0!
		NumericIndicator2.Size.Width = 99.0!
		NumericIndicator2.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator2.Value = 0
		Me.gcRgLargeNum.NumericIndicators.Add(NumericIndicator2)
		Me.gcRgLargeNum.Size = New System.Drawing.Size(73, 24)
		Me.gcRgLargeNum.TabIndex = 39
		Me.gcRgLargeNum.TabStop = False
		InputValue2.Name = "Default"
		Me.gcRgLargeNum.Values.Add(InputValue2)
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.lblTapeModel)
		Me.GroupBox1.Controls.Add(Me.cbTapeModel)
		Me.GroupBox1.Location = New System.Drawing.Point(9, 428)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(328, 56)
		Me.GroupBox1.TabIndex = 17
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Tape Configuration"
		'
		'GroupBox3
		'
		Me.GroupBox3.Controls.Add(Me.nUpDnCustCompr)
		Me.GroupBox3.Controls.Add(Me.gcKnobCustomCompressionRatio)
		Me.GroupBox3.Location = New System.Drawing.Point(343, 189)
		Me.GroupBox3.Name = "GroupBox3"
		Me.GroupBox3.Size = New System.Drawing.Size(170, 357)
		Me.GroupBox3.TabIndex = 18
		Me.GroupBox3.TabStop = False
		Me.GroupBox3.Text = "&Compression Ratio"
		'
		'gcKnobCustomCompressionRatio
		'
		Me.gcKnobCustomCompressionRatio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.gcKnobCustomCompressionRatio.BackColor = System.Drawing.Color.Transparent
		'
		'
		'
		Me.gcKnobCustomCompressionRatio.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
		Me.gcKnobCustomCompressionRatio.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
		Me.gcKnobCustomCompressionRatio.BackFrame.FrameColor = System.Drawing.Color.Transparent
		Me.gcKnobCustomCompressionRatio.BackFrame.FrameGradientEndColor = System.Drawing.Color.Transparent
		Me.gcKnobCustomCompressionRatio.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcKnobCustomCompressionRatio.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
		Me.gcKnobCustomCompressionRatio.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
		Me.gcKnobCustomCompressionRatio.BackFrame.FrameWidth = CType(5, Single)
		CircularGauge1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
		CircularGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
		CircularGauge1.BackFrame.FrameColor = System.Drawing.Color.Transparent
		CircularGauge1.BackFrame.FrameGradientEndColor = System.Drawing.Color.Transparent
		CircularGauge1.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
		CircularGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
		CircularGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
		CircularGauge1.BackFrame.FrameWidth = 5.0!
		Knob1.CapFillColor = System.Drawing.Color.FromArgb(CType(CType(6, Byte), Integer), CType(CType(133, Byte), Integer), CType(CType(194, Byte), Integer))
		Knob1.CapFillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
		Knob1.CapShadowOffset = 1.0!
		Knob1.FillColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
		Knob1.FillGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
		Knob1.KnobStyle = Dundas.Gauges.WinControl.KnobStyle.Style2
		Knob1.MarkerFillColor = System.Drawing.Color.Black
		Knob1.MarkerFillGradientType = Dundas.Gauges.WinControl.GradientType.None
		Knob1.MarkerPosition = 38.0!
		Knob1.Name = "Default"
		Knob1.Style = Dundas.Gauges.WinControl.KnobStyle.Style2
		Knob1.Width = 85.0!
		CircularGauge1.Knobs.Add(Knob1)
		CircularGauge1.Location.X = 0.0!
		CircularGauge1.Location.Y = 0.0!
		CircularGauge1.Name = "Default"
		CircularGauge1.PivotPoint.X = 50.0!
		CircularGauge1.PivotPoint.Y = 50.0!
		CircularRange1.BorderWidth = 0
		CircularRange1.DistanceFromScale = 0.0!
		CircularRange1.EndValue = 24
		CircularRange1.EndWidth = 10.0!
		CircularRange1.FillColor = System.Drawing.Color.Yellow
		CircularRange1.Name = "Red Range"
		CircularRange1.Placement = Dundas.Gauges.WinControl.Placement.Outside
		CircularRange1.StartValue = 20
		CircularRange1.StartWidth = 10.0!
		CircularRange2.BorderWidth = 0
		CircularRange2.DistanceFromScale = 0.0!
		CircularRange2.EndValue = 24
		CircularRange2.EndWidth = 10.0!
		CircularRange2.FillColor = System.Drawing.Color.Green
		CircularRange2.FillGradientEndColor = System.Drawing.Color.Green
		CircularRange2.Name = "Green Range"
		CircularRange2.Placement = Dundas.Gauges.WinControl.Placement.Outside
		CircularRange2.StartValue = 1
		CircularRange2.StartWidth = 10.0!
		CircularGauge1.Ranges.Add(CircularRange1)
		CircularGauge1.Ranges.Add(CircularRange2)
		CircularScale1.FillColor = System.Drawing.Color.Transparent
		CircularScale1.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
		CircularScale1.LabelStyle.Placement = Dundas.Gauges.WinControl.Placement.Cross
		CircularScale1.MajorTickMark.Length = 24.0!
		CircularScale1.MajorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Cross
		CircularScale1.MajorTickMark.Width = 1.0!
		CircularScale1.Maximum = 24
		CircularScale1.Minimum = 1
		CircularScale1.MinorTickMark.Length = 15.0!
		CircularScale1.MinorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Cross
		CircularScale1.MinorTickMark.Width = 1.0!
		CircularScale1.Name = "Default"
		CircularScale1.Radius = 31.0!
		CircularScale1.Width = 10.0!
		CircularGauge1.Scales.Add(CircularScale1)
		CircularGauge1.Size.Height = 100.0!
		CircularGauge1.Size.Width = 100.0!
		Me.gcKnobCustomCompressionRatio.CircularGauges.Add(CircularGauge1)
		Me.gcKnobCustomCompressionRatio.InternalBackgroundPaint = False
		Me.gcKnobCustomCompressionRatio.Location = New System.Drawing.Point(3, 24)
		Me.gcKnobCustomCompressionRatio.Margin = New System.Windows.Forms.Padding(0)
		Me.gcKnobCustomCompressionRatio.MaximumSize = New System.Drawing.Size(200, 200)
		Me.gcKnobCustomCompressionRatio.Name = "gcKnobCustomCompressionRatio"
		Me.gcKnobCustomCompressionRatio.Size = New System.Drawing.Size(167, 164)
		Me.gcKnobCustomCompressionRatio.TabIndex = 20
		Me.gcKnobCustomCompressionRatio.TabStop = False
		InputValue3.Name = "Default"
		Me.gcKnobCustomCompressionRatio.Values.Add(InputValue3)
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.CapacityPlanner)
		Me.TabControl1.Controls.Add(Me.Help)
		Me.TabControl1.Controls.Add(Me.BETANotes)
		Me.TabControl1.Location = New System.Drawing.Point(8, 8)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(772, 588)
		Me.TabControl1.TabIndex = 19
		'
		'CapacityPlanner
		'
		Me.CapacityPlanner.Controls.Add(Me.GroupBox8)
		Me.CapacityPlanner.Controls.Add(Me.TabControl2)
		Me.CapacityPlanner.Controls.Add(Me.GroupBox3)
		Me.CapacityPlanner.Controls.Add(Me.GroupBox6)
		Me.CapacityPlanner.Controls.Add(Me.GroupBox2)
		Me.CapacityPlanner.Controls.Add(Me.gbConfigOpt)
		Me.CapacityPlanner.Controls.Add(Me.gbDiskConf)
		Me.CapacityPlanner.Controls.Add(Me.GroupBox1)
		Me.CapacityPlanner.Location = New System.Drawing.Point(4, 24)
		Me.CapacityPlanner.Name = "CapacityPlanner"
		Me.CapacityPlanner.Padding = New System.Windows.Forms.Padding(3)
		Me.CapacityPlanner.Size = New System.Drawing.Size(764, 560)
		Me.CapacityPlanner.TabIndex = 0
		Me.CapacityPlanner.Text = "GaldaLor VTL"
		Me.CapacityPlanner.UseVisualStyleBackColor = True
		'
		'GroupBox8
		'
		Me.GroupBox8.Controls.Add(Me.gcTapeRawCapacity)
		Me.GroupBox8.Controls.Add(Me.Label17)
		Me.GroupBox8.Controls.Add(Me.lblTapeCapacity)
		Me.GroupBox8.Location = New System.Drawing.Point(9, 490)
		Me.GroupBox8.Name = "GroupBox8"
		Me.GroupBox8.Size = New System.Drawing.Size(328, 56)
		Me.GroupBox8.TabIndex = 56
		Me.GroupBox8.TabStop = False
		Me.GroupBox8.Text = "Tape Calculations"
		'
		'gcTapeRawCapacity
		'
		Me.gcTapeRawCapacity.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.gcTapeRawCapacity.BackColor = System.Drawing.Color.CornflowerBlue
		'
		'
		'
		Me.gcTapeRawCapacity.BackFrame.BackColor = System.Drawing.Color.Black
		Me.gcTapeRawCapacity.BackFrame.BackGradientEndColor = System.Drawing.Color.White
		Me.gcTapeRawCapacity.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcTapeRawCapacity.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
		Me.gcTapeRawCapacity.BackFrame.BorderWidth = 2
		Me.gcTapeRawCapacity.BackFrame.FrameColor = System.Drawing.Color.DarkGray
		Me.gcTapeRawCapacity.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcTapeRawCapacity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
		Me.gcTapeRawCapacity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
		Me.gcTapeRawCapacity.BackFrame.FrameWidth = CType(0, Single)
		Me.gcTapeRawCapacity.InternalBackgroundPaint = False
		Me.gcTapeRawCapacity.Location = New System.Drawing.Point(121, 19)
		Me.gcTapeRawCapacity.Margin = New System.Windows.Forms.Padding(2)
		Me.gcTapeRawCapacity.Name = "gcTapeRawCapacity"
		NumericIndicator3.BackColor = System.Drawing.Color.Transparent
		NumericIndicator3.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		NumericIndicator3.BorderColor = System.Drawing.Color.Gainsboro
		NumericIndicator3.BorderWidth = 0
		NumericIndicator3.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator3.Decimals = 3
		NumericIndicator3.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator3.Digits = 10
		NumericIndicator3.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator3.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		NumericIndicator3.Location.X = 0.0!
		NumericIndicator3.Location.Y = 0.0!
		NumericIndicator3.Name = "Indicator1"
		NumericIndicator3.Parent = ""
		NumericIndicator3.ShowDecimalPoint = True
		NumericIndicator3.ShowLeadingZeros = False
		NumericIndicator3.Size.Height = 99.0!
		NumericIndicator3.Size.Width = 99.0!
		NumericIndicator3.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator3.Value = 0
		Me.gcTapeRawCapacity.NumericIndicators.Add(NumericIndicator3)
		Me.gcTapeRawCapacity.Size = New System.Drawing.Size(167, 24)
		Me.gcTapeRawCapacity.TabIndex = 42
		Me.gcTapeRawCapacity.TabStop = False
		InputValue4.Name = "Default"
		Me.gcTapeRawCapacity.Values.Add(InputValue4)
		'
		'TabControl2
		'
		Me.TabControl2.Controls.Add(Me.UsableCapacity)
		Me.TabControl2.Controls.Add(Me.NumberofTapes)
		Me.TabControl2.Location = New System.Drawing.Point(519, 189)
		Me.TabControl2.Name = "TabControl2"
		Me.TabControl2.SelectedIndex = 0
		Me.TabControl2.Size = New System.Drawing.Size(235, 357)
		Me.TabControl2.TabIndex = 33
		'
		'UsableCapacity
		'
		Me.UsableCapacity.Controls.Add(Me.Label9)
		Me.UsableCapacity.Controls.Add(Me.chartUsableCapacity)
		Me.UsableCapacity.Controls.Add(Me.Label10)
		Me.UsableCapacity.Controls.Add(Me.lblUseCapacityCol)
		Me.UsableCapacity.Controls.Add(Me.Label7)
		Me.UsableCapacity.Controls.Add(Me.lblVal1to1)
		Me.UsableCapacity.Controls.Add(Me.lblCustomRatio)
		Me.UsableCapacity.Controls.Add(Me.lblVal2to1)
		Me.UsableCapacity.Controls.Add(Me.Label3)
		Me.UsableCapacity.Controls.Add(Me.lblValCustTo1)
		Me.UsableCapacity.Controls.Add(Me.Label4)
		Me.UsableCapacity.Controls.Add(Me.ShapeContainer3)
		Me.UsableCapacity.Location = New System.Drawing.Point(4, 24)
		Me.UsableCapacity.Name = "UsableCapacity"
		Me.UsableCapacity.Padding = New System.Windows.Forms.Padding(3)
		Me.UsableCapacity.Size = New System.Drawing.Size(227, 329)
		Me.UsableCapacity.TabIndex = 0
		Me.UsableCapacity.Text = "Usable Capacity"
		Me.UsableCapacity.UseVisualStyleBackColor = True
		'
		'chartUsableCapacity
		'
		Me.chartUsableCapacity.BackColor = System.Drawing.Color.LightSteelBlue
		Me.chartUsableCapacity.BorderLineColor = System.Drawing.Color.LightSlateGray
		Me.chartUsableCapacity.BorderSkin.FrameBackColor = System.Drawing.Color.SteelBlue
		Me.chartUsableCapacity.BorderSkin.FrameBackGradientEndColor = System.Drawing.Color.LightBlue
		Me.chartUsableCapacity.BorderSkin.PageColor = System.Drawing.SystemColors.Control
		Me.chartUsableCapacity.BorderSkin.SkinStyle = Dundas.Charting.WinControl.BorderSkinStyle.Emboss
		ChartArea1.Area3DStyle.Enable3D = True
		ChartArea1.Area3DStyle.Light = Dundas.Charting.WinControl.LightStyle.Realistic
		ChartArea1.AxisX.LabelStyle.Format = "G"
		ChartArea1.AxisX.LabelStyle.Interval = 0
		ChartArea1.AxisX.LabelStyle.IntervalOffset = 0
		ChartArea1.AxisX.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		ChartArea1.AxisX.MajorGrid.Enabled = False
		ChartArea1.AxisX.MajorGrid.Interval = 0
		ChartArea1.AxisX.MajorGrid.IntervalOffset = 0
		ChartArea1.AxisX.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightSteelBlue
		ChartArea1.AxisX.MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
		ChartArea1.AxisX.MajorTickMark.Interval = 0
		ChartArea1.AxisX.MajorTickMark.IntervalOffset = 0
		ChartArea1.AxisX.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX.MajorTickMark.Style = Dundas.Charting.WinControl.TickMarkStyle.None
		ChartArea1.AxisX.Margin = False
		ChartArea1.AxisX2.LabelStyle.Interval = 0
		ChartArea1.AxisX2.LabelStyle.IntervalOffset = 0
		ChartArea1.AxisX2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX2.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		ChartArea1.AxisX2.MajorGrid.Interval = 0
		ChartArea1.AxisX2.MajorGrid.IntervalOffset = 0
		ChartArea1.AxisX2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX2.MajorTickMark.Interval = 0
		ChartArea1.AxisX2.MajorTickMark.IntervalOffset = 0
		ChartArea1.AxisX2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisX2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY.LabelStyle.Interval = 0
		ChartArea1.AxisY.LabelStyle.IntervalOffset = 0
		ChartArea1.AxisY.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		ChartArea1.AxisY.MajorGrid.Interval = 0
		ChartArea1.AxisY.MajorGrid.IntervalOffset = 0
		ChartArea1.AxisY.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightSteelBlue
		ChartArea1.AxisY.MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
		ChartArea1.AxisY.MajorTickMark.Interval = 0
		ChartArea1.AxisY.MajorTickMark.IntervalOffset = 0
		ChartArea1.AxisY.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY2.LabelStyle.Interval = 0
		ChartArea1.AxisY2.LabelStyle.IntervalOffset = 0
		ChartArea1.AxisY2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY2.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		ChartArea1.AxisY2.MajorGrid.Interval = 0
		ChartArea1.AxisY2.MajorGrid.IntervalOffset = 0
		ChartArea1.AxisY2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY2.MajorTickMark.Interval = 0
		ChartArea1.AxisY2.MajorTickMark.IntervalOffset = 0
		ChartArea1.AxisY2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.AxisY2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea1.BackColor = System.Drawing.Color.Transparent
		ChartArea1.BorderColor = System.Drawing.Color.Transparent
		ChartArea1.BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
		ChartArea1.Name = "Default"
		Me.chartUsableCapacity.ChartAreas.Add(ChartArea1)
		Me.chartUsableCapacity.Dock = System.Windows.Forms.DockStyle.Bottom
		Legend1.Alignment = System.Drawing.StringAlignment.Center
		Legend1.AutoFitMinFontSize = 5
		Legend1.AutoFitText = False
		Legend1.BackColor = System.Drawing.Color.Lavender
		Legend1.BorderColor = System.Drawing.Color.Gray
		Legend1.Docking = Dundas.Charting.WinControl.LegendDocking.Bottom
		Legend1.Font = New System.Drawing.Font("Arial", 5.75!)
		Legend1.Name = "Default"
		Legend1.ShadowOffset = 2
		Legend1.TableStyle = Dundas.Charting.WinControl.LegendTableStyle.Wide
		Legend1.TitleFont = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
		Me.chartUsableCapacity.Legends.Add(Legend1)
		Me.chartUsableCapacity.Location = New System.Drawing.Point(3, 141)
		Me.chartUsableCapacity.Margin = New System.Windows.Forms.Padding(1)
		Me.chartUsableCapacity.Name = "chartUsableCapacity"
		Me.chartUsableCapacity.Palette = Dundas.Charting.WinControl.ChartColorPalette.SemiTransparent
		Me.chartUsableCapacity.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Gray, System.Drawing.Color.Crimson, System.Drawing.Color.White, System.Drawing.Color.Gold, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.PaleGreen}
		Series1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Series1.CustomAttributes = "DrawingStyle=Cylinder"
		Series1.Name = "1 to 1"
		Series1.Points.Add(DataPoint1)
		Series1.ShowLabelAsValue = True
		Series2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Series2.CustomAttributes = "DrawingStyle=Cylinder"
		Series2.Name = "2 to 1"
		Series2.Points.Add(DataPoint2)
		Series2.ShowLabelAsValue = True
		Series3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Series3.CustomAttributes = "DrawingStyle=Cylinder"
		Series3.Name = "Custom"
		Series3.Points.Add(DataPoint3)
		Series3.ShadowOffset = 2
		Series3.ShowLabelAsValue = True
		Me.chartUsableCapacity.Series.Add(Series1)
		Me.chartUsableCapacity.Series.Add(Series2)
		Me.chartUsableCapacity.Series.Add(Series3)
		Me.chartUsableCapacity.Size = New System.Drawing.Size(221, 185)
		Me.chartUsableCapacity.TabIndex = 34
		Me.chartUsableCapacity.TabStop = False
		Me.chartUsableCapacity.Text = "Capacity"
		Title1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Title1.Name = "Title1"
		Title1.Text = "Usable Capacity (TB)"
		Me.chartUsableCapacity.Titles.Add(Title1)
		'
		'ShapeContainer3
		'
		Me.ShapeContainer3.Location = New System.Drawing.Point(3, 3)
		Me.ShapeContainer3.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer3.Name = "ShapeContainer3"
		Me.ShapeContainer3.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape3, Me.LineShape2, Me.LineShape1, Me.RectangleShape3, Me.RectangleShape2, Me.RectangleShape1})
		Me.ShapeContainer3.Size = New System.Drawing.Size(221, 323)
		Me.ShapeContainer3.TabIndex = 35
		Me.ShapeContainer3.TabStop = False
		'
		'NumberofTapes
		'
		Me.NumberofTapes.Controls.Add(Me.pbMaxTapesWarning)
		Me.NumberofTapes.Controls.Add(Me.lblNumTapes)
		Me.NumberofTapes.Controls.Add(Me.lblNumTapes1to1)
		Me.NumberofTapes.Controls.Add(Me.Label22)
		Me.NumberofTapes.Controls.Add(Me.lblNumTapesCustto1)
		Me.NumberofTapes.Controls.Add(Me.Label21)
		Me.NumberofTapes.Controls.Add(Me.Label5)
		Me.NumberofTapes.Controls.Add(Me.Label20)
		Me.NumberofTapes.Controls.Add(Me.lblNumTapes2to1)
		Me.NumberofTapes.Controls.Add(Me.Label16)
		Me.NumberofTapes.Controls.Add(Me.Label15)
		Me.NumberofTapes.Controls.Add(Me.chartNumberofTapes)
		Me.NumberofTapes.Controls.Add(Me.ShapeContainer1)
		Me.NumberofTapes.Location = New System.Drawing.Point(4, 24)
		Me.NumberofTapes.Name = "NumberofTapes"
		Me.NumberofTapes.Padding = New System.Windows.Forms.Padding(3)
		Me.NumberofTapes.Size = New System.Drawing.Size(227, 329)
		Me.NumberofTapes.TabIndex = 1
		Me.NumberofTapes.Text = "Number of Tapes"
		Me.NumberofTapes.UseVisualStyleBackColor = True
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Location = New System.Drawing.Point(33, 22)
		Me.Label16.MinimumSize = New System.Drawing.Size(80, 15)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(83, 15)
		Me.Label16.TabIndex = 24
		Me.Label16.Text = "Compression"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(36, 37)
		Me.Label15.MinimumSize = New System.Drawing.Size(80, 15)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(80, 15)
		Me.Label15.TabIndex = 25
		Me.Label15.Text = "Ratio"
		Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'chartNumberofTapes
		'
		Me.chartNumberofTapes.BackColor = System.Drawing.Color.LightSteelBlue
		Me.chartNumberofTapes.BorderLineColor = System.Drawing.Color.LightSlateGray
		Me.chartNumberofTapes.BorderSkin.FrameBackColor = System.Drawing.Color.SteelBlue
		Me.chartNumberofTapes.BorderSkin.FrameBackGradientEndColor = System.Drawing.Color.LightBlue
		Me.chartNumberofTapes.BorderSkin.PageColor = System.Drawing.SystemColors.Control
		Me.chartNumberofTapes.BorderSkin.SkinStyle = Dundas.Charting.WinControl.BorderSkinStyle.Emboss
		ChartArea2.Area3DStyle.Enable3D = True
		ChartArea2.Area3DStyle.Light = Dundas.Charting.WinControl.LightStyle.Realistic
		ChartArea2.AxisX.LabelStyle.Format = "G"
		ChartArea2.AxisX.LabelStyle.Interval = 0
		ChartArea2.AxisX.LabelStyle.IntervalOffset = 0
		ChartArea2.AxisX.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		ChartArea2.AxisX.MajorGrid.Enabled = False
		ChartArea2.AxisX.MajorGrid.Interval = 0
		ChartArea2.AxisX.MajorGrid.IntervalOffset = 0
		ChartArea2.AxisX.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX.MajorGrid.LineColor = System.Drawing.Color.LightSteelBlue
		ChartArea2.AxisX.MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
		ChartArea2.AxisX.MajorTickMark.Interval = 0
		ChartArea2.AxisX.MajorTickMark.IntervalOffset = 0
		ChartArea2.AxisX.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX.MajorTickMark.Style = Dundas.Charting.WinControl.TickMarkStyle.None
		ChartArea2.AxisX.Margin = False
		ChartArea2.AxisX2.LabelStyle.Interval = 0
		ChartArea2.AxisX2.LabelStyle.IntervalOffset = 0
		ChartArea2.AxisX2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX2.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		ChartArea2.AxisX2.MajorGrid.Interval = 0
		ChartArea2.AxisX2.MajorGrid.IntervalOffset = 0
		ChartArea2.AxisX2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX2.MajorTickMark.Interval = 0
		ChartArea2.AxisX2.MajorTickMark.IntervalOffset = 0
		ChartArea2.AxisX2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisX2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY.LabelStyle.Interval = 0
		ChartArea2.AxisY.LabelStyle.IntervalOffset = 0
		ChartArea2.AxisY.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		ChartArea2.AxisY.MajorGrid.Interval = 0
		ChartArea2.AxisY.MajorGrid.IntervalOffset = 0
		ChartArea2.AxisY.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY.MajorGrid.LineColor = System.Drawing.Color.LightSteelBlue
		ChartArea2.AxisY.MajorGrid.LineStyle = Dundas.Charting.WinControl.ChartDashStyle.Dash
		ChartArea2.AxisY.MajorTickMark.Interval = 0
		ChartArea2.AxisY.MajorTickMark.IntervalOffset = 0
		ChartArea2.AxisY.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY2.LabelStyle.Interval = 0
		ChartArea2.AxisY2.LabelStyle.IntervalOffset = 0
		ChartArea2.AxisY2.LabelStyle.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY2.LabelStyle.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY2.LineColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		ChartArea2.AxisY2.MajorGrid.Interval = 0
		ChartArea2.AxisY2.MajorGrid.IntervalOffset = 0
		ChartArea2.AxisY2.MajorGrid.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY2.MajorGrid.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY2.MajorTickMark.Interval = 0
		ChartArea2.AxisY2.MajorTickMark.IntervalOffset = 0
		ChartArea2.AxisY2.MajorTickMark.IntervalOffsetType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.AxisY2.MajorTickMark.IntervalType = Dundas.Charting.WinControl.DateTimeIntervalType.Auto
		ChartArea2.BackColor = System.Drawing.Color.Transparent
		ChartArea2.BorderColor = System.Drawing.Color.Transparent
		ChartArea2.BorderStyle = Dundas.Charting.WinControl.ChartDashStyle.Solid
		ChartArea2.Name = "Default"
		Me.chartNumberofTapes.ChartAreas.Add(ChartArea2)
		Me.chartNumberofTapes.Dock = System.Windows.Forms.DockStyle.Bottom
		Legend2.Alignment = System.Drawing.StringAlignment.Center
		Legend2.AutoFitMinFontSize = 5
		Legend2.AutoFitText = False
		Legend2.BackColor = System.Drawing.Color.Lavender
		Legend2.BorderColor = System.Drawing.Color.Gray
		Legend2.Docking = Dundas.Charting.WinControl.LegendDocking.Bottom
		Legend2.Font = New System.Drawing.Font("Arial", 5.75!)
		Legend2.Name = "Default"
		Legend2.ShadowOffset = 2
		Legend2.TableStyle = Dundas.Charting.WinControl.LegendTableStyle.Wide
		Legend2.TitleFont = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
		Me.chartNumberofTapes.Legends.Add(Legend2)
		Me.chartNumberofTapes.Location = New System.Drawing.Point(3, 141)
		Me.chartNumberofTapes.Margin = New System.Windows.Forms.Padding(1)
		Me.chartNumberofTapes.Name = "chartNumberofTapes"
		Me.chartNumberofTapes.Palette = Dundas.Charting.WinControl.ChartColorPalette.SemiTransparent
		Me.chartNumberofTapes.PaletteCustomColors = New System.Drawing.Color() {System.Drawing.Color.Gray, System.Drawing.Color.Crimson, System.Drawing.Color.White, System.Drawing.Color.Gold, System.Drawing.Color.CornflowerBlue, System.Drawing.Color.PaleGreen}
		Series4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Series4.CustomAttributes = "DrawingStyle=Cylinder"
		Series4.Name = "1 to 1"
		Series4.Points.Add(DataPoint4)
		Series4.ShowLabelAsValue = True
		Series5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Series5.CustomAttributes = "DrawingStyle=Cylinder"
		Series5.Name = "2 to 1"
		Series5.Points.Add(DataPoint5)
		Series5.ShowLabelAsValue = True
		Me.chartNumberofTapes.Series.Add(Series4)
		Me.chartNumberofTapes.Series.Add(Series5)
		Me.chartNumberofTapes.Size = New System.Drawing.Size(221, 185)
		Me.chartNumberofTapes.TabIndex = 35
		Me.chartNumberofTapes.TabStop = False
		Me.chartNumberofTapes.Text = "Capacity"
		Title2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Title2.Name = "Title1"
		Title2.Text = "Number of Tapes"
		Me.chartNumberofTapes.Titles.Add(Title2)
		'
		'ShapeContainer1
		'
		Me.ShapeContainer1.Location = New System.Drawing.Point(3, 3)
		Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
		Me.ShapeContainer1.Name = "ShapeContainer1"
		Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape9, Me.LineShape8, Me.RectangleShape9, Me.RectangleShape8, Me.RectangleShape7, Me.LineShape7})
		Me.ShapeContainer1.Size = New System.Drawing.Size(221, 323)
		Me.ShapeContainer1.TabIndex = 36
		Me.ShapeContainer1.TabStop = False
		'
		'LineShape9
		'
		Me.LineShape9.Name = "LineShape9"
		Me.LineShape9.X1 = 207
		Me.LineShape9.X2 = 207
		Me.LineShape9.Y1 = 18
		Me.LineShape9.Y2 = 123
		'
		'LineShape8
		'
		Me.LineShape8.Name = "LineShape8"
		Me.LineShape8.X1 = 118
		Me.LineShape8.X2 = 118
		Me.LineShape8.Y1 = 18
		Me.LineShape8.Y2 = 123
		'
		'RectangleShape9
		'
		Me.RectangleShape9.Enabled = False
		Me.RectangleShape9.FillColor = System.Drawing.Color.White
		Me.RectangleShape9.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.RectangleShape9.Location = New System.Drawing.Point(26, 107)
		Me.RectangleShape9.Name = "RectangleShape9"
		Me.RectangleShape9.Size = New System.Drawing.Size(15, 16)
		Me.RectangleShape9.Visible = False
		'
		'RectangleShape8
		'
		Me.RectangleShape8.FillColor = System.Drawing.Color.Red
		Me.RectangleShape8.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.RectangleShape8.Location = New System.Drawing.Point(26, 83)
		Me.RectangleShape8.Name = "RectangleShape8"
		Me.RectangleShape8.Size = New System.Drawing.Size(15, 16)
		'
		'RectangleShape7
		'
		Me.RectangleShape7.FillColor = System.Drawing.Color.Gray
		Me.RectangleShape7.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
		Me.RectangleShape7.Location = New System.Drawing.Point(26, 59)
		Me.RectangleShape7.Name = "RectangleShape7"
		Me.RectangleShape7.Size = New System.Drawing.Size(15, 16)
		'
		'LineShape7
		'
		Me.LineShape7.Name = "LineShape7"
		Me.LineShape7.X1 = 25
		Me.LineShape7.X2 = 206
		Me.LineShape7.Y1 = 52
		Me.LineShape7.Y2 = 52
		'
		'GroupBox6
		'
		Me.GroupBox6.Controls.Add(Me.gcRawCap)
		Me.GroupBox6.Controls.Add(Me.lblUnitMarketingRaw)
		Me.GroupBox6.Controls.Add(Me.Label14)
		Me.GroupBox6.Controls.Add(Me.Label13)
		Me.GroupBox6.Controls.Add(Me.lblRgSmallType)
		Me.GroupBox6.Controls.Add(Me.lblRgLargeType)
		Me.GroupBox6.Controls.Add(Me.gcRgSmallNum)
		Me.GroupBox6.Controls.Add(Me.gcRgLargeNum)
		Me.GroupBox6.Controls.Add(Me.gcTotalDisks)
		Me.GroupBox6.Controls.Add(Me.lblRawCap)
		Me.GroupBox6.Controls.Add(Me.lblTotalDisks)
		Me.GroupBox6.Location = New System.Drawing.Point(9, 274)
		Me.GroupBox6.Name = "GroupBox6"
		Me.GroupBox6.Size = New System.Drawing.Size(328, 148)
		Me.GroupBox6.TabIndex = 55
		Me.GroupBox6.TabStop = False
		Me.GroupBox6.Text = "Disk Calculations"
		'
		'gcRawCap
		'
		Me.gcRawCap.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.gcRawCap.BackColor = System.Drawing.Color.CornflowerBlue
		'
		'
		'
		Me.gcRawCap.BackFrame.BackColor = System.Drawing.Color.Black
		Me.gcRawCap.BackFrame.BackGradientEndColor = System.Drawing.Color.White
		Me.gcRawCap.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcRawCap.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
		Me.gcRawCap.BackFrame.BorderWidth = 2
		Me.gcRawCap.BackFrame.FrameColor = System.Drawing.Color.DarkGray
		Me.gcRawCap.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcRawCap.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
		Me.gcRawCap.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
		Me.gcRawCap.BackFrame.FrameWidth = CType(0, Single)
		Me.gcRawCap.InternalBackgroundPaint = False
		Me.gcRawCap.Location = New System.Drawing.Point(121, 107)
		Me.gcRawCap.Margin = New System.Windows.Forms.Padding(2)
		Me.gcRawCap.Name = "gcRawCap"
		NumericIndicator4.BackColor = System.Drawing.Color.Transparent
		NumericIndicator4.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		NumericIndicator4.BorderColor = System.Drawing.Color.Gainsboro
		NumericIndicator4.BorderWidth = 0
		NumericIndicator4.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator4.Decimals = 3
		NumericIndicator4.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator4.Digits = 10
		NumericIndicator4.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator4.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		NumericIndicator4.Location.X = 0.0!
		NumericIndicator4.Location.Y = 0.0!
		NumericIndicator4.Name = "Indicator1"
		NumericIndicator4.Parent = ""
		NumericIndicator4.ShowDecimalPoint = True
		NumericIndicator4.ShowLeadingZeros = False
		NumericIndicator4.Size.Height = 99.0!
		NumericIndicator4.Size.Width = 99.0!
		NumericIndicator4.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator4.Value = 0
		Me.gcRawCap.NumericIndicators.Add(NumericIndicator4)
		Me.gcRawCap.Size = New System.Drawing.Size(167, 24)
		Me.gcRawCap.TabIndex = 41
		Me.gcRawCap.TabStop = False
		InputValue5.Name = "Default"
		Me.gcRawCap.Values.Add(InputValue5)
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label14.Location = New System.Drawing.Point(6, 56)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(107, 15)
		Me.Label14.TabIndex = 43
		Me.Label14.Text = "Large RAID Group"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.Location = New System.Drawing.Point(6, 28)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(107, 15)
		Me.Label13.TabIndex = 42
		Me.Label13.Text = "Small RAID Group"
		'
		'gcRgSmallNum
		'
		Me.gcRgSmallNum.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.gcRgSmallNum.BackColor = System.Drawing.Color.CornflowerBlue
		'
		'
		'
		Me.gcRgSmallNum.BackFrame.BackColor = System.Drawing.Color.Black
		Me.gcRgSmallNum.BackFrame.BackGradientEndColor = System.Drawing.Color.White
		Me.gcRgSmallNum.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcRgSmallNum.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
		Me.gcRgSmallNum.BackFrame.BorderWidth = 2
		Me.gcRgSmallNum.BackFrame.FrameColor = System.Drawing.Color.DarkGray
		Me.gcRgSmallNum.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcRgSmallNum.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
		Me.gcRgSmallNum.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
		Me.gcRgSmallNum.BackFrame.FrameWidth = CType(0, Single)
		Me.gcRgSmallNum.InternalBackgroundPaint = False
		Me.gcRgSmallNum.Location = New System.Drawing.Point(215, 23)
		Me.gcRgSmallNum.Margin = New System.Windows.Forms.Padding(2)
		Me.gcRgSmallNum.Name = "gcRgSmallNum"
		NumericIndicator5.BackColor = System.Drawing.Color.Transparent
		NumericIndicator5.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		NumericIndicator5.BorderColor = System.Drawing.Color.Gainsboro
		NumericIndicator5.BorderWidth = 0
		NumericIndicator5.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator5.Decimals = 0
		NumericIndicator5.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator5.Digits = 4
		NumericIndicator5.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator5.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		NumericIndicator5.Location.X = 0.0!
		NumericIndicator5.Location.Y = 0.0!
		NumericIndicator5.Name = "Indicator1"
		NumericIndicator5.Parent = ""
		NumericIndicator5.ShowDecimalPoint = True
		NumericIndicator5.ShowLeadingZeros = False
		NumericIndicator5.Size.Height = 99.0!
		NumericIndicator5.Size.Width = 99.0!
		NumericIndicator5.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator5.Value = 0
		Me.gcRgSmallNum.NumericIndicators.Add(NumericIndicator5)
		Me.gcRgSmallNum.Size = New System.Drawing.Size(73, 24)
		Me.gcRgSmallNum.TabIndex = 38
		Me.gcRgSmallNum.TabStop = False
		InputValue6.Name = "Default"
		Me.gcRgSmallNum.Values.Add(InputValue6)
		'
		'gcTotalDisks
		'
		Me.gcTotalDisks.Anchor = System.Windows.Forms.AnchorStyles.Left
		Me.gcTotalDisks.BackColor = System.Drawing.Color.CornflowerBlue
		'
		'
		'
		Me.gcTotalDisks.BackFrame.BackColor = System.Drawing.Color.Black
		Me.gcTotalDisks.BackFrame.BackGradientEndColor = System.Drawing.Color.White
		Me.gcTotalDisks.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcTotalDisks.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
		Me.gcTotalDisks.BackFrame.BorderWidth = 2
		Me.gcTotalDisks.BackFrame.FrameColor = System.Drawing.Color.DarkGray
		Me.gcTotalDisks.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
		Me.gcTotalDisks.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
		Me.gcTotalDisks.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
		Me.gcTotalDisks.BackFrame.FrameWidth = CType(0, Single)
		Me.gcTotalDisks.InternalBackgroundPaint = False
		Me.gcTotalDisks.Location = New System.Drawing.Point(215, 79)
		Me.gcTotalDisks.Margin = New System.Windows.Forms.Padding(2)
		Me.gcTotalDisks.Name = "gcTotalDisks"
		NumericIndicator6.BackColor = System.Drawing.Color.Transparent
		NumericIndicator6.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
		NumericIndicator6.BorderColor = System.Drawing.Color.Gainsboro
		NumericIndicator6.BorderWidth = 0
		NumericIndicator6.DecimalColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator6.Decimals = 0
		NumericIndicator6.DigitColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		NumericIndicator6.Digits = 4
		NumericIndicator6.IndicatorStyle = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator6.LedDimColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		NumericIndicator6.Location.X = 0.0!
		NumericIndicator6.Location.Y = 0.0!
		NumericIndicator6.Name = "Indicator1"
		NumericIndicator6.Parent = ""
		NumericIndicator6.ShowDecimalPoint = True
		NumericIndicator6.ShowLeadingZeros = False
		NumericIndicator6.Size.Height = 99.0!
		NumericIndicator6.Size.Width = 99.0!
		NumericIndicator6.Style = Dundas.Gauges.WinControl.NumericIndicatorStyle.Mechanical
		NumericIndicator6.Value = 0
		Me.gcTotalDisks.NumericIndicators.Add(NumericIndicator6)
		Me.gcTotalDisks.Size = New System.Drawing.Size(73, 24)
		Me.gcTotalDisks.TabIndex = 40
		Me.gcTotalDisks.TabStop = False
		InputValue7.Name = "Default"
		Me.gcTotalDisks.Values.Add(InputValue7)
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.tbNotes)
		Me.GroupBox2.Location = New System.Drawing.Point(343, 6)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(411, 177)
		Me.GroupBox2.TabIndex = 20
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Platform Notes"
		'
		'Help
		'
		Me.Help.Controls.Add(Me.GroupBox4)
		Me.Help.Location = New System.Drawing.Point(4, 24)
		Me.Help.Name = "Help"
		Me.Help.Padding = New System.Windows.Forms.Padding(3)
		Me.Help.Size = New System.Drawing.Size(764, 560)
		Me.Help.TabIndex = 1
		Me.Help.Text = "Help"
		Me.Help.UseVisualStyleBackColor = True
		'
		'GroupBox4
		'
		Me.GroupBox4.Controls.Add(Me.Label12)
		Me.GroupBox4.Controls.Add(Me.Label11)
		Me.GroupBox4.Controls.Add(Me.TextBox2)
		Me.GroupBox4.Controls.Add(Me.Label8)
		Me.GroupBox4.Controls.Add(Me.Label6)
		Me.GroupBox4.Controls.Add(Me.TextBox1)
		Me.GroupBox4.Controls.Add(Me.Label1)
		Me.GroupBox4.Controls.Add(Me.Label2)
		Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
		Me.GroupBox4.Name = "GroupBox4"
		Me.GroupBox4.Size = New System.Drawing.Size(752, 446)
		Me.GroupBox4.TabIndex = 2
		Me.GroupBox4.TabStop = False
		Me.GroupBox4.Text = "About"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Location = New System.Drawing.Point(13, 282)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(309, 15)
		Me.Label12.TabIndex = 7
		Me.Label12.Text = "GaldaLor Heterogeneous Data Protection (HDP) Defined:"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Location = New System.Drawing.Point(13, 129)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(266, 15)
		Me.Label11.TabIndex = 6
		Me.Label11.Text = "GaldaLor Data Protection Group (DPRG) Defined:"
		'
		'TextBox2
		'
		Me.TextBox2.BackColor = System.Drawing.Color.White
		Me.TextBox2.Location = New System.Drawing.Point(74, 300)
		Me.TextBox2.Multiline = True
		Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.ReadOnly = True
		Me.TextBox2.Size = New System.Drawing.Size(652, 115)
		Me.TextBox2.TabIndex = 5
		Me.TextBox2.TabStop = False
		Me.TextBox2.Text = resources.GetString("TextBox2.Text")
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(13, 89)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(351, 15)
		Me.Label8.TabIndex = 4
		Me.Label8.Text = "GaldaLor Heterogeneous Data Protection (HDP) Business Units."
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(13, 40)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(250, 15)
		Me.Label6.TabIndex = 3
		Me.Label6.Text = "HDP and DPRG Technical Marketing in RTP."
		'
		'TextBox1
		'
		Me.TextBox1.BackColor = System.Drawing.Color.White
		Me.TextBox1.Location = New System.Drawing.Point(74, 147)
		Me.TextBox1.Multiline = True
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.ReadOnly = True
		Me.TextBox1.Size = New System.Drawing.Size(652, 115)
		Me.TextBox1.TabIndex = 2
		Me.TextBox1.TabStop = False
		Me.TextBox1.Text = resources.GetString("TextBox1.Text")
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(13, 74)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(524, 15)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "This Plugin is sponsored by both the GaldaLor Data Protection and Retention Group (" & _
			"DPRG) and"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(13, 25)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(404, 15)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "This Plugin was authored by Jordan Ellis, Technical Marketing Engineer,"
		'
		'BETANotes
		'
		Me.BETANotes.Controls.Add(Me.Label18)
		Me.BETANotes.Controls.Add(Me.TextBox3)
		Me.BETANotes.Location = New System.Drawing.Point(4, 24)
		Me.BETANotes.Name = "BETANotes"
		Me.BETANotes.Size = New System.Drawing.Size(764, 560)
		Me.BETANotes.TabIndex = 2
		Me.BETANotes.Text = "BETA Notes"
		Me.BETANotes.UseVisualStyleBackColor = True
		'
		'Label18
		'
		Me.Label18.AutoSize = True
		Me.Label18.Location = New System.Drawing.Point(13, 25)
		Me.Label18.Name = "Label18"
		Me.Label18.Size = New System.Drawing.Size(76, 15)
		Me.Label18.TabIndex = 8
		Me.Label18.Text = "BETA Notes:"
		'
		'TextBox3
		'
		Me.TextBox3.BackColor = System.Drawing.Color.White
		Me.TextBox3.Location = New System.Drawing.Point(87, 45)
		Me.TextBox3.Multiline = True
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.ReadOnly = True
		Me.TextBox3.Size = New System.Drawing.Size(652, 494)
		Me.TextBox3.TabIndex = 7
		Me.TextBox3.TabStop = False
		Me.TextBox3.Text = resources.GetString("TextBox3.Text")
		'
		'ButtonBar1
		'
		Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Right
		Me.ButtonBar1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ButtonBar1.Location = New System.Drawing.Point(0, 599)
		Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Right
		Me.ButtonBar1.Name = "ButtonBar1"
		Me.ButtonBar1.NumberOfDesignTimeItems = 2
		Me.ButtonBar1.Size = New System.Drawing.Size(786, 37)
		Me.ButtonBar1.TabIndex = 31
		Me.ButtonBar1.Text = "ButtonBar1"
		'
		'bbCopyToMyPortfolio
		'
		Me.bbCopyToMyPortfolio.Image = CType(resources.GetObject("bbCopyToMyPortfolio.Image"), System.Drawing.Image)
		Me.bbCopyToMyPortfolio.Index = 0
		Me.bbCopyToMyPortfolio.MenuText = "Copy to My Portfolio"
		Me.bbCopyToMyPortfolio.Name = "bbCopyToMyPortfolio"
		Me.bbCopyToMyPortfolio.Parent = Me.ButtonBar1
		Me.bbCopyToMyPortfolio.Tag = Nothing
		Me.bbCopyToMyPortfolio.Text = "Copy to My Portfolio"
		'
		'bbCancel
		'
		Me.bbCancel.Image = CType(resources.GetObject("bbCancel.Image"), System.Drawing.Image)
		Me.bbCancel.Index = 1
		Me.bbCancel.MenuText = "Close"
		Me.bbCancel.Name = "bbCancel"
		Me.bbCancel.Parent = Me.ButtonBar1
		Me.bbCancel.Tag = Nothing
		Me.bbCancel.Text = "Close"
		'
		'frmVTLCapacity
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.MenuBar
		Me.ClientSize = New System.Drawing.Size(786, 636)
		Me.Controls.Add(Me.ButtonBar1)
		Me.Controls.Add(Me.TabControl1)
		Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "frmVTLCapacity"
		Me.TabText = "VTL Capacity Planner"
		Me.Text = "VTL Capacity Planner"
		Me.TransparencyKey = System.Drawing.Color.Empty
		Me.gbConfigOpt.ResumeLayout(False)
		Me.gbConfigOpt.PerformLayout()
		CType(Me.gcNumCont, System.ComponentModel.ISupportInitialize).EndInit()
		Me.gbDiskConf.ResumeLayout(False)
		Me.gbDiskConf.PerformLayout()
		CType(Me.nUpDnHotSpares, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nUpDnNumShelves, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.pbMaxTapesWarning, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.nUpDnCustCompr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gcRgLargeNum, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox3.ResumeLayout(False)
		CType(Me.gcKnobCustomCompressionRatio, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControl1.ResumeLayout(False)
		Me.CapacityPlanner.ResumeLayout(False)
		Me.GroupBox8.ResumeLayout(False)
		Me.GroupBox8.PerformLayout()
		CType(Me.gcTapeRawCapacity, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TabControl2.ResumeLayout(False)
		Me.UsableCapacity.ResumeLayout(False)
		Me.UsableCapacity.PerformLayout()
		CType(Me.chartUsableCapacity, System.ComponentModel.ISupportInitialize).EndInit()
		Me.NumberofTapes.ResumeLayout(False)
		Me.NumberofTapes.PerformLayout()
		CType(Me.chartNumberofTapes, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox6.ResumeLayout(False)
		Me.GroupBox6.PerformLayout()
		CType(Me.gcRawCap, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gcRgSmallNum, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gcTotalDisks, System.ComponentModel.ISupportInitialize).EndInit()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.Help.ResumeLayout(False)
		Me.GroupBox4.ResumeLayout(False)
		Me.GroupBox4.PerformLayout()
		Me.BETANotes.ResumeLayout(False)
		Me.BETANotes.PerformLayout()
		CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

End Class
