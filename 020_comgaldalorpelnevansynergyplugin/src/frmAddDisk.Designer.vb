<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDisk
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddDisk))
        Dim LinearGauge1 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearPointer1 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer
        Dim LinearScale1 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim NumericIndicator1 As Dundas.Gauges.WinControl.NumericIndicator = New Dundas.Gauges.WinControl.NumericIndicator
        Dim InputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Me.cbDiskType = New System.Windows.Forms.ComboBox
        Me.lblManufacturerNamea = New System.Windows.Forms.Label
        Me.lblMarketinga = New System.Windows.Forms.Label
        Me.lblRightSizeda = New System.Windows.Forms.Label
        Me.lblDataa = New System.Windows.Forms.Label
        Me.lblData = New System.Windows.Forms.Label
        Me.lblRightSized = New System.Windows.Forms.Label
        Me.lblMarketing = New System.Windows.Forms.Label
        Me.lblDiskType = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.gbAddDisks = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.clResetDiskQuantity = New ICreate.Controls.Bars.CommandLink
        Me.lblCurrentSpindles = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMaxDisk = New System.Windows.Forms.Label
        Me.clMaximizeDiskQuantity = New ICreate.Controls.Bars.CommandLink
        Me.clDiskQuantityDown = New ICreate.Controls.Bars.CommandLink
        Me.clDiskQuantityUp = New ICreate.Controls.Bars.CommandLink
        Me.gcLinearDiskQuantity = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gcDiskQuantity = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblInterface = New System.Windows.Forms.Label
        Me.lblInterfacea = New System.Windows.Forms.Label
        Me.lblRPM = New System.Windows.Forms.Label
        Me.lblRPMa = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblManufacturerName = New System.Windows.Forms.Label
        Me.lblDiskTypea = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblType = New System.Windows.Forms.Label
        Me.lblManufacturerModela = New System.Windows.Forms.Label
        Me.lblManufacturerModel = New System.Windows.Forms.Label
        Me.lblCurrentPlatformFilter = New System.Windows.Forms.Label
        Me.lblInterfaceFilter = New System.Windows.Forms.Label
        Me.lblModeFilter = New System.Windows.Forms.Label
        Me.lblVendorFilter = New System.Windows.Forms.Label
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblCapMaxDisk = New System.Windows.Forms.Label
        Me.ButtonBar1 = New ICreate.Controls.Bars.ButtonBar
        Me.bbSave = New ICreate.Controls.Bars.ButtonBarButton
        Me.bbCancel = New ICreate.Controls.Bars.ButtonBarButton
        Me.pbPlatformImage = New System.Windows.Forms.PictureBox
        Me.lblOperatingSystemFilter = New System.Windows.Forms.Label
        Me.gbAddDisks.SuspendLayout()
        CType(Me.clResetDiskQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clMaximizeDiskQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clDiskQuantityDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.clDiskQuantityUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcLinearDiskQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcDiskQuantity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlatformImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbDiskType
        '
        Me.cbDiskType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbDiskType.FormattingEnabled = True
        Me.cbDiskType.Location = New System.Drawing.Point(13, 23)
        Me.cbDiskType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cbDiskType.Name = "cbDiskType"
        Me.cbDiskType.Size = New System.Drawing.Size(389, 26)
        Me.cbDiskType.TabIndex = 0
        '
        'lblManufacturerNamea
        '
        Me.lblManufacturerNamea.AutoSize = True
        Me.lblManufacturerNamea.Location = New System.Drawing.Point(26, 165)
        Me.lblManufacturerNamea.Name = "lblManufacturerNamea"
        Me.lblManufacturerNamea.Size = New System.Drawing.Size(56, 19)
        Me.lblManufacturerNamea.TabIndex = 6
        Me.lblManufacturerNamea.Text = "Name:"
        '
        'lblMarketinga
        '
        Me.lblMarketinga.AutoSize = True
        Me.lblMarketinga.Location = New System.Drawing.Point(26, 81)
        Me.lblMarketinga.Name = "lblMarketinga"
        Me.lblMarketinga.Size = New System.Drawing.Size(125, 19)
        Me.lblMarketinga.TabIndex = 7
        Me.lblMarketinga.Text = "Marketing (GB):"
        '
        'lblRightSizeda
        '
        Me.lblRightSizeda.AutoSize = True
        Me.lblRightSizeda.Location = New System.Drawing.Point(26, 102)
        Me.lblRightSizeda.Name = "lblRightSizeda"
        Me.lblRightSizeda.Size = New System.Drawing.Size(137, 19)
        Me.lblRightSizeda.TabIndex = 8
        Me.lblRightSizeda.Text = "Right Sized (GB):"
        '
        'lblDataa
        '
        Me.lblDataa.AutoSize = True
        Me.lblDataa.Location = New System.Drawing.Point(26, 123)
        Me.lblDataa.Name = "lblDataa"
        Me.lblDataa.Size = New System.Drawing.Size(88, 19)
        Me.lblDataa.TabIndex = 9
        Me.lblDataa.Text = "Data (GB):"
        '
        'lblData
        '
        Me.lblData.AutoSize = True
        Me.lblData.Location = New System.Drawing.Point(175, 123)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(18, 19)
        Me.lblData.TabIndex = 12
        Me.lblData.Text = "0"
        '
        'lblRightSized
        '
        Me.lblRightSized.AutoSize = True
        Me.lblRightSized.Location = New System.Drawing.Point(175, 102)
        Me.lblRightSized.Name = "lblRightSized"
        Me.lblRightSized.Size = New System.Drawing.Size(18, 19)
        Me.lblRightSized.TabIndex = 11
        Me.lblRightSized.Text = "0"
        '
        'lblMarketing
        '
        Me.lblMarketing.AutoSize = True
        Me.lblMarketing.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMarketing.ForeColor = System.Drawing.Color.Black
        Me.lblMarketing.Location = New System.Drawing.Point(176, 81)
        Me.lblMarketing.Name = "lblMarketing"
        Me.lblMarketing.Size = New System.Drawing.Size(18, 19)
        Me.lblMarketing.TabIndex = 10
        Me.lblMarketing.Text = "0"
        '
        'lblDiskType
        '
        Me.lblDiskType.AutoSize = True
        Me.lblDiskType.Location = New System.Drawing.Point(174, 39)
        Me.lblDiskType.Name = "lblDiskType"
        Me.lblDiskType.Size = New System.Drawing.Size(18, 19)
        Me.lblDiskType.TabIndex = 13
        Me.lblDiskType.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 19)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Vendor:"
        '
        'gbAddDisks
        '
        Me.gbAddDisks.Controls.Add(Me.Label3)
        Me.gbAddDisks.Controls.Add(Me.clResetDiskQuantity)
        Me.gbAddDisks.Controls.Add(Me.lblCurrentSpindles)
        Me.gbAddDisks.Controls.Add(Me.Label1)
        Me.gbAddDisks.Controls.Add(Me.lblMaxDisk)
        Me.gbAddDisks.Controls.Add(Me.clMaximizeDiskQuantity)
        Me.gbAddDisks.Controls.Add(Me.clDiskQuantityDown)
        Me.gbAddDisks.Controls.Add(Me.clDiskQuantityUp)
        Me.gbAddDisks.Controls.Add(Me.gcLinearDiskQuantity)
        Me.gbAddDisks.Controls.Add(Me.gcDiskQuantity)
        Me.gbAddDisks.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbAddDisks.Location = New System.Drawing.Point(14, 92)
        Me.gbAddDisks.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAddDisks.Name = "gbAddDisks"
        Me.gbAddDisks.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gbAddDisks.Size = New System.Drawing.Size(184, 331)
        Me.gbAddDisks.TabIndex = 26
        Me.gbAddDisks.TabStop = False
        Me.gbAddDisks.Text = "Disk Drive Quantity"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(51, 291)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 19)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Reset to"
        '
        'clResetDiskQuantity
        '
        Me.clResetDiskQuantity.Image = CType(resources.GetObject("clResetDiskQuantity.Image"), System.Drawing.Image)
        Me.clResetDiskQuantity.Location = New System.Drawing.Point(17, 282)
        Me.clResetDiskQuantity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clResetDiskQuantity.Name = "clResetDiskQuantity"
        Me.clResetDiskQuantity.Size = New System.Drawing.Size(32, 32)
        Me.clResetDiskQuantity.TabIndex = 45
        '
        'lblCurrentSpindles
        '
        Me.lblCurrentSpindles.AutoSize = True
        Me.lblCurrentSpindles.Location = New System.Drawing.Point(125, 291)
        Me.lblCurrentSpindles.Name = "lblCurrentSpindles"
        Me.lblCurrentSpindles.Size = New System.Drawing.Size(18, 19)
        Me.lblCurrentSpindles.TabIndex = 44
        Me.lblCurrentSpindles.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(51, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 19)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Maximize to"
        '
        'lblMaxDisk
        '
        Me.lblMaxDisk.AutoSize = True
        Me.lblMaxDisk.Location = New System.Drawing.Point(151, 72)
        Me.lblMaxDisk.Name = "lblMaxDisk"
        Me.lblMaxDisk.Size = New System.Drawing.Size(18, 19)
        Me.lblMaxDisk.TabIndex = 43
        Me.lblMaxDisk.Text = "0"
        '
        'clMaximizeDiskQuantity
        '
        Me.clMaximizeDiskQuantity.Image = CType(resources.GetObject("clMaximizeDiskQuantity.Image"), System.Drawing.Image)
        Me.clMaximizeDiskQuantity.Location = New System.Drawing.Point(17, 63)
        Me.clMaximizeDiskQuantity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clMaximizeDiskQuantity.Name = "clMaximizeDiskQuantity"
        Me.clMaximizeDiskQuantity.Size = New System.Drawing.Size(32, 32)
        Me.clMaximizeDiskQuantity.TabIndex = 35
        '
        'clDiskQuantityDown
        '
        Me.clDiskQuantityDown.Image = CType(resources.GetObject("clDiskQuantityDown.Image"), System.Drawing.Image)
        Me.clDiskQuantityDown.Location = New System.Drawing.Point(93, 198)
        Me.clDiskQuantityDown.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clDiskQuantityDown.Name = "clDiskQuantityDown"
        Me.clDiskQuantityDown.Size = New System.Drawing.Size(52, 52)
        Me.clDiskQuantityDown.TabIndex = 2
        '
        'clDiskQuantityUp
        '
        Me.clDiskQuantityUp.Image = CType(resources.GetObject("clDiskQuantityUp.Image"), System.Drawing.Image)
        Me.clDiskQuantityUp.Location = New System.Drawing.Point(93, 127)
        Me.clDiskQuantityUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.clDiskQuantityUp.Name = "clDiskQuantityUp"
        Me.clDiskQuantityUp.Size = New System.Drawing.Size(52, 52)
        Me.clDiskQuantityUp.TabIndex = 1
        Me.clDiskQuantityUp.TextRenderingHint = System.Drawing.Text.TextRenderingHint.SingleBitPerPixel
        '
        'gcLinearDiskQuantity
        '
        Me.gcLinearDiskQuantity.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcLinearDiskQuantity.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.gcLinearDiskQuantity.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        Me.gcLinearDiskQuantity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcLinearDiskQuantity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gcLinearDiskQuantity.BackFrame.FrameWidth = 5.0!
        Me.gcLinearDiskQuantity.InternalBackgroundPaint = False
        LinearGauge1.BackFrame.BackColor = System.Drawing.Color.FromArgb(CType(CType(5, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(146, Byte), Integer))
        LinearGauge1.BackFrame.BackGradientEndColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(59, Byte), Integer), CType(CType(105, Byte), Integer))
        LinearGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge1.BackFrame.FrameWidth = 5.0!
        LinearGauge1.Location.X = 0.0!
        LinearGauge1.Location.Y = 0.0!
        LinearGauge1.Name = "Default"
        LinearGauge1.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Horizontal
        LinearPointer1.FillColor = System.Drawing.Color.LightGreen
        LinearPointer1.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearPointer1.MarkerLength = 35.0!
        LinearPointer1.Name = "Default"
        LinearPointer1.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer1.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearPointer1.Width = 18.0!
        LinearGauge1.Pointers.Add(LinearPointer1)
        LinearScale1.BorderWidth = 1
        LinearScale1.FillColor = System.Drawing.Color.White
        LinearScale1.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale1.LabelStyle.TextColor = System.Drawing.Color.White
        LinearScale1.MajorTickMark.FillColor = System.Drawing.Color.White
        LinearScale1.MajorTickMark.Width = 3.0!
        LinearScale1.Maximum = 20
        LinearScale1.MinorTickMark.FillColor = System.Drawing.Color.White
        LinearScale1.MinorTickMark.Width = 2.0!
        LinearScale1.Name = "Default"
        LinearScale1.Width = 3.0!
        LinearGauge1.Scales.Add(LinearScale1)
        LinearGauge1.Size.Height = 100.0!
        LinearGauge1.Size.Width = 100.0!
        Me.gcLinearDiskQuantity.LinearGauges.Add(LinearGauge1)
        Me.gcLinearDiskQuantity.Location = New System.Drawing.Point(17, 106)
        Me.gcLinearDiskQuantity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcLinearDiskQuantity.Name = "gcLinearDiskQuantity"
        Me.gcLinearDiskQuantity.Size = New System.Drawing.Size(76, 175)
        Me.gcLinearDiskQuantity.TabIndex = 25
        Me.gcLinearDiskQuantity.TabStop = False
        InputValue1.Name = "Default"
        Me.gcLinearDiskQuantity.Values.Add(InputValue1)
        '
        'gcDiskQuantity
        '
        Me.gcDiskQuantity.BackColor = System.Drawing.Color.CornflowerBlue
        Me.gcDiskQuantity.BackFrame.BackColor = System.Drawing.Color.Black
        Me.gcDiskQuantity.BackFrame.BackGradientEndColor = System.Drawing.Color.White
        Me.gcDiskQuantity.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDiskQuantity.BackFrame.BorderColor = System.Drawing.Color.Gainsboro
        Me.gcDiskQuantity.BackFrame.BorderWidth = 2
        Me.gcDiskQuantity.BackFrame.FrameColor = System.Drawing.Color.DarkGray
        Me.gcDiskQuantity.BackFrame.FrameGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gcDiskQuantity.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gcDiskQuantity.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gcDiskQuantity.BackFrame.FrameWidth = 0.0!
        Me.gcDiskQuantity.InternalBackgroundPaint = False
        Me.gcDiskQuantity.Location = New System.Drawing.Point(17, 23)
        Me.gcDiskQuantity.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gcDiskQuantity.Name = "gcDiskQuantity"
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
        NumericIndicator1.Value = 0
        Me.gcDiskQuantity.NumericIndicators.Add(NumericIndicator1)
        Me.gcDiskQuantity.Size = New System.Drawing.Size(127, 32)
        Me.gcDiskQuantity.TabIndex = 24
        Me.gcDiskQuantity.TabStop = False
        InputValue2.Name = "Default"
        Me.gcDiskQuantity.Values.Add(InputValue2)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cbDiskType)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox1.Location = New System.Drawing.Point(77, 15)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(409, 70)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Disk Drive Type"
        '
        'lblInterface
        '
        Me.lblInterface.AutoSize = True
        Me.lblInterface.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblInterface.ForeColor = System.Drawing.Color.Black
        Me.lblInterface.Location = New System.Drawing.Point(175, 228)
        Me.lblInterface.Name = "lblInterface"
        Me.lblInterface.Size = New System.Drawing.Size(18, 19)
        Me.lblInterface.TabIndex = 32
        Me.lblInterface.Text = "0"
        '
        'lblInterfacea
        '
        Me.lblInterfacea.AutoSize = True
        Me.lblInterfacea.Location = New System.Drawing.Point(26, 228)
        Me.lblInterfacea.Name = "lblInterfacea"
        Me.lblInterfacea.Size = New System.Drawing.Size(79, 19)
        Me.lblInterfacea.TabIndex = 31
        Me.lblInterfacea.Text = "Interface:"
        '
        'lblRPM
        '
        Me.lblRPM.AutoSize = True
        Me.lblRPM.Location = New System.Drawing.Point(175, 249)
        Me.lblRPM.Name = "lblRPM"
        Me.lblRPM.Size = New System.Drawing.Size(18, 19)
        Me.lblRPM.TabIndex = 34
        Me.lblRPM.Text = "0"
        '
        'lblRPMa
        '
        Me.lblRPMa.AutoSize = True
        Me.lblRPMa.Location = New System.Drawing.Point(26, 249)
        Me.lblRPMa.Name = "lblRPMa"
        Me.lblRPMa.Size = New System.Drawing.Size(77, 19)
        Me.lblRPMa.TabIndex = 33
        Me.lblRPMa.Text = "RPM (K):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(151, 19)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Capacity (Base10):"
        '
        'lblManufacturerName
        '
        Me.lblManufacturerName.AutoSize = True
        Me.lblManufacturerName.Location = New System.Drawing.Point(175, 165)
        Me.lblManufacturerName.Name = "lblManufacturerName"
        Me.lblManufacturerName.Size = New System.Drawing.Size(18, 19)
        Me.lblManufacturerName.TabIndex = 37
        Me.lblManufacturerName.Text = "0"
        '
        'lblDiskTypea
        '
        Me.lblDiskTypea.AutoSize = True
        Me.lblDiskTypea.Location = New System.Drawing.Point(26, 39)
        Me.lblDiskTypea.Name = "lblDiskTypea"
        Me.lblDiskTypea.Size = New System.Drawing.Size(106, 19)
        Me.lblDiskTypea.TabIndex = 36
        Me.lblDiskTypea.Text = "Part Number:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 19)
        Me.Label7.TabIndex = 38
        Me.Label7.Text = "Manufacturer:"
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.Location = New System.Drawing.Point(7, 207)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(50, 19)
        Me.lblType.TabIndex = 39
        Me.lblType.Text = "Type:"
        '
        'lblManufacturerModela
        '
        Me.lblManufacturerModela.AutoSize = True
        Me.lblManufacturerModela.Location = New System.Drawing.Point(26, 186)
        Me.lblManufacturerModela.Name = "lblManufacturerModela"
        Me.lblManufacturerModela.Size = New System.Drawing.Size(57, 19)
        Me.lblManufacturerModela.TabIndex = 40
        Me.lblManufacturerModela.Text = "Model:"
        '
        'lblManufacturerModel
        '
        Me.lblManufacturerModel.AutoSize = True
        Me.lblManufacturerModel.Location = New System.Drawing.Point(175, 186)
        Me.lblManufacturerModel.Name = "lblManufacturerModel"
        Me.lblManufacturerModel.Size = New System.Drawing.Size(18, 19)
        Me.lblManufacturerModel.TabIndex = 41
        Me.lblManufacturerModel.Text = "0"
        '
        'lblCurrentPlatformFilter
        '
        Me.lblCurrentPlatformFilter.AutoSize = True
        Me.lblCurrentPlatformFilter.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentPlatformFilter.Location = New System.Drawing.Point(399, 11)
        Me.lblCurrentPlatformFilter.Name = "lblCurrentPlatformFilter"
        Me.lblCurrentPlatformFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblCurrentPlatformFilter.TabIndex = 42
        Me.lblCurrentPlatformFilter.Text = "0"
        Me.lblCurrentPlatformFilter.Visible = False
        '
        'lblInterfaceFilter
        '
        Me.lblInterfaceFilter.AutoSize = True
        Me.lblInterfaceFilter.ForeColor = System.Drawing.Color.Red
        Me.lblInterfaceFilter.Location = New System.Drawing.Point(365, 11)
        Me.lblInterfaceFilter.Name = "lblInterfaceFilter"
        Me.lblInterfaceFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblInterfaceFilter.TabIndex = 43
        Me.lblInterfaceFilter.Text = "0"
        Me.lblInterfaceFilter.Visible = False
        '
        'lblModeFilter
        '
        Me.lblModeFilter.AutoSize = True
        Me.lblModeFilter.ForeColor = System.Drawing.Color.Red
        Me.lblModeFilter.Location = New System.Drawing.Point(304, 11)
        Me.lblModeFilter.Name = "lblModeFilter"
        Me.lblModeFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblModeFilter.TabIndex = 44
        Me.lblModeFilter.Text = "0"
        Me.lblModeFilter.Visible = False
        '
        'lblVendorFilter
        '
        Me.lblVendorFilter.AutoSize = True
        Me.lblVendorFilter.ForeColor = System.Drawing.Color.Red
        Me.lblVendorFilter.Location = New System.Drawing.Point(335, 11)
        Me.lblVendorFilter.Name = "lblVendorFilter"
        Me.lblVendorFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblVendorFilter.TabIndex = 45
        Me.lblVendorFilter.Text = "0"
        Me.lblVendorFilter.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblDiskTypea)
        Me.GroupBox3.Controls.Add(Me.lblManufacturerNamea)
        Me.GroupBox3.Controls.Add(Me.lblMarketinga)
        Me.GroupBox3.Controls.Add(Me.lblRightSizeda)
        Me.GroupBox3.Controls.Add(Me.lblDataa)
        Me.GroupBox3.Controls.Add(Me.lblMarketing)
        Me.GroupBox3.Controls.Add(Me.lblManufacturerModel)
        Me.GroupBox3.Controls.Add(Me.lblRightSized)
        Me.GroupBox3.Controls.Add(Me.lblManufacturerModela)
        Me.GroupBox3.Controls.Add(Me.lblData)
        Me.GroupBox3.Controls.Add(Me.lblType)
        Me.GroupBox3.Controls.Add(Me.lblDiskType)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.lblManufacturerName)
        Me.GroupBox3.Controls.Add(Me.lblInterfacea)
        Me.GroupBox3.Controls.Add(Me.lblInterface)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.lblRPMa)
        Me.GroupBox3.Controls.Add(Me.lblRPM)
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.GroupBox3.Location = New System.Drawing.Point(213, 92)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(273, 331)
        Me.GroupBox3.TabIndex = 31
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Detailed Specifications"
        '
        'lblCapMaxDisk
        '
        Me.lblCapMaxDisk.AutoSize = True
        Me.lblCapMaxDisk.ForeColor = System.Drawing.Color.Red
        Me.lblCapMaxDisk.Location = New System.Drawing.Point(434, 11)
        Me.lblCapMaxDisk.Name = "lblCapMaxDisk"
        Me.lblCapMaxDisk.Size = New System.Drawing.Size(18, 19)
        Me.lblCapMaxDisk.TabIndex = 47
        Me.lblCapMaxDisk.Text = "0"
        Me.lblCapMaxDisk.Visible = False
        '
        'ButtonBar1
        '
        Me.ButtonBar1.ButtonBarPosition = ICreate.Controls.Bars.ButtonBarPosition.Bottom
        Me.ButtonBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonBar1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonBar1.Location = New System.Drawing.Point(0, 455)
        Me.ButtonBar1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ButtonBar1.MenuPosition = ICreate.Controls.Bars.Position.Bottom
        Me.ButtonBar1.Name = "ButtonBar1"
        Me.ButtonBar1.NumberOfDesignTimeItems = 2
        Me.ButtonBar1.Size = New System.Drawing.Size(500, 37)
        Me.ButtonBar1.TabIndex = 48
        Me.ButtonBar1.Text = "ButtonBar1"
        '
        'bbSave
        '
        Me.bbSave.Image = CType(resources.GetObject("bbSave.Image"), System.Drawing.Image)
        Me.bbSave.Index = 0
        Me.bbSave.MenuText = "Add Disk"
        Me.bbSave.Name = "bbSave"
        Me.bbSave.Parent = Me.ButtonBar1
        Me.bbSave.Tag = Nothing
        Me.bbSave.Text = "Add Disk"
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
        'pbPlatformImage
        '
        Me.pbPlatformImage.Image = CType(resources.GetObject("pbPlatformImage.Image"), System.Drawing.Image)
        Me.pbPlatformImage.Location = New System.Drawing.Point(14, 15)
        Me.pbPlatformImage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pbPlatformImage.Name = "pbPlatformImage"
        Me.pbPlatformImage.Size = New System.Drawing.Size(56, 59)
        Me.pbPlatformImage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPlatformImage.TabIndex = 42
        Me.pbPlatformImage.TabStop = False
        '
        'lblOperatingSystemFilter
        '
        Me.lblOperatingSystemFilter.AutoSize = True
        Me.lblOperatingSystemFilter.ForeColor = System.Drawing.Color.Red
        Me.lblOperatingSystemFilter.Location = New System.Drawing.Point(464, 11)
        Me.lblOperatingSystemFilter.Name = "lblOperatingSystemFilter"
        Me.lblOperatingSystemFilter.Size = New System.Drawing.Size(18, 19)
        Me.lblOperatingSystemFilter.TabIndex = 49
        Me.lblOperatingSystemFilter.Text = "0"
        Me.lblOperatingSystemFilter.Visible = False
        '
        'frmAddDisk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(500, 492)
        Me.Controls.Add(Me.lblOperatingSystemFilter)
        Me.Controls.Add(Me.pbPlatformImage)
        Me.Controls.Add(Me.ButtonBar1)
        Me.Controls.Add(Me.lblCapMaxDisk)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblVendorFilter)
        Me.Controls.Add(Me.lblModeFilter)
        Me.Controls.Add(Me.lblInterfaceFilter)
        Me.Controls.Add(Me.lblCurrentPlatformFilter)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gbAddDisks)
        Me.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAddDisk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Disk Drive"
        Me.gbAddDisks.ResumeLayout(False)
        Me.gbAddDisks.PerformLayout()
        CType(Me.clResetDiskQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clMaximizeDiskQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clDiskQuantityDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.clDiskQuantityUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcLinearDiskQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcDiskQuantity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.ButtonBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlatformImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbDiskType As System.Windows.Forms.ComboBox
    Friend WithEvents lblManufacturerNamea As System.Windows.Forms.Label
    Friend WithEvents lblMarketinga As System.Windows.Forms.Label
    Friend WithEvents lblRightSizeda As System.Windows.Forms.Label
    Friend WithEvents lblDataa As System.Windows.Forms.Label
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents lblRightSized As System.Windows.Forms.Label
    Friend WithEvents lblMarketing As System.Windows.Forms.Label
    Friend WithEvents lblDiskType As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Friend WithEvents gbAddDisks As System.Windows.Forms.GroupBox
    Friend WithEvents clDiskQuantityDown As ICreate.Controls.Bars.CommandLink
    Friend WithEvents clDiskQuantityUp As ICreate.Controls.Bars.CommandLink
    Friend WithEvents gcLinearDiskQuantity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gcDiskQuantity As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInterface As System.Windows.Forms.Label
    Friend WithEvents lblInterfacea As System.Windows.Forms.Label
    Friend WithEvents lblRPM As System.Windows.Forms.Label
    Friend WithEvents lblRPMa As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents clMaximizeDiskQuantity As ICreate.Controls.Bars.CommandLink
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblManufacturerName As System.Windows.Forms.Label
    Friend WithEvents lblDiskTypea As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents lblManufacturerModela As System.Windows.Forms.Label
    Friend WithEvents lblManufacturerModel As System.Windows.Forms.Label
    Friend WithEvents lblCurrentPlatformFilter As System.Windows.Forms.Label
    Friend WithEvents lblMaxDisk As System.Windows.Forms.Label
    Friend WithEvents lblCurrentSpindles As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents clResetDiskQuantity As ICreate.Controls.Bars.CommandLink
    Friend WithEvents lblInterfaceFilter As System.Windows.Forms.Label
    Friend WithEvents lblModeFilter As System.Windows.Forms.Label
    Friend WithEvents lblVendorFilter As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblCapMaxDisk As System.Windows.Forms.Label
    Friend WithEvents ButtonBar1 As ICreate.Controls.Bars.ButtonBar
    Friend WithEvents bbSave As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents bbCancel As ICreate.Controls.Bars.ButtonBarButton
    Friend WithEvents pbPlatformImage As System.Windows.Forms.PictureBox
    Friend WithEvents lblOperatingSystemFilter As System.Windows.Forms.Label
End Class
